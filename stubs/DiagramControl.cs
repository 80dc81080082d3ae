// Stand-in for the native diagram ActiveX control, which can't be had off Windows. It is a plain
// Windows Forms Control that implements the control's dispatch interface (SolsaDex._DUCCDiagram)
// over DiagramModel, and a connection point for the control's event interface, so that the
// wrappers' multicasters and SolsaDex's event provider can advise on it. Every answer is computed
// from the calls it got. The control's own dialogs are not rebuilt: such a call raises the event of
// that name, where the event interface has one, and changes nothing else. App.config registers
// this class under the wrapper's CLSID. DrawControl.cs adds the other version's interface.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;

namespace DiagramStub
{
    public partial class DiagramControl : Control, SolsaDex._DUCCDiagram, IConnectionPointContainer
    {
        static readonly int[] ZoomSteps = { 10, 25, 50, 75, 100, 150, 200, 300, 400 };
        const int GridSize = 20;

        public readonly DiagramModel Model = new DiagramModel();
        public int Zoom = 100;
        public bool ShowGrid;
        public bool DesignModeOn;
        public bool ToolBoxVisible;
        public bool PanWindowVisible;
        public string LastCall = "";
        readonly List<Point> pointArray = new List<Point>();
        readonly List<ConnectionPoint> connectionPoints = new List<ConnectionPoint>();
        object ctlParent, root;
        SolsaDex.Page activePage;
        SolsaDex.Window activeWindow;
        bool zoomRectMode;
        bool undoStepOpen;
        Point zoomRectStart;

        public DiagramControl()
        {
            connectionPoints.Add(new ConnectionPoint(this, typeof(SolsaDex._DUCCDiagramEvents)));
            connectionPoints.Add(new ConnectionPoint(this, typeof(GarsaRex._DUCCDrawEvents)));
            BackColor = Color.White;
            DoubleBuffered = true;
        }

        // ---- calls, events and the connection point ----

        /// <summary>Runs a call: notes its name, does its work, raises the event it implies and redraws.</summary>
        void Run(Action work, [CallerMemberName] string name = null)
        {
            LastCall = name;
            work();
            Raise(name == "SetZoomPercent" ? "DoZoomPercent" : name);
            Raise("Do" + name);
            Invalidate();
        }

        /// <summary>Runs a change to one shape; an unknown shape changes nothing.</summary>
        void Edit(int shape, Action<Item> change, [CallerMemberName] string name = null)
        {
            Run(() =>
            {
                Item item = Model.Find(shape);
                if (item == null) return;
                Change();
                change(item);
            }, name);
        }

        T Run<T>(Func<T> work, [CallerMemberName] string name = null)
        {
            T result = default(T);
            Run(() => { result = work(); }, name);
            return result;
        }

        /// <summary>Calls the method of that name on every sink advised on a connection point whose interface has it.</summary>
        public void Raise(string name, params object[] args)
        {
            foreach (ConnectionPoint point in connectionPoints)
            {
                var method = point.Interface.GetMethod(name);
                if (method == null || method.GetParameters().Length != args.Length) continue;
                foreach (object sink in point.Sinks.Values.ToList()) method.Invoke(sink, args);
            }
        }

        /// <summary>
        /// Records a model change for undo and tells the sinks. The changes made before the message
        /// loop runs again, one menu command's calls, make one undo step.
        /// </summary>
        void Change()
        {
            if (!undoStepOpen)
            {
                Model.Change();
                if (IsHandleCreated)
                {
                    undoStepOpen = true;
                    BeginInvoke((Action)(() => undoStepOpen = false));
                }
            }
            Raise("DocModified");
        }

        int AddShape(Item item)
        {
            Change();
            int id = Model.Add(item);
            Raise("AfterAddShape");
            return id;
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            Guid iid = riid;
            ppCP = connectionPoints.FirstOrDefault(p => p.Interface.GUID == iid);
            // An interface with no connection point here throws ArgumentException, where a COM
            // connection point container reports CONNECT_E_NOCONNECTION and hands back a null
            // point.
            if (ppCP == null) throw new ArgumentException("no connection point for " + iid);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            // Enumerating the connection points always throws NotSupportedException in this stub,
            // unlike a COM connection point container, which returns an enumerator over its
            // points.
            throw new NotSupportedException();
        }

