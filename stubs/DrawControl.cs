// Stand-in, continued: the other version of the control's interface (GarsaRex._DUCCDraw, hosted by
// AxGarsaRex.AxRENTATODraw) on the same plain model. Options the control keeps are plain values;
// its dialogs and drawing modes are not rebuilt.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;

namespace DiagramStub
{
    public partial class DiagramControl : GarsaRex._DUCCDraw
    {
        static readonly string[] Kinds = { "rect", "ellipse", "polyline", "link", "port", "group", "subgraph", "box", "path" };

        /// <summary>The settings the control only keeps: flags, names and modes, by member name.</summary>
        public readonly Dictionary<string, object> Options = new Dictionary<string, object>();
        public readonly List<string> Pages = new List<string> { "Page 1" };
        public int CurrentPageIndex;
        readonly List<string> toolBoxPages = new List<string>();
        readonly Dictionary<int, byte[]> blobs = new Dictionary<int, byte[]>();
        DiagramModel trs;
        int focusShape;

        T Option<T>(string name) { object value; return Options.TryGetValue(name, out value) ? (T)value : default(T); }
        void SetOption(string option, object value, [System.Runtime.CompilerServices.CallerMemberName] string name = null) { Run(() => Options[option] = value, name); }

        Item Shape(int shape) { return Model.Find(shape); }

        string Value(int shape, string key) { string v = null; Shape(shape)?.Props.TryGetValue(key, out v); return v; }

        double Number(int shape, string key) { string v = Value(shape, key); return v == null ? 0 : double.Parse(v, CultureInfo.InvariantCulture); }

        static string Invariant(double value) { return value.ToString("R", CultureInfo.InvariantCulture); }

        // ---- document, pages, files ----

        public int GetCanvasWidth2() { return Run(() => Model.CanvasWidth); }
        public int GetCanvasHeight2() { return Run(() => Model.CanvasHeight); }
        public void SetCanvasSize(int szWidthPt, int szHeightPt) { Run(() => { Model.CanvasWidth = szWidthPt; Model.CanvasHeight = szHeightPt; }); }
        public int GetHandle() { return Run(() => Handle.ToInt32()); }
        public GarsaRex.Page CurrentPage() { return Run(() => (GarsaRex.Page)new PageRef(this, CurrentPageIndex)); }
        public GarsaRex.Window CurrentWindow() { return Run(() => (GarsaRex.Window)new WindowRef(this)); }
        public int GetMgrPageCount() { return Run(() => Pages.Count); }
        public int GetMgrCurrentPageIndex() { return Run(() => CurrentPageIndex); }
        public void ClearAllMgrPages() { Run(() => { Pages.RemoveRange(1, Pages.Count - 1); CurrentPageIndex = 0; Model.Reset(); }); }
        public int GetMrgPagePtr(int index) { return Run(() => index >= 0 && index < Pages.Count ? index + 1 : 0); }
        public int FindMgrModelCaption(string caption) { return Run(() => Pages.IndexOf(caption)); }
        public void GoToPage(int nPage) { Run(() => { if (nPage >= 0 && nPage < Pages.Count) CurrentPageIndex = nPage; }); }
        public void SetNewTabPageName(short nTab, string strNewName) { Run(() => { if (nTab >= 0 && nTab < Pages.Count) Pages[nTab] = strNewName; }); }

        bool TryFile(Action work)
        {
            try { work(); return true; }
            catch (IOException) { return false; }
            catch (UnauthorizedAccessException) { return false; }
            catch (FormatException) { return false; }
        }

        bool Read(string file)
        {
            return TryFile(() => ReadFile(file));
        }

        public bool SaveDocument(string lpszFileName) { return Run(() => TryFile(() => { Model.SaveFile(lpszFileName); Raise("DoWriteData"); })); }
        public bool OpenDocument(string lpszFileName) { return Run(() => Read(lpszFileName)); }
        public bool OpenTemplateFile(string lpszFileName) { return Run(() => Read(lpszFileName)); }
        public bool LoadXdgFromFile(string lpszFileName) { return Run(() => Read(lpszFileName)); }
        public void SaveToXdgFile(string lpszFileName) { Run(() => Model.SaveFile(lpszFileName)); }

        public bool ShowTemplateDlg()
        {
            return Run(() =>
            {
                using (var dialog = new OpenFileDialog { Filter = TemplateFilter })
                    return ShowFileDialog(dialog) == DialogResult.OK && Read(dialog.FileName);
            });
        }

