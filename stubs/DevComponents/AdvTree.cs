// Small stand-in for DevComponents AdvTree, written for this project: a tree of nodes shown in
// columns, where a cell may host a control (the project hosts ComboBoxes). Rows are painted;
// hosted controls are placed over their cells. Covers only the members the project calls.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevComponents.DotNetBar;

namespace DevComponents.AdvTree
{
    public delegate void CellEditEventHandler(object sender, CellEditEventArgs e);

    public class CellEditEventArgs : EventArgs
    {
        public CellEditEventArgs(Cell cell) { Cell = cell; }
        public Cell Cell { get; private set; }
    }

    public class ColumnWidth
    {
        internal event EventHandler Changed;
        private int _absolute = 100;
        public int Absolute { get { return _absolute; } set { _absolute = value; Changed?.Invoke(this, EventArgs.Empty); } }
    }

    [ToolboxItem(false)]
    public class ColumnHeader : Component
    {
        private bool _visible = true;
        private string _text = "";
        internal event EventHandler Changed;

        public ColumnHeader() { Width.Changed += (s, e) => Changed?.Invoke(this, e); }

        public string Name { get; set; }
        public string Text { get { return _text; } set { _text = value ?? ""; Changed?.Invoke(this, EventArgs.Empty); } }
        public ColumnWidth Width { get; } = new ColumnWidth();
        public bool Visible { get { return _visible; } set { _visible = value; Changed?.Invoke(this, EventArgs.Empty); } }
    }

    [ToolboxItem(false)]
    public class NodeConnector : Component
    {
        public Color LineColor { get; set; } = SystemColors.ControlText;
    }

    public class Cell
    {
        private string _text;
        private Control _hosted;

        public Cell() : this("") { }
        public Cell(string text) { _text = text ?? ""; }

        public Node Parent { get; internal set; }
        public string Text { get { return _text; } set { _text = value ?? ""; Parent?.Changed(); } }
        public Control HostedControl { get { return _hosted; } set { _hosted = value; Parent?.Changed(); } }
    }

    public class CellCollection : Collection<Cell>
    {
        private readonly Node _owner;
        internal CellCollection(Node owner) { _owner = owner; }

        protected override void InsertItem(int index, Cell item) { item.Parent = _owner; base.InsertItem(index, item); _owner.Changed(); }
        protected override void SetItem(int index, Cell item) { item.Parent = _owner; base.SetItem(index, item); _owner.Changed(); }
        protected override void RemoveItem(int index) { this[index].Parent = null; base.RemoveItem(index); _owner.Changed(); }
        protected override void ClearItems() { foreach (Cell c in this) c.Parent = null; base.ClearItems(); _owner.Changed(); }
    }

    public class NodeCollection : Collection<Node>
    {
        private readonly Node _ownerNode;
        private readonly AdvTree _ownerTree;
        internal NodeCollection(Node owner) { _ownerNode = owner; }
        internal NodeCollection(AdvTree owner) { _ownerTree = owner; }

        private AdvTree Tree { get { return _ownerTree ?? _ownerNode?.TreeControl; } }

        protected override void InsertItem(int index, Node item) { Attach(item); base.InsertItem(index, item); Tree?.ContentChanged(); }
        protected override void SetItem(int index, Node item) { Attach(item); base.SetItem(index, item); Tree?.ContentChanged(); }
        protected override void RemoveItem(int index)
        {
            AdvTree tree = Tree;
            Node n = this[index];
            base.RemoveItem(index);
            n.Parent = null; n.RootTree = null;
            tree?.NodeRemoved(n);
        }
        protected override void ClearItems()
        {
            AdvTree tree = Tree;
            var old = new List<Node>(this);
            base.ClearItems();
            foreach (Node n in old) { n.Parent = null; n.RootTree = null; tree?.NodeRemoved(n); }
        }

        private void Attach(Node item)
        {
            item.Parent = _ownerNode;
            item.RootTree = _ownerTree;
        }
    }

    public class Node
    {
        private Image _image;

        public Node() : this("") { }
        public Node(string text)
        {
            Cells = new CellCollection(this);
            Nodes = new NodeCollection(this);
            Cells.Add(new Cell(text));
        }

        public CellCollection Cells { get; private set; }
        public NodeCollection Nodes { get; private set; }
        public Node Parent { get; internal set; }
        internal AdvTree RootTree { get; set; }

        /// <summary>The tree the node belongs to, or null.</summary>
        public AdvTree TreeControl { get { return Parent != null ? Parent.TreeControl : RootTree; } }