        public class ConnectionPoint : IConnectionPoint
        {
            public readonly Type Interface;
            public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
            readonly IConnectionPointContainer container;
            int nextCookie = 1;

            public ConnectionPoint(IConnectionPointContainer container, Type iface)
            {
                this.container = container;
                Interface = iface;
            }

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                // A sink that lacks the event interface throws InvalidCastException here, where a
                // COM connection point, after querying the sink for that interface, fails with
                // CONNECT_E_CANNOTCONNECT.
                if (!Interface.IsInstanceOfType(pUnkSink)) throw new InvalidCastException("the sink does not implement " + Interface.Name);
                pdwCookie = nextCookie++;
                Sinks.Add(pdwCookie, pUnkSink);
            }

            public void Unadvise(int dwCookie)
            {
                // An unknown cookie throws ArgumentException in this stub, where a COM connection
                // point's Unadvise reports CONNECT_E_NOCONNECTION.
                if (!Sinks.Remove(dwCookie)) throw new ArgumentException("no connection with cookie " + dwCookie);
            }

            public void GetConnectionInterface(out Guid pIID) { pIID = Interface.GUID; }

            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { ppCPC = container; }

            /// <summary>
            /// Enumerating the advised sinks always throws NotSupportedException here, rather than
            /// returning an enumerator of the current connections as a full COM connection point
            /// does.
            /// </summary>
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        }

        // ---- properties ----

        public int CanvasWidth { get { return Model.CanvasWidth; } set { Model.CanvasWidth = value; Invalidate(); } }
        public int CanvasHeight { get { return Model.CanvasHeight; } set { Model.CanvasHeight = value; Invalidate(); } }
        object SolsaDex._DUCCDiagram.Parent { get { return ctlParent; } set { ctlParent = value; } }
        public object Root { get { return root; } set { root = value; } }
        public SolsaDex.Page ActivePage { get { return activePage; } set { activePage = value; } }
        public SolsaDex.Window ActiveWindow { get { return activeWindow; } set { activeWindow = value; } }

        // ---- shapes, ports and links ----

        public int AddRectShape(int xLeft, int xTop, int xRight, int xBottom, string lpszCaption)
        {
            return Run(() => AddShape(new Item { Kind = "rect", Bounds = Rectangle.FromLTRB(xLeft, xTop, xRight, xBottom), Caption = lpszCaption }));
        }

        public int AddEllipseShape(int xLeft, int xTop, int xRight, int xBottom, string lpszCaption)
        {
            return Run(() => AddShape(new Item { Kind = "ellipse", Bounds = Rectangle.FromLTRB(xLeft, xTop, xRight, xBottom), Caption = lpszCaption }));
        }

        public int AddShapeByType(int nType, int xLeft, int yTop, int xRight, int yBottom, string lpszFileName)
        {
            return Run(() => AddShape(new Item { Kind = "type" + nType, Bounds = Rectangle.FromLTRB(xLeft, yTop, xRight, yBottom), Props = { { "file", lpszFileName } } }));
        }

        public int AddSimplePathShape(int xStart, int yStart, int xEnd, int yEnd, short nType)
        {
            var path = new Item { Kind = "path" + nType, Points = { new Point(xStart, yStart), new Point(xEnd, yEnd) } };
            path.Bounds = Rectangle.FromLTRB(Math.Min(xStart, xEnd), Math.Min(yStart, yEnd), Math.Max(xStart, xEnd), Math.Max(yStart, yEnd));
            return Run(() => AddShape(path));
        }

        public void MPreparePtAry() { Run(pointArray.Clear); }

        public void MAddPtToAry(int xPoint, int yPoint) { Run(() => pointArray.Add(new Point(xPoint, yPoint))); }

