Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO
Imports DiagramStub
Imports VBDotNetDemo

''' <summary>
''' The real Form1, its m_Draw wrapper and the stand-in control: each test clicks menu items by name
''' through MainMenuStrip and checks what the control then holds.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new Form1Tests for each test, so every test starts from its own fresh form
    ''' and model.
    ''' </summary>
    Private ReadOnly form As New Form1()
    Private ReadOnly control As ScriptedDiagramControl

    Public Sub New()
        ' Show and DoEvents run before the lookup so the form is displayed and pending messages
        ' are handled; Single throws unless exactly one ScriptedDiagramControl sits directly in
        ' form.Controls, and nested containers are not searched.
        form.Show()
        Application.DoEvents()
        control = form.Controls.OfType(Of ScriptedDiagramControl)().Single()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test; the Exit test has already disposed the form by then.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks run in the given order, with DoEvents after each so queued work finishes before the
    ''' next click; Single throws if a name is missing or appears twice anywhere in the menu tree.
    ''' </summary>
    Private Sub Click(ParamArray names As String())
        For Each name As String In names
            MenuItems(form.MainMenuStrip.Items).Single(Function(i) i.Name = name).PerformClick()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Flattens the menu tree depth first, each item before its drop-down children; entries that
    ''' are not ToolStripMenuItem, and anything under them, are skipped.
    ''' </summary>
    Private Shared Function MenuItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripMenuItem)
        Return items.OfType(Of ToolStripMenuItem)().SelectMany(Function(i) {i}.Concat(MenuItems(i.DropDownItems)))
    End Function

    ''' <summary>
    ''' Returns a new list filtered by Kind in model order, taken at call time, so counts must be
    ''' read again after each click.
    ''' </summary>
    Private Function Shapes(ByVal kind As String) As List(Of Item)
        Return control.Model.Items.Where(Function(i) i.Kind = kind).ToList()
    End Function

    <Fact>
    Public Sub TestMenuAddsShapesPortsAndLinks()
        Click("mnuDrawPath", "mnuAddEditBox", "mnuAddPolyline", "mnuAddRect", "mnuCreateLink")
        Assert.Equal(New Rectangle(50, 50, 150, 150), Shapes("path412").Single().Bounds)
        Assert.Equal(New Rectangle(20, 30, 180, 120), Shapes("type3").Single().Bounds)
        Assert.Equal({New Point(20, 40), New Point(120, 80), New Point(220, 40), New Point(120, 140)}, Shapes("polyline").Single().Points)
        Assert.Equal("My polyline", Shapes("polyline").Single().Caption)

        Dim rects = Shapes("rect")
        Assert.Equal({"my rect", "Create rectangle"}, rects.Select(Function(r) r.Caption))
        ' The first rect, added by mnuAddRect, is expected to own two ports.
        Assert.Equal(2, control.Model.Items.Where(Function(i) i.Kind = "port" AndAlso i.Owner = rects(0).Id).Count())
        Dim ellipse = Shapes("ellipse").Single()
        ' Ports of the second rect and the ellipse, in model order; the link checks pair port 0
        ' with port 2 and port 1 with port 3.
        Dim ports = control.Model.Items.Where(Function(i) i.Kind = "port" AndAlso (i.Owner = rects(1).Id OrElse i.Owner = ellipse.Id)).ToList()
        Dim links = Shapes("link")
        Assert.Equal(2, links.Count)
        Assert.Equal({ports(0).Id, ports(2).Id}, {links(0).From, links(0).To})
        Assert.Equal({ports(1).Id, ports(3).Id}, {links(1).From, links(1).To})
        Assert.Equal(New Point(120, 140), control.Model.PortPoint(ports(0)))
        Assert.Equal(New Point(270, 400), control.Model.PortPoint(ports(3)))
        ' Props keys are compared as the exact strings given.
        Assert.Equal("#FF0000", links(0).Props("1024"))
        Assert.Equal("Test link", links(0).Props("1001"))
        Assert.Equal("3", links(1).Props("1023"))
        Assert.Equal("4", links(1).Props("1401"))
    End Sub

    <Fact>
    Public Sub EditMenuUndoesCopiesAndDeletes()
        ' One undo reverts the whole mnuCreateLink step, removing its links and ellipse and
        ' leaving only the rect from mnuAddRect.
        Click("mnuAddRect", "mnuCreateLink", "mnuUndo")
        Assert.Empty(Shapes("link"))
        Assert.Empty(Shapes("ellipse"))
        Assert.Equal("my rect", Shapes("rect").Single().Caption)
        Click("mnuRedo")
        Assert.Equal(2, Shapes("link").Count)

        ' Copy then paste doubles both the rects and the links; rect index 2 is the copy of rect
        ' 0, shifted 10 in X.
        Click("mnuSelectAll", "mnuCopy", "mnuPaste")
        Assert.Equal(4, Shapes("rect").Count)
        Assert.Equal(4, Shapes("link").Count)
        Assert.Equal(Shapes("rect")(0).Bounds.X + 10, Shapes("rect")(2).Bounds.X)
        ' The pasted copies are what mnuDelete removes, so the counts fall from 4 back to 2.
        Click("mnuDelete")
        Assert.Equal(2, Shapes("rect").Count)
        Assert.Equal(2, Shapes("link").Count)
        Click("mnuSelectAll", "mnuCut")
        Assert.Empty(control.Model.Items)
        ' Paste after a cut, then Clear All, ends empty, and one undo brings the two rects back.
        Click("mnuPaste", "mnuClearAll", "mnuPageproperties")
        Assert.Empty(control.Model.Items)
        Click("mnuUndo")
        Assert.Equal(2, Shapes("rect").Count)
    End Sub

    <Fact>
    Public Sub ViewMenuFlipsFlagsAndZooms()
        For Each flip In {"mnuDesignMode", "mnuToolboxWindow", "gridToolStripMenuItem"}
            Dim before = {control.DesignModeOn, control.ToolBoxVisible, control.ShowGrid}
            Click(flip)
            Dim after = {control.DesignModeOn, control.ToolBoxVisible, control.ShowGrid}
            ' Exactly one of the three flags may change per click, and a second click must restore
            ' all three.
            Assert.Equal(1, Enumerable.Range(0, 3).Count(Function(i) before(i) <> after(i)))
            Click(flip)
            Assert.Equal(before, {control.DesignModeOn, control.ToolBoxVisible, control.ShowGrid})
        Next
        Click("mnuPanWindow", "gridSetupToolStripMenuItem", "shapeListToolStripMenuItem")
        Assert.False(control.PanWindowVisible)

        Click("mnuZoom150")
        Assert.Equal(150, control.Zoom)
        ' Traced values: zoom in takes 150 to 200, and zoom out from 50 gives 25.
        Click("mnuZoomIn")
        Assert.Equal(200, control.Zoom)
        Click("mnuZoom50", "mnuZoomOut")
        Assert.Equal(25, control.Zoom)
        Click("mnuZoom75", "mnuZoom200", "mnuZoom100")
        Assert.Equal(100, control.Zoom)
        Click("mnuFitToPageWidth")
        ' Integer division, so with a client width of 800 and a canvas width of 1600 the expected
        ' zoom is 50.
        Assert.Equal(100 * control.ClientSize.Width \ control.CanvasWidth, control.Zoom)
        Click("mnuFitToPageHeight")
        Assert.Equal(100 * control.ClientSize.Height \ control.CanvasHeight, control.Zoom)
        Click("mnuFitToPage")
        Assert.Equal(Math.Min(100 * control.ClientSize.Width \ control.CanvasWidth, 100 * control.ClientSize.Height \ control.CanvasHeight), control.Zoom)
        Click("mnuAddRect", "mnuZoomToSelection")
        ' Zoom to selection is expected to equal the smaller client side, capped at 400.
        Assert.Equal(Math.Min(400, Math.Min(control.ClientSize.Width, control.ClientSize.Height)), control.Zoom)
        Click("mnuZoomToRectangle")
        ' LastCall holds the name of the control's most recent call, for commands whose effect is
        ' not seen in the model.
        Assert.Equal("DoZoomWithinRect", control.LastCall)
    End Sub

    <Fact>
    Public Sub FormatMenuGroupsRotatesOrdersAndAligns()
        Click("mnuCreateLink", "mnuSelectAll", "mnuGroup")
        Dim group = Shapes("group").Single()
        ' Links are left out by IsShape, so only the rect and the ellipse count as group members.
        Assert.Equal(2, control.Model.Items.Where(Function(i) i.Owner = group.Id AndAlso i.IsShape).Count())
        ' FromLTRB gives X 20, Y 120, width 300 and height 280, the union of the grouped shapes.
        Assert.Equal(Rectangle.FromLTRB(20, 120, 320, 400), group.Bounds)
        Click("mnuUngroup")
        Assert.Empty(Shapes("group"))
        Click("mnuMakeSubgraph")
        Assert.Single(Shapes("subgraph"))
        Click("mnuUnMakeSubgraph")
        Assert.Empty(Shapes("subgraph"))

        Dim rect = Shapes("rect").Single()
        Dim ellipse = Shapes("ellipse").Single()
        Click("mnuRotateRight")
        ' Rotating keeps the centre: (20,120,100,80) has centre (70,160), and swapping the sides
        ' gives (30,110,80,100) with the same centre.
        Assert.Equal(New Rectangle(30, 110, 80, 100), rect.Bounds)
        ' Rotate left undoes the right turn, both flips set their flags, and free rotate leaves
        ' the bounds as they are.
        Click("mnuRotateLeft", "mnuFlipHorizontal", "mnuFlipVertical", "mnuFreeRotate")
        Assert.Equal(New Rectangle(20, 120, 100, 80), rect.Bounds)
        Assert.True(rect.FlipH AndAlso rect.FlipV)

        Click("mnuSendToBackground")
        ' Z order is list order, so sending to back moves the rect to index 0.
        Assert.Equal(rect, control.Model.Items(0))
        Click("mnuBringToFront")
        Assert.Equal(ellipse, control.Model.Items.Last())

        Click("mnuAlignLeft")
        Assert.Equal(rect.Bounds.Left, ellipse.Bounds.Left)
        Click("mnuAlignBottom")
        Assert.Equal(rect.Bounds.Bottom, ellipse.Bounds.Bottom)
        Click("widthToolStripMenuItem", "mnuHeight")
        Assert.Equal(rect.Bounds.Size, ellipse.Bounds.Size)
        Click("mnuCenterInFormHorizontal")
        ' Integer division on both sides, so an odd width centres within one pixel.
        Assert.Equal(control.CanvasWidth \ 2, rect.Bounds.X + rect.Bounds.Width \ 2)
        Dim before = rect.Bounds.Location
        Click("mnuNudgeRight", "mnuNudgeBottom")
        Assert.Equal(New Point(before.X + 1, before.Y + 1), rect.Bounds.Location)

        ' These commands run on three shapes just to check they complete; only the final LastCall
        ' is asserted.
        Click("mnuAddRect", "mnuSelectAll", "mnuSpaceAcross", "mnuAlignCenter", "mnuAlignRight", "mnuAlignTop",
              "mnuAlignMiddle", "mnuBoth", "mnuCenterInFormVertical", "mnuSpaceDown", "mnuNudgeLeft", "mnuNudgeTop",
              "mnuBringForward", "mnuSendBackward", "mnuTabOrder", "mnuEditSpot")
        Assert.Equal("DoEditSpot", control.LastCall)
    End Sub

    <Fact>
    Public Sub PropertiesAndHelpMenusRaiseTheControlsDialogEvents()
        Dim raised As New List(Of String)
        ' m_Draw is a non-public instance property, so it is read by reflection to reach the
        ' wrapper's events.
        Dim draw = CType(GetType(Form1).GetProperty("m_Draw", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), AxSolsaDex.AxRENTATODiagram)
        AddHandler draw.DoShowProtDlgEvent, Sub(s, e) raised.Add("protection")
        Click("mnuTextTool", "mnuBulletsTool", "mnuLineTool", "mnuProtect", "mnuFillTool", "mnuShadowTool",
              "mnuEventTool", "mnuKeysTool", "mnuSizeAndPosition", "mnuCustomTool", "mnuColorTheme", "mnuAboutRENTATODrawControl")
        ' Across all the clicks the protection event must be raised exactly once, and no click may
        ' add items.
        Assert.Equal({"protection"}, raised)
        Assert.Equal("AboutBox", control.LastCall)
        Assert.Empty(control.Model.Items)
    End Sub

    <Fact>
    Public Sub FileMenuSavesOpensExportsAndExits()
        ' A random folder under the temp path keeps test files apart; it is not deleted
        ' afterwards.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Click("mnuAddRect")
        ' NextFile answers one dialog and is then reset to Nothing, so it is set again before
        ' every click that opens a dialog.
        ScriptedDiagramControl.NextFile = Path.Combine(folder, "a.dgm")
        Click("mnuSave", "mnuNew")
        Assert.Empty(control.Model.Items)
        ScriptedDiagramControl.NextFile = Path.Combine(folder, "a.dgm")
        Click("mnuOpen")
        Assert.Equal("my rect", Shapes("rect").Single().Caption)
        Assert.Equal(2, Shapes("port").Count)

        Click("mnuCreateLink")
        ScriptedDiagramControl.NextFile = Path.Combine(folder, "t.dgt")
        Click("mnuSavetoTemplate", "mnuClearAll")
        ScriptedDiagramControl.NextFile = Path.Combine(folder, "t.dgt")
        Click("mnuOpenFromTemplate")
        Assert.Equal(2, Shapes("link").Count)
        ' NextFile is Nothing here, so the dialog cancels and the model keeps its two links.
        Click("mnuOpen")
        Assert.Equal(2, Shapes("link").Count)

        ScriptedDiagramControl.NextFile = Path.Combine(folder, "a.png")
        Click("mnuExport")
        ' Using releases the bitmap's lock on the file; the image must match the canvas size and
        ' be black at (20,130).
        Using image As New Bitmap(Path.Combine(folder, "a.png"))
            Assert.Equal(New Size(control.CanvasWidth, control.CanvasHeight), image.Size)
            Assert.Equal(Color.Black.ToArgb(), image.GetPixel(20, 130).ToArgb())
        End Using
        Click("mnuHeaderAndFooter", "mnuPageSetup", "mnuPrintPreview", "mnuPrint", "mnuExit")
        ' mnuExit is expected to dispose the form.
        Assert.True(form.IsDisposed)
    End Sub
End Class