        /// <summary>The node's text, which is its first cell.</summary>
        public string Text { get { return Cells.Count > 0 ? Cells[0].Text : ""; } set { if (Cells.Count > 0) Cells[0].Text = value; } }
        public Image Image { get { return _image; } set { _image = value; Changed(); } }

        public void Remove()
        {
            if (Parent != null) Parent.Nodes.Remove(this);
            else RootTree?.Nodes.Remove(this);
        }

        public void EnsureVisible() { TreeControl?.EnsureVisible(this); }

        /// <summary>Starts editing the node's text in place.</summary>
        public void BeginEdit() { TreeControl?.BeginEdit(this); }

        internal void Changed() { TreeControl?.ContentChanged(); }

        internal int Level { get { return Parent == null ? 0 : Parent.Level + 1; } }

        public override string ToString() { return Text; }
    }

    /// <summary>The tree control: a column header plus scrolling painted rows.</summary>
    public class AdvTree : Control, ISupportInitialize
    {
        private const int Indent = 18;
        private readonly HeaderBar _header;
        private readonly Canvas _canvas;
        private readonly Dictionary<Control, Node> _placed = new Dictionary<Control, Node>();
        private List<Node> _rows;
        private Node _selected;
        private TextBox _editor;
        private Node _editing;
        private bool _layoutPending;

        public event CellEditEventHandler AfterCellEditComplete;
        public event EventHandler SelectedIndexChanged;

        public AdvTree()
        {
            Nodes = new NodeCollection(this);
            Columns = new ItemCollection<DevComponents.AdvTree.ColumnHeader>();
            Columns.Changed += (s, e) => { foreach (var c in Columns) { c.Changed -= ColumnChanged; c.Changed += ColumnChanged; } ContentChanged(); };
            Styles = new ItemCollection<ElementStyle>();
            BackgroundStyle = new ElementStyle();
            _canvas = new Canvas(this) { Dock = DockStyle.Fill, AutoScroll = true };
            _header = new HeaderBar(this) { Dock = DockStyle.Top };
            Controls.Add(_canvas);
            Controls.Add(_header);
        }

        public NodeCollection Nodes { get; private set; }
        public ItemCollection<DevComponents.AdvTree.ColumnHeader> Columns { get; private set; }
        public ItemCollection<ElementStyle> Styles { get; private set; }
        public ElementStyle BackgroundStyle { get; private set; }
        public ElementStyle NodeStyle { get; set; }
        public NodeConnector NodesConnector { get; set; }
        public int NodeSpacing { get; set; }
        public string PathSeparator { get; set; } = "\\";

        public Node SelectedNode
        {
            get { return _selected; }
            set
            {
                if (_selected == value) return;
                _selected = value;
                _canvas.Invalidate();
                SelectedIndexChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        /// <summary>Position of the selected node among the shown rows, or -1.</summary>
        public int SelectedIndex { get { return _selected == null ? -1 : Rows.IndexOf(_selected); } }

        public void ExpandAll() { ContentChanged(); }

        public void BeginInit() { }
        public void EndInit() { ContentChanged(); }

        // ---- layout -------------------------------------------------------------------------

        private void ColumnChanged(object sender, EventArgs e) { ContentChanged(); }

        internal List<Node> Rows
        {
            get
            {
                if (_rows == null)
                {
                    _rows = new List<Node>();
                    AddRows(Nodes, _rows);
                }
                return _rows;
            }
        }

        private static void AddRows(IEnumerable<Node> nodes, List<Node> rows)
        {
            foreach (Node n in nodes) { rows.Add(n); AddRows(n.Nodes, rows); }
        }

        internal int RowHeight
        {
            get
            {
                int h = Font.Height + 6;
                foreach (Control c in _placed.Keys) h = Math.Max(h, c.Height + 2);
                return h + Math.Max(0, NodeSpacing) / 3;
            }
        }

        /// <summary>Left edge and width of each cell column (hidden columns get width 0).</summary>
        internal List<Rectangle> ColumnSpans(int height)
        {
            var spans = new List<Rectangle>();
            int x = 0;
            if (Columns.Count == 0) { spans.Add(new Rectangle(0, 0, Math.Max(100, _canvas.ClientSize.Width), height)); return spans; }
            foreach (var c in Columns)
            {
                int w = c.Visible ? c.Width.Absolute : 0;
                spans.Add(new Rectangle(x, 0, w, height));
                x += w;
            }
            return spans;
        }

        internal void ContentChanged()
        {
            _rows = null;
            _canvas.Invalidate();
            _header.Invalidate();
            if (_layoutPending) return;
            if (IsHandleCreated) { _layoutPending = true; BeginInvoke(new MethodInvoker(PlaceControls)); }
        }

        internal void NodeRemoved(Node n)
        {
            for (Node s = _selected; s != null; s = s.Parent)
                if (s == n) { SelectedNode = null; break; }
            if (_editing == n) EndEdit(false);
            ContentChanged();
        }

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); PlaceControls(); }