        public bool SaveAsTemplateFile()
        {
            return Run(() =>
            {
                using (var dialog = new SaveFileDialog { Filter = TemplateFilter })
                    return ShowFileDialog(dialog) == DialogResult.OK && TryFile(() => Model.SaveFile(dialog.FileName));
            });
        }

        /// <summary>Saves the whole canvas at 100% as a PNG or, for other file names, a BMP image.</summary>
        public bool ExportToBitmapFile(string lpszFile)
        {
            return Run(() => TryFile(() => SaveImage(lpszFile, Path.GetExtension(lpszFile).ToLowerInvariant() == ".png" ? System.Drawing.Imaging.ImageFormat.Png : System.Drawing.Imaging.ImageFormat.Bmp)));
        }

        /// <summary>Blobs stand for global memory handles: the model's text after lReservedBytes zero bytes.</summary>
        public bool WriteToBlob(ref int phBlob, int lReservedBytes)
        {
            int handle = blobs.Count + 1;
            bool written = Run(() =>
            {
                blobs[handle] = new byte[lReservedBytes].Concat(Encoding.UTF8.GetBytes(Model.Save())).ToArray();
                return true;
            });
            phBlob = handle;
            return written;
        }

        public bool ReadFromBlob(int hBlob, int lReservedBytes)
        {
            return Run(() =>
            {
                byte[] data;
                if (!blobs.TryGetValue(hBlob, out data) || data.Length < lReservedBytes) return false;
                Model.Change();
                Model.Load(Encoding.UTF8.GetString(data, lReservedBytes, data.Length - lReservedBytes));
                return true;
            });
        }

        /// <summary>A template file of the model: AddShapeByTrs copies its shape with that first key.</summary>
        public bool LoadNewTrsFile(string strTrsFile)
        {
            return Run(() =>
            {
                var loaded = new DiagramModel();
                if (!TryFile(() => loaded.LoadFile(strTrsFile))) return false;
                trs = loaded;
                return true;
            });
        }

        public int AddShapeByTrs(int x, int y, int nWidth, int nHeight, string strKey1)
        {
            return Run(() =>
            {
                Item source = trs?.Items.FirstOrDefault(i => i.IsShape && i.Props.ContainsKey("key1") && i.Props["key1"] == strKey1);
                if (source == null) return 0;
                Item copy = source.Clone();
                copy.Owner = 0;
                copy.Points = copy.Points.Select(p => new Point(x + (p.X - source.Bounds.X), y + (p.Y - source.Bounds.Y))).ToList();
                copy.Bounds = new Rectangle(x, y, nWidth, nHeight);
                return AddShape(copy);
            });
        }

        // ---- shapes ----

        public int AddBoxShape(int xPos, int yPos, int szWidth, int szHeight, string strCaption)
        {
            return Run(() => AddShape(new Item { Kind = "box", Bounds = new Rectangle(xPos, yPos, szWidth, szHeight), Caption = strCaption }));
        }

        /// <summary>The type AddShapeByType was given, else the shape kind's place in Kinds, counted from 1; 0 for no shape.</summary>
        public int GetShapeType(int shape)
        {
            return Run(() =>
            {
                Item item = Shape(shape);
                if (item == null) return 0;
                int type;
                if (item.Kind.StartsWith("type") && int.TryParse(item.Kind.Substring(4), out type)) return type;
                return Array.IndexOf(Kinds, item.Kind.TrimEnd("0123456789".ToCharArray())) + 1;
            });
        }

        public int AddShapeWithoutUndo(int shape)
        {
            return Run(() =>
            {
                Item item = Shape(shape);
                return item == null ? 0 : Model.Add(item.Clone());
            });
        }

