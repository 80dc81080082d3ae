// Stand-in: the plain model behind DiagramControl, the stand-in for the native diagram ActiveX
// control that the wrappers host. It holds shapes, ports and links, the selection, the clipboard
// and the undo history, and saves them as a plain text file.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;

namespace DiagramStub
{
    /// <summary>A shape, a port (Owner is its shape, ScaleX/ScaleY its offsets) or a link (From/To are ports).</summary>
    public class Item
    {
        public int Id;
        public string Kind;
        public int Owner;
        public int From;
        public int To;
        public Rectangle Bounds;
        public double ScaleX;
        public double ScaleY;
        public int Angle;
        public bool FlipH;
        public bool FlipV;
        public string Caption = "";
        public List<Point> Points = new List<Point>();
        public SortedDictionary<string, string> Props = new SortedDictionary<string, string>();

        public bool IsShape { get { return Kind != "port" && Kind != "link"; } }

        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        public string Save()
        {
            return string.Join("\t", new[] {
                Id.ToString(Inv), Kind, Owner.ToString(Inv), From.ToString(Inv), To.ToString(Inv),
                Bounds.X.ToString(Inv), Bounds.Y.ToString(Inv), Bounds.Width.ToString(Inv), Bounds.Height.ToString(Inv),
                ScaleX.ToString("R", Inv), ScaleY.ToString("R", Inv), Angle.ToString(Inv), FlipH ? "1" : "0", FlipV ? "1" : "0",
                string.Join(";", Points.Select(p => p.X.ToString(Inv) + "," + p.Y.ToString(Inv))),
                string.Join("\u001f", Props.Select(p => Escape(p.Key) + "=" + Escape(p.Value))),
                Escape(Caption) });
        }

        public static Item Load(string line)
        {
            string[] f = line.Split('\t');
            var item = new Item
            {
                Id = int.Parse(f[0], Inv), Kind = f[1], Owner = int.Parse(f[2], Inv), From = int.Parse(f[3], Inv), To = int.Parse(f[4], Inv),
                Bounds = new Rectangle(int.Parse(f[5], Inv), int.Parse(f[6], Inv), int.Parse(f[7], Inv), int.Parse(f[8], Inv)),
                ScaleX = double.Parse(f[9], Inv), ScaleY = double.Parse(f[10], Inv), Angle = int.Parse(f[11], Inv),
                FlipH = f[12] == "1", FlipV = f[13] == "1", Caption = Unescape(f[16])
            };
            foreach (string p in f[14].Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                string[] xy = p.Split(',');
                item.Points.Add(new Point(int.Parse(xy[0], Inv), int.Parse(xy[1], Inv)));
            }
            foreach (string p in f[15].Split(new[] { '\u001f' }, StringSplitOptions.RemoveEmptyEntries))
            {
                int eq = p.IndexOf('=');
                item.Props[Unescape(p.Substring(0, eq))] = Unescape(p.Substring(eq + 1));
            }
            return item;
        }

        static string Escape(string s)
        {
            return (s ?? "").Replace("\\", "\\\\").Replace("\t", "\\t").Replace("\n", "\\n").Replace("\r", "\\r");
        }

        static string Unescape(string s)
        {
            var sb = new System.Text.StringBuilder();
            for (int i = 0; i < s.Length; i++)
            {
                if (s[i] != '\\' || i + 1 == s.Length) { sb.Append(s[i]); continue; }
                char c = s[++i];
                sb.Append(c == 't' ? '\t' : c == 'n' ? '\n' : c == 'r' ? '\r' : c);
            }
            return sb.ToString();
        }

        public Item Clone()
        {
            var copy = (Item)MemberwiseClone();
            copy.Points = new List<Point>(Points);
            copy.Props = new SortedDictionary<string, string>(Props);
            return copy;
        }
    }

    /// <summary>The document: items in z-order (last on top), the selection, the clipboard and undo/redo.</summary>
    public class DiagramModel
    {
        public List<Item> Items = new List<Item>();
        public List<int> Selection = new List<int>();
        public int NextId = 1;
        public int CanvasWidth = 1000;
        public int CanvasHeight = 800;
        readonly Stack<string> undo = new Stack<string>();
        readonly Stack<string> redo = new Stack<string>();
        List<Item> clipboard = new List<Item>();

        public Item Find(int id) { return Items.FirstOrDefault(i => i.Id == id); }

        public IEnumerable<Item> Selected { get { return Selection.Select(Find).Where(i => i != null); } }

        /// <summary>Records the state before a change, so that Undo can bring it back.</summary>
        public void Change()
        {
            undo.Push(Save());
            redo.Clear();
        }

        public bool Undo() { return Swap(undo, redo); }