        /// <summary>Puts hosted controls over their cells and sets the scroll area.</summary>
        internal void PlaceControls()
        {
            _layoutPending = false;
            List<Node> rows = Rows;
            var wanted = new Dictionary<Control, Node>();
            foreach (Node n in rows)
                foreach (Cell c in n.Cells)
                    if (c.HostedControl != null) wanted[c.HostedControl] = n;
            foreach (Control old in new List<Control>(_placed.Keys))
                if (!wanted.ContainsKey(old)) { _canvas.Controls.Remove(old); old.Enter -= HostedEnter; _placed.Remove(old); }
            foreach (var pair in wanted)
            {
                if (!_placed.ContainsKey(pair.Key)) { pair.Key.Enter += HostedEnter; _canvas.Controls.Add(pair.Key); }
                _placed[pair.Key] = pair.Value;
            }
            int rowH = RowHeight;
            List<Rectangle> spans = ColumnSpans(rowH);
            Point scroll = _canvas.AutoScrollPosition;
            for (int r = 0; r < rows.Count; r++)
            {
                Node n = rows[r];
                for (int i = 0; i < n.Cells.Count; i++)
                {
                    Control hc = n.Cells[i].HostedControl;
                    if (hc == null) continue;
                    bool shown = i < spans.Count && spans[i].Width > 0;
                    hc.Visible = shown;
                    if (!shown) continue;
                    Rectangle s = spans[i];
                    hc.SetBounds(s.X + 1 + scroll.X, r * rowH + (rowH - hc.Height) / 2 + scroll.Y, Math.Max(10, s.Width - 2), hc.Height);
                }
            }
            int width = 0;
            foreach (Rectangle s in spans) width = Math.Max(width, s.Right);
            _canvas.AutoScrollMinSize = new Size(width, rows.Count * rowH);
            _canvas.Invalidate();
        }

        private void HostedEnter(object sender, EventArgs e)
        {
            Node n;
            if (_placed.TryGetValue((Control)sender, out n)) SelectedNode = n;
        }

        internal void EnsureVisible(Node node)
        {
            int index = Rows.IndexOf(node);
            if (index < 0) return;
            PlaceControls();
            int rowH = RowHeight, top = index * rowH, viewTop = -_canvas.AutoScrollPosition.Y;
            if (top < viewTop || top + rowH > viewTop + _canvas.ClientSize.Height)
                _canvas.AutoScrollPosition = new Point(-_canvas.AutoScrollPosition.X, Math.Max(0, top - rowH));
        }

        // ---- in-place editing of the node text -----------------------------------------------