        /// <summary>A polyline through the points MPreparePtAry/MAddPtToAry gathered, in their order.</summary>
        public int AddPolylineShape(string strCaption)
        {
            return Run(() =>
            {
                var line = new Item { Kind = "polyline", Caption = strCaption, Points = new List<Point>(pointArray) };
                line.Bounds = Rectangle.FromLTRB(line.Points.Min(p => p.X), line.Points.Min(p => p.Y), line.Points.Max(p => p.X), line.Points.Max(p => p.Y));
                return AddShape(line);
            });
        }

        public int AddDefaultPort(int portsshape, double xScale, double yScale)
        {
            return Run(() =>
            {
                if (Model.Find(portsshape) == null) return 0;
                Change();
                return Model.Add(new Item { Kind = "port", Owner = portsshape, ScaleX = xScale, ScaleY = yScale });
            });
        }

        public int ConnectWithTwoPorts(int portFirst, int portSecond)
        {
            return Run(() =>
            {
                if (Model.Find(portFirst)?.Kind != "port" || Model.Find(portSecond)?.Kind != "port") return 0;
                Change();
                return Model.Add(new Item { Kind = "link", From = portFirst, To = portSecond });
            });
        }

        public void ChangeSingleShapeIntProp(int shape, int nValue, int nPropID) { SetProp(shape, nPropID, nValue.ToString()); }

        public void ChangeSingleShapeStringProp(int shape, string strValue, int nPropID) { SetProp(shape, nPropID, strValue); }

        public void ChangeSingleShapeColorProp(int shape, int crValue, int nPropID)
        {
            Color c = ColorTranslator.FromWin32(crValue);
            SetProp(shape, nPropID, string.Format("#{0:X2}{1:X2}{2:X2}", c.R, c.G, c.B));
        }

        void SetProp(int shape, object propId, string value, [CallerMemberName] string name = null)
        {
            Edit(shape, item => item.Props[propId.ToString()] = value, name);
        }

        // ---- edit ----

        public void Undo() { Run(() => { undoStepOpen = false; Model.Undo(); }); }
        public void Redo() { Run(() => { undoStepOpen = false; Model.Redo(); }); }
        public void Copy() { Run(Model.CopySelection); }
        public void Cut() { Run(() => { if (Model.Selection.Count == 0) return; Model.CopySelection(); Change(); Model.DeleteSelection(); }); }
        public void Paste() { Run(() => { if (!Model.CanPaste) return; Change(); Model.Paste(); }); }
        public void Clear() { Run(() => { if (Model.Selection.Count == 0) return; Change(); Model.DeleteSelection(); }); }
        public void ClearAll() { Run(() => { Change(); Model.Clear(); }); }
        public void SelectAll() { Run(() => Model.Selection = Model.Items.Where(i => i.IsShape && Model.Find(i.Owner) == null).Select(i => i.Id).ToList()); }

        // ---- format: groups, rotation, order, alignment ----

        public void Group() { Run(() => MakeGroup("group")); }
        public void UnGroup() { Run(() => Dissolve("group")); }
        public void DoMakeSubgraph() { Run(() => MakeGroup("subgraph")); }
        public void UnGroupSubgraph() { Run(() => Dissolve("subgraph")); }

        void MakeGroup(string kind)
        {
            List<Item> members = Model.Selected.Where(i => i.IsShape).ToList();
            if (members.Count < 2) return;
            Change();
            var group = new Item { Kind = kind, Bounds = DiagramModel.Union(members) };
            Model.Add(group);
            foreach (Item member in members) member.Owner = group.Id;
        }

        void Dissolve(string kind)
        {
            List<Item> groups = Model.Selected.Where(i => i.Kind == kind).ToList();
            if (groups.Count == 0) return;
            Change();
            var members = new List<int>();
            foreach (Item group in groups)
            {
                foreach (Item member in Model.Items.Where(i => i.Owner == group.Id && i.IsShape))
                {
                    member.Owner = 0;
                    members.Add(member.Id);
                }
                Model.Items.Remove(group);
            }
            Model.Selection = members;
        }

