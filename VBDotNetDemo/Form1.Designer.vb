<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.menuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFromTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSavetoTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHeaderAndFooter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.editToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPageproperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.viewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPanWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDesignMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolboxWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoom50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoom75 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoom100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoom150 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoom200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoomOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoomIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFitToPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFitToPageWidth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFitToPageHeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoomToSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZoomToRectangle = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.shapeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.formatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditSpot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUngroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMakeSubgraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnMakeSubgraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRotateOrFlip = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFreeRotate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRotateLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRotateRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFlipHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFlipVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBringToFront = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendToBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBringForward = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendBackward = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlign = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlignLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlignCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlignRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlignTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlignMiddle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlignBottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMakeSameSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.widthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBoth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCenterInForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCenterInFormHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCenterInFormVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpaceEvenly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpaceAcross = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpaceDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNudge = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNudgeLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNudgeRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNudgeTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNudgeBottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDrawPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddEditBox = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddPolyline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddRect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreateLink = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBulletsTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLineTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProtect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFillTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShadowTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEventTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKeysTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSizeAndPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustomTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuColorTheme = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAboutRENTATODrawControl = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Draw = New AxSolsaDex.AxRENTATODiagram()
        Me.menuStrip.SuspendLayout()
        CType(Me.m_Draw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuStrip
        '
        Me.menuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.editToolStripMenuItem, Me.viewToolStripMenuItem, Me.formatToolStripMenuItem, Me.TestToolStripMenuItem, Me.mnuProperties, Me.helpToolStripMenuItem})
        Me.menuStrip.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip.Name = "menuStrip"
        Me.menuStrip.Size = New System.Drawing.Size(1012, 24)
        Me.menuStrip.TabIndex = 2
        Me.menuStrip.Text = "menuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuOpenFromTemplate, Me.mnuSave, Me.mnuSavetoTemplate, Me.mnuExport, Me.mnuHeaderAndFooter, Me.mnuPageSetup, Me.mnuPrintPreview, Me.mnuPrint, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(41, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Size = New System.Drawing.Size(196, 22)
        Me.mnuNew.Text = "&New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(196, 22)
        Me.mnuOpen.Text = "&Open"
        '
        'mnuOpenFromTemplate
        '
        Me.mnuOpenFromTemplate.Name = "mnuOpenFromTemplate"
        Me.mnuOpenFromTemplate.Size = New System.Drawing.Size(196, 22)
        Me.mnuOpenFromTemplate.Text = "Open F&rom Template..."
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(196, 22)
        Me.mnuSave.Text = "&Save"
        '
        'mnuSavetoTemplate
        '
        Me.mnuSavetoTemplate.Name = "mnuSavetoTemplate"
        Me.mnuSavetoTemplate.Size = New System.Drawing.Size(196, 22)
        Me.mnuSavetoTemplate.Text = "Save &As Template..."
        '
        'mnuExport
        '
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(196, 22)
        Me.mnuExport.Text = "&Export..."
        '
        'mnuHeaderAndFooter
        '
        Me.mnuHeaderAndFooter.Name = "mnuHeaderAndFooter"
        Me.mnuHeaderAndFooter.Size = New System.Drawing.Size(196, 22)
        Me.mnuHeaderAndFooter.Text = "&Header and Footer..."
        '
        'mnuPageSetup
        '
        Me.mnuPageSetup.Name = "mnuPageSetup"
        Me.mnuPageSetup.Size = New System.Drawing.Size(196, 22)
        Me.mnuPageSetup.Text = "Page Set&up..."
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(196, 22)
        Me.mnuPrintPreview.Text = "Print Pre&view"
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(196, 22)
        Me.mnuPrint.Text = "&Print..."
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(196, 22)
        Me.mnuExit.Text = "&Exit"
        '
        'editToolStripMenuItem
        '
        Me.editToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnuDelete, Me.mnuSelectAll, Me.mnuClearAll, Me.mnuPageproperties})
        Me.editToolStripMenuItem.Name = "editToolStripMenuItem"
        Me.editToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.editToolStripMenuItem.Text = "&Edit"
        '
        'mnuUndo
        '
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.Size = New System.Drawing.Size(160, 22)
        Me.mnuUndo.Text = "&Undo"
        '
        'mnuRedo
        '
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.Size = New System.Drawing.Size(160, 22)
        Me.mnuRedo.Text = "&Redo"
        '
        'mnuCut
        '
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.Size = New System.Drawing.Size(160, 22)
        Me.mnuCut.Text = "&Cut"
        '
        'mnuCopy
        '
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(160, 22)
        Me.mnuCopy.Text = "&Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.Size = New System.Drawing.Size(160, 22)
        Me.mnuPaste.Text = "&Paste"
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuDelete.Text = "&Delete"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.Size = New System.Drawing.Size(160, 22)
        Me.mnuSelectAll.Text = "Select &All"
        '
        'mnuClearAll
        '
        Me.mnuClearAll.Name = "mnuClearAll"
        Me.mnuClearAll.Size = New System.Drawing.Size(160, 22)
        Me.mnuClearAll.Text = "C&lear All"
        '
        'mnuPageproperties
        '
        Me.mnuPageproperties.Name = "mnuPageproperties"
        Me.mnuPageproperties.Size = New System.Drawing.Size(160, 22)
        Me.mnuPageproperties.Text = "Page &properties"
        '
        'viewToolStripMenuItem
        '
        Me.viewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPanWindow, Me.mnuDesignMode, Me.mnuToolboxWindow, Me.mnuZoom, Me.gridToolStripMenuItem, Me.gridSetupToolStripMenuItem, Me.shapeListToolStripMenuItem})
        Me.viewToolStripMenuItem.Name = "viewToolStripMenuItem"
        Me.viewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.viewToolStripMenuItem.Text = "&View"
        '
        'mnuPanWindow
        '
        Me.mnuPanWindow.Name = "mnuPanWindow"
        Me.mnuPanWindow.Size = New System.Drawing.Size(154, 22)
        Me.mnuPanWindow.Text = "&Pan Window"
        '
        'mnuDesignMode
        '
        Me.mnuDesignMode.Name = "mnuDesignMode"
        Me.mnuDesignMode.Size = New System.Drawing.Size(154, 22)
        Me.mnuDesignMode.Text = "&Design Mode"
        '
        'mnuToolboxWindow
        '
        Me.mnuToolboxWindow.Name = "mnuToolboxWindow"
        Me.mnuToolboxWindow.Size = New System.Drawing.Size(154, 22)
        Me.mnuToolboxWindow.Text = "&Toolbox Window"
        '
        'mnuZoom
        '
        Me.mnuZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZoom50, Me.mnuZoom75, Me.mnuZoom100, Me.mnuZoom150, Me.mnuZoom200, Me.mnuZoomOut, Me.mnuZoomIn, Me.mnuFitToPage, Me.mnuFitToPageWidth, Me.mnuFitToPageHeight, Me.mnuZoomToSelection, Me.mnuZoomToRectangle})
        Me.mnuZoom.Name = "mnuZoom"
        Me.mnuZoom.Size = New System.Drawing.Size(154, 22)
        Me.mnuZoom.Text = "&Zoom"
        '
        'mnuZoom50
        '
        Me.mnuZoom50.Name = "mnuZoom50"
        Me.mnuZoom50.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoom50.Text = "50%"
        '
        'mnuZoom75
        '
        Me.mnuZoom75.Name = "mnuZoom75"
        Me.mnuZoom75.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoom75.Text = "75%"
        '
        'mnuZoom100
        '
        Me.mnuZoom100.Name = "mnuZoom100"
        Me.mnuZoom100.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoom100.Text = "100%"
        '
        'mnuZoom150
        '
        Me.mnuZoom150.Name = "mnuZoom150"
        Me.mnuZoom150.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoom150.Text = "150%"
        '
        'mnuZoom200
        '
        Me.mnuZoom200.Name = "mnuZoom200"
        Me.mnuZoom200.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoom200.Text = "200%"
        '
        'mnuZoomOut
        '
        Me.mnuZoomOut.Name = "mnuZoomOut"
        Me.mnuZoomOut.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoomOut.Text = "Zoom Out"
        '
        'mnuZoomIn
        '
        Me.mnuZoomIn.Name = "mnuZoomIn"
        Me.mnuZoomIn.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoomIn.Text = "Zoom In"
        '
        'mnuFitToPage
        '
        Me.mnuFitToPage.Name = "mnuFitToPage"
        Me.mnuFitToPage.Size = New System.Drawing.Size(178, 22)
        Me.mnuFitToPage.Text = "Fit to page"
        '
        'mnuFitToPageWidth
        '
        Me.mnuFitToPageWidth.Name = "mnuFitToPageWidth"
        Me.mnuFitToPageWidth.Size = New System.Drawing.Size(178, 22)
        Me.mnuFitToPageWidth.Text = "Fit to page width"
        '
        'mnuFitToPageHeight
        '
        Me.mnuFitToPageHeight.Name = "mnuFitToPageHeight"
        Me.mnuFitToPageHeight.Size = New System.Drawing.Size(178, 22)
        Me.mnuFitToPageHeight.Text = "Fit to page height"
        '
        'mnuZoomToSelection
        '
        Me.mnuZoomToSelection.Name = "mnuZoomToSelection"
        Me.mnuZoomToSelection.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoomToSelection.Text = "Zoom to selection"
        '
        'mnuZoomToRectangle
        '
        Me.mnuZoomToRectangle.Name = "mnuZoomToRectangle"
        Me.mnuZoomToRectangle.Size = New System.Drawing.Size(178, 22)
        Me.mnuZoomToRectangle.Text = "Zoom to rectangle"
        '
        'gridToolStripMenuItem
        '
        Me.gridToolStripMenuItem.Name = "gridToolStripMenuItem"
        Me.gridToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.gridToolStripMenuItem.Text = "Grid"
        '
        'gridSetupToolStripMenuItem
        '
        Me.gridSetupToolStripMenuItem.Name = "gridSetupToolStripMenuItem"
        Me.gridSetupToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.gridSetupToolStripMenuItem.Text = "Grid Set&up"
        '
        'shapeListToolStripMenuItem
        '
        Me.shapeListToolStripMenuItem.Name = "shapeListToolStripMenuItem"
        Me.shapeListToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.shapeListToolStripMenuItem.Text = "Shape &List"
        '
        'formatToolStripMenuItem
        '
        Me.formatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditSpot, Me.mnuGroup, Me.mnuUngroup, Me.mnuMakeSubgraph, Me.mnuUnMakeSubgraph, Me.mnuRotateOrFlip, Me.mnuOrder, Me.mnuAlign, Me.mnuMakeSameSize, Me.mnuCenterInForm, Me.mnuSpaceEvenly, Me.mnuNudge, Me.mnuTabOrder})
        Me.formatToolStripMenuItem.Name = "formatToolStripMenuItem"
        Me.formatToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.formatToolStripMenuItem.Text = "&Format"
        '
        'mnuEditSpot
        '
        Me.mnuEditSpot.Name = "mnuEditSpot"
        Me.mnuEditSpot.Size = New System.Drawing.Size(160, 22)
        Me.mnuEditSpot.Text = "Edit S&port"
        '
        'mnuGroup
        '
        Me.mnuGroup.Name = "mnuGroup"
        Me.mnuGroup.Size = New System.Drawing.Size(160, 22)
        Me.mnuGroup.Text = "&Group"
        '
        'mnuUngroup
        '
        Me.mnuUngroup.Name = "mnuUngroup"
        Me.mnuUngroup.Size = New System.Drawing.Size(160, 22)
        Me.mnuUngroup.Text = "&Ungroup"
        '
        'mnuMakeSubgraph
        '
        Me.mnuMakeSubgraph.Name = "mnuMakeSubgraph"
        Me.mnuMakeSubgraph.Size = New System.Drawing.Size(160, 22)
        Me.mnuMakeSubgraph.Text = "Make &Subgraph"
        '
        'mnuUnMakeSubgraph
        '
        Me.mnuUnMakeSubgraph.Name = "mnuUnMakeSubgraph"
        Me.mnuUnMakeSubgraph.Size = New System.Drawing.Size(160, 22)
        Me.mnuUnMakeSubgraph.Text = "UnMake Sub&graph"
        '
        'mnuRotateOrFlip
        '
        Me.mnuRotateOrFlip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFreeRotate, Me.mnuRotateLeft, Me.mnuRotateRight, Me.mnuFlipHorizontal, Me.mnuFlipVertical})
        Me.mnuRotateOrFlip.Name = "mnuRotateOrFlip"
        Me.mnuRotateOrFlip.Size = New System.Drawing.Size(160, 22)
        Me.mnuRotateOrFlip.Text = "Rotate or &Flip"
        '
        'mnuFreeRotate
        '
        Me.mnuFreeRotate.Name = "mnuFreeRotate"
        Me.mnuFreeRotate.Size = New System.Drawing.Size(160, 22)
        Me.mnuFreeRotate.Text = "&Free Rotate"
        '
        'mnuRotateLeft
        '
        Me.mnuRotateLeft.Name = "mnuRotateLeft"
        Me.mnuRotateLeft.Size = New System.Drawing.Size(160, 22)
        Me.mnuRotateLeft.Text = "Rotate &Left"
        '
        'mnuRotateRight
        '
        Me.mnuRotateRight.Name = "mnuRotateRight"
        Me.mnuRotateRight.Size = New System.Drawing.Size(160, 22)
        Me.mnuRotateRight.Text = "Rotate &Right"
        '
        'mnuFlipHorizontal
        '
        Me.mnuFlipHorizontal.Name = "mnuFlipHorizontal"
        Me.mnuFlipHorizontal.Size = New System.Drawing.Size(160, 22)
        Me.mnuFlipHorizontal.Text = "Flip &Horizontal"
        '
        'mnuFlipVertical
        '
        Me.mnuFlipVertical.Name = "mnuFlipVertical"
        Me.mnuFlipVertical.Size = New System.Drawing.Size(160, 22)
        Me.mnuFlipVertical.Text = "Filp &Vertical"
        '
        'mnuOrder
        '
        Me.mnuOrder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBringToFront, Me.mnuSendToBackground, Me.mnuBringForward, Me.mnuSendBackward})
        Me.mnuOrder.Name = "mnuOrder"
        Me.mnuOrder.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrder.Text = "&Order"
        '
        'mnuBringToFront
        '
        Me.mnuBringToFront.Name = "mnuBringToFront"
        Me.mnuBringToFront.Size = New System.Drawing.Size(178, 22)
        Me.mnuBringToFront.Text = "&Bring to Front"
        '
        'mnuSendToBackground
        '
        Me.mnuSendToBackground.Name = "mnuSendToBackground"
        Me.mnuSendToBackground.Size = New System.Drawing.Size(178, 22)
        Me.mnuSendToBackground.Text = "&Send to Background"
        '
        'mnuBringForward
        '
        Me.mnuBringForward.Name = "mnuBringForward"
        Me.mnuBringForward.Size = New System.Drawing.Size(178, 22)
        Me.mnuBringForward.Text = "&Bring &Forward"
        '
        'mnuSendBackward
        '
        Me.mnuSendBackward.Name = "mnuSendBackward"
        Me.mnuSendBackward.Size = New System.Drawing.Size(178, 22)
        Me.mnuSendBackward.Text = "&Send Backward"
        '
        'mnuAlign
        '
        Me.mnuAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAlignLeft, Me.mnuAlignCenter, Me.mnuAlignRight, Me.mnuAlignTop, Me.mnuAlignMiddle, Me.mnuAlignBottom})
        Me.mnuAlign.Name = "mnuAlign"
        Me.mnuAlign.Size = New System.Drawing.Size(160, 22)
        Me.mnuAlign.Text = "&Align"
        '
        'mnuAlignLeft
        '
        Me.mnuAlignLeft.Name = "mnuAlignLeft"
        Me.mnuAlignLeft.Size = New System.Drawing.Size(142, 22)
        Me.mnuAlignLeft.Text = "Align &Left"
        '
        'mnuAlignCenter
        '
        Me.mnuAlignCenter.Name = "mnuAlignCenter"
        Me.mnuAlignCenter.Size = New System.Drawing.Size(142, 22)
        Me.mnuAlignCenter.Text = "Align &Center"
        '
        'mnuAlignRight
        '
        Me.mnuAlignRight.Name = "mnuAlignRight"
        Me.mnuAlignRight.Size = New System.Drawing.Size(142, 22)
        Me.mnuAlignRight.Text = "Align &Right"
        '
        'mnuAlignTop
        '
        Me.mnuAlignTop.Name = "mnuAlignTop"
        Me.mnuAlignTop.Size = New System.Drawing.Size(142, 22)
        Me.mnuAlignTop.Text = "Align &Top"
        '
        'mnuAlignMiddle
        '
        Me.mnuAlignMiddle.Name = "mnuAlignMiddle"
        Me.mnuAlignMiddle.Size = New System.Drawing.Size(142, 22)
        Me.mnuAlignMiddle.Text = "Align &Middle"
        '
        'mnuAlignBottom
        '
        Me.mnuAlignBottom.Name = "mnuAlignBottom"
        Me.mnuAlignBottom.Size = New System.Drawing.Size(142, 22)
        Me.mnuAlignBottom.Text = "Align &Bottom"
        '
        'mnuMakeSameSize
        '
        Me.mnuMakeSameSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.widthToolStripMenuItem, Me.mnuHeight, Me.mnuBoth})
        Me.mnuMakeSameSize.Name = "mnuMakeSameSize"
        Me.mnuMakeSameSize.Size = New System.Drawing.Size(160, 22)
        Me.mnuMakeSameSize.Text = "&Make Same Size"
        '
        'widthToolStripMenuItem
        '
        Me.widthToolStripMenuItem.Name = "widthToolStripMenuItem"
        Me.widthToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.widthToolStripMenuItem.Text = "&Width"
        '
        'mnuHeight
        '
        Me.mnuHeight.Name = "mnuHeight"
        Me.mnuHeight.Size = New System.Drawing.Size(106, 22)
        Me.mnuHeight.Text = "&Height"
        '
        'mnuBoth
        '
        Me.mnuBoth.Name = "mnuBoth"
        Me.mnuBoth.Size = New System.Drawing.Size(106, 22)
        Me.mnuBoth.Text = "&Both"
        '
        'mnuCenterInForm
        '
        Me.mnuCenterInForm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCenterInFormHorizontal, Me.mnuCenterInFormVertical})
        Me.mnuCenterInForm.Name = "mnuCenterInForm"
        Me.mnuCenterInForm.Size = New System.Drawing.Size(160, 22)
        Me.mnuCenterInForm.Text = "&Center in Form"
        '
        'mnuCenterInFormHorizontal
        '
        Me.mnuCenterInFormHorizontal.Name = "mnuCenterInFormHorizontal"
        Me.mnuCenterInFormHorizontal.Size = New System.Drawing.Size(130, 22)
        Me.mnuCenterInFormHorizontal.Text = "&Horizontal"
        '
        'mnuCenterInFormVertical
        '
        Me.mnuCenterInFormVertical.Name = "mnuCenterInFormVertical"
        Me.mnuCenterInFormVertical.Size = New System.Drawing.Size(130, 22)
        Me.mnuCenterInFormVertical.Text = "&Vertical"
        '
        'mnuSpaceEvenly
        '
        Me.mnuSpaceEvenly.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpaceAcross, Me.mnuSpaceDown})
        Me.mnuSpaceEvenly.Name = "mnuSpaceEvenly"
        Me.mnuSpaceEvenly.Size = New System.Drawing.Size(160, 22)
        Me.mnuSpaceEvenly.Text = "&Space Evenly"
        '
        'mnuSpaceAcross
        '
        Me.mnuSpaceAcross.Name = "mnuSpaceAcross"
        Me.mnuSpaceAcross.Size = New System.Drawing.Size(106, 22)
        Me.mnuSpaceAcross.Text = "&Across"
        '
        'mnuSpaceDown
        '
        Me.mnuSpaceDown.Name = "mnuSpaceDown"
        Me.mnuSpaceDown.Size = New System.Drawing.Size(106, 22)
        Me.mnuSpaceDown.Text = "&Down"
        '
        'mnuNudge
        '
        Me.mnuNudge.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNudgeLeft, Me.mnuNudgeRight, Me.mnuNudgeTop, Me.mnuNudgeBottom})
        Me.mnuNudge.Name = "mnuNudge"
        Me.mnuNudge.Size = New System.Drawing.Size(160, 22)
        Me.mnuNudge.Text = "&Nudge"
        '
        'mnuNudgeLeft
        '
        Me.mnuNudgeLeft.Name = "mnuNudgeLeft"
        Me.mnuNudgeLeft.Size = New System.Drawing.Size(142, 22)
        Me.mnuNudgeLeft.Text = "Nudge &Left"
        '
        'mnuNudgeRight
        '
        Me.mnuNudgeRight.Name = "mnuNudgeRight"
        Me.mnuNudgeRight.Size = New System.Drawing.Size(142, 22)
        Me.mnuNudgeRight.Text = "Nudge &Right"
        '
        'mnuNudgeTop
        '
        Me.mnuNudgeTop.Name = "mnuNudgeTop"
        Me.mnuNudgeTop.Size = New System.Drawing.Size(142, 22)
        Me.mnuNudgeTop.Text = "Nudge &Top"
        '
        'mnuNudgeBottom
        '
        Me.mnuNudgeBottom.Name = "mnuNudgeBottom"
        Me.mnuNudgeBottom.Size = New System.Drawing.Size(142, 22)
        Me.mnuNudgeBottom.Text = "Nudge &Bottom"
        '
        'mnuTabOrder
        '
        Me.mnuTabOrder.Name = "mnuTabOrder"
        Me.mnuTabOrder.Size = New System.Drawing.Size(160, 22)
        Me.mnuTabOrder.Text = "&Tab Order"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDrawPath, Me.mnuAddEditBox, Me.mnuAddPolyline, Me.mnuAddRect, Me.mnuCreateLink})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.TestToolStripMenuItem.Text = "&Test"
        '
        'mnuDrawPath
        '
        Me.mnuDrawPath.Name = "mnuDrawPath"
        Me.mnuDrawPath.Size = New System.Drawing.Size(178, 22)
        Me.mnuDrawPath.Text = "Draw &Path Shape"
        '
        'mnuAddEditBox
        '
        Me.mnuAddEditBox.Name = "mnuAddEditBox"
        Me.mnuAddEditBox.Size = New System.Drawing.Size(178, 22)
        Me.mnuAddEditBox.Text = "Add EditBox Shape"
        '
        'mnuAddPolyline
        '
        Me.mnuAddPolyline.Name = "mnuAddPolyline"
        Me.mnuAddPolyline.Size = New System.Drawing.Size(178, 22)
        Me.mnuAddPolyline.Text = "Add Polyline Shape"
        '
        'mnuAddRect
        '
        Me.mnuAddRect.Name = "mnuAddRect"
        Me.mnuAddRect.Size = New System.Drawing.Size(178, 22)
        Me.mnuAddRect.Text = "Add Rectangle"
        '
        'mnuCreateLink
        '
        Me.mnuCreateLink.Name = "mnuCreateLink"
        Me.mnuCreateLink.Size = New System.Drawing.Size(178, 22)
        Me.mnuCreateLink.Text = "Create Link"
        '
        'mnuProperties
        '
        Me.mnuProperties.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTextTool, Me.mnuBulletsTool, Me.mnuLineTool, Me.mnuProtect, Me.mnuFillTool, Me.mnuShadowTool, Me.mnuEventTool, Me.mnuKeysTool, Me.mnuSizeAndPosition, Me.mnuCustomTool, Me.mnuColorTheme})
        Me.mnuProperties.Name = "mnuProperties"
        Me.mnuProperties.Size = New System.Drawing.Size(77, 20)
        Me.mnuProperties.Text = "&Properties"
        '
        'mnuTextTool
        '
        Me.mnuTextTool.Name = "mnuTextTool"
        Me.mnuTextTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuTextTool.Text = "&Text..."
        '
        'mnuBulletsTool
        '
        Me.mnuBulletsTool.Name = "mnuBulletsTool"
        Me.mnuBulletsTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuBulletsTool.Text = "&Bullets..."
        '
        'mnuLineTool
        '
        Me.mnuLineTool.Name = "mnuLineTool"
        Me.mnuLineTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuLineTool.Text = "&Line..."
        '
        'mnuProtect
        '
        Me.mnuProtect.Name = "mnuProtect"
        Me.mnuProtect.Size = New System.Drawing.Size(190, 22)
        Me.mnuProtect.Text = "&Protect..."
        '
        'mnuFillTool
        '
        Me.mnuFillTool.Name = "mnuFillTool"
        Me.mnuFillTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuFillTool.Text = "&Fill..."
        '
        'mnuShadowTool
        '
        Me.mnuShadowTool.Name = "mnuShadowTool"
        Me.mnuShadowTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuShadowTool.Text = "&Shadow..."
        '
        'mnuEventTool
        '
        Me.mnuEventTool.Name = "mnuEventTool"
        Me.mnuEventTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuEventTool.Text = "&Event..."
        '
        'mnuKeysTool
        '
        Me.mnuKeysTool.Name = "mnuKeysTool"
        Me.mnuKeysTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuKeysTool.Text = "&Keys..."
        '
        'mnuSizeAndPosition
        '
        Me.mnuSizeAndPosition.Name = "mnuSizeAndPosition"
        Me.mnuSizeAndPosition.Size = New System.Drawing.Size(190, 22)
        Me.mnuSizeAndPosition.Text = "&Size and Position..."
        '
        'mnuCustomTool
        '
        Me.mnuCustomTool.Name = "mnuCustomTool"
        Me.mnuCustomTool.Size = New System.Drawing.Size(190, 22)
        Me.mnuCustomTool.Text = "&Custom..."
        '
        'mnuColorTheme
        '
        Me.mnuColorTheme.Name = "mnuColorTheme"
        Me.mnuColorTheme.Size = New System.Drawing.Size(190, 22)
        Me.mnuColorTheme.Text = "Color &Theme..."
        '
        'helpToolStripMenuItem
        '
        Me.helpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAboutRENTATODrawControl})
        Me.helpToolStripMenuItem.Name = "helpToolStripMenuItem"
        Me.helpToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.helpToolStripMenuItem.Text = "&Help"
        '
        'mnuAboutRENTATODrawControl
        '
        Me.mnuAboutRENTATODrawControl.Name = "mnuAboutRENTATODrawControl"
        Me.mnuAboutRENTATODrawControl.Size = New System.Drawing.Size(214, 22)
        Me.mnuAboutRENTATODrawControl.Text = "&About RENTATODraw Control..."
        '
        'm_Draw
        '
        Me.m_Draw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_Draw.Enabled = True
        Me.m_Draw.Location = New System.Drawing.Point(0, 24)
        Me.m_Draw.Name = "m_Draw"
        Me.m_Draw.OcxState = CType(resources.GetObject("m_Draw.OcxState"), System.Windows.Forms.AxHost.State)
        Me.m_Draw.Size = New System.Drawing.Size(1012, 785)
        Me.m_Draw.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 809)
        Me.Controls.Add(Me.m_Draw)
        Me.Controls.Add(Me.menuStrip)
        Me.MainMenuStrip = Me.menuStrip
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.menuStrip.ResumeLayout(False)
        Me.menuStrip.PerformLayout()
        CType(Me.m_Draw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents menuStrip As System.Windows.Forms.MenuStrip
    Private WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuOpenFromTemplate As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSavetoTemplate As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuHeaderAndFooter As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuPageSetup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents editToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuRedo As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuCut As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuClearAll As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuPageproperties As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents viewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuPanWindow As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuDesignMode As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuToolboxWindow As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoom As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoom50 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoom75 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoom100 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoom150 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoom200 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoomOut As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoomIn As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFitToPage As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFitToPageWidth As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFitToPageHeight As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoomToSelection As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuZoomToRectangle As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents gridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents gridSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents shapeListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents formatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuEditSpot As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuGroup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuUngroup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuMakeSubgraph As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuUnMakeSubgraph As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuRotateOrFlip As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFreeRotate As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuRotateLeft As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuRotateRight As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFlipHorizontal As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFlipVertical As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuOrder As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuBringToFront As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSendToBackground As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuBringForward As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSendBackward As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlign As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlignLeft As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlignCenter As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlignRight As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlignTop As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlignMiddle As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAlignBottom As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuMakeSameSize As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents widthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuHeight As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuBoth As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuCenterInForm As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuCenterInFormHorizontal As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuCenterInFormVertical As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSpaceEvenly As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSpaceAcross As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSpaceDown As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuNudge As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuNudgeLeft As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuNudgeRight As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuNudgeTop As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuNudgeBottom As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuTabOrder As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuProperties As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuTextTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuBulletsTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuLineTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuProtect As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuFillTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuShadowTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuEventTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuKeysTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuSizeAndPosition As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuCustomTool As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuColorTheme As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents helpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAboutRENTATODrawControl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddEditBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddPolyline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddRect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Draw As AxSolsaDex.AxRENTATODiagram
End Class