        internal void BeginEdit(Node node)
        {
            EndEdit(false);
            int index = Rows.IndexOf(node);
            if (index < 0) return;
            PlaceControls();
            int rowH = RowHeight;
            Rectangle span = ColumnSpans(rowH)[0];
            int indent = node.Level * Indent + 20;
            Point scroll = _canvas.AutoScrollPosition;
            _editing = node;
            _editor = new TextBox { Text = node.Text, BorderStyle = BorderStyle.FixedSingle };
            _editor.SetBounds(span.X + indent + scroll.X, index * rowH + scroll.Y + (rowH - _editor.Height) / 2, Math.Max(40, span.Width - indent - 2), _editor.Height);
            _editor.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Enter) { e.SuppressKeyPress = true; EndEdit(true); }
                else if (e.KeyCode == Keys.Escape) { e.SuppressKeyPress = true; EndEdit(false); }
            };
            _editor.Leave += (s, e) => EndEdit(true);
            _canvas.Controls.Add(_editor);
            _editor.Focus();
            _editor.SelectAll();
        }

        private void EndEdit(bool commit)
        {
            if (_editor == null) return;
            TextBox editor = _editor;
            Node node = _editing;
            _editor = null; _editing = null;
            string text = editor.Text;
            _canvas.Controls.Remove(editor);
            editor.Dispose();
            if (!commit || node == null) return;
            node.Text = text;
            AfterCellEditComplete?.Invoke(this, new CellEditEventArgs(node.Cells[0]));
        }

        /// <summary>Commits the edit in progress, if any (as pressing Enter would).</summary>
        internal void CommitEdit() { EndEdit(true); }
        internal TextBox Editor { get { return _editor; } }

        // ---- painting --------------------------------------------------------------------------

        internal void PaintRows(Graphics g, Rectangle clip)
        {
            List<Node> rows = Rows;
            int rowH = RowHeight;
            List<Rectangle> spans = ColumnSpans(rowH);
            Point scroll = _canvas.AutoScrollPosition;
            int first = Math.Max(0, (clip.Top - scroll.Y) / rowH), last = Math.Min(rows.Count - 1, (clip.Bottom - scroll.Y) / rowH);
            Color textColor = NodeStyle != null && !NodeStyle.TextColor.IsEmpty ? NodeStyle.TextColor : ForeColor;
            Color lineColor = NodesConnector != null ? NodesConnector.LineColor : SystemColors.ControlDark;
            for (int r = first; r <= last; r++)
            {
                Node n = rows[r];
                int y = r * rowH + scroll.Y;
                bool selected = n == _selected;
                if (selected) g.FillRectangle(SystemBrushes.Highlight, new Rectangle(0, y, Math.Max(_canvas.ClientSize.Width, _canvas.AutoScrollMinSize.Width), rowH));
                Color fore = selected ? SystemColors.HighlightText : textColor;
                for (int i = 0; i < n.Cells.Count && i < spans.Count; i++)
                {
                    Rectangle s = spans[i];
                    if (s.Width <= 0 || n.Cells[i].HostedControl != null) continue;
                    var cell = new Rectangle(s.X + scroll.X + 2, y, s.Width - 4, rowH);
                    if (i == 0)
                    {
                        int indent = n.Level * Indent;
                        if (n.Level > 0)
                            using (var pen = new Pen(lineColor) { DashStyle = System.Drawing.Drawing2D.DashStyle.Dot })
                                g.DrawLine(pen, cell.X + indent - Indent / 2, y + rowH / 2, cell.X + indent - 2, y + rowH / 2);
                        cell.X += indent; cell.Width -= indent;
                        if (n.Image != null) g.DrawImage(n.Image, new Rectangle(cell.X, y + (rowH - 16) / 2, 16, 16));
                        cell.X += 20; cell.Width -= 20;
                    }
                    if (cell.Width > 0)
                        TextRenderer.DrawText(g, n.Cells[i].Text, Font, cell, fore, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
                }
            }
        }

        internal void PaintHeader(Graphics g, Rectangle bounds)
        {
            g.FillRectangle(SystemBrushes.Control, bounds);
            int scrollX = _canvas.AutoScrollPosition.X;
            List<Rectangle> spans = ColumnSpans(bounds.Height);
            for (int i = 0; i < Columns.Count && i < spans.Count; i++)
            {
                Rectangle s = spans[i];
                if (s.Width <= 0) continue;
                var r = new Rectangle(s.X + scrollX, 0, s.Width, bounds.Height);
                TextRenderer.DrawText(g, Columns[i].Text, Font, new Rectangle(r.X + 4, 0, r.Width - 6, r.Height), SystemColors.ControlText,
                    TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                g.DrawLine(SystemPens.ControlDark, r.Right - 1, 2, r.Right - 1, r.Height - 3);
            }
            g.DrawLine(SystemPens.ControlDark, 0, bounds.Height - 1, bounds.Width, bounds.Height - 1);
        }

        internal void RowClicked(Point p)
        {
            int r = (p.Y - _canvas.AutoScrollPosition.Y) / RowHeight;
            SelectedNode = r >= 0 && r < Rows.Count ? Rows[r] : null;
        }

        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); _header.Height = Font.Height + 8; ContentChanged(); }
        protected override void OnBackColorChanged(EventArgs e) { base.OnBackColorChanged(e); _canvas.BackColor = BackColor; }

        private sealed class Canvas : Panel
        {
            private readonly AdvTree _tree;
            public Canvas(AdvTree tree)
            {
                _tree = tree;
                SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.Selectable, true);
            }
            protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); _tree.PaintRows(e.Graphics, e.ClipRectangle); }
            protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); Focus(); _tree.RowClicked(e.Location); }
            protected override void OnScroll(ScrollEventArgs se) { base.OnScroll(se); Invalidate(); _tree._header.Invalidate(); }
        }

        private sealed class HeaderBar : Control
        {
            private readonly AdvTree _tree;
            public HeaderBar(AdvTree tree)
            {
                _tree = tree;
                Height = 22;
                SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
            }
            protected override void OnPaint(PaintEventArgs e) { _tree.PaintHeader(e.Graphics, ClientRectangle); }
        }
    }
}