        public void DoRotateLeft() { Run(() => Transform(item => Rotate(item, 270))); }
        public void DoRotateRight() { Run(() => Transform(item => Rotate(item, 90))); }
        public void DoFlipHorz() { Run(() => Transform(item => { item.FlipH = !item.FlipH; Mirror(item, -1, 1); })); }
        public void DoFlipVert() { Run(() => Transform(item => { item.FlipV = !item.FlipV; Mirror(item, 1, -1); })); }

        void Transform(Action<Item> change)
        {
            List<Item> items = Model.Selected.ToList();
            if (items.Count == 0) return;
            Change();
            items.ForEach(change);
        }

        /// <summary>Turns a shape clockwise about its centre by a multiple of 90 degrees.</summary>
        static void Rotate(Item item, int degrees)
        {
            item.Angle = (item.Angle + degrees) % 360;
            Point c = Center(item.Bounds);
            Func<Point, Point> turn = p => degrees == 90 ? new Point(c.X - (p.Y - c.Y), c.Y + (p.X - c.X)) : new Point(c.X + (p.Y - c.Y), c.Y - (p.X - c.X));
            item.Points = item.Points.Select(turn).ToList();
            item.Bounds = new Rectangle(c.X - item.Bounds.Height / 2, c.Y - item.Bounds.Width / 2, item.Bounds.Height, item.Bounds.Width);
        }

        static void Mirror(Item item, int sx, int sy)
        {
            Point c = Center(item.Bounds);
            item.Points = item.Points.Select(p => new Point(c.X + sx * (p.X - c.X), c.Y + sy * (p.Y - c.Y))).ToList();
        }

        static Point Center(Rectangle r) { return new Point(r.X + r.Width / 2, r.Y + r.Height / 2); }

        public void DoMoveFront() { Run(() => Reorder(from => Model.Items.Count - 1, false)); }
        public void DoMoveBack() { Run(() => Reorder(from => 0, true)); }
        public void DoMoveForward() { Run(() => Reorder(from => from + 1, true)); }
        public void DoMoveBackward() { Run(() => Reorder(from => from - 1, false)); }

        /// <summary>Moves each selected item to the index computed from its own; the selection keeps its order.</summary>
        void Reorder(Func<int, int> target, bool lastFirst)
        {
            List<Item> items = Model.Selected.ToList();
            if (items.Count == 0) return;
            Change();
            if (lastFirst) items.Reverse();
            foreach (Item item in items)
            {
                int from = Model.Items.IndexOf(item);
                int to = Math.Max(0, Math.Min(Model.Items.Count - 1, target(from)));
                Model.Items.RemoveAt(from);
                Model.Items.Insert(to, item);
            }
        }

        public void DoAlignLeft() { Run(() => Align((r, b) => new Point(r.Left - b.Left, 0))); }
        public void DoAlignCenter() { Run(() => Align((r, b) => new Point(Center(r).X - Center(b).X, 0))); }
        public void DoAlignRight() { Run(() => Align((r, b) => new Point(r.Right - b.Right, 0))); }
        public void DoAlignTop() { Run(() => Align((r, b) => new Point(0, r.Top - b.Top))); }
        public void DoAlignVcenter() { Run(() => Align((r, b) => new Point(0, Center(r).Y - Center(b).Y))); }
        public void DoAlignBottom() { Run(() => Align((r, b) => new Point(0, r.Bottom - b.Bottom))); }

        /// <summary>Moves every selected shape by the offset computed from the first selected shape's bounds and its own.</summary>
        void Align(Func<Rectangle, Rectangle, Point> offset)
        {
            List<Item> items = Model.Selected.ToList();
            if (items.Count < 2) return;
            Change();
            Rectangle reference = items[0].Bounds;
            foreach (Item item in items.Skip(1))
            {
                Point d = offset(reference, item.Bounds);
                Model.Move(item, d.X, d.Y);
            }
        }

