/*
 * Declares the diagram control's automation surface for the SolsaDex wrapper as a single dispatch
 * interface of properties and methods. It also declares the empty Page and Window interfaces that
 * ActivePage and ActiveWindow return. Calls go through IDispatch by DispId, so each number must be
 * the one the control assigns; names and order do not bind. Most methods take no arguments and
 * return nothing, while the Add… members return an int shape and the ChangeSingleShape… members
 * take one back. After the properties, methods are listed alphabetically, not by DispId.
 */
namespace SolsaDex {
    
    /// <summary>
    /// The diagram control's dispatch interface: what AxSolsaDex.AxRENTATODiagram calls on its ocx.
    /// Signatures and DispIds follow the same members of GarsaRex.RENTATODrawClass; the six members
    /// that class lacks (OnNewFile, the four file dialogs, ShowPanWindow) take the form of Form1's calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5E0C4F2A-9B1D-4C57-8E3A-6D2B7F10C941")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DUCCDiagram {
        
        /// <summary>
        /// A property's get and set share DispId 1, and IDispatch tells them apart by the invoke
        /// kind, so reading and assigning CanvasWidth both reach the control under the same number.
        /// CanvasHeight does the same at 2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int CanvasWidth { get; set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int CanvasHeight { get; set; }
        
        /// <summary>
        /// Typed object, so Parent and Root come back as whatever COM object or VARIANT value the
        /// control returns, and an assigned value is marshaled as a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1982)]
        object Parent { get; set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(1981)]
        object Root { get; set; }
        
        /// <summary>
        /// ActivePage and ActiveWindow return the empty Page and Window interfaces declared at the
        /// end of this file; those share GUIDs with the GarsaRex types of the same names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1979)]
        Page ActivePage { get; set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(1980)]
        Window ActiveWindow { get; set; }
        
        /// <summary>
        /// Keeps the negative DispId -552 that GarsaRex._DUCCDraw also uses for AboutBox.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();

        /// <summary>
        /// Takes a ports shape as an int and two double scale factors rather than coordinates, and
        /// returns an int. ConnectWithTwoPorts at 351 takes two ints named as ports.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(350)]
        int AddDefaultPort(int portsshape, double xScale, double yScale);

        [System.Runtime.InteropServices.DispIdAttribute(5)]
        int AddEllipseShape(int xLeft, int xTop, int xRight, int xBottom, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszCaption);