        public bool Redo() { return Swap(redo, undo); }

        bool Swap(Stack<string> from, Stack<string> to)
        {
            if (from.Count == 0) return false;
            to.Push(Save());
            Load(from.Pop());
            return true;
        }

        public int Add(Item item)
        {
            item.Id = NextId++;
            Items.Add(item);
            if (item.IsShape) Selection = new List<int> { item.Id };
            return item.Id;
        }

        /// <summary>Where a port or link end lies: its offsets applied to its shape's bounds.</summary>
        public Point PortPoint(Item port)
        {
            Rectangle b = Find(port.Owner)?.Bounds ?? Rectangle.Empty;
            return new Point(b.X + (int)Math.Round(b.Width * port.ScaleX), b.Y + (int)Math.Round(b.Height * port.ScaleY));
        }

        /// <summary>The items removed with the given shapes: their members, their ports and the links on those ports.</summary>
        public HashSet<int> Closure(IEnumerable<int> shapes)
        {
            var ids = new HashSet<int>(shapes);
            bool grew = true;
            while (grew)
            {
                grew = false;
                foreach (Item i in Items)
                {
                    bool attached = ids.Contains(i.Owner) || ids.Contains(i.From) || ids.Contains(i.To);
                    if (attached && ids.Add(i.Id)) grew = true;
                }
            }
            return ids;
        }

        public void DeleteSelection()
        {
            HashSet<int> gone = Closure(Selection);
            Items.RemoveAll(i => gone.Contains(i.Id));
            Selection.Clear();
        }

        public void CopySelection()
        {
            HashSet<int> ids = Closure(Selection);
            clipboard = Items.Where(i => ids.Contains(i.Id)).Select(i => i.Clone()).ToList();
        }

        public bool CanPaste { get { return clipboard.Count > 0; } }

        /// <summary>Adds copies of the clipboard under new ids, 10 units down and right, and selects them.</summary>
        public void Paste()
        {
            var map = clipboard.ToDictionary(i => i.Id, i => NextId++);
            var pasted = new List<int>();
            foreach (Item source in clipboard)
            {
                Item copy = source.Clone();
                copy.Id = map[source.Id];
                int id;
                copy.Owner = map.TryGetValue(source.Owner, out id) ? id : source.Owner;
                copy.From = map.TryGetValue(source.From, out id) ? id : source.From;
                copy.To = map.TryGetValue(source.To, out id) ? id : source.To;
                copy.Bounds.Offset(10, 10);
                copy.Points = copy.Points.Select(p => new Point(p.X + 10, p.Y + 10)).ToList();
                Items.Add(copy);
                if (copy.IsShape && !map.ContainsKey(source.Owner)) pasted.Add(copy.Id);
            }
            Selection = pasted;
        }

        public void Clear()
        {
            Items.Clear();
            Selection.Clear();
            NextId = 1;
        }

        public void Reset()
        {
            Clear();
            undo.Clear();
            redo.Clear();
        }

        public static Rectangle Union(IEnumerable<Item> items)
        {
            return items.Select(i => i.Bounds).DefaultIfEmpty().Aggregate(Rectangle.Union);
        }

        /// <summary>Moves a shape, the points of a polyline and the members of a group with it.</summary>
        public void Move(Item item, int dx, int dy)
        {
            item.Bounds.Offset(dx, dy);
            item.Points = item.Points.Select(p => new Point(p.X + dx, p.Y + dy)).ToList();
            foreach (Item member in Items.Where(i => i.Owner == item.Id && i.IsShape).ToList()) Move(member, dx, dy);
        }

        public string Save()
        {
            var lines = new List<string> { "diagram " + CanvasWidth + " " + CanvasHeight + " " + NextId + " " + string.Join(",", Selection) };
            lines.AddRange(Items.Select(i => i.Save()));
            return string.Join("\n", lines);
        }

        public void Load(string text)
        {
            string[] lines = text.Replace("\r\n", "\n").Split('\n');
            string[] head = lines[0].Split(' ');
            if (head[0] != "diagram") throw new InvalidDataException("not a diagram file");
            CanvasWidth = int.Parse(head[1], CultureInfo.InvariantCulture);
            CanvasHeight = int.Parse(head[2], CultureInfo.InvariantCulture);
            NextId = int.Parse(head[3], CultureInfo.InvariantCulture);
            Selection = head.Length > 4 ? head[4].Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries).Select(int.Parse).ToList() : new List<int>();
            Items = lines.Skip(1).Where(l => l.Length > 0).Select(Item.Load).ToList();
        }

        public void LoadFile(string path) { Load(File.ReadAllText(path)); }

        public void SaveFile(string path) { File.WriteAllText(path, Save()); }
    }
}
