/*
 * Declares the diagram control's event side together with the managed plumbing that receives it.
 * _DUCCDiagramEvents is the dispatch source interface with DispIds 1–123. _DUCCDiagramEvents_Event
 * lists add/remove pairs for the first 97 of those, each with its own argument-free delegate type,
 * and _DUCCDiagramEvents_SinkHelper implements the source interface. The sink holds one public
 * delegate field per wired event plus m_dwCookie; when the control invokes a DispId, the matching
 * sink method calls its field if it is set. The 26 events at 98–123 have no pair, no delegate type
 * and an empty sink method, so no handler can be attached to them through these types.
 */
namespace SolsaDex {
    
    /// <summary>
    /// The control's source interface: one method per event it fires, the provider's and those only
    /// the wrapper names. Its GUID is the one _DUCCDiagramEvents_EventProvider.Init asks for.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("64F2F5A3-E23F-4E3B-ADDC-46079DCBF1A5")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DUCCDiagramEvents {
        
        /// <summary>
        /// DispIds run from 1 to 123 in declaration order with no gaps. The control invokes each
        /// event by number, so the sink's method for a number must keep the signature declared
        /// here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void OnSwitchClose();
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void DoStatusChange();
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void AfterSizePoint();
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void AfterMoveLinkPoint();
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void AfterMoveCenterPoint();
        
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void AfterMoveAnchor();
        
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void AfterMoveSecondAnchor();
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void AfterMoveThirdAnchor();
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void AfterMoveFourAnchor();
        
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        void AfterMoveFiveAnchor();
        
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void AfterAddPoint();
        
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void AfterDeletePoint();
        
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void AfterRemoveShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        void AfterResizeShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        void AfterRotateShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        void AfterAddShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        void BeforeRemoveShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        void ActionDone();
        
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        void BeforeDragShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void BeforeShapeDrop();
        
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        void BeforeDeleteShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        void BeforeChangeLinkPort();
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        void BeforeLinkAdded();
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        void BeforeDrawLink();
        
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        void BeforeLinkCreated();
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        void AllowEditing();
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        void DocModified();
        
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        void AfterTextEnter();
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        void ButtonClicked();
        
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        void InitLinkShape();
        
        /// <summary>
        /// DoShowProtDlg is both this event, at DispId 31, and a _DUCCDiagram method at 484; the
        /// two interfaces number their members independently.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        void DoShowProtDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        void BeforeDrawToImage();
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        void BeforeDoubleClickOnShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        void OnSwitchOpen();
        
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        void DoDrawCloseBezier();
        
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        void DoDrawBezierLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        void DoDrawStatic();
        
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        void DoDrawButton();
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        void DoDrawImage();
        
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        void DoDrawPort();
        
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        void DrawCustomRect();
        
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        void DoDrawLinkNormal();
        
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        void DoDrawLinkUpRight();
        
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        void DoDrawCornerLink();
        
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        void DoDrawBezierLink();
        
        /// <summary>
        /// DoRotate is likewise event 46 here and method 84 on _DUCCDiagram.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        void DoRotate();
        
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        void RotateAngle();
        
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        void DoCmdAutoPan();
        
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        void DoInitialUpdate();
        
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void DoSizeCanvas();
        
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        void DoInitCreateShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        void DoReadData();
        
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void DoWriteData();
        
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        void DoExport();
        
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        void DoUndo();
        
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        void DoRedo();
        
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        void DoCut();
        
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        void DoCopy();
        
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        void DoPaste();
        
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        void DoClear();
        
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        void DoClearAll();
        
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        void DoSelectAll();
        
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        void DoSetShowGrid();
        
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        void DoGridPropChange();
        
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        void DoSetDesignMode();
        
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        void DoSetSnapToGrid();
        
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        void DoSetGlueToHandle();
        
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        void DoSetShowPort();
        
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        void DoZoomPercent();
        
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        void DoZoomIn();
        
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        void DoZoomOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        void DoZoomToFitPage();
        
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        void DoZoomToFitPageHeight();
        
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        void DoZoomToFitPageWidth();
        
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        void DoZoomToFitSelect();
        
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        void DoZoomToRect();
        
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        void DoZoomToSelection();
        