        /// <summary>
        /// Takes only a caption and no coordinates. MPreparePtAry and MAddPtToAry are the members
        /// in this interface that take points, and they sit at the DispIds just before this one,
        /// 431 and 432.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(433)]
        int AddPolylineShape([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strCaption);

        /// <summary>
        /// AddRectShape and AddEllipseShape take two corners, not a position and size. A rectangle
        /// from (10, 20) to (110, 70) is 100 wide and 50 high, which GarsaRex's AddBoxShape would
        /// express as (10, 20, 100, 50).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        int AddRectShape(int xLeft, int xTop, int xRight, int xBottom, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszCaption);

        /// <summary>
        /// Takes a type code, a box given by its edges, and a file name string where the other Add…
        /// members take a caption; it returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        int AddShapeByType(int nType, int xLeft, int yTop, int xRight, int yBottom, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszFileName);

        /// <summary>
        /// Takes a start and end point plus a short type code, and returns an int like the other
        /// Add… members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(413)]
        int AddSimplePathShape(int xStart, int yStart, int xEnd, int yEnd, short nType);

        /// <summary>
        /// The three ChangeSingleShape… members take the shape int first, then the new value, then
        /// a property id; only the value's type differs. Color here is a signed int, while GarsaRex
        /// reads colors as uint.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(172)]
        void ChangeSingleShapeColorProp(int shape, int crValue, int nPropID);

        [System.Runtime.InteropServices.DispIdAttribute(167)]
        void ChangeSingleShapeIntProp(int shape, int nValue, int nPropID);

        [System.Runtime.InteropServices.DispIdAttribute(166)]
        void ChangeSingleShapeStringProp(int shape, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strValue, int nPropID);

        [System.Runtime.InteropServices.DispIdAttribute(24)]
        void Clear();

        [System.Runtime.InteropServices.DispIdAttribute(25)]
        void ClearAll();

        [System.Runtime.InteropServices.DispIdAttribute(351)]
        int ConnectWithTwoPorts(int portFirst, int portSecond);

        [System.Runtime.InteropServices.DispIdAttribute(22)]
        void Copy();

        [System.Runtime.InteropServices.DispIdAttribute(21)]
        void Cut();

        [System.Runtime.InteropServices.DispIdAttribute(97)]
        void DoAlignBottom();

        [System.Runtime.InteropServices.DispIdAttribute(98)]
        void DoAlignCenter();

        [System.Runtime.InteropServices.DispIdAttribute(100)]
        void DoAlignInviewHor();

        [System.Runtime.InteropServices.DispIdAttribute(101)]
        void DoAlignInviewVer();

        [System.Runtime.InteropServices.DispIdAttribute(94)]
        void DoAlignLeft();

        [System.Runtime.InteropServices.DispIdAttribute(95)]
        void DoAlignRight();

        [System.Runtime.InteropServices.DispIdAttribute(96)]
        void DoAlignTop();

        [System.Runtime.InteropServices.DispIdAttribute(99)]
        void DoAlignVcenter();

        [System.Runtime.InteropServices.DispIdAttribute(115)]
        void DoCmdNudgebottom();

        [System.Runtime.InteropServices.DispIdAttribute(112)]
        void DoCmdNudgeleft();

        [System.Runtime.InteropServices.DispIdAttribute(113)]
        void DoCmdNudgeright();

        [System.Runtime.InteropServices.DispIdAttribute(114)]
        void DoCmdNudgetop();

        [System.Runtime.InteropServices.DispIdAttribute(118)]
        void DoEditSpot();

        [System.Runtime.InteropServices.DispIdAttribute(87)]
        void DoFlipHorz();

        [System.Runtime.InteropServices.DispIdAttribute(88)]
        void DoFlipVert();

        [System.Runtime.InteropServices.DispIdAttribute(394)]
        void DoMakeSubgraph();

        [System.Runtime.InteropServices.DispIdAttribute(110)]
        void DoMoveBack();

        [System.Runtime.InteropServices.DispIdAttribute(111)]
        void DoMoveBackward();

        [System.Runtime.InteropServices.DispIdAttribute(109)]
        void DoMoveForward();

        [System.Runtime.InteropServices.DispIdAttribute(196)]
        void DoMoveFront();

        [System.Runtime.InteropServices.DispIdAttribute(192)]
        void DoPageSetup();

        [System.Runtime.InteropServices.DispIdAttribute(84)]
        void DoRotate();

        [System.Runtime.InteropServices.DispIdAttribute(85)]
        void DoRotateLeft();

        [System.Runtime.InteropServices.DispIdAttribute(86)]
        void DoRotateRight();

        [System.Runtime.InteropServices.DispIdAttribute(54)]
        void DoShowBulletsDlg();

        [System.Runtime.InteropServices.DispIdAttribute(194)]
        void DoShowCompsSelectDlg();

        [System.Runtime.InteropServices.DispIdAttribute(59)]
        void DoShowCustomDlg();

        [System.Runtime.InteropServices.DispIdAttribute(58)]
        void DoShowEventDlg();

        [System.Runtime.InteropServices.DispIdAttribute(56)]
        void DoShowFillDlg();

        [System.Runtime.InteropServices.DispIdAttribute(52)]
        void DoShowHeaderAndFooterDlg();

        [System.Runtime.InteropServices.DispIdAttribute(561)]
        void DoShowKeyDlg();

        [System.Runtime.InteropServices.DispIdAttribute(55)]
        void DoShowLineDlg();

        [System.Runtime.InteropServices.DispIdAttribute(51)]
        void DoShowPagePropDlg();

        [System.Runtime.InteropServices.DispIdAttribute(230)]
        void DoShowPosAndSizeDlg();

        [System.Runtime.InteropServices.DispIdAttribute(484)]
        void DoShowProtDlg();

        [System.Runtime.InteropServices.DispIdAttribute(57)]
        void DoShowShadowDlg();

        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void DoShowTextDlg();

        [System.Runtime.InteropServices.DispIdAttribute(106)]
        void DoSizeAll();

        [System.Runtime.InteropServices.DispIdAttribute(105)]
        void DoSizeHeight();

        [System.Runtime.InteropServices.DispIdAttribute(104)]
        void DoSizeWidth();

        [System.Runtime.InteropServices.DispIdAttribute(102)]
        void DoSpaceAcross();

        [System.Runtime.InteropServices.DispIdAttribute(103)]
        void DoSpaceDown();

        [System.Runtime.InteropServices.DispIdAttribute(123)]
        void DoTabOrder();

        [System.Runtime.InteropServices.DispIdAttribute(396)]
        void DoVCPrintPreview();

        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void DoZoomWithinRect();

        [System.Runtime.InteropServices.DispIdAttribute(18)]
        void Export();

        /// <summary>
        /// Design mode and grid visibility are read and written through Get/Set method pairs (30/31
        /// and 27/28), not properties, so every read is its own dispatch call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        bool GetDesignMode();

        [System.Runtime.InteropServices.DispIdAttribute(27)]
        bool GetShowGrid();

        [System.Runtime.InteropServices.DispIdAttribute(91)]
        void Group();

        [System.Runtime.InteropServices.DispIdAttribute(374)]
        bool IsToolBoxVisible();

        /// <summary>
        /// Takes one point per call; MPreparePtAry just below takes nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(432)]
        void MAddPtToAry(int xPoint, int yPoint);

        [System.Runtime.InteropServices.DispIdAttribute(431)]
        void MPreparePtAry();

        [System.Runtime.InteropServices.DispIdAttribute(29)]
        void OnGridProp();

        /// <summary>
        /// OnNewFile and the four file dialogs take DispIds 598–602, and ShowPanWindow takes 603,
        /// just above GarsaRex's highest, 597. None of them takes a file name or returns a result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(598)]
        void OnNewFile();

        [System.Runtime.InteropServices.DispIdAttribute(23)]
        void Paste();

        [System.Runtime.InteropServices.DispIdAttribute(155)]
        void PrintDraw();

        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void Redo();

        [System.Runtime.InteropServices.DispIdAttribute(26)]
        void SelectAll();

        [System.Runtime.InteropServices.DispIdAttribute(31)]
        void SetDesignMode(bool bMode);

        [System.Runtime.InteropServices.DispIdAttribute(28)]
        void SetShowGrid(bool bGrid);

        /// <summary>
        /// Takes an int; ZoomIn, ZoomOut and the ZoomToFit… members take nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        void SetZoomPercent(int nZoom);

        [System.Runtime.InteropServices.DispIdAttribute(420)]
        void ShowColorThemeDlg();

        [System.Runtime.InteropServices.DispIdAttribute(599)]
        void ShowOpenFileDialog();

        [System.Runtime.InteropServices.DispIdAttribute(603)]
        void ShowPanWindow(bool bShow);

        [System.Runtime.InteropServices.DispIdAttribute(601)]
        void ShowSaveFileDialog();

        [System.Runtime.InteropServices.DispIdAttribute(602)]
        void ShowSaveTemplateDialog();

        [System.Runtime.InteropServices.DispIdAttribute(600)]
        void ShowTemplateOpenDialog();

        /// <summary>
        /// Uses DispId 506, which GarsaRex._DUCCDraw leaves unassigned; IsToolBoxVisible at 374 is
        /// the bool-returning member of the same name family.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(506)]
        void ShowToolBoxWindow(bool bShow);

        [System.Runtime.InteropServices.DispIdAttribute(92)]
        void UnGroup();

        [System.Runtime.InteropServices.DispIdAttribute(395)]
        void UnGroupSubgraph();

        [System.Runtime.InteropServices.DispIdAttribute(19)]
        void Undo();

        [System.Runtime.InteropServices.DispIdAttribute(42)]
        void ZoomIn();

        [System.Runtime.InteropServices.DispIdAttribute(43)]
        void ZoomOut();

        [System.Runtime.InteropServices.DispIdAttribute(44)]
        void ZoomToFitPage();

        [System.Runtime.InteropServices.DispIdAttribute(45)]
        void ZoomToFitPageHeight();

        [System.Runtime.InteropServices.DispIdAttribute(46)]
        void ZoomToFitPageWidth();

        [System.Runtime.InteropServices.DispIdAttribute(47)]
        void ZoomToFitSelect();
    }
    
    /// <summary>
    /// Page and Window declare no members and share GUIDs with GarsaRex.Page and GarsaRex.Window. A
    /// value from ActivePage is typed SolsaDex.Page, and C# treats it as a different type from
    /// GarsaRex.Page.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8C1E5A36-2F74-4B0D-9A61-3E7D5C2B9F18")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface Page {
    }
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B7D43E95-61A2-4F8C-A0E5-29C6F1D8E374")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface Window {
    }
}
