using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace GarsaRex
{
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("4B5BEE59-EDD2-4082-A9F7-D65E1CA20FA7")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("GarsaRex._DUCCDrawEvents\0\0")]
    public partial class RENTATODrawClass : RENTATODraw, _DUCCDraw, _DUCCDrawEvents_Event
    {
        /// <summary>
        /// The four coordinates go to the native control exactly as given, with nothing here
        /// ordering or validating them, so left 10, top 20, right 5, bottom 40 arrives as those
        /// four values. The int result is whatever the control returns; with PreserveSig no
        /// exception is raised for a failed add, so callers must judge the returned value
        /// themselves. A null caption marshals as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern int AddRectShape(int xLeft, int xTop, int xRight, int xBottom, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// This has the same coordinate contract as AddRectShape, but the string is the shape's
        /// text. BStr marshaling allocates a fresh BSTR for the duration of the call and frees it
        /// when the call returns. The managed string is never modified, and ownership of the native
        /// copy never passes to the caller, so the control has to copy the text if it keeps it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern int AddTextShape(int xLeft, int xTop, int xRight, int xBottom, [MarshalAs(UnmanagedType.BStr)] string lpszText);
        /// <summary>
        /// Here DispId is listed before MethodImpl, while neighbouring members list it after.
        /// Attribute order has no effect on the compiled member, so the two can be reordered
        /// freely. Only the DispId value itself binds the method to the native dispatch member.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddEllipseShape(int xLeft, int xTop, int xRight, int xBottom, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// The arguments mirror AddEllipseShape: four int bounds and a caption BSTR, forwarded in
        /// order. The result is an int produced natively, with nothing added in managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern int AddRoundRectShape(int xLeft, int xTop, int xRight, int xBottom, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// The parameter names switch from xTop/xBottom to yTop/yBottom here. COM passes arguments
        /// by position, so the switch changes nothing for positional callers. Only C# calls that
        /// use named arguments depend on these names, and renaming them would break such callers at
        /// compile time.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddHyLinkShape(int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// The file name comes before the caption, and both are BStr strings. Swapping the two
        /// still compiles, so a swapped call reaches the control with the caption used as the path.
        /// Neither string is checked for existence or emptiness here.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddBmpFileShape(int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszFileName, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// This uses the same argument layout as AddBmpFileShape: four bounds, then path, then
        /// caption. Any file access happens natively, and under PreserveSig the only
        /// managed-visible outcome is the returned int.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddEmfFileShape(int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszFileName, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// This matches AddEmfFileShape apart from its dispatch id, so the three file-based adders
        /// differ only in DispId 8, 9 and 10 as far as managed code can see.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddWmfFileShape(int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszFileName, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// The type selector nType is an int here, while CreateShape takes its type as a short. The
        /// same numeric type values therefore need a cast in one place but not the other, and
        /// values outside short range only fit this overload.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddShapeByType(int nType, int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        /// <summary>
        /// The composite shape comes from a file path. The coordinate names follow the xTop/xBottom
        /// pattern of the first adders, and the values are positional like every other argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern int AddCompositeShapeByFile(int xLeft, int xTop, int xRight, int xBottom, [MarshalAs(UnmanagedType.BStr)] string lpszFileName, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// This is the resource-id variant of the composite adder. nResId is an int passed through
        /// untouched, and the caption follows it as the last positional argument.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddCompositeShapeByID(int xLeft, int yTop, int xRight, int yBottom, int nResId, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// bArrow marshals as a VARIANT_BOOL by the default COM rule for bool parameters, so true
        /// reaches the control as -1 and false as 0. The endpoint values are forwarded unchanged,
        /// and equal start and end points are not rejected here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern int AddLineShape(int xStart, int yStart, int xEnd, int yEnd, bool bArrow);
        /// <summary>
        /// This adds nWidth between the endpoints and the arrow flag. Passing a bool where nWidth
        /// is expected would not compile, but two ints swapped among the five leading parameters
        /// would.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddDimLineShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, bool bArrow);
        /// <summary>
        /// The bool result is the native VARIANT_BOOL converted back, so any nonzero value reads as
        /// true. A missing or unreadable file shows up only through this return value and not as an
        /// exception, because PreserveSig suppresses HRESULT translation.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern bool Read([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        /// <summary>
        /// As with Read, success is reported only through the returned bool. A caller that ignores
        /// it cannot tell a failed save from a successful one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern bool Write([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        /// <summary>
        /// Export takes no path and returns nothing, so its target and outcome are decided inside
        /// the control. ExportAsBitmapFile, ExportAsEMFFile and ExportToBitmapFile are the declared
        /// variants that take a file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern void Export();
        /// <summary>
        /// Undo and Redo carry no arguments or results. CanUndo and CanRedo, declared later, are
        /// separate dispatch calls, so checking and acting are two round trips, and the state may
        /// change between them if other code touches the control in between.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Undo();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void Redo();
        /// <summary>
        /// Cut, Copy, Paste, Clear and ClearAll all take nothing and return nothing. Which shapes
        /// they affect is decided by the native selection state, which AddToSelection, SelectShape
        /// and RemoveAllFromSelection change.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern void Cut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern void Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern void Paste();
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(26)]
        public virtual extern void SelectAll();
        /// <summary>
        /// The grid options are exposed as Get/Set method pairs with separate dispatch ids, not as
        /// a COM property. No C# property exists for them, and reading then writing a value costs
        /// two separate calls through the wrapper.
        /// </summary>
        [DispId(27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetShowGrid();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern void SetShowGrid(bool bGrid);
        /// <summary>
        /// OnGridProp has no parameters and no result, so any values it gathers stay inside the
        /// control. GetGridX, GetGridY, GetGridColor and GetGridStyle are the declared ways to read
        /// grid settings from managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern void OnGridProp();
        /// <summary>
        /// This flag is read and written through two dispatch ids, 30 and 31. Nothing on the
        /// managed side caches the value, so each call queries the control afresh.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern bool GetDesignMode();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(31)]
        public virtual extern void SetDesignMode(bool bMode);
        /// <summary>
        /// The snap-to-grid flag is a bool round trip like the other Get/Set pairs. The setter
        /// returns nothing, so a caller confirms a change by calling the getter.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetSnapToGrid();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(33)]
        public virtual extern void SetSnapToGrid(bool bSnap);
        [DispId(34)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetGlueToHandle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(35)]
        public virtual extern void SetGlueToHandle(bool bGlue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(36)]
        public virtual extern bool GetShowPageBreakLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(37)]
        public virtual extern void SetShowPageBreakLine(bool bShow);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(38)]
        public virtual extern bool GetShowPort();
        [DispId(39)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetShowPort(bool bShow);
        /// <summary>
        /// The zoom is an int percent. SetZoomPercent passes its argument through without a range
        /// check, so 0 or a negative number reaches the control unchanged. GetZoomXScale and
        /// GetZoomYScale further down return doubles for the same view.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(40)]
        public virtual extern int GetZoomPercent();
        [DispId(41)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetZoomPercent(int nZoom);
        /// <summary>
        /// ZoomIn and ZoomOut take no step size, so the increment is fixed natively. A caller that
        /// needs an exact zoom should use SetZoomPercent instead.
        /// </summary>
        [DispId(42)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomIn();
        [DispId(43)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomOut();
        [DispId(44)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomToFitPage();
        [DispId(45)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomToFitPageHeight();
        [DispId(46)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomToFitPageWidth();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(47)]
        public virtual extern void ZoomToFitSelect();
        /// <summary>
        /// The rectangle is given as four ints in left, top, right, bottom order, which matches
        /// SetPagePosition and PositionShape but differs from AddBoxShape's width and height form.
        /// </summary>
        [DispId(48)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomToRect(int xLeft, int yTop, int xRight, int yBottom);
        [DispId(49)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ZoomToSelection();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(50)]
        public virtual extern void DoZoomWithinRect();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(51)]
        public virtual extern void DoShowPagePropDlg();
        [DispId(52)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowHeaderAndFooterDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(53)]
        public virtual extern void DoShowTextDlg();
        [DispId(54)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowBulletsDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(55)]
        public virtual extern void DoShowLineDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(56)]
        public virtual extern void DoShowFillDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(57)]
        public virtual extern void DoShowShadowDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(58)]
        public virtual extern void DoShowEventDlg();
        [DispId(59)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowCustomDlg();
        /// <summary>
        /// The DoDraw and DoShow commands from here on take no arguments and return nothing. Their
        /// effect exists only in the control's state and can be observed only through other calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(60)]
        public virtual extern void DoDrawSelect();
        [DispId(61)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawLine();
        [DispId(62)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawArrowLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(63)]
        public virtual extern void DoDrawCrossLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(64)]
        public virtual extern void DoDrawArrowBezierLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65)]
        public virtual extern void DoDrawDimLine();
        [DispId(66)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawFreeLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(67)]
        public virtual extern void DoDrawFreeCloseLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(68)]
        public virtual extern void DoDrawPolyLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(69)]
        public virtual extern void DoDrawPolygon();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(70)]
        public virtual extern void DoDrawEllipse();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(71)]
        public virtual extern void DoDrawRectangle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(72)]
        public virtual extern void DoDrawRoundRect();
        [DispId(73)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawCloseBezier();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(74)]
        public virtual extern void DoDrawBezierLine();
        [DispId(75)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawStatic();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(76)]
        public virtual extern void DoDrawButton();
        /// <summary>
        /// The member name is used exactly as declared. Renaming it on the managed side would not
        /// change dispatch, because binding goes through DispId 77, but it would break every caller
        /// that uses this name.
        /// </summary>
        [DispId(77)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDoDrawImage();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(78)]
        public virtual extern void DoDrawPort();
        /// <summary>
        /// Unlike the surrounding DoDraw commands, this one takes an int nType that is forwarded
        /// unchecked. Its accepted values are defined only by the native control.
        /// </summary>
        [DispId(79)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DrawCustomRect(int nType);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(80)]
        public virtual extern void DoDrawLinkNormal();
        [DispId(81)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawLinkUpRight();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(82)]
        public virtual extern void DoDrawCornerLink();
        [DispId(83)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawBezierLink();
        [DispId(84)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoRotate();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(85)]
        public virtual extern void DoRotateLeft();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(86)]
        public virtual extern void DoRotateRight();
        [DispId(87)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoFlipHorz();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(88)]
        public virtual extern void DoFlipVert();
        /// <summary>
        /// The angle is an int, so fractional angles cannot be expressed. A value such as 37.5 has
        /// to be rounded by the caller before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(89)]
        public virtual extern void RotateAngle(int nAngle);
        /// <summary>
        /// The count comes back as an int, and nothing here ties it to GetSelectionCount or
        /// GetTotalSelect, which are separate dispatch calls.
        /// </summary>
        [DispId(90)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetRotateShapeCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(91)]
        public virtual extern void Group();
        [DispId(92)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UnGroup();
        /// <summary>
        /// Despite its command-like name, this returns a bool and takes no arguments. Calling it
        /// does not ungroup anything by itself; UnGroup at DispId 92 is the void call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(93)]
        public virtual extern bool EnableUnGroup();
        /// <summary>
        /// The alignment, spacing and sizing commands that follow take no reference shape or
        /// offset, so every input comes from the control's current selection.
        /// </summary>
        [DispId(94)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoAlignLeft();
        [DispId(95)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoAlignRight();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(96)]
        public virtual extern void DoAlignTop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(97)]
        public virtual extern void DoAlignBottom();
        [DispId(98)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoAlignCenter();
        [DispId(99)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoAlignVcenter();
        [DispId(100)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoAlignInviewHor();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(101)]
        public virtual extern void DoAlignInviewVer();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(102)]
        public virtual extern void DoSpaceAcross();
        [DispId(103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoSpaceDown();
        [DispId(104)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoSizeWidth();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(105)]
        public virtual extern void DoSizeHeight();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(106)]
        public virtual extern void DoSizeAll();
        /// <summary>
        /// The lowercase in DoLockcomp and DoUnlockcomp is part of the binding names. Dispatch goes
        /// through ids 107 and 108, so only managed callers depend on the exact spelling.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(107)]
        public virtual extern void DoLockcomp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(108)]
        public virtual extern void DoUnlockcomp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(109)]
        public virtual extern void DoMoveForward();
        [DispId(110)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoMoveBack();
        [DispId(111)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoMoveBackward();
        /// <summary>
        /// Each nudge moves by an amount the control chooses, because no distance is passed. For an
        /// exact offset, MoveShape takes explicit nxOffset and nyOffset values.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(112)]
        public virtual extern void DoCmdNudgeleft();
        [DispId(113)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoCmdNudgeright();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(114)]
        public virtual extern void DoCmdNudgetop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(115)]
        public virtual extern void DoCmdNudgebottom();
        [DispId(116)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoCmdAutoPan();
        /// <summary>
        /// This is one of several selection-count calls; GetSelectionCount is another. Each is a
        /// separate dispatch id, and the code shown does not relate them to each other.
        /// </summary>
        [DispId(117)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetTotalSelect();
        [DispId(118)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoEditSpot();
        /// <summary>
        /// ClearSelectionHandles and RestoreSelectionHandles are separate void calls. Nothing here
        /// pairs them, so a caller that clears handles must call Restore itself when it needs them
        /// back.
        /// </summary>
        [DispId(119)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearSelectionHandles();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(120)]
        public virtual extern void RestoreSelectionHandles();
        [DispId(121)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateSelection();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(122)]
        public virtual extern void UpdateScrollSize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(123)]
        public virtual extern void DoTabOrder();
        /// <summary>
        /// The flag is set and read through ids 124 and 125. IsModified and IsMgrModified are
        /// further declared bool queries on distinct ids, each a separate call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(124)]
        public virtual extern void SetModifiedFlag(bool bFlag);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(125)]
        public virtual extern bool GetModifiedFlag();
        /// <summary>
        /// The point goes through as two ints, in whatever coordinate space the control expects.
        /// FODPtoLPX, FODPtoLPY, FOLPtoDPX and FOLPtoDPY are the declared per-axis conversions for
        /// adapting a point before or after this call.
        /// </summary>
        [DispId(126)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int HitTest(int xPoint, int yPoint);
        /// <summary>
        /// This is the same as HitTest but on a separate id. Its int result has to be interpreted
        /// the way the control defines it, because managed code gets no sentinel constant for a
        /// miss.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(127)]
        public virtual extern int HitTestPort(int xPoint, int yPoint);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(128)]
        public virtual extern int GetCompsCount();
        /// <summary>
        /// The page rectangle is four ints forwarded as-is. The setter returns nothing, so a bad
        /// rectangle cannot be detected here.
        /// </summary>
        [DispId(129)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetPagePosition(int xLeft, int yTop, int xRight, int yBottom);
        /// <summary>
        /// The horizontal and vertical page counts are ints passed without checks, so zero or
        /// negative counts reach the control unchanged.
        /// </summary>
        [DispId(130)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangePositionWithPages(int nHorzPages, int nVertPages);
        [DispId(131)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetLockWithPages(bool bLock);
        /// <summary>
        /// The OLE_COLOR alias returns the colour as a uint, while SetGridColor takes an int.
        /// Writing a read value back needs an unchecked cast, and a value at or above 0x80000000
        /// becomes negative: 0x80000000 maps to int.MinValue. The bits are preserved, so the round
        /// trip is exact.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(132)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint GetGridColor();
        /// <summary>
        /// The colour goes in as an int, although its getter returns a uint. Both carry the same 32
        /// bits, and only the C# sign interpretation differs.
        /// </summary>
        [DispId(133)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGridColor(int crColor);
        [DispId(134)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetGridX();
        [DispId(135)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGridX(int nValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(136)]
        public virtual extern int GetGridY();
        [DispId(137)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGridY(int nValue);
        /// <summary>
        /// Unlike GetGridColor, this colour getter returns an int without the OLE_COLOR alias, so
        /// its value can be passed straight to SetBkColor with no cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(138)]
        public virtual extern int GetBkColor();
        [DispId(139)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetBkColor(int crColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(140)]
        public virtual extern int GetPageBkColor();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(141)]
        public virtual extern void SetPageBkColor(int crColor);
        [DispId(142)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetBrushType();
        /// <summary>
        /// The brush type is a short. An int variable needs an explicit cast, and values outside
        /// short range wrap under an unchecked cast, so 40000 becomes -25536 before it reaches the
        /// control.
        /// </summary>
        [DispId(143)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetBrushType(short nType);
        /// <summary>
        /// The pattern colour uses int in both directions, like the background colours, so no sign
        /// conversion is needed between getter and setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(144)]
        public virtual extern int GetPatternColor();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(145)]
        public virtual extern void SetPatternColor(int crColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(146)]
        public virtual extern bool IsFormMode();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(147)]
        public virtual extern void SetFormMode(bool bForm);
        /// <summary>
        /// The int returned is native state with no managed decoding. Individual commands have
        /// their own bool queries, such as CanUndo or IsAllowConvertToPath.
        /// </summary>
        [DispId(148)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetCommandState();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(149)]
        public virtual extern bool CanUndo();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(150)]
        public virtual extern bool CanRedo();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(151)]
        public virtual extern bool CanPaste();
        /// <summary>
        /// The getter and setter here have different names, GetGridStyle and SetGridLineType, and
        /// different types: the getter returns an int and the setter takes a short. Writing a read
        /// value back therefore needs an explicit narrowing cast.
        /// </summary>
        [DispId(152)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetGridStyle();
        [DispId(153)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGridLineType(short nType);
        /// <summary>
        /// frm is marshaled as an IDispatch pointer, so the argument must be a COM-visible object;
        /// a managed object without dispatch support cannot be passed. A null reference goes across
        /// as a null pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(154)]
        public virtual extern void DoPrintPreview([MarshalAs(UnmanagedType.IDispatch)] object frm);
        [DispId(155)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void PrintDraw();
        /// <summary>
        /// Argument order differs across the property families. ChangeModel* and ChangeSelection*
        /// take the value and then the id, ChangeSingleShape* takes shape, value, id, and
        /// ChangeShape*WithoutUndo and Add*UserProperty take shape, id, value. With int values a
        /// swapped id and value still compile.
        /// </summary>
        [DispId(156)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeModelBoolProp(bool bValue, int nPropID);
        /// <summary>
        /// The string value comes first and becomes a BSTR for the duration of the call. Its length
        /// is not checked, so an empty string and a null string both reach the control, as an empty
        /// BSTR and a null BSTR respectively.
        /// </summary>
        [DispId(157)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeModelStringProp([MarshalAs(UnmanagedType.BStr)] string strValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(158)]
        public virtual extern void ChangeModelIntProp(int nValue, int nPropID);
        /// <summary>
        /// The UINT value is declared as int. An unsigned value above int.MaxValue needs an
        /// unchecked cast, so 3000000000 becomes -1294967296 while its bits stay the same.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(159)]
        public virtual extern void ChangeModelUINTProp(int nValue, int nPropID);
        /// <summary>
        /// The float is marshaled as a 4-byte single, so a double argument has to be narrowed
        /// explicitly and loses precision. ChangeModelDoubleProp keeps full double precision.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(160)]
        public virtual extern void ChangeModelFloatProp(float fValue, int nPropID);
        [DispId(161)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeModelDoubleProp(double dValue, int nPropID);
        /// <summary>
        /// The DateTime is converted to an OLE Automation date, a double counting days.
        /// DateTimeKind does not survive the conversion, so the control sees only the clock value
        /// with no time-zone information.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(162)]
        public virtual extern void ChangeModelDateTimeProp(DateTime dtValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(163)]
        public virtual extern void ChangeModelColorProp(int crValue, int nPropID);
        /// <summary>
        /// nPropID is a short here, while the other ChangeModel calls take int ids. An id above
        /// 32767 that fits the int overloads must be cast, and it wraps to a negative number under
        /// an unchecked cast.
        /// </summary>
        [DispId(164)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeModelDWordProp(int dwValue, short nPropID);
        /// <summary>
        /// The shape comes first, then the value, then the id. The targeted shape is named by the
        /// int argument and not by the selection, which is the difference from the ChangeSelection
        /// family.
        /// </summary>
        [DispId(165)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSingleShapeBoolProp(int shape, bool bValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(166)]
        public virtual extern void ChangeSingleShapeStringProp(int shape, [MarshalAs(UnmanagedType.BStr)] string strValue, int nPropID);
        [DispId(167)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSingleShapeIntProp(int shape, int nValue, int nPropID);
        [DispId(168)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSingleShapeUINTProp(int shape, int nValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(169)]
        public virtual extern void ChangeSingleShapeFloatProp(int shape, float fValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(170)]
        public virtual extern void ChangeSingleShapeDoubleProp(int shape, double dValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(171)]
        public virtual extern void ChangeSingleShapeDateTimeProp(int shape, DateTime dtValue, int nPropID);
        [DispId(172)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSingleShapeColorProp(int shape, int crValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(173)]
        public virtual extern void ChangeSingleShapeDWordProp(int shape, int dwValue, int nPropID);
        /// <summary>
        /// The selection-wide setters take the same value-then-id order as the model setters. They
        /// have no shape parameter, so every shape they touch comes from the current native
        /// selection.
        /// </summary>
        [DispId(174)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSelectionBoolProp(bool bValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(175)]
        public virtual extern void ChangeSelectionStringProp([MarshalAs(UnmanagedType.BStr)] string strValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(176)]
        public virtual extern void ChangeSelectionIntProp(int nValue, int nPropID);
        [DispId(177)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSelectionUINTProp(int nValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(178)]
        public virtual extern void ChangeSelectionFloatProp(float fValue, int nPropID);
        [DispId(179)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSelectionDoubleProp(double dValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(180)]
        public virtual extern void ChangeSelectionDateTimeProp(DateTime dtValue, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(181)]
        public virtual extern void ChangeSelectionColorProp(int crValue, int nPropID);
        /// <summary>
        /// DWord values use int, as the UINT setters do, so unsigned values above int.MaxValue need
        /// an unchecked cast before this call.
        /// </summary>
        [DispId(182)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeSelectionDWordProp(int dwValue, int nPropID);
        /// <summary>
        /// The user data is a single int attached through a shape value. GetUserData reads it back,
        /// and nothing here checks that the shape int is valid.
        /// </summary>
        [DispId(183)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AddUserData(int shape, int dwData);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(184)]
        public virtual extern int GetUserData(int shape);
        /// <summary>
        /// nxOffset and nyOffset are relative amounts, while MoveShapeTo and MoveCenterTo take
        /// absolute positions. Going by those names, moving by 5,-3 here from 100,100 would leave
        /// the shape at 105,97.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(185)]
        public virtual extern void MoveShape(int shape, int nxOffset, int nyOffset);
        /// <summary>
        /// The scale factors and origin are doubles. A scale of 1.0 on both axes passes values that
        /// change nothing, and nothing here guards against zero or negative scales.
        /// </summary>
        [DispId(186)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ResizeShape(int shape, double dScaleX, double dScaleY, double dOX, double dOY);
        /// <summary>
        /// The angle is an int but the rotation origin is two doubles, while RotateFromCenter takes
        /// a short angle and no origin. The two calls cannot share an angle variable without a
        /// cast.
        /// </summary>
        [DispId(187)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RotateShape(int shape, int nAngle, double dOX, double dOY);
        /// <summary>
        /// The four ints are edges, left, top, right and bottom, forwarded unchanged.
        /// SetShapeDimension sets width and height separately, from two size ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(188)]
        public virtual extern void PositionShape(int shape, int xLeft, int yTop, int xRight, int yBottom);
        /// <summary>
        /// The int returned names a single shape, even when more than one is selected.
        /// GetSelectionCount with GetSelection is the declared way to walk a multi-shape selection.
        /// </summary>
        [DispId(189)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetCurrentSelectShape();
        /// <summary>
        /// The search is by caption text. EnableUniqueCaption toggles a related native option, and
        /// nothing here says which match is returned when captions repeat.
        /// </summary>
        [DispId(190)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindShapeByCaption([MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// This is the lookup by name, matching the caption search. FindShapeWithNameFromBack
        /// searches the background set through a different dispatch id.
        /// </summary>
        [DispId(191)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindShapeByName([MarshalAs(UnmanagedType.BStr)] string lpszName);
        [DispId(192)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoPageSetup();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(193)]
        public virtual extern bool IsEditSpots();
        [DispId(194)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowCompsSelectDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(195)]
        public virtual extern int GetTotalGroupShapes();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196)]
        public virtual extern void DoMoveFront();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(197)]
        public virtual extern bool IsTabOrder();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(198)]
        public virtual extern int GetDrawType();
        /// <summary>
        /// The resource id is an int and is not validated here. DoDrawCustomShapeFile is the
        /// path-string variant.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(199)]
        public virtual extern void DoDrawCustomShapeID(int nResId);
        [DispId(200)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawCustomShapeFile([MarshalAs(UnmanagedType.BStr)] string lpszResFile);
        [DispId(201)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllShapes();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern void UpdateCanvas();
        [DispId(203)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawTable();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern void DoDrawArcLine();
        [DispId(205)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawPie();
        [DispId(206)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowPanWnd();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern bool IsPanWndShow();
        [DispId(208)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableDisappearHandle(bool bEnable);
        [DispId(209)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEnablePickNearest();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern void EnablePickNearest(bool bEnable);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAngleSnapEnabled();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern void EnableAngleSnap(bool bEnable);
        /// <summary>
        /// The snap angle is an int in both directions, so fractional steps cannot be set.
        /// IsAngleSnapEnabled and EnableAngleSnap control whether the angle is used at all.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetSnapAngle(int nWink);
        [DispId(214)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetSnapAngle();
        [DispId(215)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetPrimarySelectionColor(int crColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern void SetSecondarySelectionColor(int crColor);
        /// <summary>
        /// This port adder returns nothing and takes only relative doubles, while AddDefaultPort
        /// returns an int and names its ports shape explicitly.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern void AddShapePort(double dScaleX, double dScaleY);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern void DoDrawMultiSelect();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int AddArcLineShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, bool bArrow);
        /// <summary>
        /// There are nine positional arguments: four bounds, two counts and three bools. The three
        /// bools can be reordered by mistake and still compile, because all share one type.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int AddTabShape(int nLeft, int nTop, int nRight, int nBottom, int nRows, int nCols, bool bFixRows, bool bFixCols, bool bShowGridLine);
        [DispId(221)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsMultiSelectMode();
        /// <summary>
        /// These are eight positional ints: a bounding box followed by two points,
        /// ptXStart/ptYStart and ptXEnd/ptYEnd. AddEllipseChordShape uses the same layout, so the
        /// two calls can share argument lists.
        /// </summary>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddPieShape(int xStart, int yStart, int xEnd, int yEnd, int ptXStart, int ptYStart, int ptXEnd, int ptYEnd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern int AddEllipseChordShape(int xStart, int yStart, int xEnd, int yEnd, int ptXStart, int ptYStart, int ptXEnd, int ptYEnd);
        /// <summary>
        /// This is AddPieShape's layout followed by an arrow flag that marshals as a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(224)]
        public virtual extern int AddArcLine2Shape(int xStart, int yStart, int xEnd, int yEnd, int ptXStart, int ptYStart, int ptXEnd, int ptYEnd, bool bArrow);
        [DispId(225)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetHlpLineVisible(bool bVisible);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(226)]
        public virtual extern void DoDrawArcLine2();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(227)]
        public virtual extern void DoDrawEllipseChord();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(228)]
        public virtual extern void DoMirrorFree();
        [DispId(229)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoRemoveHlpLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern void DoShowPosAndSizeDlg();
        /// <summary>
        /// The bitmap export returns nothing, so a failed write cannot be seen. ExportToBitmapFile,
        /// at DispId 568, takes the same kind of path and reports a bool.
        /// </summary>
        [DispId(231)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ExportAsBitmapFile([MarshalAs(UnmanagedType.BStr)] string strFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(232)]
        public virtual extern void ExportAsEMFFile([MarshalAs(UnmanagedType.BStr)] string strFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(233)]
        public virtual extern int AddExtLineShape(int xStart, int yStart, int xEnd, int yEnd, bool bArrow);
        /// <summary>
        /// The horizontal, vertical and radius dimension adders all share the AddDimLineShape
        /// argument list and differ only by dispatch id.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(234)]
        public virtual extern int AddHorzDimLineShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, bool bArrow);
        [DispId(235)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddVertDimLineShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, bool bArrow);
        [DispId(236)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddRadiusDimLineShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, bool bArrow);
        /// <summary>
        /// The caption adder takes two size ints after the endpoints plus an arrow flag. The
        /// callout adders that follow drop the flag and keep the six ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(237)]
        public virtual extern int AddCaptionShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, int nHeight, bool bArrow);
        [DispId(238)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddRectCalloutShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, int nHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(239)]
        public virtual extern int AddRoundCalloutShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, int nHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(240)]
        public virtual extern int AddCloudCalloutShape(int xStart, int yStart, int xEnd, int yEnd, int nWidth, int nHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(241)]
        public virtual extern bool IsHlpLineVisible();
        [DispId(242)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEnableSnapToHelpLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(243)]
        public virtual extern void EnableSnapToHelpLine(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(244)]
        public virtual extern bool IsEnableSnapToControlHandle();
        [DispId(245)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableSnapToControlHandle(bool bEnable);
        [DispId(246)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEnableSnapToSpot();
        [DispId(247)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableSnapToSpot(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(248)]
        public virtual extern bool IsEnableSnapToIntersectPoint();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(249)]
        public virtual extern void EnableSnapToIntersectPoint(bool bEnable);
        [DispId(250)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsCenterDrawAllowed();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(251)]
        public virtual extern void EnableCenterDraw(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(252)]
        public virtual extern void DoDrawCaptionline();
        [DispId(253)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawRectCallout();
        [DispId(254)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawRoundCallout();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(255)]
        public virtual extern void DoDrawCloudCallout();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(256)]
        public virtual extern void DoDrawHorzDimline();
        [DispId(257)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawVertDimline();
        [DispId(258)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawRadiusDimline();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(259)]
        public virtual extern void DoDrawExtLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(260)]
        public virtual extern void DoReverseOrder();
        [DispId(261)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoInfrontShape();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(262)]
        public virtual extern void DoBehindShape();
        /// <summary>
        /// Ruler visibility is read with IsRulerVisible and set with ShowRulers, two differently
        /// named calls on ids 263 and 264.
        /// </summary>
        [DispId(263)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRulerVisible();
        [DispId(264)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowRulers(bool bVisible);
        /// <summary>
        /// SetRulerUnit and ChangeRulerUnit both take a short unit on different ids, 265 and 357.
        /// The code shown does not say how they differ.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(265)]
        public virtual extern void SetRulerUnit(short nType);
        [DispId(266)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoPutShapeToBack();
        /// <summary>
        /// The Do/IsAllow pairs that follow each put the query on its own id, separate from the
        /// command. Calling the command without the query is not blocked here; the control alone
        /// decides what happens.
        /// </summary>
        [DispId(267)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoFoPolyInsertpoint();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(268)]
        public virtual extern bool IsAllowInsertPoint();
        [DispId(269)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoFoPolyDeletepoint();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(270)]
        public virtual extern bool IsAllowDeletePoint();
        [DispId(271)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoConvertSegmentToline();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(272)]
        public virtual extern bool IsAllowConvertSegmentToLine();
        [DispId(273)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoConvertSegmentToCurve();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(274)]
        public virtual extern bool IsAllowConvertSegmentToCurve();
        [DispId(275)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoRipUpPoint();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(276)]
        public virtual extern bool IsAllowRipUpPoint();
        [DispId(277)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawTurnCornerLinkLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(278)]
        public virtual extern void DoDrawBreakCenterLinkLine();
        [DispId(279)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoEllipseSelect();
        /// <summary>
        /// DoConvertToPath and DoConvertToPoly each have a bool IsAllow query on the next id. They
        /// change the selected shapes in place, as the signatures take no shape argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(280)]
        public virtual extern void DoConvertToPath();
        [DispId(281)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAllowConvertToPath();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(282)]
        public virtual extern void DoConvertToPoly();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(283)]
        public virtual extern bool IsAllowConvertToPoly();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(284)]
        public virtual extern void DoShapesCombine();
        [DispId(285)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAllowShapeCombine();
        [DispId(286)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShapesDismantle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(287)]
        public virtual extern bool IsAllowShapeDismantle();
        /// <summary>
        /// The merge commands, MergeMerge, MergeSubstract and MergeIntersect, follow the same
        /// Do/IsAllow pattern. Their names are kept exactly as declared, spelling included.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(288)]
        public virtual extern void DoShapesMergeMerge();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(289)]
        public virtual extern bool IsAllowShapeMergeMerge();
        [DispId(290)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShapesMergeSubstract();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(291)]
        public virtual extern bool IsAllowShapeMergeSubstract();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(292)]
        public virtual extern void DoShapesMergeIntersect();
        [DispId(293)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAllowShapeMergeIntersect();
        [DispId(294)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoConnectLines();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(295)]
        public virtual extern bool IsAllowConnectLines();
        [DispId(296)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoBreakShapeToLines();
        [DispId(297)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAllowBreakShapeToLines();
        [DispId(298)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoCloseShape();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(299)]
        public virtual extern bool IsAllowCloseShape();
        [DispId(300)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShearFree();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(301)]
        public virtual extern bool IsAllowShearFree();
        [DispId(302)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEllipseSelectMode();
        /// <summary>
        /// This takes no arguments and links the selected shapes. ConnectTwoShapes and
        /// ConnectWithTwoPorts take explicit ints and return an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(303)]
        public virtual extern void ConnectSelectShapes();
        [DispId(304)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoGenCreateLink();
        /// <summary>
        /// This adds one shape to the current selection. SelectShape and SelectNewShape are
        /// separate calls on other ids, and RemoveCurShapeToSelection removes one shape despite its
        /// name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(305)]
        public virtual extern void AddToSelection(int shape);
        /// <summary>
        /// Removal here is undoable, unlike RemoveShapeWithoutUndo at DispId 462. A shape int that
        /// is stale after this call is not detected by the wrapper.
        /// </summary>
        [DispId(306)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveShape(int shape);
        [DispId(307)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetShapeBoolProp(int shape, int nPropID);
        /// <summary>
        /// The returned BSTR is copied into a managed string and freed by the marshaler. A null
        /// BSTR comes back as a null string reference, so callers should allow for null as well as
        /// empty.
        /// </summary>
        [DispId(308)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetShapeStringProp(int shape, int nPropID);
        [DispId(309)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeIntProp(int shape, int nPropID);
        /// <summary>
        /// This returns a short even though the name says UINT, so values above 32767 read as
        /// negative. Casting through ushort recovers the unsigned value, turning -1 into 65535.
        /// </summary>
        [DispId(310)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short GetShapeUINTProp(int shape, int nPropID);
        [DispId(311)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern float GetShapeFloatProp(int shape, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(312)]
        public virtual extern double GetShapeDoubleProp(int shape, int nPropID);
        /// <summary>
        /// The OLE date from the control becomes a DateTime whose Kind is Unspecified, because the
        /// DATE format carries no time zone.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(313)]
        public virtual extern DateTime GetShapeDateTimeProp(int shape, int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(314)]
        public virtual extern int GetShapeDwordProp(int shape, int nPropID);
        /// <summary>
        /// Two shape ints go in and an int comes back. ConnectWithTwoPorts is the port-level
        /// variant, and ConnectShapeWithPorts picks the ports by string keys.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(315)]
        public virtual extern int ConnectTwoShapes(int shapefirst, int shapesecond);
        [DispId(316)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsStaticShape(int shape);
        [DispId(317)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsShapeLinked(int shape);
        /// <summary>
        /// The bounding box takes four separate calls, one each for X, Y, width and height. The
        /// shape could change between calls, so LockUpdate can be used to hold updates around a
        /// multi-call read.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(318)]
        public virtual extern int GetBoundXPos(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(319)]
        public virtual extern int GetBoundYPos(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(320)]
        public virtual extern int GetBoundWidth(int shape);
        [DispId(321)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetBoundHeight(int shape);
        /// <summary>
        /// The Snap box getters mirror the Bound ones, one dispatch call per value. Both sets take
        /// the same shape int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(322)]
        public virtual extern int GetSnapXPos(int shape);
        [DispId(323)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetSnapYPos(int shape);
        [DispId(324)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetSnapWidth(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(325)]
        public virtual extern int GetSnapHeight(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(326)]
        public virtual extern bool IsPolyObject(int shape);
        /// <summary>
        /// The initial angle is an int, like RotateAngle's. This is separate from RotateShape,
        /// which rotates about an origin given as doubles.
        /// </summary>
        [DispId(327)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetInitRotateAngle(int shape, int angle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(328)]
        public virtual extern void UpdateComp(int shape);
        [DispId(329)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsShapeClosed(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(330)]
        public virtual extern void SetWithLabelShow(int shape, bool allow);
        [DispId(331)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetWithLabelEditing(int shape, bool allow);
        [DispId(332)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsLinkShape(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(333)]
        public virtual extern bool IsCompositeShape(int shape);
        [DispId(334)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsGroupShape(int shape);
        /// <summary>
        /// The Type parameter is an int with no managed enumeration, so values must match the
        /// control's own numbering.
        /// </summary>
        [DispId(335)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsKindShape(int shape, int Type);
        /// <summary>
        /// Walking the selection means calling GetSelectionCount once and then GetSelection for
        /// each index. The index base and range are decided natively, and nothing here checks an
        /// index against the count.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(336)]
        public virtual extern int GetSelectionCount();
        [DispId(337)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetSelection(int index);
        /// <summary>
        /// This takes an index into the whole set of shapes rather than the selection. The matching
        /// count is GetCompsCount, which is another separate dispatch call.
        /// </summary>
        [DispId(338)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeAt(int index);
        /// <summary>
        /// Composite children are enumerated with a count and an indexed getter, the same pattern
        /// as selection walking, with the composite given as an int.
        /// </summary>
        [DispId(339)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetCompositeShapeChildCount(int shapecomposite);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(340)]
        public virtual extern int GetCompositeShapeAt(int compositeshape, int index);
        /// <summary>
        /// Ports are walked in two levels: ports on a ports shape, then links on each port, each
        /// level with its own count and indexed getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(341)]
        public virtual extern int GetPortsShapePortCount(int portsshape);
        [DispId(342)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetPortsShapePortShapeAt(int portsshape, int index);
        [DispId(343)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetPortLinkCount(int portshape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(344)]
        public virtual extern int GetPortLinkShapeAt(int portshape, int index);
        /// <summary>
        /// A link's two ends are read with GetLinkFromShape and GetLinkToShape, which turn one link
        /// int into two shape ints.
        /// </summary>
        [DispId(345)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetLinkFromShape(int link);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(346)]
        public virtual extern int GetLinkToShape(int link);
        [DispId(347)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveCurShapeToSelection(int shape);
        [DispId(348)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsShapeSelected(int shape);
        [DispId(349)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPortShape(int shape);
        /// <summary>
        /// The scale factors are doubles, and the int returned names the new port, unlike
        /// AddShapePort, which returns nothing.
        /// </summary>
        [DispId(350)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddDefaultPort(int portsshape, double xScale, double yScale);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(351)]
        public virtual extern int ConnectWithTwoPorts(int portFirst, int portSecond);
        /// <summary>
        /// The repeat count is a short, so counts above 32767 cannot be passed without wrapping.
        /// </summary>
        [DispId(352)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void FlashShape(int shape, short times);
        /// <summary>
        /// The undo and redo limits are read as int but set as short. Storing a read value back
        /// needs a cast, which narrows values above 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(353)]
        public virtual extern int GetMaxUndoActionCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(354)]
        public virtual extern int GetMaxRedoActionCount();
        [DispId(355)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetMaxUndoActionCount(short Count);
        [DispId(356)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetMaxRedoActionCount(short Count);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(357)]
        public virtual extern void ChangeRulerUnit(short unit);
        [DispId(358)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SelectShape(int shape);
        [DispId(359)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetBackgroundShapeCount();
        /// <summary>
        /// The background set is indexed separately from GetShapeAt. Shapes move in and out of it
        /// through AddShapeToBack, RemoveShapeFromBack and RemoveAllShapesFromBack.
        /// </summary>
        [DispId(360)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetBackShapeAt(int index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(361)]
        public virtual extern void AddShapeToBack(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(362)]
        public virtual extern void RemoveShapeFromBack(int shape);
        [DispId(363)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAllShapesFromBack();
        [DispId(364)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindShapeWithNameFromBack([MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The int returned names the copy. The original's int is unchanged, and both can be passed
        /// to later calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(365)]
        public virtual extern int CloneShape(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(366)]
        public virtual extern void RemoveAllPorts(int portsshape);
        /// <summary>
        /// Reading one point takes two calls, GetShapePointXAt and GetShapePointYAt, with the same
        /// index. A shape with 4 points needs 1 count call plus 8 coordinate calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(367)]
        public virtual extern int GetShapePointCount(int shape);
        [DispId(368)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapePointXAt(int shape, int index);
        [DispId(369)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapePointYAt(int shape, int index);
        /// <summary>
        /// AddShapePoint appends, InsertShapePoint places at an index and SetShapePointAt
        /// overwrites. None of them returns a result, so a bad index cannot be detected in managed
        /// code.
        /// </summary>
        [DispId(370)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AddShapePoint(int shape, int x, int y);
        [DispId(371)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveShapePoint(int shape, int index);
        [DispId(372)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void InsertShapePoint(int shape, int index, int x, int y);
        [DispId(373)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetShapePointAt(int shape, int index, int x, int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(374)]
        public virtual extern bool IsToolBoxVisible();
        /// <summary>
        /// DispIds 506 and 507 sit between 374 and 375 in declaration order. Binding uses the ids,
        /// so the declaration order is irrelevant and must not be used to infer ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(506)]
        public virtual extern void ShowToolBoxWindow(bool bShow);
        /// <summary>
        /// The member name is used exactly as declared. The index is an int with no range check
        /// here.
        /// </summary>
        [DispId(507)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RomoveToolBoxPage(int index);
        [DispId(375)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetToolBoxPageCount();
        [DispId(376)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableToolboxEditProp(bool bEnable);
        /// <summary>
        /// Each conversion handles one axis, so converting a point takes two calls, one for X and
        /// one for Y. The inverse pair uses the names FOLPtoDPX and FOLPtoDPY.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern int FODPtoLPX(int xInput);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(378)]
        public virtual extern int FODPtoLPY(int yInput);
        [DispId(379)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FOLPtoDPX(int xInput);
        [DispId(380)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FOLPtoDPY(int yInput);
        [DispId(381)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableUniqueCaption(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(382)]
        public virtual extern void EnableUniqueName(bool bEnable);
        [DispId(383)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetPortParentShape(int portshape);
        /// <summary>
        /// The type selector is a short here but an int in AddShapeByType. The remaining arguments
        /// follow the same left, top, right, bottom, file-name layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(384)]
        public virtual extern int CreateShape(short nType, int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        /// <summary>
        /// The field index is a short and the two port flags are positional bools. The field text
        /// comes last as a BSTR.
        /// </summary>
        [DispId(385)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AddListField(int listshape, short index, bool bshowleftport, bool bshowrightport, [MarshalAs(UnmanagedType.BStr)] string strfield);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(386)]
        public virtual extern void UpdateShapeGeo(int shape);
        /// <summary>
        /// bLeftPort picks between the two ports that AddListField can create per field. The index
        /// type is short, matching AddListField.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(387)]
        public virtual extern int FindPortFromIndex(int listshape, short index, bool bLeftPort);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(388)]
        public virtual extern int LinkTwoField(int FromPort, int ToPort);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(389)]
        public virtual extern int GetFieldCountOfListCtrl(int listshape);
        /// <summary>
        /// The index is a short, like AddListField's. The returned BSTR may come back null, as with
        /// the other string getters.
        /// </summary>
        [DispId(390)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetFieldCaption(int listshape, short index);
        /// <summary>
        /// iPictureDisp is marshaled as an IDispatch pointer, so the argument has to be a COM
        /// object that exposes IDispatch; a plain managed image type cannot be passed.
        /// </summary>
        [DispId(391)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawImageNode([MarshalAs(UnmanagedType.IDispatch)] object iPictureDisp);
        /// <summary>
        /// This places the picture at a single point, x and y, and returns an int naming the new
        /// node, unlike DoDrawImageNode, which returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(392)]
        public virtual extern int AddImageNode(int x, int y, [MarshalAs(UnmanagedType.IDispatch)] object iPictureDisp);
        [DispId(393)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableContinueDraw(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(394)]
        public virtual extern void DoMakeSubgraph();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(395)]
        public virtual extern void UnGroupSubgraph();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(396)]
        public virtual extern void DoVCPrintPreview();
        [DispId(397)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeToolBoxBackColor(int crFirst, int crLast);
        [DispId(398)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetModelBoolProp(int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(399)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetModelStringProp(int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(400)]
        public virtual extern int GetModelIntProp(int nPropID);
        [DispId(401)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern float GetModelFloatProp(int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(402)]
        public virtual extern double GetModelDoubleProp(int nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(403)]
        public virtual extern DateTime GetModelDateTimeProp(int nPropID);
        [DispId(404)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetModelColorProp(float nPropID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(405)]
        public virtual extern int GetModelDWordProp(int nPropID);
        [DispId(406)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawEllipse2();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(407)]
        public virtual extern int AddEllipse2Shape(int xLeft, int yTop, int xRight, int yBottom, [MarshalAs(UnmanagedType.BStr)] string lpszCaption);
        /// <summary>
        /// The member name is used exactly as declared. It takes no arguments and sits beside the
        /// other DoDraw commands.
        /// </summary>
        [DispId(408)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoDrawNewBizerLine();
        /// <summary>
        /// EnterEditingBack and EndEditingBack are separate void calls. Nothing here enforces
        /// pairing, so a try/finally keeps End running if code between them throws.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(409)]
        public virtual extern void EnterEditingBack();
        [DispId(410)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EndEditingBack();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(411)]
        public virtual extern bool IsModified();
        [DispId(412)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoAutoReroute();
        /// <summary>
        /// The path kind is a short nType, after a start and end point given as ints.
        /// </summary>
        [DispId(413)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddSimplePathShape(int xStart, int yStart, int xEnd, int yEnd, short nType);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(414)]
        public virtual extern void EnableFreeFormDrawing(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(415)]
        public virtual extern bool IsFreeFormDrawing();
        [DispId(416)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEnableSnapDynGrid();
        [DispId(417)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableSnapDynGrid(bool bEnable);
        [DispId(418)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EnableSnapAidLine(bool bEnable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(419)]
        public virtual extern bool IsEnableSnapAidLine();
        [DispId(420)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowColorThemeDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(421)]
        public virtual extern void DoDrawCurveLink();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(422)]
        public virtual extern void DoDrawRoundCornerLinkLine();
        /// <summary>
        /// xPos and yPos are absolute, and MoveCenterTo does the same for the shape's centre.
        /// MoveShape is the relative variant.
        /// </summary>
        [DispId(423)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void MoveShapeTo(int shape, int xPos, int yPos);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(424)]
        public virtual extern void SetShapeDimension(int shape, int Width, int Height);
        [DispId(425)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetShapeShowLabelAtFirst(int shape);
        [DispId(426)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetShapeShowLabelAtFirst(int shape, bool bShow);
        [DispId(427)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetShapeWithLabelShow(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(428)]
        public virtual extern void SetShapeWithLabelShow(int shape, bool bShow);
        [DispId(429)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetShapeWithLabelEditing(int shape);
        [DispId(430)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetShapeWithLabelEditing(int shape, bool bEnable);
        /// <summary>
        /// MPreparePtAry and MAddPtToAry take the points, and AddPolylineShape and the MAdd shape
        /// adders take only a caption. No coordinates pass through these adders, so their geometry
        /// cannot come from their own arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(431)]
        public virtual extern void MPreparePtAry();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(432)]
        public virtual extern void MAddPtToAry(int xPoint, int yPoint);
        [DispId(433)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddPolylineShape([MarshalAs(UnmanagedType.BStr)] string strCaption);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(434)]
        public virtual extern int MAddPolygonShape([MarshalAs(UnmanagedType.BStr)] string strCaption);
        [DispId(435)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int MAddBezierLineShape([MarshalAs(UnmanagedType.BStr)] string strCaption);
        [DispId(436)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int MAddCloseBezierLineShape([MarshalAs(UnmanagedType.BStr)] string strCaption);
        [DispId(437)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int MAddExtBezierLineShape([MarshalAs(UnmanagedType.BStr)] string strCaption);
        /// <summary>
        /// The link type and arrow type are shorts around two port ints, and nothing is returned.
        /// AddLinkShapeNoUndo takes node ints instead and returns an int.
        /// </summary>
        [DispId(438)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void MAddLinkShape(short nLinkType, int FromPort, int ToPort, short arrowtype);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(439)]
        public virtual extern int GetShapeCenterPort(int shape);
        [DispId(440)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetApplicationName([MarshalAs(UnmanagedType.BStr)] string pszAppName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(441)]
        public virtual extern bool FindShapeWithinDataModel(int shape);
        /// <summary>
        /// Each user-property adder reports a bool and takes shape, id, value, in that order. This
        /// differs from the value-first order of the ChangeModel setters.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(442)]
        public virtual extern bool AddBoolUserProperty(int shape, int nPropID, bool bValue);
        [DispId(443)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddStringUserProperty(int shape, int nPropID, [MarshalAs(UnmanagedType.BStr)] string strValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(444)]
        public virtual extern bool AddIntUserProperty(int shape, int nPropID, int nValue);
        [DispId(445)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddFloatUserProperty(int shape, int nPropID, float fValue);
        [DispId(446)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddDoubleUserProperty(int shape, int nPropID, double dValue);
        [DispId(447)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddDateUserProperty(int shape, int nPropID, DateTime dtTime);
        [DispId(448)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddColorUserProperty(int shape, int nPropID, int crColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(449)]
        public virtual extern bool AddDWordUserProperty(int shape, int nPropID, int dwData);
        /// <summary>
        /// These setters take shape, id, value, in that order. They differ from the
        /// ChangeSingleShape family in argument order as well as by name, so converting a call
        /// between the two families means reordering the arguments.
        /// </summary>
        [DispId(450)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeShapeBoolWithoutUndo(int shape, int nPropID, bool bValue);
        [DispId(451)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeShapeStringWithoutUndo(int shape, int nPropID, [MarshalAs(UnmanagedType.BStr)] string strValue);
        [DispId(452)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeShapeIntWithoutUndo(int shape, int nPropID, int nValue);
        [DispId(453)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeShapeFloatWithoutUndo(int shape, int nPropID, float fValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(454)]
        public virtual extern void ChangeShapeDoubleWithoutUndo(int shape, int nPropID, double dValue);
        [DispId(455)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeShapeDWordWithoutUndo(int shape, int nPropID, int dwValue);
        [DispId(456)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeShapeColorWithoutUndo(int shape, int nPropID, int crColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(457)]
        public virtual extern void ChangeShapeDateWithoutUndo(int shape, int nPropID, DateTime dtValue);
        /// <summary>
        /// Links are enumerated with GetLinkCount and GetLinkAt. The selected links have their own
        /// pair, GetSelectedLinkCount and GetSelectedLinkAt.
        /// </summary>
        [DispId(458)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetLinkCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(459)]
        public virtual extern int GetLinkAt(int nIndex);
        [DispId(460)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedLinkCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(461)]
        public virtual extern int GetSelectedLinkAt(int index);
        [DispId(462)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveShapeWithoutUndo(int shape);
        /// <summary>
        /// Each graph query comes as a count and an At getter with a node int and an index. From,
        /// To, Direct and All variants each have their own dispatch ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(463)]
        public virtual extern int GetShapeLinksCount(int node);
        [DispId(464)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeLinksAtIndex(int node, int index);
        [DispId(465)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeFromLinksCount(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(466)]
        public virtual extern int GetShapeFromLinksAtIndex(int node, int index);
        [DispId(467)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeToLinksCount(int shape);
        [DispId(468)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeToLinksAtIndex(int node, int index);
        [DispId(469)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetDirectLinkedShapeCount(int node);
        [DispId(470)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetDirectLinkedShapeAt(int node, int index);
        [DispId(471)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetDirectLinkedFromShapeCount(int node);
        [DispId(472)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetDirectLinkedFromShapeAt(int node, int index);
        [DispId(473)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetDirectLinkedToShapeCount(int node);
        [DispId(474)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetDirectLinkedToShapeAt(int node, int index);
        [DispId(475)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetAllLinkedShapeCount(int node);
        [DispId(476)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetAllLinkedShapeAt(int node, int index);
        /// <summary>
        /// The At getter is declared before its Count partner here. Binding is by DispId, so the
        /// order has no effect.
        /// </summary>
        [DispId(477)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetAllLinkedFromShapeAt(int node, int index);
        [DispId(478)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetAllLinkedFromShapeCount(int node);
        [DispId(479)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetAllLinkedToShapeCount(int node);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(480)]
        public virtual extern int GetAllLinkedToShapeAt(int node, int index);
        [DispId(481)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetFocusShape();
        [DispId(482)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddLinkShapeNoUndo(int FromNode, int ToNode, short LinkType, short arrowtype);
        [DispId(483)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeToolBoxIndexFile([MarshalAs(UnmanagedType.BStr)] string strNewFile);
        [DispId(484)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowProtDlg();
        /// <summary>
        /// The image comes back as an OLE_HANDLE typed as a 32-bit int. LoadFromImage takes such a
        /// handle back, together with a start position.
        /// </summary>
        [DispId(485)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: ComAliasName("stdole.OLE_HANDLE")]
        public virtual extern int SaveToImage();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(486)]
        public virtual extern int LoadFromImage([ComAliasName("stdole.OLE_HANDLE")] int hEmf, int xStart, int yStart);
        [DispId(487)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void EndTextBoxEdit();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(488)]
        public virtual extern void EndEditBoxEdit();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(489)]
        public virtual extern void EndComboBoxEdit();
        [DispId(490)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void StartRichTextEdit(int richshape);
        /// <summary>
        /// xlen is passed by ref, so the native side can write a length back into the caller's
        /// variable along with the returned handle. LoadMemory takes both values back, again by
        /// ref.
        /// </summary>
        [return: ComAliasName("stdole.OLE_HANDLE")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(491)]
        public virtual extern int SaveMemory(ref int xlen);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(492)]
        public virtual extern void LoadMemory([ComAliasName("stdole.OLE_HANDLE")] int hMem, ref int xlen);
        /// <summary>
        /// The data handle is an int aliased to OLE_HANDLE, and nSize gives its byte count. The
        /// bool reports the outcome of the call.
        /// </summary>
        [DispId(493)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool SaveMemory2([MarshalAs(UnmanagedType.BStr)] string filename, [ComAliasName("stdole.OLE_HANDLE")] int pData, int nSize);
        [DispId(494)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int LoadMemory2([MarshalAs(UnmanagedType.BStr)] string filename, [ComAliasName("stdole.OLE_HANDLE")] int lpData);
        /// <summary>
        /// AddNewPage returns an int. RemovePage takes no index, so which page it removes is
        /// decided natively, and it reports a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(495)]
        public virtual extern int AddNewPage();
        [DispId(496)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool RemovePage();
        /// <summary>
        /// Page is an int, and the new name is a BSTR forwarded unchanged.
        /// </summary>
        [DispId(497)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangePageName(int Page, [MarshalAs(UnmanagedType.BStr)] string newName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(498)]
        public virtual extern bool IsMgrModified();
        [DispId(499)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetMgrPageCount();
        [DispId(500)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetMgrCurrentPageIndex();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(501)]
        public virtual extern void ClearAllMgrPages();
        /// <summary>
        /// The member name is used exactly as declared. The int returned is passed through with no
        /// managed interpretation.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(502)]
        public virtual extern int GetMrgPagePtr(int index);
        [DispId(503)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindMgrModelCaption([MarshalAs(UnmanagedType.BStr)] string caption);
        /// <summary>
        /// The document save and open calls both report a bool. They sit on ids 504 and 505, apart
        /// from Read and Write, which are 16 and 17.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(504)]
        public virtual extern bool SaveDocument([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(505)]
        public virtual extern bool OpenDocument([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        [DispId(508)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool OpenTemplateFile([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        [DispId(509)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ShowTemplateDlg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(510)]
        public virtual extern bool SaveAsTemplateFile();
        [DispId(511)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ChangeOptions();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(512)]
        public virtual extern void UpdateAllWindows();
        [DispId(513)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoSetDBName();
        [DispId(514)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void GoToPage(int nPage);
        /// <summary>
        /// Going by the parameter names, the box is given as a position plus a size rather than
        /// four edges. A box at 10,20 of size 100 by 50 passes 10, 20, 100, 50, where AddRectShape
        /// would receive 10, 20, 110, 70.
        /// </summary>
        [DispId(515)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddBoxShape(int xPos, int yPos, int szWidth, int szHeight, [MarshalAs(UnmanagedType.BStr)] string strCaption);
        [DispId(516)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetShapeType(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(517)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetCurrentText(int shape);
        [DispId(518)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetCurrentText(int shape, [MarshalAs(UnmanagedType.BStr)] string sText);
        [DispId(519)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEFormShape(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(520)]
        public virtual extern int GetEFormFocusShape();
        /// <summary>
        /// The page count is a short, and SetTabShapeActivePage takes a short index to match.
        /// </summary>
        [DispId(521)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short GetTabShapePageCount(int tableshape);
        [DispId(522)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetTabShapeActivePage(int tableshape, short newactivepage);
        [DispId(523)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AddTabShapeEmptyPage(int tableshape, [MarshalAs(UnmanagedType.BStr)] string pagename);
        [DispId(524)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveTabShapePage(int tableshape, [MarshalAs(UnmanagedType.BStr)] string pagename);
        [DispId(525)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetMarqueeShapeSpeed(int marqueeshape, short speedtime);
        [DispId(526)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetPointLimitWithPage(bool bWithIn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(527)]
        public virtual extern void ShowBarCodeLabel(int barcodeshape, bool bVisible);
        [DispId(528)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateControl(int shape);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(529)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern string GetRunTimeInputText();
        [DispId(530)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetFocusOnShape(int shape);
        /// <summary>
        /// ReadFromBlob takes a handle in, and WriteToBlob passes its handle by ref, so the native
        /// side can write a new handle value back into the caller's variable.
        /// </summary>
        [DispId(531)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ReadFromBlob([ComAliasName("stdole.OLE_HANDLE")] int hBlob, int lReservedBytes);
        [DispId(532)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool WriteToBlob([ComAliasName("stdole.OLE_HANDLE")] ref int phBlob, int lReservedBytes);
        [DispId(533)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool LoadXdgFromFile([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(534)]
        public virtual extern void SaveToXdgFile([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
        /// <summary>
        /// There are three key lookups, Key1, Key2 and Key3, with separate ids. The InComp variants
        /// narrow each search to one composite shape given as an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(535)]
        public virtual extern int FindShapeWithKey1([MarshalAs(UnmanagedType.BStr)] string strKey);
        [DispId(536)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindShapeWithKey2([MarshalAs(UnmanagedType.BStr)] string strKey);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(537)]
        public virtual extern int FindShapeWithKey3([MarshalAs(UnmanagedType.BStr)] string strKey);
        [DispId(538)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindShapeWithKeyInComp1(int compshape, [MarshalAs(UnmanagedType.BStr)] string strKey);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(539)]
        public virtual extern int FindShapeWithKeyInComp2(int compshape, [MarshalAs(UnmanagedType.BStr)] string strKey);
        [DispId(540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int FindShapeWithKeyInComp3(int compshape, [MarshalAs(UnmanagedType.BStr)] string strKey);
        /// <summary>
        /// The angle is a short here but an int in RotateShape. A value beyond 32767 cannot be
        /// passed without wrapping.
        /// </summary>
        [DispId(541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RotateFromCenter(int shape, short angle);
        [DispId(542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void MoveCenterTo(int shape, int xNew, int yNew);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(543)]
        public virtual extern void ScaleFromCenter(int shape, double dX, double dY);
        [DispId(544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void InitLinkTypeAndArrow(short nLinkType, short nArrowType);
        [DispId(545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetNewTabPageName(short nTab, [MarshalAs(UnmanagedType.BStr)] string strNewName);
        [DispId(546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddShapeWithoutUndo(int shape);
        /// <summary>
        /// The canvas size is read as two ints, while SetCanvasSize takes two ints whose names end
        /// in Pt.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(547)]
        public virtual extern int GetCanvasWidth2();
        [DispId(548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetCanvasHeight2();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(549)]
        public virtual extern bool LoadNewTrsFile([MarshalAs(UnmanagedType.BStr)] string strTrsFile);
        [DispId(550)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddShapeByTrs(int x, int y, int nWidth, int nHeight, [MarshalAs(UnmanagedType.BStr)] string strKey1);
        [DispId(551)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowPortPinName(bool bShow);
        [DispId(552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAllFromSelection(bool bRedraw);
        /// <summary>
        /// The colour comes back as a uint through the OLE_COLOR alias, while
        /// ChangeSingleShapeColorProp takes an int. As with the grid colour, an unchecked cast
        /// preserves the bits between them.
        /// </summary>
        [DispId(553)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern uint GetShapeColorProp(int shape, int nPropID);
        [DispId(554)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoBendFree();
        [DispId(555)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAllowBendFree();
        /// <summary>
        /// Paths are walked in nested loops: GetSubPathCount, then GetPointCountSubPath for each
        /// sub-path, then GetSegmentType for each point. Each index is a short.
        /// </summary>
        [DispId(556)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short GetSubPathCount(int pathshape);
        [DispId(557)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short GetPointCountSubPath(int pathshape, short segment);
        [DispId(558)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short GetSegmentType(int pathshape, short segment, short ptIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(559)]
        public virtual extern void SelectNewShape(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(560)]
        public virtual extern void SetAllowHoleLink(bool bEnable);
        [DispId(561)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoShowKeyDlg();
        /// <summary>
        /// The value is a double, with a short unit and a bool axis selector. The conversion
        /// happens natively and returns a double.
        /// </summary>
        [DispId(562)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern double ConvertToMapLog(double dConvertValue, short nUnit, bool bVert);
        [DispId(563)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetCanvasSize(int szWidthPt, int szHeightPt);
        /// <summary>
        /// The gauge value and the current value are separate get/set pairs on different ids, both
        /// using doubles.
        /// </summary>
        [DispId(564)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern double GetGaugeCurrentValue(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(565)]
        public virtual extern void SetGaugeCurrentValue(int shape, double dValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(566)]
        public virtual extern double GetCurrentValue(int shape);
        [DispId(567)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetCurrentValue(int shape, double dValue);
        [DispId(568)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ExportToBitmapFile([MarshalAs(UnmanagedType.BStr)] string lpszFile);
        /// <summary>
        /// The zoom scales come back as doubles on separate ids from the int GetZoomPercent. The X
        /// and Y scales can be read separately.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(569)]
        public virtual extern double GetZoomXScale();
        [DispId(570)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern double GetZoomYScale();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(571)]
        public virtual extern double GetUIScale();
        [DispId(572)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetUIUnit();
        /// <summary>
        /// The ID read here is a separate int from the shape int used as the argument.
        /// FindShapeByID maps an ID back to a shape int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(573)]
        public virtual extern int GetShapeID(int shape);
        [DispId(574)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetShapeID(int shape, int ID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(575)]
        public virtual extern int FindShapeByID(int nId);
        /// <summary>
        /// The ports are chosen by BSTR keys, and the link and arrow styles are shorts. An int
        /// naming the new link is returned.
        /// </summary>
        [DispId(576)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ConnectShapeWithPorts(int node1, int node2, [MarshalAs(UnmanagedType.BStr)] string node1portkey, [MarshalAs(UnmanagedType.BStr)] string node2portkey, short nLinkStyle, short nArrowStyle);
        /// <summary>
        /// The returned interface is wrapped in a runtime-callable wrapper. Its COM reference lasts
        /// until the wrapper is collected or released through Marshal.ReleaseComObject.
        /// </summary>
        [DispId(577)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern shape Convert(int shape);
        /// <summary>
        /// Locking and unlocking use the same call with a bool. Nothing here pairs them, so a
        /// try/finally ensures LockUpdate(false) runs when code in between throws.
        /// </summary>
        [DispId(578)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void LockUpdate(bool bLock);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(579)]
        public virtual extern bool IsLockUpdate();
        /// <summary>
        /// Each Convert variant wraps the shape in a different interface type. A shape that does
        /// not match the requested kind is handled by the control alone.
        /// </summary>
        [DispId(580)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TXDGroupShape ConvertToGroup(int shape);
        [DispId(581)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern XDLinkShape ConvertToLink(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(582)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TXDPortsShape ConvertToPortsShape(int shape);
        [DispId(583)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TXDPortShape ConvertToPortShape(int shape);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(584)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TXDEFormShape ConvertToEFormShape(int shape);
        /// <summary>
        /// The printer name goes in as a BSTR, and myGetDefaultPrinter returns one, which may come
        /// back null.
        /// </summary>
        [DispId(585)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void mySetDefaultPrinter([MarshalAs(UnmanagedType.BStr)] string strPrinterName);
        [DispId(586)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string myGetDefaultPrinter();
        [DispId(587)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void PrintDirect();
        [DispId(588)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAllToolBoxPages();
        [DispId(589)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ToolboxLoadfile([MarshalAs(UnmanagedType.BStr)] string strFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(590)]
        public virtual extern void HideCanvasBorder();
        [DispId(591)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void HideAllScrollBars();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(592)]
        public virtual extern void SetShapeBackImageFile([MarshalAs(UnmanagedType.BStr)] string lpszFile);
        [DispId(593)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetShapeBackImage(int shape, [MarshalAs(UnmanagedType.BStr)] string lpszFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(594)]
        public virtual extern void SetNeedForDB(int shape, bool bWith);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(595)]
        public virtual extern void EnableTabContextMenu(bool bEnable);
        /// <summary>
        /// CurrentPage and CurrentWindow return interface wrappers. Each call marshals a fresh
        /// interface pointer into the wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(596)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Page CurrentPage();
        [DispId(597)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Window CurrentWindow();
        /// <summary>
        /// DispId -552 is the standard ActiveX about-box dispatch id, so containers that look up
        /// that id reach this method.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// The handle is returned as an int through the OLE_HANDLE alias, so it is held in 32 bits.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20102)]
        [return: ComAliasName("stdole.OLE_HANDLE")]
        public virtual extern int GetHandle();
    }
}