        public string GetCurrentText(int shape) { return Run(() => Shape(shape)?.Caption ?? ""); }
        public void SetCurrentText(int shape, string sText) { Edit(shape, item => item.Caption = sText); }
        bool IsEForm(int shape) { return Shape(shape)?.Kind.StartsWith("type") == true; }
        public bool IsEFormShape(int shape) { return Run(() => IsEForm(shape)); }
        public int GetEFormFocusShape() { return Run(() => IsEForm(focusShape) ? focusShape : 0); }
        public void SetFocusOnShape(int shape) { Run(() => focusShape = shape); }
        public string GetRunTimeInputText() { return Run(() => IsEForm(focusShape) ? Shape(focusShape).Caption : ""); }
        public void UpdateControl(int shape) { Run(() => { Item item = Shape(shape); if (item != null) Invalidate(item.Bounds); }); }
        public void SetShapeBackImage(int shape, string lpszFile) { Edit(shape, item => item.Props["image"] = lpszFile); }
        public void SetNeedForDB(int shape, bool bWith) { Edit(shape, item => item.Props["db"] = bWith.ToString()); }
        public void SetMarqueeShapeSpeed(int marqueeshape, short speedtime) { Edit(marqueeshape, item => item.Props["speed"] = speedtime.ToString()); }
        public void ShowBarCodeLabel(int barcodeshape, bool bVisible) { Edit(barcodeshape, item => item.Props["barcodeLabel"] = bVisible.ToString()); }
        public bool GetShapeShowLabelAtFirst(int shape) { return Run(() => Value(shape, "labelAtFirst") == true.ToString()); }
        public void SetShapeShowLabelAtFirst(int shape, bool bShow) { Edit(shape, item => item.Props["labelAtFirst"] = bShow.ToString()); }
        public double GetGaugeCurrentValue(int shape) { return Run(() => Number(shape, "gauge")); }
        public void SetGaugeCurrentValue(int shape, double dValue) { Edit(shape, item => item.Props["gauge"] = Invariant(dValue)); }
        public double GetCurrentValue(int shape) { return Run(() => Number(shape, "value")); }
        public void SetCurrentValue(int shape, double dValue) { Edit(shape, item => item.Props["value"] = Invariant(dValue)); }
        public int GetShapeID(int shape) { return Run(() => (int)Number(shape, "id")); }
        public void SetShapeID(int shape, int ID) { Edit(shape, item => item.Props["id"] = ID.ToString()); }
        public int FindShapeByID(int nId) { return Run(() => Model.Items.FirstOrDefault(i => Value(i.Id, "id") == nId.ToString())?.Id ?? 0); }

        /// <summary>The colour a ChangeSingleShapeColorProp call set, as a COLORREF; 0 where none was set.</summary>
        public uint GetShapeColorProp(int shape, int nPropID)
        {
            return Run(() =>
            {
                string html = Value(shape, nPropID.ToString());
                return html == null ? 0u : (uint)ColorTranslator.ToWin32(ColorTranslator.FromHtml(html));
            });
        }

        // Tab shapes keep their pages as names joined by '|', and the active page's index.
        List<string> TabPages(int shape) { string v = Value(shape, "tabs"); return string.IsNullOrEmpty(v) ? new List<string>() : v.Split('|').ToList(); }
        public short GetTabShapePageCount(int tableshape) { return Run(() => (short)TabPages(tableshape).Count); }
        public void SetTabShapeActivePage(int tableshape, short newactivepage) { Edit(tableshape, item => item.Props["activeTab"] = newactivepage.ToString()); }
        public void AddTabShapeEmptyPage(int tableshape, string pagename) { Edit(tableshape, item => item.Props["tabs"] = string.Join("|", TabPages(tableshape).Concat(new[] { pagename }))); }
        public void RemoveTabShapePage(int tableshape, string pagename) { Edit(tableshape, item => item.Props["tabs"] = string.Join("|", TabPages(tableshape).Where(p => p != pagename))); }

        int FindWithKey(IEnumerable<Item> items, string key, string value) { return items.FirstOrDefault(i => Value(i.Id, key) == value)?.Id ?? 0; }
        IEnumerable<Item> Members(int compshape) { return Model.Closure(new[] { compshape }).Where(id => id != compshape).Select(Model.Find); }
        public int FindShapeWithKey1(string strKey) { return Run(() => FindWithKey(Model.Items, "key1", strKey)); }
        public int FindShapeWithKey2(string strKey) { return Run(() => FindWithKey(Model.Items, "key2", strKey)); }
        public int FindShapeWithKey3(string strKey) { return Run(() => FindWithKey(Model.Items, "key3", strKey)); }
        public int FindShapeWithKeyInComp1(int compshape, string strKey) { return Run(() => FindWithKey(Members(compshape), "key1", strKey)); }
        public int FindShapeWithKeyInComp2(int compshape, string strKey) { return Run(() => FindWithKey(Members(compshape), "key2", strKey)); }
        public int FindShapeWithKeyInComp3(int compshape, string strKey) { return Run(() => FindWithKey(Members(compshape), "key3", strKey)); }

        /// <summary>Turns by quarter turns about the centre; what is left over only adds to the angle.</summary>
        public void RotateFromCenter(int shape, short angle)
        {
            Edit(shape, item =>
            {
                int turns = ((angle / 90) % 4 + 4) % 4;
                for (int n = 0; n < turns; n++) Rotate(item, 90);
                item.Angle = ((item.Angle + angle % 90) % 360 + 360) % 360;
            });
        }