        public void DoSizeWidth() { Run(() => SizeLikeFirst(true, false)); }
        public void DoSizeHeight() { Run(() => SizeLikeFirst(false, true)); }
        public void DoSizeAll() { Run(() => SizeLikeFirst(true, true)); }

        void SizeLikeFirst(bool width, bool height)
        {
            List<Item> items = Model.Selected.ToList();
            if (items.Count < 2) return;
            Change();
            foreach (Item item in items.Skip(1))
            {
                if (width) item.Bounds.Width = items[0].Bounds.Width;
                if (height) item.Bounds.Height = items[0].Bounds.Height;
            }
        }

        public void DoAlignInviewHor() { Run(() => CenterInCanvas(true)); }
        public void DoAlignInviewVer() { Run(() => CenterInCanvas(false)); }

        void CenterInCanvas(bool horizontal)
        {
            List<Item> items = Model.Selected.ToList();
            if (items.Count == 0) return;
            Change();
            Point c = Center(DiagramModel.Union(items));
            int d = horizontal ? Model.CanvasWidth / 2 - c.X : Model.CanvasHeight / 2 - c.Y;
            foreach (Item item in items) Model.Move(item, horizontal ? d : 0, horizontal ? 0 : d);
        }

        public void DoSpaceAcross() { Run(() => Space(true)); }
        public void DoSpaceDown() { Run(() => Space(false)); }

        /// <summary>Spreads three or more shapes so that the gaps between them are equal, the outer two staying.</summary>
        void Space(bool across)
        {
            List<Item> items = Model.Selected.OrderBy(i => across ? i.Bounds.Left : i.Bounds.Top).ToList();
            if (items.Count < 3) return;
            Change();
            Func<Rectangle, int> start = r => across ? r.Left : r.Top, size = r => across ? r.Width : r.Height;
            int free = start(items.Last().Bounds) + size(items.Last().Bounds) - start(items[0].Bounds) - items.Sum(i => size(i.Bounds));
            int at = start(items[0].Bounds);
            for (int n = 0; n < items.Count; n++)
            {
                int to = at + free * n / (items.Count - 1);
                int d = to - start(items[n].Bounds);
                Model.Move(items[n], across ? d : 0, across ? 0 : d);
                at += size(items[n].Bounds);
            }
        }

        public void DoCmdNudgeleft() { Run(() => Nudge(-1, 0)); }
        public void DoCmdNudgeright() { Run(() => Nudge(1, 0)); }
        public void DoCmdNudgetop() { Run(() => Nudge(0, -1)); }
        public void DoCmdNudgebottom() { Run(() => Nudge(0, 1)); }

        void Nudge(int dx, int dy) { Transform(item => Model.Move(item, dx, dy)); }

        // ---- view ----

        public void SetZoomPercent(int nZoom) { Run(() => Zoom = nZoom); }
        public void ZoomIn() { Run(() => Zoom = ZoomSteps.Where(z => z > Zoom).DefaultIfEmpty(Zoom).Min()); }
        public void ZoomOut() { Run(() => Zoom = ZoomSteps.Where(z => z < Zoom).DefaultIfEmpty(Zoom).Max()); }
        public void ZoomToFitPage() { Run(() => Fit(new Rectangle(0, 0, Model.CanvasWidth, Model.CanvasHeight), true, true)); }
        public void ZoomToFitPageWidth() { Run(() => Fit(new Rectangle(0, 0, Model.CanvasWidth, Model.CanvasHeight), true, false)); }
        public void ZoomToFitPageHeight() { Run(() => Fit(new Rectangle(0, 0, Model.CanvasWidth, Model.CanvasHeight), false, true)); }
        public void ZoomToFitSelect() { Run(() => { if (Model.Selection.Count > 0) Fit(DiagramModel.Union(Model.Selected), true, true); }); }

