' Turns menu clicks into calls on the embedded diagram control, grouped into file, edit, view,
' format, properties and help commands, plus a few sample commands that build shapes in code.
' Control passes from a menu item's Click event, through its Handles clause, straight into one
' control method. Most handlers take nothing back from the control. The toggles query a current
' setting and pass back its opposite. The samples chain values: a shape call returns an ID, port
' calls take that ID and return port IDs, and link calls take port IDs and return link IDs that
' are then used for property changes.
Imports System.Drawing.Color
Imports System.Drawing
Imports System.Windows.Forms.Form
Imports System.Windows.Forms

''' <summary>
''' Main window. Every menu handler forwards to the RENTATODraw control m_Draw, which holds the diagram.
''' The form keeps no state of its own, so the toggles below read the current setting back from the
''' control on each click.
''' </summary>
Public Class Form1
    ' 文件菜单
    Private Sub mnuNew_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click

        ' File commands pass no arguments, so choosing a file, reading it and writing it all
        ' happen inside the control; the form never holds a path or file contents.
        Call m_Draw.OnNewFile()

    End Sub

    Private Sub mnuOpen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click

        Call m_Draw.ShowOpenFileDialog()

    End Sub

    Private Sub mnuOpenFromTemplate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenFromTemplate.Click

        Call m_Draw.ShowTemplateOpenDialog

    End Sub

    Private Sub mnuSave_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        Call m_Draw.ShowSaveFileDialog

    End Sub

    Private Sub mnuSavetoTemplate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSavetoTemplate.Click

        Call m_Draw.ShowSaveTemplateDialog()

    End Sub

    Private Sub mnuExport_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click

        ' Export is called without parentheses, which VB allows for an argument-free call; it
        ' behaves the same as the parenthesised calls elsewhere.
        Call m_Draw.Export

    End Sub

    Private Sub mnuHeaderAndFooter_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHeaderAndFooter.Click

        Call m_Draw.DoShowHeaderAndFooterDlg()

    End Sub

    Private Sub mnuPageSetup_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPageSetup.Click

        Call m_Draw.DoPageSetup()

    End Sub

    Private Sub mnuPrintPreview_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click

        ' Print preview and print take nothing from the form, so which pages are printed, and how,
        ' is decided by the control's own settings.
        Call m_Draw.DoVCPrintPreview()

    End Sub

    Private Sub mnuPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click

        Call m_Draw.PrintDraw()

    End Sub

    Private Sub mnuExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        ' Me.Close goes through the normal form closing sequence, raising FormClosing and
        ' FormClosed, rather than ending the application directly.
        Me.Close()

    End Sub

    'Edit Menu

    Private Sub mnuUndo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click

        ' Undo and Redo keep no history in the form; each click makes one call, and the form
        ' tracks nothing about which steps remain.
        Call m_Draw.Undo()

    End Sub

    Private Sub mnuRedo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRedo.Click

        Call m_Draw.Redo()

    End Sub

    Private Sub mnuCut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click

        ' Cut, copy and paste pass no data and do not check for a selection first, so an empty
        ' selection or an empty clipboard is left to the control.
        Call m_Draw.Cut()

    End Sub

    Private Sub mnuPaste_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click

        Call m_Draw.Paste()

    End Sub

    Private Sub mnuCopy_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click

        Call m_Draw.Copy()

    End Sub

    Private Sub mnuDelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click

        ' The Delete item maps to Clear, whereas Clear All below maps to ClearAll; keep the two
        ' distinct when renaming, because they are different control methods.
        Call m_Draw.Clear()

    End Sub

    Private Sub mnuSelectAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click

        Call m_Draw.SelectAll

    End Sub

    Private Sub mnuClearAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearAll.Click

        Call m_Draw.ClearAll()

    End Sub

    Private Sub mnuPageproperties_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPageproperties.Click

        Call m_Draw.DoShowPagePropDlg()

    End Sub

    'view menu

    Private Sub mnuPanWindow_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPanWindow.Click

        ' Unlike the toggles that follow, this handler reads no current state and always passes
        ' False, so repeated clicks make the same call each time.
        Call m_Draw.ShowPanWindow(False)

    End Sub

    Private Sub mnuDesignMode_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDesignMode.Click

        ' SetDesignMode(True) runs on every click, and it is followed by SetDesignMode(False) only
        ' when design mode was already on before the click. A click with the mode off therefore
        ' leaves it on, and a click with it on passes through True and ends off. The toggle relies
        ' on the value read here, before either set.
        Dim bDesign As Boolean
        bDesign = m_Draw.GetDesignMode()
        Call m_Draw.SetDesignMode(True)
        If bDesign = True Then
            Call m_Draw.SetDesignMode(False)
        End If

    End Sub

    Private Sub mnuToolboxWindow_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolboxWindow.Click

        Dim bShow As Boolean
        ' Visibility is read from the control on each click rather than from a form field, so a
        ' toolbox shown or hidden by other means is still toggled from its real state.
        bShow = m_Draw.IsToolBoxVisible()
        If bShow Then
            Call m_Draw.ShowToolBoxWindow(False)
        Else
            Call m_Draw.ShowToolBoxWindow(True)
        End If


    End Sub

    Private Sub mnuZoom50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom50.Click

        ' The fixed zoom items pass absolute percentages of 50, 75, 100, 150 or 200. ZoomIn and
        ' ZoomOut below take no argument, so the size of their step comes from the control.
        Call m_Draw.SetZoomPercent(50)

    End Sub

    Private Sub mnuZoom75_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom75.Click

        Call m_Draw.SetZoomPercent(75)

    End Sub

    Private Sub mnuZoom100_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom100.Click

        Call m_Draw.SetZoomPercent(100)

    End Sub

    Private Sub mnuZoom150_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom150.Click

        Call m_Draw.SetZoomPercent(150)

    End Sub

    Private Sub mnuZoom200_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom200.Click

        Call m_Draw.SetZoomPercent(200)

    End Sub

    Private Sub mnuZoomOut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomOut.Click

        Call m_Draw.ZoomOut()

    End Sub

    Private Sub mnuZoomIn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomIn.Click

        Call m_Draw.ZoomIn()

    End Sub

    Private Sub mnuFitToPage_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFitToPage.Click

        ' The fit commands pass no percentage, so the zoom level they reach is computed inside the
        ' control rather than chosen here.
        Call m_Draw.ZoomToFitPage()

    End Sub

    Private Sub mnuFitToPageWidth_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFitToPageWidth.Click

        Call m_Draw.ZoomToFitPageWidth()

    End Sub

    Private Sub mnuFitToPageHeight_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFitToPageHeight.Click

        Call m_Draw.ZoomToFitPageHeight()

    End Sub

    Private Sub mnuZoomToSelection_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomToSelection.Click

        Call m_Draw.ZoomToFitSelect()

    End Sub

    Private Sub mnuZoomToRectangle_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomToRectangle.Click

        Call m_Draw.DoZoomWithinRect

    End Sub

    Private Sub gridToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridToolStripMenuItem.Click

        Dim bGrid As Boolean
        ' This is the same read-then-invert pattern as the toolbox toggle; the explicit comparison
        ' with True is equivalent to calling SetShowGrid(Not bGrid).
        bGrid = m_Draw.GetShowGrid()
        If bGrid = True Then
            Call m_Draw.SetShowGrid(False)
        Else
            Call m_Draw.SetShowGrid(True)
        End If


    End Sub

    Private Sub gridSetupToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridSetupToolStripMenuItem.Click

        Call m_Draw.OnGridProp()

    End Sub

    Private Sub shapeListToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shapeListToolStripMenuItem.Click

        Call m_Draw.DoShowCompsSelectDlg()

    End Sub

    ' 格式菜单
    Private Sub mnuEditSpot_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditSpot.Click

        ' Format commands pass no shape IDs, so which shapes they affect is decided entirely by
        ' the control.
        Call m_Draw.DoEditSpot()

    End Sub

    Private Sub mnuGroup_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGroup.Click

        Call m_Draw.Group()

    End Sub

    Private Sub mnuUngroup_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUngroup.Click

        Call m_Draw.UnGroup()

    End Sub

    Private Sub mnuMakeSubgraph_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMakeSubgraph.Click

        ' Subgraphs are made with DoMakeSubgraph but undone with UnGroupSubgraph, not with the
        ' UnGroup used for plain groups, so the two kinds of grouping go through separate control
        ' methods.
        Call m_Draw.DoMakeSubgraph()

    End Sub

    Private Sub mnuUnMakeSubgraph_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnMakeSubgraph.Click

        Call m_Draw.UnGroupSubgraph()

    End Sub


    Private Sub mnuFreeRotate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFreeRotate.Click

        ' Free rotate passes no angle, and the left and right items call separate fixed methods,
        ' so no rotation amount is set anywhere in the form.
        Call m_Draw.DoRotate()

    End Sub

    Private Sub mnuRotateLeft_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotateLeft.Click

        Call m_Draw.DoRotateLeft()

    End Sub

    Private Sub mnuRotateRight_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotateRight.Click

        Call m_Draw.DoRotateRight()

    End Sub

    Private Sub mnuFlipHorizontal_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFlipHorizontal.Click

        Call m_Draw.DoFlipHorz()

    End Sub

    Private Sub mnuFlipVertical_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFlipVertical.Click

        Call m_Draw.DoFlipVert()

    End Sub

    Private Sub mnuBringToFront_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBringToFront.Click

        Call m_Draw.DoMoveFront()

    End Sub

    Private Sub mnuSendToBackground_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSendToBackground.Click

        Call m_Draw.DoMoveBack()

    End Sub

    Private Sub mnuBringForward_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBringForward.Click

        Call m_Draw.DoMoveForward()

    End Sub

    Private Sub mnuSendBackward_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSendBackward.Click

        Call m_Draw.DoMoveBackward()

    End Sub

    Private Sub mnuAlignLeft_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignLeft.Click

        ' The Middle item calls DoAlignVcenter, so menu text and method name differ here; when
        ' tracing a command, follow the Handles clause and the called method, not the menu
        ' caption.
        Call m_Draw.DoAlignLeft()

    End Sub

    Private Sub mnuAlignCenter_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignCenter.Click

        Call m_Draw.DoAlignCenter()

    End Sub

    Private Sub mnuAlignRight_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignRight.Click

        Call m_Draw.DoAlignRight()

    End Sub

    Private Sub mnuAlignTop_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignTop.Click

        Call m_Draw.DoAlignTop()

    End Sub

    Private Sub mnuAlignMiddle_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignMiddle.Click

        Call m_Draw.DoAlignVcenter()

    End Sub

    Private Sub mnuAlignBottom_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignBottom.Click

        Call m_Draw.DoAlignBottom()

    End Sub

    Private Sub widthToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles widthToolStripMenuItem.Click

        ' The Both menu item maps to DoSizeAll, alongside DoSizeWidth and DoSizeHeight for the
        ' single-direction items.
        Call m_Draw.DoSizeWidth()

    End Sub

    Private Sub mnuHeight_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHeight.Click

        Call m_Draw.DoSizeHeight()

    End Sub

    Private Sub mnuBoth_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBoth.Click

        Call m_Draw.DoSizeAll()

    End Sub

    Private Sub mnuCenterInFormHorizontal_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCenterInFormHorizontal.Click

        ' The centre-in-form items map to DoAlignInviewHor and DoAlignInviewVer, not to the
        ' alignment methods above.
        Call m_Draw.DoAlignInviewHor()

    End Sub

    Private Sub mnuCenterInFormVertical_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCenterInFormVertical.Click

        Call m_Draw.DoAlignInviewVer()

    End Sub

    Private Sub mnuSpaceAcross_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpaceAcross.Click

        Call m_Draw.DoSpaceAcross()

    End Sub

    Private Sub mnuSpaceDown_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpaceDown.Click

        Call m_Draw.DoSpaceDown()

    End Sub

    Private Sub mnuNudgeLeft_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNudgeLeft.Click

        ' The nudge items pass no distance, so how far a shape moves per click comes from the
        ' control; the Top and Bottom items map to Nudgetop and Nudgebottom.
        Call m_Draw.DoCmdNudgeleft()

    End Sub

    Private Sub mnuNudgeRight_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNudgeRight.Click

        Call m_Draw.DoCmdNudgeright()

    End Sub

    Private Sub mnuNudgeTop_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNudgeTop.Click

        Call m_Draw.DoCmdNudgetop()


    End Sub

    Private Sub mnuNudgeBottom_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNudgeBottom.Click

        Call m_Draw.DoCmdNudgebottom()

    End Sub

    Private Sub mnuTabOrder_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTabOrder.Click

        Call m_Draw.DoTabOrder()

    End Sub

    ' 属性菜单
    Private Sub mnuTextTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextTool.Click

        ' Each property item makes a single argument-free call; Protect maps to DoShowProtDlg and
        ' Keys to DoShowKeyDlg, names that differ from the menu text.
        Call m_Draw.DoShowTextDlg()

    End Sub

    Private Sub mnuBulletsTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBulletsTool.Click

        Call m_Draw.DoShowBulletsDlg()

    End Sub

    Private Sub mnuLineTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLineTool.Click

        Call m_Draw.DoShowLineDlg()

    End Sub

    Private Sub mnuProtect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProtect.Click

        Call m_Draw.DoShowProtDlg()

    End Sub

    Private Sub mnuFillTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFillTool.Click

        Call m_Draw.DoShowFillDlg()

    End Sub

    Private Sub mnuShadowTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShadowTool.Click

        Call m_Draw.DoShowShadowDlg()

    End Sub

    Private Sub mnuEventTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEventTool.Click

        Call m_Draw.DoShowEventDlg()

    End Sub

    Private Sub mnuKeysTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKeysTool.Click

        Call m_Draw.DoShowKeyDlg()

    End Sub

    Private Sub mnuSizeAndPosition_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSizeAndPosition.Click

        Call m_Draw.DoShowPosAndSizeDlg()

    End Sub

    Private Sub mnuCustomTool_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomTool.Click

        Call m_Draw.DoShowCustomDlg()

    End Sub

    Private Sub mnuColorTheme_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColorTheme.Click

        ' Colour theme uses ShowColorThemeDlg, without the Do prefix used by the other property
        ' items, so a search for that prefix will miss it.
        Call m_Draw.ShowColorThemeDlg()

    End Sub

    ' 帮助菜单
    Private Sub mnuAboutRENTATODrawControl_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAboutRENTATODrawControl.Click

        Call m_Draw.AboutBox()

    End Sub


    Private Sub mnuDrawPath_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawPath.Click

        ' The arguments are fixed literals, so every click makes an identical call and asks for an
        ' identical shape; nothing here prevents repeated clicks from stacking shapes.
        Call m_Draw.AddSimplePathShape(50, 50, 200, 200, 412)

    End Sub

    Private Sub mnuAddEditBox_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddEditBox.Click

        ' The first argument selects the shape kind by number and is passed as it stands. Nothing
        ' is kept from this call, so, unlike the rectangle sample, no ports are attached
        ' afterwards.
        Call m_Draw.AddShapeByType(3, 20, 30, 200, 150, "")

    End Sub

    Private Sub mnuAddPolyline_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddPolyline.Click

        ' Builds the polyline in three stages that must stay in this order: MPreparePtAry first,
        ' then one MAddPtToAry per point, then AddPolylineShape. Four points are added here:
        ' (20,40), (120,80), (220,40) and (120,140).
        Call m_Draw.MPreparePtAry()
        Call m_Draw.MAddPtToAry(20, 40)
        Call m_Draw.MAddPtToAry(120, 80)
        Call m_Draw.MAddPtToAry(220, 40)
        Call m_Draw.MAddPtToAry(120, 140)
        Call m_Draw.AddPolylineShape("My polyline")
    End Sub

    Private Sub mnuAddRect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddRect.Click

        Dim nID As Long

        ' AddRectShape returns the new shape's ID, which both port calls need, so the shape must
        ' exist before ports are added. The two ports share 1.0 as their second argument and
        ' differ only in the third, 0.25 against 0.75.
        nID = m_Draw.AddRectShape(20, 20, 120, 120, "my rect")

        Call m_Draw.AddDefaultPort(nID, 1.0, 0.25)
        Call m_Draw.AddDefaultPort(nID, 1.0, 0.75)
    End Sub

    Private Sub mnuCreateLink_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreateLink.Click

        Dim nID2 As Long
        Dim nID3 As Long
        Dim nPortID1 As Long
        Dim nPortID2 As Long
        Dim nPortID3 As Long
        Dim nPortID4 As Long

        Dim nLinkID1 As Long
        Dim nLinkID2 As Long

        ' Order matters throughout this sample. Each shape is created first, its ID is used to add
        ' two ports, and the port IDs then go to ConnectWithTwoPorts. Reordering these steps would
        ' pass variables that have not been set yet and still hold zero, the default for Long.
        nID2 = m_Draw.AddRectShape(20, 120, 120, 200, "Create rectangle")
        nPortID1 = m_Draw.AddDefaultPort(nID2, 1.0, 0.25)
        nPortID2 = m_Draw.AddDefaultPort(nID2, 1.0, 0.75)

        nID3 = m_Draw.AddEllipseShape(220, 320, 320, 400, "Create ellipse")
        nPortID3 = m_Draw.AddDefaultPort(nID3, 0.5, 0.0)
        nPortID4 = m_Draw.AddDefaultPort(nID3, 0.5, 1.0)

        ' The links pair the rectangle's first port with the ellipse's first port (nPortID1 with
        ' nPortID3) and the second ports with each other (nPortID2 with nPortID4). Both link IDs
        ' are kept for the property calls below.
        nLinkID1 = m_Draw.ConnectWithTwoPorts(nPortID1, nPortID3)

        nLinkID2 = m_Draw.ConnectWithTwoPorts(nPortID2, nPortID4)

        ' Each property change addresses a link by its ID and picks the property by the numeric
        ' code in the last argument; colour, string and integer values each use their own method.
        ' RGB(255, 0, 0) packs pure red into one Integer, equal to 255 because green and blue are
        ' zero.
        Call m_Draw.ChangeSingleShapeColorProp(nLinkID1, RGB(255, 0, 0), 1024)
        Call m_Draw.ChangeSingleShapeStringProp(nLinkID1, "Test link", 1001)
        ' Both integer changes target the second link, so the first link gets only a colour and a
        ' text.
        Call m_Draw.ChangeSingleShapeIntProp(nLinkID2, 3, 1023)
        Call m_Draw.ChangeSingleShapeIntProp(nLinkID2, 4, 1401)

    End Sub

    ''' <summary>
    ''' Bound to the control's double-click event through Handles but contains no statements, so a
    ''' double-click on the diagram has no effect in the form.
    ''' </summary>
    Private Sub m_Draw_DoLButtonDblClk(ByVal sender As Object, ByVal e As AxSolsaDex._DUCCDiagramEvents_DoLButtonDblClkEvent) Handles m_Draw.DoLButtonDblClk

    End Sub

    ''' <summary>
    ''' Also has an empty body; the per-item Click handlers above do all the menu work, and this
    ''' strip-level event adds nothing to it.
    ''' </summary>
    Private Sub menuStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles menuStrip.ItemClicked

    End Sub

End Class