        public void MoveCenterTo(int shape, int xNew, int yNew) { Edit(shape, item => { Point c = Center(item.Bounds); Model.Move(item, xNew - c.X, yNew - c.Y); }); }
        public void MoveShapeTo(int shape, int xPos, int yPos) { Edit(shape, item => Model.Move(item, xPos - item.Bounds.X, yPos - item.Bounds.Y)); }
        public void SetShapeDimension(int shape, int Width, int Height) { Edit(shape, item => item.Bounds.Size = new Size(Width, Height)); }

        public void ScaleFromCenter(int shape, double dX, double dY)
        {
            Edit(shape, item =>
            {
                Point c = Center(item.Bounds);
                item.Points = item.Points.Select(p => new Point(c.X + (int)Math.Round((p.X - c.X) * dX), c.Y + (int)Math.Round((p.Y - c.Y) * dY))).ToList();
                var size = new Size((int)Math.Round(item.Bounds.Width * dX), (int)Math.Round(item.Bounds.Height * dY));
                item.Bounds = new Rectangle(c.X - size.Width / 2, c.Y - size.Height / 2, size.Width, size.Height);
            });
        }

        /// <summary>Links two shapes through their ports with those first keys, adding a centre port where a shape has none.</summary>
        public int ConnectShapeWithPorts(int node1, int node2, string node1portkey, string node2portkey, short nLinkStyle, short nArrowStyle)
        {
            return Run(() =>
            {
                if (Shape(node1) == null || Shape(node2) == null) return 0;
                Change();
                Func<int, string, int> port = (node, key) =>
                {
                    int id = FindWithKey(Model.Items.Where(i => i.Kind == "port" && i.Owner == node), "key1", key);
                    return id != 0 ? id : Model.Add(new Item { Kind = "port", Owner = node, ScaleX = 0.5, ScaleY = 0.5, Props = { { "key1", key } } });
                };
                var link = new Item { Kind = "link", From = port(node1, node1portkey), To = port(node2, node2portkey) };
                link.Props["linkType"] = nLinkStyle.ToString();
                link.Props["arrow"] = nArrowStyle.ToString();
                return Model.Add(link);
            });
        }

        public void SelectNewShape(int shape) { Run(() => { if (Shape(shape) != null) Model.Selection = new List<int> { shape }; }); }
        public void RemoveAllFromSelection(bool bRedraw) { Run(() => Model.Selection.Clear()); }

        // Paths: a shape's points make one sub-path, a move to the first point and lines to the rest.
        public short GetSubPathCount(int pathshape) { return Run(() => (short)(Shape(pathshape)?.Points.Count > 0 ? 1 : 0)); }
        public short GetPointCountSubPath(int pathshape, short segment) { return Run(() => (short)(segment == 0 ? Shape(pathshape)?.Points.Count ?? 0 : 0)); }
        public short GetSegmentType(int pathshape, short segment, short ptIndex) { return Run(() => (short)(ptIndex == 0 ? 6 : 2)); }

        // Objects for a shape, a page or the window: each refers back to its id here.
        public GarsaRex.shape Convert(int shape) { return Run(() => Shape(shape) == null ? null : new ShapeRef(shape)); }
        public GarsaRex.TXDGroupShape ConvertToGroup(int shape) { return Run(() => Shape(shape)?.Kind == "group" ? new ShapeRef(shape) : null); }
        public GarsaRex.XDLinkShape ConvertToLink(int shape) { return Run(() => Shape(shape)?.Kind == "link" ? new ShapeRef(shape) : null); }
        public GarsaRex.TXDPortShape ConvertToPortShape(int shape) { return Run(() => Shape(shape)?.Kind == "port" ? new ShapeRef(shape) : null); }
        public GarsaRex.TXDEFormShape ConvertToEFormShape(int shape) { return Run(() => IsEForm(shape) ? new ShapeRef(shape) : null); }
        public GarsaRex.TXDPortsShape ConvertToPortsShape(int shape) { return Run(() => Model.Items.Any(i => i.Kind == "port" && i.Owner == shape) ? new ShapeRef(shape) : null); }

        public class ShapeRef : GarsaRex.shape, GarsaRex.TXDGroupShape, GarsaRex.XDLinkShape, GarsaRex.TXDPortShape, GarsaRex.TXDEFormShape, GarsaRex.TXDPortsShape
        {
            public readonly int Id;
            public ShapeRef(int id) { Id = id; }
        }