        /// <summary>The zoom at which the area fills the view in the given directions.</summary>
        void Fit(Rectangle area, bool width, bool height)
        {
            double zx = 100.0 * ClientSize.Width / Math.Max(1, area.Width), zy = 100.0 * ClientSize.Height / Math.Max(1, area.Height);
            double zoom = width && height ? Math.Min(zx, zy) : width ? zx : zy;
            Zoom = Math.Max(ZoomSteps[0], Math.Min(ZoomSteps.Last(), (int)zoom));
        }

        /// <summary>The next drag in the view picks the rectangle to zoom to.</summary>
        public void DoZoomWithinRect() { Run(() => zoomRectMode = true); }

        public bool GetShowGrid() { return Run(() => ShowGrid); }
        public void SetShowGrid(bool bGrid) { Run(() => ShowGrid = bGrid); }
        public bool GetDesignMode() { return Run(() => DesignModeOn); }
        public void SetDesignMode(bool bMode) { Run(() => DesignModeOn = bMode); }
        public bool IsToolBoxVisible() { return Run(() => ToolBoxVisible); }
        public void ShowToolBoxWindow(bool bShow) { Run(() => ToolBoxVisible = bShow); }
        public void ShowPanWindow(bool bShow) { Run(() => PanWindowVisible = bShow); }

        // ---- the control's own dialogs and modes: the event of that name, nothing else ----

        public void AboutBox() { Run(() => { }); }
        public void OnGridProp() { Run(() => Raise("DoGridPropChange")); }
        public void DoShowCompsSelectDlg() { Run(() => { }); }
        public void DoShowPagePropDlg() { Run(() => { }); }
        public void DoShowHeaderAndFooterDlg() { Run(() => { }); }
        public void DoPageSetup() { Run(() => { }); }
        public void DoVCPrintPreview() { Run(() => { }); }
        public void PrintDraw() { Run(() => { }); }
        public void DoEditSpot() { Run(() => { }); }
        public void DoRotate() { Run(() => { }); }
        public void DoTabOrder() { Run(() => { }); }
        public void DoShowTextDlg() { Run(() => { }); }
        public void DoShowBulletsDlg() { Run(() => { }); }
        public void DoShowLineDlg() { Run(() => { }); }
        public void DoShowProtDlg() { Run(() => { }); }
        public void DoShowFillDlg() { Run(() => { }); }
        public void DoShowShadowDlg() { Run(() => { }); }
        public void DoShowEventDlg() { Run(() => { }); }
        public void DoShowKeyDlg() { Run(() => { }); }
        public void DoShowPosAndSizeDlg() { Run(() => { }); }
        public void DoShowCustomDlg() { Run(() => { }); }
        public void ShowColorThemeDlg() { Run(() => { }); }

        // ---- files ----

        const string DiagramFilter = "Diagram (*.dgm)|*.dgm|All files (*.*)|*.*";
        const string TemplateFilter = "Template (*.dgt)|*.dgt|All files (*.*)|*.*";

        /// <summary>Shows a file dialog; a test's registered subclass may answer it instead.</summary>
        protected virtual DialogResult ShowFileDialog(FileDialog dialog) { return dialog.ShowDialog(this); }

        public void OnNewFile() { Run(Model.Reset); }
        public void ShowOpenFileDialog() { Run(() => Open(DiagramFilter)); }
        public void ShowTemplateOpenDialog() { Run(() => Open(TemplateFilter)); }
        public void ShowSaveFileDialog() { Run(() => SaveAs(DiagramFilter)); }
        public void ShowSaveTemplateDialog() { Run(() => SaveAs(TemplateFilter)); }

        void Open(string filter)
        {
            using (var dialog = new OpenFileDialog { Filter = filter })
            {
                if (ShowFileDialog(dialog) == DialogResult.OK) ReadFile(dialog.FileName);
            }
        }

        /// <summary>Replaces the document with the file's model.</summary>
        void ReadFile(string file)
        {
            string text = System.IO.File.ReadAllText(file);
            Model.Reset();
            Model.Load(text);
            Raise("DoReadData");
        }

