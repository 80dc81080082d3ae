/*
 * Declares the managed view of a drawing ActiveX control's automation surface. _DUCCDraw holds the
 * methods a host calls, _DUCCDrawEvents holds the events the control raises, and RENTATODraw joins
 * the method interface with an empty event interface. Every interface is dispatch-only, so each
 * call goes through IDispatch::Invoke by the member's DispId: the DispIds and parameter types
 * bind, while names and declaration order do not. Shapes travel as plain int values that Add…,
 * Find… and similar members return and most others take; the Convert family turns one into an
 * interface object. Those object interfaces declare no members, so using them needs late binding;
 * IXDShapes and IXDShapeRange are the only ones here with callable members.
 */
namespace GarsaRex {
	using System.Runtime.InteropServices;

	/// <summary>
	/// The control's dispatch interface: the members AxGarsaRex.AxRENTATODraw calls on its ocx, as
	/// RENTATODrawClass declares them.
	/// </summary>
	[ComImport]
	[Guid("3D0A7C51-8E26-4B94-A1F3-52C6E9B80D27")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _DUCCDraw {
		/// <summary>
		/// DispIds in this interface run 586–597 first, then -552 and 20102, then 499–585, then
		/// 414–426. Only the number matters under IDispatch, so moving a declaration changes
		/// nothing, while editing a DispId sends the call to whatever member the control has under
		/// the new number, or to none. The printer name comes back as a BSTR converted to a managed
		/// string.
		/// </summary>
		[DispId(586)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string myGetDefaultPrinter();
		[DispId(587)]
		void PrintDirect();
		[DispId(588)]
		void RemoveAllToolBoxPages();
		/// <summary>
		/// The file name crosses as a BSTR, and a null reference arrives as a null BSTR. The bool
		/// result comes back from the dispatch call; nothing else reports why a load did not
		/// succeed.
		/// </summary>
		[DispId(589)]
		bool ToolboxLoadfile([MarshalAs(UnmanagedType.BStr)] string strFile);
		[DispId(590)]
		void HideCanvasBorder();
		[DispId(591)]
		void HideAllScrollBars();
		[DispId(592)]
		void SetShapeBackImageFile([MarshalAs(UnmanagedType.BStr)] string lpszFile);
		/// <summary>
		/// Takes the shape as an int first, as most members below do; SetShapeBackImageFile just
		/// above takes the same kind of string but no shape.
		/// </summary>
		[DispId(593)]
		void SetShapeBackImage(int shape, [MarshalAs(UnmanagedType.BStr)] string lpszFile);
		[DispId(594)]
		void SetNeedForDB(int shape, bool bWith);
		[DispId(595)]
		void EnableTabContextMenu(bool bEnable);
		/// <summary>
		/// Returns the Page interface, which declares no members in this namespace, so the caller
		/// receives a runtime-callable wrapper (or null) that can only be passed on or used through
		/// dynamic or reflection. CurrentWindow below works the same way.
		/// </summary>
		[DispId(596)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Page CurrentPage();
		[DispId(597)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Window CurrentWindow();
		/// <summary>
		/// The only negative DispId in this interface, so the control must answer to -552 exactly;
		/// AboutBox takes nothing and returns nothing.
		/// </summary>
		[DispId(-552)]
		void AboutBox();
		/// <summary>
		/// ComAliasName records only the type-library name OLE_HANDLE; the value itself crosses as
		/// a 32-bit int.
		/// </summary>
		[DispId(20102)]
		[return: ComAliasName("stdole.OLE_HANDLE")]
		int GetHandle();
		/// <summary>
		/// GetMgrPageCount, GetMgrCurrentPageIndex, ClearAllMgrPages and GetMrgPagePtr hold
		/// consecutive DispIds 499–502. GetMrgPagePtr, used as named, returns an int, not a Page;
		/// CurrentPage is the only member here that returns a Page.
		/// </summary>
		[DispId(499)]
		int GetMgrPageCount();
		[DispId(500)]
		int GetMgrCurrentPageIndex();
		[DispId(501)]
		void ClearAllMgrPages();
		[DispId(502)]
		int GetMrgPagePtr(int index);
		[DispId(503)]
		int FindMgrModelCaption([MarshalAs(UnmanagedType.BStr)] string caption);
		/// <summary>
		/// SaveDocument, OpenDocument and OpenTemplateFile report their outcome only as a bool, so
		/// a false result is all a caller learns.
		/// </summary>
		[DispId(504)]
		bool SaveDocument([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
		[DispId(505)]
		bool OpenDocument([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
		/// <summary>
		/// DispIds 506 and 507 have no member in this interface; SolsaDex._DUCCDiagram gives 506 to
		/// ShowToolBoxWindow.
		/// </summary>
		[DispId(508)]
		bool OpenTemplateFile([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
		[DispId(509)]
		bool ShowTemplateDlg();
		[DispId(510)]
		bool SaveAsTemplateFile();
		[DispId(511)]
		void ChangeOptions();
		[DispId(512)]
		void UpdateAllWindows();
		[DispId(513)]
		void DoSetDBName();
		[DispId(514)]
		void GoToPage(int nPage);
		/// <summary>
		/// Takes a position and a size, not two corners: a box at (10, 20) that is 100 wide and 50
		/// high is AddBoxShape(10, 20, 100, 50). It returns an int, the same type the shape
		/// parameters below take.
		/// </summary>
		[DispId(515)]
		int AddBoxShape(int xPos, int yPos, int szWidth, int szHeight, [MarshalAs(UnmanagedType.BStr)] string strCaption);
		[DispId(516)]
		int GetShapeType(int shape);
		[DispId(517)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetCurrentText(int shape);
		[DispId(518)]
		void SetCurrentText(int shape, [MarshalAs(UnmanagedType.BStr)] string sText);
		[DispId(519)]
		bool IsEFormShape(int shape);
		[DispId(520)]
		int GetEFormFocusShape();
		/// <summary>
		/// Tab page counts and page numbers are short, so they range from -32768 to 32767, while
		/// the tab shape itself stays an int like every other shape argument.
		/// </summary>
		[DispId(521)]
		short GetTabShapePageCount(int tableshape);
		[DispId(522)]
		void SetTabShapeActivePage(int tableshape, short newactivepage);
		[DispId(523)]
		void AddTabShapeEmptyPage(int tableshape, [MarshalAs(UnmanagedType.BStr)] string pagename);
		[DispId(524)]
		void RemoveTabShapePage(int tableshape, [MarshalAs(UnmanagedType.BStr)] string pagename);
		[DispId(525)]
		void SetMarqueeShapeSpeed(int marqueeshape, short speedtime);
		[DispId(526)]
		void SetPointLimitWithPage(bool bWithIn);
		[DispId(527)]
		void ShowBarCodeLabel(int barcodeshape, bool bVisible);
		[DispId(528)]
		void UpdateControl(int shape);
		/// <summary>
		/// The return-marshaling attribute comes before the DispId here, unlike its neighbors;
		/// attribute order has no effect on binding.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(529)]
		string GetRunTimeInputText();
		[DispId(530)]
		void SetFocusOnShape(int shape);
		/// <summary>
		/// ReadFromBlob takes the handle by value, while WriteToBlob below takes it by ref so the
		/// control can write a handle back through phBlob. The caller must pass a variable, and
		/// after the call that variable holds whatever the control wrote.
		/// </summary>
		[DispId(531)]
		bool ReadFromBlob([ComAliasName("stdole.OLE_HANDLE")] int hBlob, int lReservedBytes);
		[DispId(532)]
		bool WriteToBlob([ComAliasName("stdole.OLE_HANDLE")] ref int phBlob, int lReservedBytes);
		[DispId(533)]
		bool LoadXdgFromFile([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
		[DispId(534)]
		void SaveToXdgFile([MarshalAs(UnmanagedType.BStr)] string lpszFileName);
		/// <summary>
		/// The three FindShapeWithKey methods share one signature and differ only by DispIds
		/// 535–537; the InComp variants at 538–540 add a composite shape as the first argument.
		/// Each returns an int.
		/// </summary>
		[DispId(535)]
		int FindShapeWithKey1([MarshalAs(UnmanagedType.BStr)] string strKey);
		[DispId(536)]
		int FindShapeWithKey2([MarshalAs(UnmanagedType.BStr)] string strKey);
		[DispId(537)]
		int FindShapeWithKey3([MarshalAs(UnmanagedType.BStr)] string strKey);
		[DispId(538)]
		int FindShapeWithKeyInComp1(int compshape, [MarshalAs(UnmanagedType.BStr)] string strKey);
		[DispId(539)]
		int FindShapeWithKeyInComp2(int compshape, [MarshalAs(UnmanagedType.BStr)] string strKey);
		[DispId(540)]
		int FindShapeWithKeyInComp3(int compshape, [MarshalAs(UnmanagedType.BStr)] string strKey);
		/// <summary>
		/// The angle is a short, so it cannot exceed 32767 in either direction; MoveCenterTo takes
		/// int coordinates and ScaleFromCenter takes double factors.
		/// </summary>
		[DispId(541)]
		void RotateFromCenter(int shape, short angle);
		[DispId(542)]
		void MoveCenterTo(int shape, int xNew, int yNew);
		[DispId(543)]
		void ScaleFromCenter(int shape, double dX, double dY);
		[DispId(544)]
		void InitLinkTypeAndArrow(short nLinkType, short nArrowType);
		[DispId(545)]
		void SetNewTabPageName(short nTab, [MarshalAs(UnmanagedType.BStr)] string strNewName);
		[DispId(546)]
		int AddShapeWithoutUndo(int shape);
		[DispId(547)]
		int GetCanvasWidth2();
		[DispId(548)]
		int GetCanvasHeight2();
		[DispId(549)]
		bool LoadNewTrsFile([MarshalAs(UnmanagedType.BStr)] string strTrsFile);
		[DispId(550)]
		int AddShapeByTrs(int x, int y, int nWidth, int nHeight, [MarshalAs(UnmanagedType.BStr)] string strKey1);
		[DispId(551)]
		void ShowPortPinName(bool bShow);
		[DispId(552)]
		void RemoveAllFromSelection(bool bRedraw);
		/// <summary>
		/// The color comes back as uint under the OLE_COLOR alias, but SolsaDex's
		/// ChangeSingleShapeColorProp takes an int. A value of 2147483648 or more must be converted
		/// unchecked: 0x80000005, which is 2147483653 as uint, becomes -2147483643 as int.
		/// </summary>
		[DispId(553)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint GetShapeColorProp(int shape, int nPropID);
		[DispId(554)]
		void DoBendFree();
		[DispId(555)]
		bool IsAllowBendFree();
		[DispId(556)]
		short GetSubPathCount(int pathshape);
		[DispId(557)]
		short GetPointCountSubPath(int pathshape, short segment);
		[DispId(558)]
		short GetSegmentType(int pathshape, short segment, short ptIndex);
		[DispId(559)]
		void SelectNewShape(int shape);
		[DispId(560)]
		void SetAllowHoleLink(bool bEnable);
		[DispId(561)]
		void DoShowKeyDlg();
		[DispId(562)]
		double ConvertToMapLog(double dConvertValue, short nUnit, bool bVert);
		[DispId(563)]
		void SetCanvasSize(int szWidthPt, int szHeightPt);
		[DispId(564)]
		double GetGaugeCurrentValue(int shape);
		[DispId(565)]
		void SetGaugeCurrentValue(int shape, double dValue);
		[DispId(566)]
		double GetCurrentValue(int shape);
		[DispId(567)]
		void SetCurrentValue(int shape, double dValue);
		[DispId(568)]
		bool ExportToBitmapFile([MarshalAs(UnmanagedType.BStr)] string lpszFile);
		[DispId(569)]
		double GetZoomXScale();
		[DispId(570)]
		double GetZoomYScale();
		[DispId(571)]
		double GetUIScale();
		[DispId(572)]
		int GetUIUnit();
		[DispId(573)]
		int GetShapeID(int shape);
		[DispId(574)]
		void SetShapeID(int shape, int ID);
		[DispId(575)]
		int FindShapeByID(int nId);
		/// <summary>
		/// Joins two node shapes, given as ints, by string port keys, plus link and arrow style
		/// codes as shorts, and returns an int. InitLinkTypeAndArrow (544) takes the same pair of
		/// short codes.
		/// </summary>
		[DispId(576)]
		int ConnectShapeWithPorts(int node1, int node2, [MarshalAs(UnmanagedType.BStr)] string node1portkey, [MarshalAs(UnmanagedType.BStr)] string node2portkey, short nLinkStyle, short nArrowStyle);
		/// <summary>
		/// Convert and ConvertToGroup through ConvertToEFormShape (577, 580–584) turn an int shape
		/// into an interface object. Every returned interface is empty here, so the object can only
		/// be passed back to COM or used through late binding.
		/// </summary>
		[DispId(577)]
		[return: MarshalAs(UnmanagedType.Interface)]
		shape Convert(int shape);
		/// <summary>
		/// LockUpdate returns nothing; IsLockUpdate at 579 is the member that reports the bool
		/// back.
		/// </summary>
		[DispId(578)]
		void LockUpdate(bool bLock);
		[DispId(579)]
		bool IsLockUpdate();
		[DispId(580)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TXDGroupShape ConvertToGroup(int shape);
		[DispId(581)]
		[return: MarshalAs(UnmanagedType.Interface)]
		XDLinkShape ConvertToLink(int shape);
		[DispId(582)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TXDPortsShape ConvertToPortsShape(int shape);
		[DispId(583)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TXDPortShape ConvertToPortShape(int shape);
		[DispId(584)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TXDEFormShape ConvertToEFormShape(int shape);
		[DispId(585)]
		void mySetDefaultPrinter([MarshalAs(UnmanagedType.BStr)] string strPrinterName);
		/// <summary>
		/// DispIds 414–426 form the last group; they come after mySetDefaultPrinter in the
		/// declaration, which has no effect on dispatch.
		/// </summary>
		[DispId(414)]
		void EnableFreeFormDrawing(bool bEnable);
		[DispId(415)]
		bool IsFreeFormDrawing();
		[DispId(416)]
		bool IsEnableSnapDynGrid();
		[DispId(417)]
		void EnableSnapDynGrid(bool bEnable);
		[DispId(418)]
		void EnableSnapAidLine(bool bEnable);
		[DispId(419)]
		bool IsEnableSnapAidLine();
		[DispId(420)]
		void ShowColorThemeDlg();
		[DispId(421)]
		void DoDrawCurveLink();
		[DispId(422)]
		void DoDrawRoundCornerLinkLine();
		[DispId(423)]
		void MoveShapeTo(int shape, int xPos, int yPos);
		/// <summary>
		/// SetShapeDimension takes a width and height, while MoveShapeTo above takes a position;
		/// both take the shape int first.
		/// </summary>
		[DispId(424)]
		void SetShapeDimension(int shape, int Width, int Height);
		[DispId(425)]
		bool GetShapeShowLabelAtFirst(int shape);
		[DispId(426)]
		void SetShapeShowLabelAtFirst(int shape, bool bShow);
	}

	/// <summary>
	/// The control's source interface: the events AxRENTATODraw declares.
	/// </summary>
	[ComImport]
	[Guid("9A41E6C3-2D58-4F07-B6E4-7C13D5A2F890")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _DUCCDrawEvents {
		/// <summary>
		/// Events carry DispIds 1–18, and a sink must answer to these exact numbers.
		/// SolsaDex._DUCCDiagramEvents declares most of the same names at 101–117, so a sink built
		/// for one interface does not receive the other's calls.
		/// </summary>
		[DispId(1)]
		void DoHitTestPort();
		[DispId(2)]
		void DoOnPrepareDC();
		[DispId(3)]
		void DoLButtonDown();
		[DispId(4)]
		void DoLButtonUp();
		[DispId(5)]
		void DoLButtonDblClk();
		[DispId(6)]
		void DoMouseMove();
		[DispId(7)]
		void DoRButtonDblClk();
		[DispId(8)]
		void DoRButtonDown();
		[DispId(9)]
		void DoRButtonUp();
		[DispId(10)]
		void DoSize();
		[DispId(11)]
		void DoContextMenu();
		/// <summary>
		/// DoDrawTable, at DispId 12, has no event of the same name in SolsaDex._DUCCDiagramEvents,
		/// which shifts the numbering after it there by one.
		/// </summary>
		[DispId(12)]
		void DoDrawTable();
		/// <summary>
		/// The only event in this interface with arguments, two ints; every other event passes
		/// nothing.
		/// </summary>
		[DispId(13)]
		void OnContextClickBackground(int x, int y);
		[DispId(14)]
		void OnContextClickLink();
		[DispId(15)]
		void OnContextClickShape();
		[DispId(16)]
		void DoInitShowLabel();
		[DispId(17)]
		void DoubleClickOnShape();
		[DispId(18)]
		void OnClickOnShape();
	}

	/// <summary>
	/// The event interface RENTATODrawClass implements; it declares no event of its own.
	/// </summary>
	[ComVisible(false)]
	public interface _DUCCDrawEvents_Event {
	}

	/// <summary>
	/// Shares _DUCCDraw's GUID and adds no members. Through the CoClass attribute, C# lets `new
	/// RENTATODraw()` create a RENTATODrawClass object typed as this interface.
	/// </summary>
	[ComImport]
	[Guid("3D0A7C51-8E26-4B94-A1F3-52C6E9B80D27")]
	[CoClass(typeof(RENTATODrawClass))]
	public interface RENTATODraw : _DUCCDraw, _DUCCDrawEvents_Event {
	}

	/// <summary>
	/// The objects the control hands out for its shapes, pages and windows.
	/// </summary>
	[ComImport]
	[Guid("2A9F6D13-7C48-4E05-B1D2-8E36A4C05F7B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface shape {
	}

	/// <summary>
	/// Page, Window and shape carry the same GUIDs as the SolsaDex types of the same names, so both
	/// namespaces describe the same COM interfaces, though C# treats them as distinct types.
	/// </summary>
	[ComImport]
	[Guid("8C1E5A36-2F74-4B0D-9A61-3E7D5C2B9F18")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface Page {
	}

	[ComImport]
	[Guid("B7D43E95-61A2-4F8C-A0E5-29C6F1D8E374")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface Window {
	}

	[ComImport]
	[Guid("C4E2A918-5B37-4D6F-8A01-E93F7B2C6D45")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface TXDGroupShape {
	}

	[ComImport]
	[Guid("D85F3B29-6C48-4E70-9B12-FA4083D7E56A")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface XDLinkShape {
	}

	[ComImport]
	[Guid("E9604C3A-7D59-4F81-AC23-0B5194E8F67B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface TXDPortsShape {
	}

	[ComImport]
	[Guid("FA715D4B-8E6A-4092-BD34-1C62A5F9078C")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface TXDPortShape {
	}

	[ComImport]
	[Guid("0B826E5C-9F7B-41A3-8E45-2D73B6A0189D")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface TXDEFormShape {
	}

	/// <summary>
	/// The members ShapesClass declares.
	/// </summary>
	[ComImport]
	[Guid("606F9C7D-04F6-11E1-962F-00FF8A2F9C5B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IXDShapes {
		/// <summary>
		/// Item, Add, Delete and SelectAll dispatch at 1996, 1997, 1999 and 2008; 1998 and
		/// 2000–2007 have no member here.
		/// </summary>
		[DispId(1996)]
		[return: MarshalAs(UnmanagedType.Interface)]
		shape Item(int index);

		/// <summary>
		/// Takes a shape type code and the four edges of its box, unlike AddBoxShape's position and
		/// size, and returns the new shape as an object rather than an int.
		/// </summary>
		[DispId(1997)]
		[return: MarshalAs(UnmanagedType.Interface)]
		shape Add(int ShapeType, int Left, int Top, int Right, int Bottom);

		/// <summary>
		/// Takes no arguments, so the caller names nothing for it to act on.
		/// </summary>
		[DispId(1999)]
		void Delete();

		[DispId(2008)]
		void SelectAll();
	}

	/// <summary>
	/// Same GUID as IXDShapes; the CoClass attribute lets C# create a ShapesClass object with `new
	/// Shapes()`.
	/// </summary>
	[ComImport]
	[Guid("606F9C7D-04F6-11E1-962F-00FF8A2F9C5B")]
	[CoClass(typeof(ShapesClass))]
	public interface Shapes : IXDShapes {
	}

	/// <summary>
	/// The members ShapeRangeClass declares.
	/// </summary>
	[ComImport]
	[Guid("0034518B-04F7-11E1-962F-00FF8A2F9C5B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IXDShapeRange {
		/// <summary>
		/// Uses DispId 1996, the same number as IXDShapes.Item, and is the only member of the range
		/// interface.
		/// </summary>
		[DispId(1996)]
		[return: MarshalAs(UnmanagedType.Interface)]
		shape Item(int index);
	}

	/// <summary>
	/// Same GUID as IXDShapeRange, and adds nothing but the CoClass link to ShapeRangeClass.
	/// </summary>
	[ComImport]
	[Guid("0034518B-04F7-11E1-962F-00FF8A2F9C5B")]
	[CoClass(typeof(ShapeRangeClass))]
	public interface ShapeRange : IXDShapeRange {
	}
}