        public class PageRef : GarsaRex.Page, SolsaDex.Page
        {
            public readonly DiagramControl Control;
            public readonly int Index;
            public PageRef(DiagramControl control, int index) { Control = control; Index = index; }
        }

        public class WindowRef : GarsaRex.Window, SolsaDex.Window
        {
            public readonly DiagramControl Control;
            public WindowRef(DiagramControl control) { Control = control; }
        }

        // ---- view, units and options ----

        public double GetZoomXScale() { return Run(() => Zoom / 100.0); }
        public double GetZoomYScale() { return Run(() => Zoom / 100.0); }
        public double GetUIScale() { return Run(() => { using (Graphics g = CreateGraphics()) return g.DpiX / 96.0; }); }
        public int GetUIUnit() { return Run(() => Option<int>("UIUnit")); }

        /// <summary>A length in pixels (0), inches (1), millimetres (2) or points (3) in logical units, pixels at the view's resolution.</summary>
        public double ConvertToMapLog(double dConvertValue, short nUnit, bool bVert)
        {
            return Run(() =>
            {
                double dpi;
                using (Graphics g = CreateGraphics()) dpi = bVert ? g.DpiY : g.DpiX;
                double[] perInch = { dpi, 1, 25.4, 72 };
                if (nUnit < 0 || nUnit >= perInch.Length) throw new ArgumentOutOfRangeException("nUnit");
                return dConvertValue * dpi / perInch[nUnit];
            });
        }

        public void UpdateAllWindows() { Run(() => { }); }
        public void LockUpdate(bool bLock) { SetOption("LockUpdate", bLock); }
        public bool IsLockUpdate() { return Run(() => Option<bool>("LockUpdate")); }
        public void DoBendFree() { Run(() => Options["BendFree"] = !Option<bool>("BendFree")); }
        public bool IsAllowBendFree() { return Run(() => Option<bool>("BendFree")); }
        public void EnableFreeFormDrawing(bool bEnable) { SetOption("FreeFormDrawing", bEnable); }
        public bool IsFreeFormDrawing() { return Run(() => Option<bool>("FreeFormDrawing")); }
        public void EnableSnapDynGrid(bool bEnable) { SetOption("SnapDynGrid", bEnable); }
        public bool IsEnableSnapDynGrid() { return Run(() => Option<bool>("SnapDynGrid")); }
        public void EnableSnapAidLine(bool bEnable) { SetOption("SnapAidLine", bEnable); }
        public bool IsEnableSnapAidLine() { return Run(() => Option<bool>("SnapAidLine")); }
        public void SetPointLimitWithPage(bool bWithIn) { SetOption("PointLimitWithPage", bWithIn); }
        public void ShowPortPinName(bool bShow) { SetOption("PortPinName", bShow); }
        public void SetAllowHoleLink(bool bEnable) { SetOption("HoleLink", bEnable); }
        public void EnableTabContextMenu(bool bEnable) { SetOption("TabContextMenu", bEnable); }
        public void HideCanvasBorder() { SetOption("CanvasBorderHidden", true); }
        public void HideAllScrollBars() { SetOption("ScrollBarsHidden", true); }
        public void SetShapeBackImageFile(string lpszFile) { SetOption("BackImageFile", lpszFile); }
        public void InitLinkTypeAndArrow(short nLinkType, short nArrowType) { SetOption("LinkTypeAndArrow", new[] { nLinkType, nArrowType }); }
        public void DoDrawCurveLink() { SetOption("DrawMode", "CurveLink"); }
        public void DoDrawRoundCornerLinkLine() { SetOption("DrawMode", "RoundCornerLinkLine"); }
        public void mySetDefaultPrinter(string strPrinterName) { SetOption("DefaultPrinter", strPrinterName); }
        public string myGetDefaultPrinter() { return Run(() => Option<string>("DefaultPrinter") ?? ""); }
        public void RemoveAllToolBoxPages() { Run(toolBoxPages.Clear); }

        /// <summary>Adds the file as a toolbox page when it can be read.</summary>
        public bool ToolboxLoadfile(string strFile) { return Run(() => File.Exists(strFile) && TryFile(() => { File.ReadAllText(strFile); toolBoxPages.Add(strFile); })); }

        // The control's own dialogs and printing: the event of that name, nothing else.
        public void PrintDirect() { Run(() => { }); }
        public void ChangeOptions() { Run(() => { }); }
        public void DoSetDBName() { Run(() => { }); }
    }
}