        void SaveAs(string filter)
        {
            using (var dialog = new SaveFileDialog { Filter = filter })
            {
                if (ShowFileDialog(dialog) != DialogResult.OK) return;
                Model.SaveFile(dialog.FileName);
                Raise("DoWriteData");
            }
        }

        /// <summary>Saves the drawing, the whole canvas at 100%, as a PNG image.</summary>
        public void Export()
        {
            Run(() =>
            {
                using (var dialog = new SaveFileDialog { Filter = "PNG image (*.png)|*.png" })
                {
                    if (ShowFileDialog(dialog) == DialogResult.OK) SaveImage(dialog.FileName, System.Drawing.Imaging.ImageFormat.Png);
                }
            });
        }

        /// <summary>Draws the whole canvas at 100% on white and saves it in the format given.</summary>
        void SaveImage(string file, System.Drawing.Imaging.ImageFormat format)
        {
            using (var image = new Bitmap(Model.CanvasWidth, Model.CanvasHeight))
            using (Graphics g = Graphics.FromImage(image))
            {
                g.Clear(Color.White);
                Draw(g);
                image.Save(file, format);
            }
        }

        // ---- drawing and the mouse ----

        /// <summary>Each shape's bounds (or points) and caption, each link as a line, in model units.</summary>
        void Draw(Graphics g)
        {
            foreach (Item item in Model.Items)
            {
                if (item.Kind == "link")
                {
                    Item from = Model.Find(item.From), to = Model.Find(item.To);
                    if (from != null && to != null) g.DrawLine(Pens.Black, Model.PortPoint(from), Model.PortPoint(to));
                }
                else if (item.Kind == "ellipse") g.DrawEllipse(Pens.Black, item.Bounds);
                else if (item.Points.Count > 1) g.DrawLines(Pens.Black, item.Points.ToArray());
                else if (item.IsShape) g.DrawRectangle(Pens.Black, item.Bounds);
                if (item.IsShape && !string.IsNullOrEmpty(item.Caption)) g.DrawString(item.Caption, Font, Brushes.Black, item.Bounds.Location);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            GraphicsState state = e.Graphics.Save();
            e.Graphics.ScaleTransform(Zoom / 100f, Zoom / 100f);
            if (ShowGrid)
            {
                for (int x = 0; x <= Model.CanvasWidth; x += GridSize) e.Graphics.DrawLine(Pens.Gainsboro, x, 0, x, Model.CanvasHeight);
                for (int y = 0; y <= Model.CanvasHeight; y += GridSize) e.Graphics.DrawLine(Pens.Gainsboro, 0, y, Model.CanvasWidth, y);
            }
            Draw(e.Graphics);
            e.Graphics.Restore(state);
            e.Graphics.DrawString(LastCall, Font, Brushes.Gray, 2, ClientSize.Height - Font.Height - 2);
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            Raise("DoLButtonDblClk");
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            zoomRectStart = e.Location;
        }

        /// <summary>A right-click raises the context click of the shape or background under it; a drag in zoom-rectangle mode zooms.</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            var at = new Point(e.X * 100 / Zoom, e.Y * 100 / Zoom);
            if (e.Button == MouseButtons.Right && Model.Items.Any(i => i.IsShape && i.Bounds.Contains(at))) Raise("OnContextClickShape");
            else if (e.Button == MouseButtons.Right) Raise("OnContextClickBackground", at.X, at.Y);
            if (!zoomRectMode) return;
            zoomRectMode = false;
            float scale = 100f / Zoom;
            Rectangle drag = Rectangle.FromLTRB(Math.Min(zoomRectStart.X, e.X), Math.Min(zoomRectStart.Y, e.Y), Math.Max(zoomRectStart.X, e.X), Math.Max(zoomRectStart.Y, e.Y));
            Fit(new Rectangle((int)(drag.X * scale), (int)(drag.Y * scale), (int)(drag.Width * scale), (int)(drag.Height * scale)), true, true);
            Raise("DoZoomToRect");
            Invalidate();
        }
    }
}