        [System.Runtime.InteropServices.DispIdAttribute(78)]
        void DoShowHeaderAndFooterDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(79)]
        void DoShowTextDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        void DoShowBulletsDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        void DoShowFillDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        void DoShowShadowDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        void DoShowEventDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        void DoShowCustomDlg();
        
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        void DoDrawSelect();
        
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        void DoDrawLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        void DoDrawArrowLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        void DoDrawCrossLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        void DoDrawArrowBezierLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        void DoDrawDimLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(91)]
        void DoDrawFreeLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(92)]
        void DoDrawFreeCloseLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        void DoDrawPolyLine();
        
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        void DoDrawPolygon();
        
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        void DoDrawEllipse();
        
        [System.Runtime.InteropServices.DispIdAttribute(96)]
        void DoDrawRectangle();
        
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        void DoDrawRoundRect();
        
        /// <summary>
        /// DoEditSpot, at 98, is the first event with no add/remove pair in
        /// _DUCCDiagramEvents_Event; from here to 123 the sink's methods are empty.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        void DoEditSpot();
        
        [System.Runtime.InteropServices.DispIdAttribute(99)]
        void SetModifiedFlag();
        
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        void DoHitTest();
        
        /// <summary>
        /// DoHitTestPort through OnClickOnShape repeat the GarsaRex._DUCCDrawEvents names in the
        /// same order, without DoDrawTable. Their numbers therefore differ by 100 up to
        /// DoContextMenu (11 there, 111 here) and by 99 after it (OnClickOnShape is 18 there, 117
        /// here).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        void DoHitTestPort();
        
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        void DoOnPrepareDC();
        
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        void DoLButtonDown();
        
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        void DoLButtonUp();
        
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        void DoLButtonDblClk();
        
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        void DoMouseMove();
        
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        void DoRButtonDblClk();
        
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        void DoRButtonDown();
        
        [System.Runtime.InteropServices.DispIdAttribute(109)]
        void DoRButtonUp();
        
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        void DoSize();
        
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        void DoContextMenu();
        
        /// <summary>
        /// The only event in this interface with arguments, two ints; every other event passes
        /// nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        void OnContextClickBackground(int x, int y);
        
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        void OnContextClickLink();
        
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        void OnContextClickShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        void DoInitShowLabel();
        
        /// <summary>
        /// Three double-click events exist: BeforeDoubleClickOnShape (33), DoubleClickOnShape (116)
        /// and OnDblClickOnShape (118). Only 33 has a delegate and an add/remove pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        void DoubleClickOnShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        void OnClickOnShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        void OnDblClickOnShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        void DoAfterEditText();
        
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        void DoAfterEditBoxChanged();
        
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        void DoAfterComboBoxChanged();
        
        /// <summary>
        /// A separate event from BeforeLinkCreated at 25; only 25 has an add/remove pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        void DoBeforeLinkCreated();
        
        /// <summary>
        /// Ends the interface at 123. A new event would need a number outside 1–123, since every
        /// number in that range is taken.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        void DoStartLinkEvent();
    }
    
    /// <summary>
    /// The add/remove pairs of the events the provider wires; the provider implements them.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_DUCCDiagramEvents), typeof(_DUCCDiagramEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface _DUCCDiagramEvents_Event {
        
        /// <summary>
        /// Each pair takes a delegate of the event's own type. The ComEventInterface attribute
        /// above names _DUCCDiagramEvents_EventProvider, which the runtime uses to carry out C# +=
        /// and -= on these events.
        /// </summary>
        void add_OnSwitchClose(_DUCCDiagramEvents_OnSwitchCloseEventHandler handler);
        void remove_OnSwitchClose(_DUCCDiagramEvents_OnSwitchCloseEventHandler handler);
        
        void add_DoStatusChange(_DUCCDiagramEvents_DoStatusChangeEventHandler handler);
        void remove_DoStatusChange(_DUCCDiagramEvents_DoStatusChangeEventHandler handler);
        
        void add_AfterSizePoint(_DUCCDiagramEvents_AfterSizePointEventHandler handler);
        void remove_AfterSizePoint(_DUCCDiagramEvents_AfterSizePointEventHandler handler);
        
        void add_AfterMoveLinkPoint(_DUCCDiagramEvents_AfterMoveLinkPointEventHandler handler);
        void remove_AfterMoveLinkPoint(_DUCCDiagramEvents_AfterMoveLinkPointEventHandler handler);
        
        void add_AfterMoveCenterPoint(_DUCCDiagramEvents_AfterMoveCenterPointEventHandler handler);
        void remove_AfterMoveCenterPoint(_DUCCDiagramEvents_AfterMoveCenterPointEventHandler handler);
        
        void add_AfterMoveAnchor(_DUCCDiagramEvents_AfterMoveAnchorEventHandler handler);
        void remove_AfterMoveAnchor(_DUCCDiagramEvents_AfterMoveAnchorEventHandler handler);
        
        void add_AfterMoveSecondAnchor(_DUCCDiagramEvents_AfterMoveSecondAnchorEventHandler handler);
        void remove_AfterMoveSecondAnchor(_DUCCDiagramEvents_AfterMoveSecondAnchorEventHandler handler);
        
        void add_AfterMoveThirdAnchor(_DUCCDiagramEvents_AfterMoveThirdAnchorEventHandler handler);
        void remove_AfterMoveThirdAnchor(_DUCCDiagramEvents_AfterMoveThirdAnchorEventHandler handler);
        
        void add_AfterMoveFourAnchor(_DUCCDiagramEvents_AfterMoveFourAnchorEventHandler handler);
        void remove_AfterMoveFourAnchor(_DUCCDiagramEvents_AfterMoveFourAnchorEventHandler handler);
        
        void add_AfterMoveFiveAnchor(_DUCCDiagramEvents_AfterMoveFiveAnchorEventHandler handler);
        void remove_AfterMoveFiveAnchor(_DUCCDiagramEvents_AfterMoveFiveAnchorEventHandler handler);
        
        void add_AfterAddPoint(_DUCCDiagramEvents_AfterAddPointEventHandler handler);
        void remove_AfterAddPoint(_DUCCDiagramEvents_AfterAddPointEventHandler handler);
        
        void add_AfterDeletePoint(_DUCCDiagramEvents_AfterDeletePointEventHandler handler);
        void remove_AfterDeletePoint(_DUCCDiagramEvents_AfterDeletePointEventHandler handler);
        
        void add_AfterRemoveShape(_DUCCDiagramEvents_AfterRemoveShapeEventHandler handler);
        void remove_AfterRemoveShape(_DUCCDiagramEvents_AfterRemoveShapeEventHandler handler);
        
        void add_AfterResizeShape(_DUCCDiagramEvents_AfterResizeShapeEventHandler handler);
        void remove_AfterResizeShape(_DUCCDiagramEvents_AfterResizeShapeEventHandler handler);
        
        void add_AfterRotateShape(_DUCCDiagramEvents_AfterRotateShapeEventHandler handler);
        void remove_AfterRotateShape(_DUCCDiagramEvents_AfterRotateShapeEventHandler handler);
        
        void add_AfterAddShape(_DUCCDiagramEvents_AfterAddShapeEventHandler handler);
        void remove_AfterAddShape(_DUCCDiagramEvents_AfterAddShapeEventHandler handler);
        
        void add_BeforeRemoveShape(_DUCCDiagramEvents_BeforeRemoveShapeEventHandler handler);
        void remove_BeforeRemoveShape(_DUCCDiagramEvents_BeforeRemoveShapeEventHandler handler);
        
        void add_ActionDone(_DUCCDiagramEvents_ActionDoneEventHandler handler);
        void remove_ActionDone(_DUCCDiagramEvents_ActionDoneEventHandler handler);
        
        void add_BeforeDragShape(_DUCCDiagramEvents_BeforeDragShapeEventHandler handler);
        void remove_BeforeDragShape(_DUCCDiagramEvents_BeforeDragShapeEventHandler handler);
        
        void add_BeforeShapeDrop(_DUCCDiagramEvents_BeforeShapeDropEventHandler handler);
        void remove_BeforeShapeDrop(_DUCCDiagramEvents_BeforeShapeDropEventHandler handler);
        
        void add_BeforeDeleteShape(_DUCCDiagramEvents_BeforeDeleteShapeEventHandler handler);
        void remove_BeforeDeleteShape(_DUCCDiagramEvents_BeforeDeleteShapeEventHandler handler);
        
        void add_BeforeChangeLinkPort(_DUCCDiagramEvents_BeforeChangeLinkPortEventHandler handler);
        void remove_BeforeChangeLinkPort(_DUCCDiagramEvents_BeforeChangeLinkPortEventHandler handler);
        
        void add_BeforeLinkAdded(_DUCCDiagramEvents_BeforeLinkAddedEventHandler handler);
        void remove_BeforeLinkAdded(_DUCCDiagramEvents_BeforeLinkAddedEventHandler handler);
        
        void add_BeforeDrawLink(_DUCCDiagramEvents_BeforeDrawLinkEventHandler handler);
        void remove_BeforeDrawLink(_DUCCDiagramEvents_BeforeDrawLinkEventHandler handler);
        
        void add_BeforeLinkCreated(_DUCCDiagramEvents_BeforeLinkCreatedEventHandler handler);
        void remove_BeforeLinkCreated(_DUCCDiagramEvents_BeforeLinkCreatedEventHandler handler);
        
        void add_AllowEditing(_DUCCDiagramEvents_AllowEditingEventHandler handler);
        void remove_AllowEditing(_DUCCDiagramEvents_AllowEditingEventHandler handler);
        
        void add_DocModified(_DUCCDiagramEvents_DocModifiedEventHandler handler);
        void remove_DocModified(_DUCCDiagramEvents_DocModifiedEventHandler handler);
        
        void add_AfterTextEnter(_DUCCDiagramEvents_AfterTextEnterEventHandler handler);
        void remove_AfterTextEnter(_DUCCDiagramEvents_AfterTextEnterEventHandler handler);
        
        void add_ButtonClicked(_DUCCDiagramEvents_ButtonClickedEventHandler handler);
        void remove_ButtonClicked(_DUCCDiagramEvents_ButtonClickedEventHandler handler);
        
        void add_InitLinkShape(_DUCCDiagramEvents_InitLinkShapeEventHandler handler);
        void remove_InitLinkShape(_DUCCDiagramEvents_InitLinkShapeEventHandler handler);
        
        void add_DoShowProtDlg(_DUCCDiagramEvents_DoShowProtDlgEventHandler handler);
        void remove_DoShowProtDlg(_DUCCDiagramEvents_DoShowProtDlgEventHandler handler);
        
        void add_BeforeDrawToImage(_DUCCDiagramEvents_BeforeDrawToImageEventHandler handler);
        void remove_BeforeDrawToImage(_DUCCDiagramEvents_BeforeDrawToImageEventHandler handler);
        
        void add_BeforeDoubleClickOnShape(_DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler handler);
        void remove_BeforeDoubleClickOnShape(_DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler handler);
        
        /// <summary>
        /// OnSwitchOpen's pair sits far from OnSwitchClose's because the pairs follow DispId order,
        /// 34 against 1.
        /// </summary>
        void add_OnSwitchOpen(_DUCCDiagramEvents_OnSwitchOpenEventHandler handler);
        void remove_OnSwitchOpen(_DUCCDiagramEvents_OnSwitchOpenEventHandler handler);
        
        void add_DoDrawCloseBezier(_DUCCDiagramEvents_DoDrawCloseBezierEventHandler handler);
        void remove_DoDrawCloseBezier(_DUCCDiagramEvents_DoDrawCloseBezierEventHandler handler);
        
        void add_DoDrawBezierLine(_DUCCDiagramEvents_DoDrawBezierLineEventHandler handler);
        void remove_DoDrawBezierLine(_DUCCDiagramEvents_DoDrawBezierLineEventHandler handler);
        
        void add_DoDrawStatic(_DUCCDiagramEvents_DoDrawStaticEventHandler handler);
        void remove_DoDrawStatic(_DUCCDiagramEvents_DoDrawStaticEventHandler handler);
        
        void add_DoDrawButton(_DUCCDiagramEvents_DoDrawButtonEventHandler handler);
        void remove_DoDrawButton(_DUCCDiagramEvents_DoDrawButtonEventHandler handler);
        
        void add_DoDrawImage(_DUCCDiagramEvents_DoDrawImageEventHandler handler);
        void remove_DoDrawImage(_DUCCDiagramEvents_DoDrawImageEventHandler handler);
        
        void add_DoDrawPort(_DUCCDiagramEvents_DoDrawPortEventHandler handler);
        void remove_DoDrawPort(_DUCCDiagramEvents_DoDrawPortEventHandler handler);
        
        void add_DrawCustomRect(_DUCCDiagramEvents_DrawCustomRectEventHandler handler);
        void remove_DrawCustomRect(_DUCCDiagramEvents_DrawCustomRectEventHandler handler);
        
        void add_DoDrawLinkNormal(_DUCCDiagramEvents_DoDrawLinkNormalEventHandler handler);
        void remove_DoDrawLinkNormal(_DUCCDiagramEvents_DoDrawLinkNormalEventHandler handler);
        
        void add_DoDrawLinkUpRight(_DUCCDiagramEvents_DoDrawLinkUpRightEventHandler handler);
        void remove_DoDrawLinkUpRight(_DUCCDiagramEvents_DoDrawLinkUpRightEventHandler handler);
        
        void add_DoDrawCornerLink(_DUCCDiagramEvents_DoDrawCornerLinkEventHandler handler);
        void remove_DoDrawCornerLink(_DUCCDiagramEvents_DoDrawCornerLinkEventHandler handler);
        
        void add_DoDrawBezierLink(_DUCCDiagramEvents_DoDrawBezierLinkEventHandler handler);
        void remove_DoDrawBezierLink(_DUCCDiagramEvents_DoDrawBezierLinkEventHandler handler);
        
        /// <summary>
        /// The pairs follow the source interface exactly from 1 through 97, so the nth pair belongs
        /// to DispId n; DoRotate's is the 46th.
        /// </summary>
        void add_DoRotate(_DUCCDiagramEvents_DoRotateEventHandler handler);
        void remove_DoRotate(_DUCCDiagramEvents_DoRotateEventHandler handler);
        
        void add_RotateAngle(_DUCCDiagramEvents_RotateAngleEventHandler handler);
        void remove_RotateAngle(_DUCCDiagramEvents_RotateAngleEventHandler handler);
        
        void add_DoCmdAutoPan(_DUCCDiagramEvents_DoCmdAutoPanEventHandler handler);
        void remove_DoCmdAutoPan(_DUCCDiagramEvents_DoCmdAutoPanEventHandler handler);
        
        void add_DoInitialUpdate(_DUCCDiagramEvents_DoInitialUpdateEventHandler handler);
        void remove_DoInitialUpdate(_DUCCDiagramEvents_DoInitialUpdateEventHandler handler);
        
        void add_DoSizeCanvas(_DUCCDiagramEvents_DoSizeCanvasEventHandler handler);
        void remove_DoSizeCanvas(_DUCCDiagramEvents_DoSizeCanvasEventHandler handler);
        
        void add_DoInitCreateShape(_DUCCDiagramEvents_DoInitCreateShapeEventHandler handler);
        void remove_DoInitCreateShape(_DUCCDiagramEvents_DoInitCreateShapeEventHandler handler);
        
        void add_DoReadData(_DUCCDiagramEvents_DoReadDataEventHandler handler);
        void remove_DoReadData(_DUCCDiagramEvents_DoReadDataEventHandler handler);
        
        void add_DoWriteData(_DUCCDiagramEvents_DoWriteDataEventHandler handler);
        void remove_DoWriteData(_DUCCDiagramEvents_DoWriteDataEventHandler handler);
        
        void add_DoExport(_DUCCDiagramEvents_DoExportEventHandler handler);
        void remove_DoExport(_DUCCDiagramEvents_DoExportEventHandler handler);
        
        void add_DoUndo(_DUCCDiagramEvents_DoUndoEventHandler handler);
        void remove_DoUndo(_DUCCDiagramEvents_DoUndoEventHandler handler);
        
        void add_DoRedo(_DUCCDiagramEvents_DoRedoEventHandler handler);
        void remove_DoRedo(_DUCCDiagramEvents_DoRedoEventHandler handler);
        
        void add_DoCut(_DUCCDiagramEvents_DoCutEventHandler handler);
        void remove_DoCut(_DUCCDiagramEvents_DoCutEventHandler handler);
        
        void add_DoCopy(_DUCCDiagramEvents_DoCopyEventHandler handler);
        void remove_DoCopy(_DUCCDiagramEvents_DoCopyEventHandler handler);
        
        void add_DoPaste(_DUCCDiagramEvents_DoPasteEventHandler handler);
        void remove_DoPaste(_DUCCDiagramEvents_DoPasteEventHandler handler);
        
        void add_DoClear(_DUCCDiagramEvents_DoClearEventHandler handler);
        void remove_DoClear(_DUCCDiagramEvents_DoClearEventHandler handler);
        
        void add_DoClearAll(_DUCCDiagramEvents_DoClearAllEventHandler handler);
        void remove_DoClearAll(_DUCCDiagramEvents_DoClearAllEventHandler handler);
        
        void add_DoSelectAll(_DUCCDiagramEvents_DoSelectAllEventHandler handler);
        void remove_DoSelectAll(_DUCCDiagramEvents_DoSelectAllEventHandler handler);
        
        void add_DoSetShowGrid(_DUCCDiagramEvents_DoSetShowGridEventHandler handler);
        void remove_DoSetShowGrid(_DUCCDiagramEvents_DoSetShowGridEventHandler handler);
        
        void add_DoGridPropChange(_DUCCDiagramEvents_DoGridPropChangeEventHandler handler);
        void remove_DoGridPropChange(_DUCCDiagramEvents_DoGridPropChangeEventHandler handler);
        
        void add_DoSetDesignMode(_DUCCDiagramEvents_DoSetDesignModeEventHandler handler);
        void remove_DoSetDesignMode(_DUCCDiagramEvents_DoSetDesignModeEventHandler handler);
        
        void add_DoSetSnapToGrid(_DUCCDiagramEvents_DoSetSnapToGridEventHandler handler);
        void remove_DoSetSnapToGrid(_DUCCDiagramEvents_DoSetSnapToGridEventHandler handler);
        
        void add_DoSetGlueToHandle(_DUCCDiagramEvents_DoSetGlueToHandleEventHandler handler);
        void remove_DoSetGlueToHandle(_DUCCDiagramEvents_DoSetGlueToHandleEventHandler handler);
        
        void add_DoSetShowPort(_DUCCDiagramEvents_DoSetShowPortEventHandler handler);
        void remove_DoSetShowPort(_DUCCDiagramEvents_DoSetShowPortEventHandler handler);
        
        void add_DoZoomPercent(_DUCCDiagramEvents_DoZoomPercentEventHandler handler);
        void remove_DoZoomPercent(_DUCCDiagramEvents_DoZoomPercentEventHandler handler);
        
        void add_DoZoomIn(_DUCCDiagramEvents_DoZoomInEventHandler handler);
        void remove_DoZoomIn(_DUCCDiagramEvents_DoZoomInEventHandler handler);
        
        void add_DoZoomOut(_DUCCDiagramEvents_DoZoomOutEventHandler handler);
        void remove_DoZoomOut(_DUCCDiagramEvents_DoZoomOutEventHandler handler);
        
        void add_DoZoomToFitPage(_DUCCDiagramEvents_DoZoomToFitPageEventHandler handler);
        void remove_DoZoomToFitPage(_DUCCDiagramEvents_DoZoomToFitPageEventHandler handler);
        
        void add_DoZoomToFitPageHeight(_DUCCDiagramEvents_DoZoomToFitPageHeightEventHandler handler);
        void remove_DoZoomToFitPageHeight(_DUCCDiagramEvents_DoZoomToFitPageHeightEventHandler handler);
        
        void add_DoZoomToFitPageWidth(_DUCCDiagramEvents_DoZoomToFitPageWidthEventHandler handler);
        void remove_DoZoomToFitPageWidth(_DUCCDiagramEvents_DoZoomToFitPageWidthEventHandler handler);
        
        void add_DoZoomToFitSelect(_DUCCDiagramEvents_DoZoomToFitSelectEventHandler handler);
        void remove_DoZoomToFitSelect(_DUCCDiagramEvents_DoZoomToFitSelectEventHandler handler);
        
        void add_DoZoomToRect(_DUCCDiagramEvents_DoZoomToRectEventHandler handler);
        void remove_DoZoomToRect(_DUCCDiagramEvents_DoZoomToRectEventHandler handler);
        
        void add_DoZoomToSelection(_DUCCDiagramEvents_DoZoomToSelectionEventHandler handler);
        void remove_DoZoomToSelection(_DUCCDiagramEvents_DoZoomToSelectionEventHandler handler);
        
        void add_DoShowHeaderAndFooterDlg(_DUCCDiagramEvents_DoShowHeaderAndFooterDlgEventHandler handler);
        void remove_DoShowHeaderAndFooterDlg(_DUCCDiagramEvents_DoShowHeaderAndFooterDlgEventHandler handler);
        
        void add_DoShowTextDlg(_DUCCDiagramEvents_DoShowTextDlgEventHandler handler);
        void remove_DoShowTextDlg(_DUCCDiagramEvents_DoShowTextDlgEventHandler handler);
        
        void add_DoShowBulletsDlg(_DUCCDiagramEvents_DoShowBulletsDlgEventHandler handler);
        void remove_DoShowBulletsDlg(_DUCCDiagramEvents_DoShowBulletsDlgEventHandler handler);
        
        void add_DoShowFillDlg(_DUCCDiagramEvents_DoShowFillDlgEventHandler handler);
        void remove_DoShowFillDlg(_DUCCDiagramEvents_DoShowFillDlgEventHandler handler);
        
        void add_DoShowShadowDlg(_DUCCDiagramEvents_DoShowShadowDlgEventHandler handler);
        void remove_DoShowShadowDlg(_DUCCDiagramEvents_DoShowShadowDlgEventHandler handler);
        
        void add_DoShowEventDlg(_DUCCDiagramEvents_DoShowEventDlgEventHandler handler);
        void remove_DoShowEventDlg(_DUCCDiagramEvents_DoShowEventDlgEventHandler handler);
        
        void add_DoShowCustomDlg(_DUCCDiagramEvents_DoShowCustomDlgEventHandler handler);
        void remove_DoShowCustomDlg(_DUCCDiagramEvents_DoShowCustomDlgEventHandler handler);
        
        void add_DoDrawSelect(_DUCCDiagramEvents_DoDrawSelectEventHandler handler);
        void remove_DoDrawSelect(_DUCCDiagramEvents_DoDrawSelectEventHandler handler);
        
        void add_DoDrawLine(_DUCCDiagramEvents_DoDrawLineEventHandler handler);
        void remove_DoDrawLine(_DUCCDiagramEvents_DoDrawLineEventHandler handler);
        
        void add_DoDrawArrowLine(_DUCCDiagramEvents_DoDrawArrowLineEventHandler handler);
        void remove_DoDrawArrowLine(_DUCCDiagramEvents_DoDrawArrowLineEventHandler handler);
        
        void add_DoDrawCrossLine(_DUCCDiagramEvents_DoDrawCrossLineEventHandler handler);
        void remove_DoDrawCrossLine(_DUCCDiagramEvents_DoDrawCrossLineEventHandler handler);
        
        void add_DoDrawArrowBezierLine(_DUCCDiagramEvents_DoDrawArrowBezierLineEventHandler handler);
        void remove_DoDrawArrowBezierLine(_DUCCDiagramEvents_DoDrawArrowBezierLineEventHandler handler);
        
        void add_DoDrawDimLine(_DUCCDiagramEvents_DoDrawDimLineEventHandler handler);
        void remove_DoDrawDimLine(_DUCCDiagramEvents_DoDrawDimLineEventHandler handler);
        
        void add_DoDrawFreeLine(_DUCCDiagramEvents_DoDrawFreeLineEventHandler handler);
        void remove_DoDrawFreeLine(_DUCCDiagramEvents_DoDrawFreeLineEventHandler handler);
        
        void add_DoDrawFreeCloseLine(_DUCCDiagramEvents_DoDrawFreeCloseLineEventHandler handler);
        void remove_DoDrawFreeCloseLine(_DUCCDiagramEvents_DoDrawFreeCloseLineEventHandler handler);
        
        void add_DoDrawPolyLine(_DUCCDiagramEvents_DoDrawPolyLineEventHandler handler);
        void remove_DoDrawPolyLine(_DUCCDiagramEvents_DoDrawPolyLineEventHandler handler);
        
        void add_DoDrawPolygon(_DUCCDiagramEvents_DoDrawPolygonEventHandler handler);
        void remove_DoDrawPolygon(_DUCCDiagramEvents_DoDrawPolygonEventHandler handler);
        
        void add_DoDrawEllipse(_DUCCDiagramEvents_DoDrawEllipseEventHandler handler);
        void remove_DoDrawEllipse(_DUCCDiagramEvents_DoDrawEllipseEventHandler handler);
        
        void add_DoDrawRectangle(_DUCCDiagramEvents_DoDrawRectangleEventHandler handler);
        void remove_DoDrawRectangle(_DUCCDiagramEvents_DoDrawRectangleEventHandler handler);
        
        void add_DoDrawRoundRect(_DUCCDiagramEvents_DoDrawRoundRectEventHandler handler);
        /// <summary>
        /// The last pair belongs to DispId 97. Events 98–123 have no pair, so C# code cannot
        /// subscribe to them with += through this interface.
        /// </summary>
        void remove_DoDrawRoundRect(_DUCCDiagramEvents_DoDrawRoundRectEventHandler handler);
    }
    
    /// <summary>
    /// Every delegate type here returns void and takes no parameters, matching source methods 1–97.
    /// ComVisible(false) keeps them out of any type library exported from this assembly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_OnSwitchCloseEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoStatusChangeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterSizePointEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveLinkPointEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveCenterPointEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveAnchorEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveSecondAnchorEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveThirdAnchorEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveFourAnchorEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterMoveFiveAnchorEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterAddPointEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterDeletePointEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterRemoveShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterResizeShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterRotateShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterAddShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeRemoveShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_ActionDoneEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeDragShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeShapeDropEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeDeleteShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeChangeLinkPortEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeLinkAddedEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeDrawLinkEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeLinkCreatedEventHandler();
    
    /// <summary>
    /// Returns void like every delegate here, so nothing flows from the handler back to the control
    /// through the call.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AllowEditingEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DocModifiedEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_AfterTextEnterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_ButtonClickedEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_InitLinkShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowProtDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeDrawToImageEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_OnSwitchOpenEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawCloseBezierEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawBezierLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawStaticEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawButtonEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawImageEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawPortEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DrawCustomRectEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawLinkNormalEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawLinkUpRightEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawCornerLinkEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawBezierLinkEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoRotateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_RotateAngleEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoCmdAutoPanEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoInitialUpdateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSizeCanvasEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoInitCreateShapeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoReadDataEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoWriteDataEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoExportEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoUndoEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoRedoEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoCutEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoCopyEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoPasteEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoClearEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoClearAllEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSelectAllEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSetShowGridEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoGridPropChangeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSetDesignModeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSetSnapToGridEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSetGlueToHandleEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoSetShowPortEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomPercentEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomInEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomOutEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomToFitPageEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomToFitPageHeightEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomToFitPageWidthEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomToFitSelectEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomToRectEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoZoomToSelectionEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowHeaderAndFooterDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowTextDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowBulletsDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowFillDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowShadowDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowEventDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoShowCustomDlgEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawSelectEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawArrowLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawCrossLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawArrowBezierLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawDimLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawFreeLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawFreeCloseLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawPolyLineEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawPolygonEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawEllipseEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawRectangleEventHandler();
    
    /// <summary>
    /// The last delegate type; none exists for events 98–123.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DUCCDiagramEvents_DoDrawRoundRectEventHandler();
    
    /// <summary>
    /// One sink per subscription: the provider advises it on the connection point and sets the one
    /// delegate it was made for. Each method calls its delegate when set; methods for events the
    /// provider does not wire do nothing.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    internal sealed class _DUCCDiagramEvents_SinkHelper : _DUCCDiagramEvents {
        
        /// <summary>
        /// Public and never read or written inside this class. Outside code can keep the connection
        /// point's Advise cookie here, the value IConnectionPoint.Unadvise needs later to detach
        /// this sink.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Each delegate field is public and starts null, and this class never assigns any of them,
        /// so each stays null until outside code sets it. The sink method with the same event name
        /// is the only reader.
        /// </summary>
        public _DUCCDiagramEvents_OnSwitchCloseEventHandler m_OnSwitchCloseDelegate;
        
        public _DUCCDiagramEvents_DoStatusChangeEventHandler m_DoStatusChangeDelegate;
        
        public _DUCCDiagramEvents_AfterSizePointEventHandler m_AfterSizePointDelegate;
        
        public _DUCCDiagramEvents_AfterMoveLinkPointEventHandler m_AfterMoveLinkPointDelegate;
        
        public _DUCCDiagramEvents_AfterMoveCenterPointEventHandler m_AfterMoveCenterPointDelegate;
        
        /// <summary>
        /// Five anchor fields follow, 1785 to 1793, one per anchor event 6–10; none of them shares
        /// a handler with another.
        /// </summary>
        public _DUCCDiagramEvents_AfterMoveAnchorEventHandler m_AfterMoveAnchorDelegate;
        
        public _DUCCDiagramEvents_AfterMoveSecondAnchorEventHandler m_AfterMoveSecondAnchorDelegate;
        
        public _DUCCDiagramEvents_AfterMoveThirdAnchorEventHandler m_AfterMoveThirdAnchorDelegate;
        
        public _DUCCDiagramEvents_AfterMoveFourAnchorEventHandler m_AfterMoveFourAnchorDelegate;
        
        public _DUCCDiagramEvents_AfterMoveFiveAnchorEventHandler m_AfterMoveFiveAnchorDelegate;
        
        public _DUCCDiagramEvents_AfterAddPointEventHandler m_AfterAddPointDelegate;
        
        public _DUCCDiagramEvents_AfterDeletePointEventHandler m_AfterDeletePointDelegate;
        
        public _DUCCDiagramEvents_AfterRemoveShapeEventHandler m_AfterRemoveShapeDelegate;
        
        public _DUCCDiagramEvents_AfterResizeShapeEventHandler m_AfterResizeShapeDelegate;
        
        public _DUCCDiagramEvents_AfterRotateShapeEventHandler m_AfterRotateShapeDelegate;
        
        public _DUCCDiagramEvents_AfterAddShapeEventHandler m_AfterAddShapeDelegate;
        
        /// <summary>
        /// Each delegate field has a different delegate type, so assigning the handler of one event
        /// to another's field fails to compile.
        /// </summary>
        public _DUCCDiagramEvents_BeforeRemoveShapeEventHandler m_BeforeRemoveShapeDelegate;
        
        public _DUCCDiagramEvents_ActionDoneEventHandler m_ActionDoneDelegate;
        
        public _DUCCDiagramEvents_BeforeDragShapeEventHandler m_BeforeDragShapeDelegate;
        
        public _DUCCDiagramEvents_BeforeShapeDropEventHandler m_BeforeShapeDropDelegate;
        
        public _DUCCDiagramEvents_BeforeDeleteShapeEventHandler m_BeforeDeleteShapeDelegate;
        
        public _DUCCDiagramEvents_BeforeChangeLinkPortEventHandler m_BeforeChangeLinkPortDelegate;
        
        public _DUCCDiagramEvents_BeforeLinkAddedEventHandler m_BeforeLinkAddedDelegate;
        
        public _DUCCDiagramEvents_BeforeDrawLinkEventHandler m_BeforeDrawLinkDelegate;
        
        public _DUCCDiagramEvents_BeforeLinkCreatedEventHandler m_BeforeLinkCreatedDelegate;
        
        /// <summary>
        /// Read only by AllowEditing below; like the others, a value stored here has no effect on
        /// any other event.
        /// </summary>
        public _DUCCDiagramEvents_AllowEditingEventHandler m_AllowEditingDelegate;
        
        public _DUCCDiagramEvents_DocModifiedEventHandler m_DocModifiedDelegate;
        
        public _DUCCDiagramEvents_AfterTextEnterEventHandler m_AfterTextEnterDelegate;
        
        public _DUCCDiagramEvents_ButtonClickedEventHandler m_ButtonClickedDelegate;
        
        public _DUCCDiagramEvents_InitLinkShapeEventHandler m_InitLinkShapeDelegate;
        
        public _DUCCDiagramEvents_DoShowProtDlgEventHandler m_DoShowProtDlgDelegate;
        
        public _DUCCDiagramEvents_BeforeDrawToImageEventHandler m_BeforeDrawToImageDelegate;
        
        public _DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler m_BeforeDoubleClickOnShapeDelegate;
        
        public _DUCCDiagramEvents_OnSwitchOpenEventHandler m_OnSwitchOpenDelegate;
        
        public _DUCCDiagramEvents_DoDrawCloseBezierEventHandler m_DoDrawCloseBezierDelegate;
        
        public _DUCCDiagramEvents_DoDrawBezierLineEventHandler m_DoDrawBezierLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawStaticEventHandler m_DoDrawStaticDelegate;
        
        public _DUCCDiagramEvents_DoDrawButtonEventHandler m_DoDrawButtonDelegate;
        
        public _DUCCDiagramEvents_DoDrawImageEventHandler m_DoDrawImageDelegate;
        
        public _DUCCDiagramEvents_DoDrawPortEventHandler m_DoDrawPortDelegate;
        
        public _DUCCDiagramEvents_DrawCustomRectEventHandler m_DrawCustomRectDelegate;
        
        public _DUCCDiagramEvents_DoDrawLinkNormalEventHandler m_DoDrawLinkNormalDelegate;
        
        public _DUCCDiagramEvents_DoDrawLinkUpRightEventHandler m_DoDrawLinkUpRightDelegate;
        
        public _DUCCDiagramEvents_DoDrawCornerLinkEventHandler m_DoDrawCornerLinkDelegate;
        
        public _DUCCDiagramEvents_DoDrawBezierLinkEventHandler m_DoDrawBezierLinkDelegate;
        
        /// <summary>
        /// DoRotate and RotateAngle keep separate fields, so a rotate handler must be set on each
        /// one that should run.
        /// </summary>
        public _DUCCDiagramEvents_DoRotateEventHandler m_DoRotateDelegate;
        
        public _DUCCDiagramEvents_RotateAngleEventHandler m_RotateAngleDelegate;
        
        public _DUCCDiagramEvents_DoCmdAutoPanEventHandler m_DoCmdAutoPanDelegate;
        
        public _DUCCDiagramEvents_DoInitialUpdateEventHandler m_DoInitialUpdateDelegate;
        
        public _DUCCDiagramEvents_DoSizeCanvasEventHandler m_DoSizeCanvasDelegate;
        
        public _DUCCDiagramEvents_DoInitCreateShapeEventHandler m_DoInitCreateShapeDelegate;
        
        public _DUCCDiagramEvents_DoReadDataEventHandler m_DoReadDataDelegate;
        
        public _DUCCDiagramEvents_DoWriteDataEventHandler m_DoWriteDataDelegate;
        
        public _DUCCDiagramEvents_DoExportEventHandler m_DoExportDelegate;
        
        public _DUCCDiagramEvents_DoUndoEventHandler m_DoUndoDelegate;
        
        public _DUCCDiagramEvents_DoRedoEventHandler m_DoRedoDelegate;
        
        public _DUCCDiagramEvents_DoCutEventHandler m_DoCutDelegate;
        
        public _DUCCDiagramEvents_DoCopyEventHandler m_DoCopyDelegate;
        
        public _DUCCDiagramEvents_DoPasteEventHandler m_DoPasteDelegate;
        
        public _DUCCDiagramEvents_DoClearEventHandler m_DoClearDelegate;
        
        public _DUCCDiagramEvents_DoClearAllEventHandler m_DoClearAllDelegate;
        
        public _DUCCDiagramEvents_DoSelectAllEventHandler m_DoSelectAllDelegate;
        
        public _DUCCDiagramEvents_DoSetShowGridEventHandler m_DoSetShowGridDelegate;
        
        public _DUCCDiagramEvents_DoGridPropChangeEventHandler m_DoGridPropChangeDelegate;
        
        public _DUCCDiagramEvents_DoSetDesignModeEventHandler m_DoSetDesignModeDelegate;
        
        public _DUCCDiagramEvents_DoSetSnapToGridEventHandler m_DoSetSnapToGridDelegate;
        
        public _DUCCDiagramEvents_DoSetGlueToHandleEventHandler m_DoSetGlueToHandleDelegate;
        
        public _DUCCDiagramEvents_DoSetShowPortEventHandler m_DoSetShowPortDelegate;
        
        public _DUCCDiagramEvents_DoZoomPercentEventHandler m_DoZoomPercentDelegate;
        
        public _DUCCDiagramEvents_DoZoomInEventHandler m_DoZoomInDelegate;
        
        public _DUCCDiagramEvents_DoZoomOutEventHandler m_DoZoomOutDelegate;
        
        public _DUCCDiagramEvents_DoZoomToFitPageEventHandler m_DoZoomToFitPageDelegate;
        
        public _DUCCDiagramEvents_DoZoomToFitPageHeightEventHandler m_DoZoomToFitPageHeightDelegate;
        
        public _DUCCDiagramEvents_DoZoomToFitPageWidthEventHandler m_DoZoomToFitPageWidthDelegate;
        
        public _DUCCDiagramEvents_DoZoomToFitSelectEventHandler m_DoZoomToFitSelectDelegate;
        
        public _DUCCDiagramEvents_DoZoomToRectEventHandler m_DoZoomToRectDelegate;
        
        public _DUCCDiagramEvents_DoZoomToSelectionEventHandler m_DoZoomToSelectionDelegate;
        
        /// <summary>
        /// Seven dialog fields, 1929 to 1941, one for each dialog event 78–84.
        /// </summary>
        public _DUCCDiagramEvents_DoShowHeaderAndFooterDlgEventHandler m_DoShowHeaderAndFooterDlgDelegate;
        
        public _DUCCDiagramEvents_DoShowTextDlgEventHandler m_DoShowTextDlgDelegate;
        
        public _DUCCDiagramEvents_DoShowBulletsDlgEventHandler m_DoShowBulletsDlgDelegate;
        
        public _DUCCDiagramEvents_DoShowFillDlgEventHandler m_DoShowFillDlgDelegate;
        
        public _DUCCDiagramEvents_DoShowShadowDlgEventHandler m_DoShowShadowDlgDelegate;
        
        public _DUCCDiagramEvents_DoShowEventDlgEventHandler m_DoShowEventDlgDelegate;
        
        public _DUCCDiagramEvents_DoShowCustomDlgEventHandler m_DoShowCustomDlgDelegate;
        
        public _DUCCDiagramEvents_DoDrawSelectEventHandler m_DoDrawSelectDelegate;
        
        public _DUCCDiagramEvents_DoDrawLineEventHandler m_DoDrawLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawArrowLineEventHandler m_DoDrawArrowLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawCrossLineEventHandler m_DoDrawCrossLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawArrowBezierLineEventHandler m_DoDrawArrowBezierLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawDimLineEventHandler m_DoDrawDimLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawFreeLineEventHandler m_DoDrawFreeLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawFreeCloseLineEventHandler m_DoDrawFreeCloseLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawPolyLineEventHandler m_DoDrawPolyLineDelegate;
        
        public _DUCCDiagramEvents_DoDrawPolygonEventHandler m_DoDrawPolygonDelegate;
        
        public _DUCCDiagramEvents_DoDrawEllipseEventHandler m_DoDrawEllipseDelegate;
        
        public _DUCCDiagramEvents_DoDrawRectangleEventHandler m_DoDrawRectangleDelegate;
        
        /// <summary>
        /// The last delegate field, for DispId 97; the 26 empty methods below have no field to
        /// read.
        /// </summary>
        public _DUCCDiagramEvents_DoDrawRoundRectEventHandler m_DoDrawRoundRectDelegate;
        
        /// <summary>
        /// Invoked by the control at DispId 1. It reads m_OnSwitchCloseDelegate and calls it only
        /// when it is non-null, so a sink whose field was never set returns without doing anything.
        /// </summary>
        public void OnSwitchClose() {
            if ((this.m_OnSwitchCloseDelegate != null)) {
                this.m_OnSwitchCloseDelegate();
            }
        }
        
        /// <summary>
        /// DispId 2. An exception thrown by the handler is not caught here; it leaves this method,
        /// and the interop layer turns it into a failure HRESULT for the control.
        /// </summary>
        public void DoStatusChange() {
            if ((this.m_DoStatusChangeDelegate != null)) {
                this.m_DoStatusChangeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 3. No argument says which point or shape changed, so the handler learns only that
        /// the event fired.
        /// </summary>
        public void AfterSizePoint() {
            if ((this.m_AfterSizePointDelegate != null)) {
                this.m_AfterSizePointDelegate();
            }
        }
        
        /// <summary>
        /// DispId 4. If the stored delegate combines several handlers, they run in the order they
        /// were combined, and a throw in one stops the rest.
        /// </summary>
        public void AfterMoveLinkPoint() {
            if ((this.m_AfterMoveLinkPointDelegate != null)) {
                this.m_AfterMoveLinkPointDelegate();
            }
        }
        
        /// <summary>
        /// DispId 5. Runs inside the control's call, so the control waits until the handler
        /// returns.
        /// </summary>
        public void AfterMoveCenterPoint() {
            if ((this.m_AfterMoveCenterPointDelegate != null)) {
                this.m_AfterMoveCenterPointDelegate();
            }
        }
        
        /// <summary>
        /// DispId 6, the first of five anchor events (6–10) that differ only by name and number.
        /// Handling all five takes five delegates.
        /// </summary>
        public void AfterMoveAnchor() {
            if ((this.m_AfterMoveAnchorDelegate != null)) {
                this.m_AfterMoveAnchorDelegate();
            }
        }
        
        /// <summary>
        /// DispId 7; reads only its own field, never the first anchor event's.
        /// </summary>
        public void AfterMoveSecondAnchor() {
            if ((this.m_AfterMoveSecondAnchorDelegate != null)) {
                this.m_AfterMoveSecondAnchorDelegate();
            }
        }
        
        /// <summary>
        /// DispId 8. A handler set for AfterMoveAnchor does not run here, because every anchor
        /// number has its own delegate.
        /// </summary>
        public void AfterMoveThirdAnchor() {
            if ((this.m_AfterMoveThirdAnchorDelegate != null)) {
                this.m_AfterMoveThirdAnchorDelegate();
            }
        }
        
        /// <summary>
        /// DispId 9. The method name must stay as the source interface declares it, or the class no
        /// longer implements that interface.
        /// </summary>
        public void AfterMoveFourAnchor() {
            if ((this.m_AfterMoveFourAnchorDelegate != null)) {
                this.m_AfterMoveFourAnchorDelegate();
            }
        }
        
        /// <summary>
        /// DispId 10, the last of the anchor group; when its field is null the call has no effect.
        /// </summary>
        public void AfterMoveFiveAnchor() {
            if ((this.m_AfterMoveFiveAnchorDelegate != null)) {
                this.m_AfterMoveFiveAnchorDelegate();
            }
        }
        
        /// <summary>
        /// DispId 11. Matches AfterDeletePoint below by name, but the two are separate events with
        /// separate fields.
        /// </summary>
        public void AfterAddPoint() {
            if ((this.m_AfterAddPointDelegate != null)) {
                this.m_AfterAddPointDelegate();
            }
        }
        
        /// <summary>
        /// DispId 12. Nothing in this signature carries the index of the removed point.
        /// </summary>
        public void AfterDeletePoint() {
            if ((this.m_AfterDeletePointDelegate != null)) {
                this.m_AfterDeletePointDelegate();
            }
        }
        
        /// <summary>
        /// DispId 13. BeforeRemoveShape at 17 is a separate event, so subscribing to one does not
        /// deliver the other.
        /// </summary>
        public void AfterRemoveShape() {
            if ((this.m_AfterRemoveShapeDelegate != null)) {
                this.m_AfterRemoveShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 14. Forwards without arguments, so a handler that needs the new size must get it
        /// some other way.
        /// </summary>
        public void AfterResizeShape() {
            if ((this.m_AfterResizeShapeDelegate != null)) {
                this.m_AfterResizeShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 15. It is distinct from DoRotate (46) and RotateAngle (47), which have their own
        /// fields.
        /// </summary>
        public void AfterRotateShape() {
            if ((this.m_AfterRotateShapeDelegate != null)) {
                this.m_AfterRotateShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 16, distinct from DoInitCreateShape at 51; each forwards only to its own
        /// delegate.
        /// </summary>
        public void AfterAddShape() {
            if ((this.m_AfterAddShapeDelegate != null)) {
                this.m_AfterAddShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 17. The method returns void and takes nothing by reference, so nothing a handler
        /// does is reported back to the control through this call.
        /// </summary>
        public void BeforeRemoveShape() {
            if ((this.m_BeforeRemoveShapeDelegate != null)) {
                this.m_BeforeRemoveShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 18. When the field is unset, the event disappears without any trace on the
        /// managed side.
        /// </summary>
        public void ActionDone() {
            if ((this.m_ActionDoneDelegate != null)) {
                this.m_ActionDoneDelegate();
            }
        }
        
        /// <summary>
        /// DispId 19. As with the other Before… events, the control learns only that the call
        /// returned, or that it failed if the handler threw.
        /// </summary>
        public void BeforeDragShape() {
            if ((this.m_BeforeDragShapeDelegate != null)) {
                this.m_BeforeDragShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 20. The field name follows the method name exactly, Drop last, unlike
        /// BeforeDragShape's word order.
        /// </summary>
        public void BeforeShapeDrop() {
            if ((this.m_BeforeShapeDropDelegate != null)) {
                this.m_BeforeShapeDropDelegate();
            }
        }
        
        /// <summary>
        /// DispId 21, separate from BeforeRemoveShape at 17; a handler meant for both must be
        /// attached to both delegates.
        /// </summary>
        public void BeforeDeleteShape() {
            if ((this.m_BeforeDeleteShapeDelegate != null)) {
                this.m_BeforeDeleteShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 22. No port or link identity arrives with the call.
        /// </summary>
        public void BeforeChangeLinkPort() {
            if ((this.m_BeforeChangeLinkPortDelegate != null)) {
                this.m_BeforeChangeLinkPortDelegate();
            }
        }
        
        /// <summary>
        /// DispId 23. It is one of four link-creation names, with BeforeDrawLink (24),
        /// BeforeLinkCreated (25) and InitLinkShape (30), each forwarding to its own field.
        /// </summary>
        public void BeforeLinkAdded() {
            if ((this.m_BeforeLinkAddedDelegate != null)) {
                this.m_BeforeLinkAddedDelegate();
            }
        }
        
        /// <summary>
        /// DispId 24; when the field is null, the method returns at once.
        /// </summary>
        public void BeforeDrawLink() {
            if ((this.m_BeforeDrawLinkDelegate != null)) {
                this.m_BeforeDrawLinkDelegate();
            }
        }
        
        /// <summary>
        /// DispId 25. DoBeforeLinkCreated at 122 is a different event with an empty method below,
        /// so a handler set here does not run for it.
        /// </summary>
        public void BeforeLinkCreated() {
            if ((this.m_BeforeLinkCreatedDelegate != null)) {
                this.m_BeforeLinkCreatedDelegate();
            }
        }
        
        /// <summary>
        /// DispId 26. The method returns void, so whatever the handler decides does not reach the
        /// control as a result of this call.
        /// </summary>
        public void AllowEditing() {
            if ((this.m_AllowEditingDelegate != null)) {
                this.m_AllowEditingDelegate();
            }
        }
        
        /// <summary>
        /// DispId 27, distinct from SetModifiedFlag at 99, whose method below is empty.
        /// </summary>
        public void DocModified() {
            if ((this.m_DocModifiedDelegate != null)) {
                this.m_DocModifiedDelegate();
            }
        }
        
        /// <summary>
        /// DispId 28. The entered text is not passed, since the event has no parameters.
        /// </summary>
        public void AfterTextEnter() {
            if ((this.m_AfterTextEnterDelegate != null)) {
                this.m_AfterTextEnterDelegate();
            }
        }
        
        /// <summary>
        /// DispId 29. No argument names the button, so a handler cannot tell buttons apart from
        /// this call alone.
        /// </summary>
        public void ButtonClicked() {
            if ((this.m_ButtonClickedDelegate != null)) {
                this.m_ButtonClickedDelegate();
            }
        }
        
        /// <summary>
        /// DispId 30. It is the only forwarding method whose name starts with Init; DoInitShowLabel
        /// (115) and DoInitCreateShape (51) are separate.
        /// </summary>
        public void InitLinkShape() {
            if ((this.m_InitLinkShapeDelegate != null)) {
                this.m_InitLinkShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 31. It shares its name with the _DUCCDiagram method at 484, but calling that
        /// method and receiving this event go through different interfaces.
        /// </summary>
        public void DoShowProtDlg() {
            if ((this.m_DoShowProtDlgDelegate != null)) {
                this.m_DoShowProtDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 32. It is independent of DoExport at 54, with a separate delegate.
        /// </summary>
        public void BeforeDrawToImage() {
            if ((this.m_BeforeDrawToImageDelegate != null)) {
                this.m_BeforeDrawToImageDelegate();
            }
        }
        
        /// <summary>
        /// DispId 33, the only one of the double-click events 33, 116 and 118 whose method calls a
        /// delegate.
        /// </summary>
        public void BeforeDoubleClickOnShape() {
            if ((this.m_BeforeDoubleClickOnShapeDelegate != null)) {
                this.m_BeforeDoubleClickOnShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 34, the counterpart by name of OnSwitchClose at 1; each has its own field.
        /// </summary>
        public void OnSwitchOpen() {
            if ((this.m_OnSwitchOpenDelegate != null)) {
                this.m_OnSwitchOpenDelegate();
            }
        }
        
        /// <summary>
        /// DispId 35, the start of the drawing-named events 35–45, each forwarding to the field
        /// with its own name.
        /// </summary>
        public void DoDrawCloseBezier() {
            if ((this.m_DoDrawCloseBezierDelegate != null)) {
                this.m_DoDrawCloseBezierDelegate();
            }
        }
        
        /// <summary>
        /// DispId 36. It differs from DoDrawArrowBezierLine at 89 and DoDrawBezierLink at 45, which
        /// forward separately.
        /// </summary>
        public void DoDrawBezierLine() {
            if ((this.m_DoDrawBezierLineDelegate != null)) {
                this.m_DoDrawBezierLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 37. The class is sealed, so none of these methods can be overridden; changing how
        /// an event is handled means changing its method here.
        /// </summary>
        public void DoDrawStatic() {
            if ((this.m_DoDrawStaticDelegate != null)) {
                this.m_DoDrawStaticDelegate();
            }
        }
        
        /// <summary>
        /// DispId 38. ButtonClicked at 29 is a separate event with a separate delegate.
        /// </summary>
        public void DoDrawButton() {
            if ((this.m_DoDrawButtonDelegate != null)) {
                this.m_DoDrawButtonDelegate();
            }
        }
        
        /// <summary>
        /// DispId 39. A handler stored after the event fired does not see that earlier call.
        /// </summary>
        public void DoDrawImage() {
            if ((this.m_DoDrawImageDelegate != null)) {
                this.m_DoDrawImageDelegate();
            }
        }
        
        /// <summary>
        /// DispId 40. It has no tie in this code to DoSetShowPort (68) or DoHitTestPort (101), and
        /// the latter has no field at all.
        /// </summary>
        public void DoDrawPort() {
            if ((this.m_DoDrawPortDelegate != null)) {
                this.m_DoDrawPortDelegate();
            }
        }
        
        /// <summary>
        /// DispId 41, the one name in the drawing run without the Do prefix, so its field is
        /// m_DrawCustomRectDelegate.
        /// </summary>
        public void DrawCustomRect() {
            if ((this.m_DrawCustomRectDelegate != null)) {
                this.m_DrawCustomRectDelegate();
            }
        }
        
        /// <summary>
        /// DispId 42, the first of the four link-drawing events 42–45.
        /// </summary>
        public void DoDrawLinkNormal() {
            if ((this.m_DoDrawLinkNormalDelegate != null)) {
                this.m_DoDrawLinkNormalDelegate();
            }
        }
        
        /// <summary>
        /// DispId 43. A handler set on the neighboring link events does not run here.
        /// </summary>
        public void DoDrawLinkUpRight() {
            if ((this.m_DoDrawLinkUpRightDelegate != null)) {
                this.m_DoDrawLinkUpRightDelegate();
            }
        }
        
        /// <summary>
        /// DispId 44. A handler attached here does not see 42, 43 or 45.
        /// </summary>
        public void DoDrawCornerLink() {
            if ((this.m_DoDrawCornerLinkDelegate != null)) {
                this.m_DoDrawCornerLinkDelegate();
            }
        }
        
        /// <summary>
        /// DispId 45, closing the link-drawing group.
        /// </summary>
        public void DoDrawBezierLink() {
            if ((this.m_DoDrawBezierLinkDelegate != null)) {
                this.m_DoDrawBezierLinkDelegate();
            }
        }
        
        /// <summary>
        /// DispId 46. The _DUCCDiagram method with the same name is DispId 84 on the other
        /// interface.
        /// </summary>
        public void DoRotate() {
            if ((this.m_DoRotateDelegate != null)) {
                this.m_DoRotateDelegate();
            }
        }
        
        /// <summary>
        /// DispId 47. It carries no angle value, because the event has no parameters.
        /// </summary>
        public void RotateAngle() {
            if ((this.m_RotateAngleDelegate != null)) {
                this.m_RotateAngleDelegate();
            }
        }
        
        /// <summary>
        /// DispId 48. It forwards only when m_DoCmdAutoPanDelegate is set.
        /// </summary>
        public void DoCmdAutoPan() {
            if ((this.m_DoCmdAutoPanDelegate != null)) {
                this.m_DoCmdAutoPanDelegate();
            }
        }
        
        /// <summary>
        /// DispId 49. If this fires before a handler is stored, the call is lost, because the sink
        /// keeps no queue of past events.
        /// </summary>
        public void DoInitialUpdate() {
            if ((this.m_DoInitialUpdateDelegate != null)) {
                this.m_DoInitialUpdateDelegate();
            }
        }
        
        /// <summary>
        /// DispId 50, separate from DoSize at 110, whose method is empty.
        /// </summary>
        public void DoSizeCanvas() {
            if ((this.m_DoSizeCanvasDelegate != null)) {
                this.m_DoSizeCanvasDelegate();
            }
        }
        
        /// <summary>
        /// DispId 51. No shape handle comes with it.
        /// </summary>
        public void DoInitCreateShape() {
            if ((this.m_DoInitCreateShapeDelegate != null)) {
                this.m_DoInitCreateShapeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 52. It matches DoWriteData at 53 by name, and neither passes any data to the
        /// handler.
        /// </summary>
        public void DoReadData() {
            if ((this.m_DoReadDataDelegate != null)) {
                this.m_DoReadDataDelegate();
            }
        }
        
        /// <summary>
        /// DispId 53. Its field is independent of DoReadData's.
        /// </summary>
        public void DoWriteData() {
            if ((this.m_DoWriteDataDelegate != null)) {
                this.m_DoWriteDataDelegate();
            }
        }
        
        /// <summary>
        /// DispId 54. The _DUCCDiagram method Export is DispId 18 on that interface, a separate
        /// numbering.
        /// </summary>
        public void DoExport() {
            if ((this.m_DoExportDelegate != null)) {
                this.m_DoExportDelegate();
            }
        }
        
        /// <summary>
        /// DispId 55, matching by name the Undo method (19 on _DUCCDiagram). The sink itself never
        /// calls the control.
        /// </summary>
        public void DoUndo() {
            if ((this.m_DoUndoDelegate != null)) {
                this.m_DoUndoDelegate();
            }
        }
        
        /// <summary>
        /// DispId 56. Redo on _DUCCDiagram is 20.
        /// </summary>
        public void DoRedo() {
            if ((this.m_DoRedoDelegate != null)) {
                this.m_DoRedoDelegate();
            }
        }
        
        /// <summary>
        /// DispId 57, the first of the clipboard trio 57–59, each with its own field.
        /// </summary>
        public void DoCut() {
            if ((this.m_DoCutDelegate != null)) {
                this.m_DoCutDelegate();
            }
        }
        
        /// <summary>
        /// DispId 58. It forwards to m_DoCopyDelegate and nothing else.
        /// </summary>
        public void DoCopy() {
            if ((this.m_DoCopyDelegate != null)) {
                this.m_DoCopyDelegate();
            }
        }
        
        /// <summary>
        /// DispId 59, ending the clipboard trio.
        /// </summary>
        public void DoPaste() {
            if ((this.m_DoPasteDelegate != null)) {
                this.m_DoPasteDelegate();
            }
        }
        
        /// <summary>
        /// DispId 60. DoClearAll at 61 is separate, so handling both needs both delegates.
        /// </summary>
        public void DoClear() {
            if ((this.m_DoClearDelegate != null)) {
                this.m_DoClearDelegate();
            }
        }
        
        /// <summary>
        /// DispId 61, matching ClearAll at 25 on _DUCCDiagram by name.
        /// </summary>
        public void DoClearAll() {
            if ((this.m_DoClearAllDelegate != null)) {
                this.m_DoClearAllDelegate();
            }
        }
        
        /// <summary>
        /// DispId 62. It shares a name stem with SelectAll on _DUCCDiagram (26) and on IXDShapes
        /// (2008).
        /// </summary>
        public void DoSelectAll() {
            if ((this.m_DoSelectAllDelegate != null)) {
                this.m_DoSelectAllDelegate();
            }
        }
        
        /// <summary>
        /// DispId 63. No bool arrives saying whether the grid is now shown; GetShowGrid on
        /// _DUCCDiagram is the member that returns one.
        /// </summary>
        public void DoSetShowGrid() {
            if ((this.m_DoSetShowGridDelegate != null)) {
                this.m_DoSetShowGridDelegate();
            }
        }
        
        /// <summary>
        /// DispId 64. OnGridProp on _DUCCDiagram (29) has a similar name but is a method the host
        /// calls.
        /// </summary>
        public void DoGridPropChange() {
            if ((this.m_DoGridPropChangeDelegate != null)) {
                this.m_DoGridPropChangeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 65. Like DoSetShowGrid, it carries no new value; GetDesignMode returns the bool.
        /// </summary>
        public void DoSetDesignMode() {
            if ((this.m_DoSetDesignModeDelegate != null)) {
                this.m_DoSetDesignModeDelegate();
            }
        }
        
        /// <summary>
        /// DispId 66. It forwards to m_DoSetSnapToGridDelegate only.
        /// </summary>
        public void DoSetSnapToGrid() {
            if ((this.m_DoSetSnapToGridDelegate != null)) {
                this.m_DoSetSnapToGridDelegate();
            }
        }
        
        /// <summary>
        /// DispId 67. When the field is null, the method returns without effect, since the control
        /// expects nothing back.
        /// </summary>
        public void DoSetGlueToHandle() {
            if ((this.m_DoSetGlueToHandleDelegate != null)) {
                this.m_DoSetGlueToHandleDelegate();
            }
        }
        
        /// <summary>
        /// DispId 68. The name is close to GarsaRex's ShowPortPinName (551), but nothing here
        /// connects them.
        /// </summary>
        public void DoSetShowPort() {
            if ((this.m_DoSetShowPortDelegate != null)) {
                this.m_DoSetShowPortDelegate();
            }
        }
        
        /// <summary>
        /// DispId 69. The new percentage is not passed, and _DUCCDiagram has no zoom getter;
        /// GarsaRex's interface has GetZoomXScale and GetZoomYScale.
        /// </summary>
        public void DoZoomPercent() {
            if ((this.m_DoZoomPercentDelegate != null)) {
                this.m_DoZoomPercentDelegate();
            }
        }
        
        /// <summary>
        /// DispId 70, the first of the zoom events 70–77; each forwards only to its own field.
        /// </summary>
        public void DoZoomIn() {
            if ((this.m_DoZoomInDelegate != null)) {
                this.m_DoZoomInDelegate();
            }
        }
        
        /// <summary>
        /// DispId 71, matching ZoomOut at 43 on _DUCCDiagram by name.
        /// </summary>
        public void DoZoomOut() {
            if ((this.m_DoZoomOutDelegate != null)) {
                this.m_DoZoomOutDelegate();
            }
        }
        
        /// <summary>
        /// DispId 72. The ZoomToFitPage method with the same stem is 44 on _DUCCDiagram.
        /// </summary>
        public void DoZoomToFitPage() {
            if ((this.m_DoZoomToFitPageDelegate != null)) {
                this.m_DoZoomToFitPageDelegate();
            }
        }
        
        /// <summary>
        /// DispId 73. It forwards with no arguments.
        /// </summary>
        public void DoZoomToFitPageHeight() {
            if ((this.m_DoZoomToFitPageHeightDelegate != null)) {
                this.m_DoZoomToFitPageHeightDelegate();
            }
        }
        
        /// <summary>
        /// DispId 74, the width counterpart of 73, with a separate delegate.
        /// </summary>
        public void DoZoomToFitPageWidth() {
            if ((this.m_DoZoomToFitPageWidthDelegate != null)) {
                this.m_DoZoomToFitPageWidthDelegate();
            }
        }
        
        /// <summary>
        /// DispId 75, distinct from DoZoomToSelection at 77 although the names are close.
        /// </summary>
        public void DoZoomToFitSelect() {
            if ((this.m_DoZoomToFitSelectDelegate != null)) {
                this.m_DoZoomToFitSelectDelegate();
            }
        }
        
        /// <summary>
        /// DispId 76. DoZoomWithinRect on _DUCCDiagram (50) is a method the host calls, not this
        /// event.
        /// </summary>
        public void DoZoomToRect() {
            if ((this.m_DoZoomToRectDelegate != null)) {
                this.m_DoZoomToRectDelegate();
            }
        }
        
        /// <summary>
        /// DispId 77, ending the zoom group.
        /// </summary>
        public void DoZoomToSelection() {
            if ((this.m_DoZoomToSelectionDelegate != null)) {
                this.m_DoZoomToSelectionDelegate();
            }
        }
        
        /// <summary>
        /// DispId 78, the first of the dialog events 78–84. Each matches by name a DoShow… method
        /// on _DUCCDiagram under a different DispId, here 52.
        /// </summary>
        public void DoShowHeaderAndFooterDlg() {
            if ((this.m_DoShowHeaderAndFooterDlgDelegate != null)) {
                this.m_DoShowHeaderAndFooterDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 79. The method DoShowTextDlg is 53 on _DUCCDiagram.
        /// </summary>
        public void DoShowTextDlg() {
            if ((this.m_DoShowTextDlgDelegate != null)) {
                this.m_DoShowTextDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 80. The same-named method is 54 on _DUCCDiagram.
        /// </summary>
        public void DoShowBulletsDlg() {
            if ((this.m_DoShowBulletsDlgDelegate != null)) {
                this.m_DoShowBulletsDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 81. The same-named method is 56 there; 55 belongs to DoShowLineDlg, which has no
        /// event here.
        /// </summary>
        public void DoShowFillDlg() {
            if ((this.m_DoShowFillDlgDelegate != null)) {
                this.m_DoShowFillDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 82. The same-named method is 57.
        /// </summary>
        public void DoShowShadowDlg() {
            if ((this.m_DoShowShadowDlgDelegate != null)) {
                this.m_DoShowShadowDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 83. The same-named method is 58.
        /// </summary>
        public void DoShowEventDlg() {
            if ((this.m_DoShowEventDlgDelegate != null)) {
                this.m_DoShowEventDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 84, ending the dialog group. The same-named method is 59.
        /// </summary>
        public void DoShowCustomDlg() {
            if ((this.m_DoShowCustomDlgDelegate != null)) {
                this.m_DoShowCustomDlgDelegate();
            }
        }
        
        /// <summary>
        /// DispId 85, the first of the shape-tool events 85–97, the last group that has delegates.
        /// </summary>
        public void DoDrawSelect() {
            if ((this.m_DoDrawSelectDelegate != null)) {
                this.m_DoDrawSelectDelegate();
            }
        }
        
        /// <summary>
        /// DispId 86. DoDrawArrowLine and DoDrawCrossLine follow as separate events.
        /// </summary>
        public void DoDrawLine() {
            if ((this.m_DoDrawLineDelegate != null)) {
                this.m_DoDrawLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 87. A handler on DoDrawLine does not run here.
        /// </summary>
        public void DoDrawArrowLine() {
            if ((this.m_DoDrawArrowLineDelegate != null)) {
                this.m_DoDrawArrowLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 88. It forwards to its own field only.
        /// </summary>
        public void DoDrawCrossLine() {
            if ((this.m_DoDrawCrossLineDelegate != null)) {
                this.m_DoDrawCrossLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 89. It is separate from DoDrawBezierLine (36) and DoDrawBezierLink (45).
        /// </summary>
        public void DoDrawArrowBezierLine() {
            if ((this.m_DoDrawArrowBezierLineDelegate != null)) {
                this.m_DoDrawArrowBezierLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 90. It forwards with no arguments.
        /// </summary>
        public void DoDrawDimLine() {
            if ((this.m_DoDrawDimLineDelegate != null)) {
                this.m_DoDrawDimLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 91. DoDrawFreeCloseLine at 92 is a separate event.
        /// </summary>
        public void DoDrawFreeLine() {
            if ((this.m_DoDrawFreeLineDelegate != null)) {
                this.m_DoDrawFreeLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 92, the closed counterpart of 91 by name, with its own field.
        /// </summary>
        public void DoDrawFreeCloseLine() {
            if ((this.m_DoDrawFreeCloseLineDelegate != null)) {
                this.m_DoDrawFreeCloseLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 93. AddPolylineShape on _DUCCDiagram (433) is a method the host calls, not this
        /// event.
        /// </summary>
        public void DoDrawPolyLine() {
            if ((this.m_DoDrawPolyLineDelegate != null)) {
                this.m_DoDrawPolyLineDelegate();
            }
        }
        
        /// <summary>
        /// DispId 94. It forwards to m_DoDrawPolygonDelegate only.
        /// </summary>
        public void DoDrawPolygon() {
            if ((this.m_DoDrawPolygonDelegate != null)) {
                this.m_DoDrawPolygonDelegate();
            }
        }
        
        /// <summary>
        /// DispId 95. AddEllipseShape on _DUCCDiagram is 5.
        /// </summary>
        public void DoDrawEllipse() {
            if ((this.m_DoDrawEllipseDelegate != null)) {
                this.m_DoDrawEllipseDelegate();
            }
        }
        
        /// <summary>
        /// DispId 96. AddRectShape on _DUCCDiagram is 3.
        /// </summary>
        public void DoDrawRectangle() {
            if ((this.m_DoDrawRectangleDelegate != null)) {
                this.m_DoDrawRectangleDelegate();
            }
        }
        
        /// <summary>
        /// DispId 97, the last forwarding method; every method after it is empty.
        /// </summary>
        public void DoDrawRoundRect() {
            if ((this.m_DoDrawRoundRectDelegate != null)) {
                this.m_DoDrawRoundRectDelegate();
            }
        }
        
        /// <summary>
        /// DispId 98. The control's call returns at once and no handler can run, since the class
        /// has no field for this event. The method must still exist for the class to implement the
        /// source interface.
        /// </summary>
        public void DoEditSpot() {
        }
        
        /// <summary>
        /// DispId 99. It is empty, so a handler set for DocModified (27) does not run here.
        /// </summary>
        public void SetModifiedFlag() {
        }
        
        /// <summary>
        /// DispId 100. No delegate type for it exists in this file.
        /// </summary>
        public void DoHitTest() {
        }
        
        /// <summary>
        /// DispId 101, the first of the names shared with GarsaRex._DUCCDrawEvents (DispId 1
        /// there); it is empty here.
        /// </summary>
        public void DoHitTestPort() {
        }
        
        /// <summary>
        /// DispId 102. It is empty, like every mouse- and paint-named method through 110.
        /// </summary>
        public void DoOnPrepareDC() {
        }
        
        /// <summary>
        /// DispId 103. The mouse-button events 103–109 carry no coordinates and are all empty here.
        /// </summary>
        public void DoLButtonDown() {
        }
        
        /// <summary>
        /// DispId 104. It is empty.
        /// </summary>
        public void DoLButtonUp() {
        }
        
        /// <summary>
        /// DispId 105. It is empty.
        /// </summary>
        public void DoLButtonDblClk() {
        }
        
        /// <summary>
        /// DispId 106. Because the method is empty, each mouse move costs only the dispatch call.
        /// </summary>
        public void DoMouseMove() {
        }
        
        /// <summary>
        /// DispId 107. It is empty.
        /// </summary>
        public void DoRButtonDblClk() {
        }
        
        /// <summary>
        /// DispId 108. It is empty.
        /// </summary>
        public void DoRButtonDown() {
        }
        
        /// <summary>
        /// DispId 109, the last mouse-button event; it is empty.
        /// </summary>
        public void DoRButtonUp() {
        }
        
        /// <summary>
        /// DispId 110. DoSizeCanvas at 50 is the size-named event that does forward.
        /// </summary>
        public void DoSize() {
        }
        
        /// <summary>
        /// DispId 111, matching GarsaRex's DispId 11 by name; it is empty.
        /// </summary>
        public void DoContextMenu() {
        }
        
        /// <summary>
        /// DispId 112. The x and y arguments arrive but are discarded by the empty body.
        /// </summary>
        public void OnContextClickBackground(int x, int y) {
        }
        
        /// <summary>
        /// DispId 113. It is empty.
        /// </summary>
        public void OnContextClickLink() {
        }
        
        /// <summary>
        /// DispId 114. It is empty.
        /// </summary>
        public void OnContextClickShape() {
        }
        
        /// <summary>
        /// DispId 115, matching GarsaRex's 16 by name; it is empty.
        /// </summary>
        public void DoInitShowLabel() {
        }
        
        /// <summary>
        /// DispId 116. It is empty, while BeforeDoubleClickOnShape at 33 does forward.
        /// </summary>
        public void DoubleClickOnShape() {
        }
        
        /// <summary>
        /// DispId 117, matching GarsaRex's 18; it is empty.
        /// </summary>
        public void OnClickOnShape() {
        }
        
        /// <summary>
        /// DispId 118, the third double-click event; it is empty.
        /// </summary>
        public void OnDblClickOnShape() {
        }
        
        /// <summary>
        /// DispId 119. It is empty, whereas AfterTextEnter at 28 forwards.
        /// </summary>
        public void DoAfterEditText() {
        }
        
        /// <summary>
        /// DispId 120. It is empty.
        /// </summary>
        public void DoAfterEditBoxChanged() {
        }
        
        /// <summary>
        /// DispId 121. It is empty.
        /// </summary>
        public void DoAfterComboBoxChanged() {
        }
        
        /// <summary>
        /// DispId 122. It is empty; BeforeLinkCreated at 25 is the wired link event.
        /// </summary>
        public void DoBeforeLinkCreated() {
        }
        
        /// <summary>
        /// DispId 123, the last; it is empty like the 25 before it.
        /// </summary>
        public void DoStartLinkEvent() {
        }
    }
}
