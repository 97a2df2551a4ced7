// Stand-in for the ComponentOne C1.Framework panels: elements that place their children
// (row, column, stack, dock, grid, scrollable).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
    /// <summary>A panel: an element whose job is to hold and place children.</summary>
    public class BasePanel : Element
    {
        public BasePanel() { }
        public BasePanel(Style style) : base(style) { }

        public virtual void AddChild(Element child) => Children.Add(child);

        /// <summary>Aligns the children [start, start+count) across <paramref name="bounds"/> as a group.</summary>
        public void AlignHorizontally(Rectangle bounds, Alignment alignment, int start, int count)
        {
            if (count <= 0 || start < 0 || start + count > Children.Count) return;
            int left = int.MaxValue, right = int.MinValue;
            for (int i = start; i < start + count; i++) { var c = Children[i]; if (c == null) continue; left = Math.Min(left, c.Left); right = Math.Max(right, c.Right); }
            if (left == int.MaxValue) return;
            int dx = bounds.X + StackPanel.Offset(alignment, bounds.Width - (right - left)) - left;
            if (dx == 0) return;
            for (int i = start; i < start + count; i++) { var c = Children[i]; if (c != null) c.Left += dx; }
        }

        /// <summary>Aligns the children [start, start+count) down <paramref name="bounds"/> as a group.</summary>
        public void AlignVertically(Rectangle bounds, Alignment alignment, int start, int count)
        {
            if (count <= 0 || start < 0 || start + count > Children.Count) return;
            int top = int.MaxValue, bottom = int.MinValue;
            for (int i = start; i < start + count; i++) { var c = Children[i]; if (c == null) continue; top = Math.Min(top, c.Top); bottom = Math.Max(bottom, c.Bottom); }
            if (top == int.MaxValue) return;
            int dy = bounds.Y + StackPanel.Offset(alignment, bounds.Height - (bottom - top)) - top;
            if (dy == 0) return;
            for (int i = start; i < start + count; i++) { var c = Children[i]; if (c != null) c.Top += dy; }
        }
    }

    /// <summary>Places its children one after another, across or down.</summary>
    public partial class StackPanel : BasePanel
    {
        public StackPanel() { }
        public StackPanel(Style style) : base(style) { }
        public StackPanel(Orientation orientation) { Orientation = orientation; }
        /// <summary>A stack with a style, vertical when <paramref name="vertical"/> is true.</summary>
        public StackPanel(Style style, bool vertical) : base(style) { Orientation = vertical ? Orientation.Vertical : Orientation.Horizontal; }

        public Orientation Orientation { get; set; } = Orientation.Horizontal;

        protected override Size MeasureContent(Graphics g)
        {
            int along = 0, across = 0, n = 0;
            var spacing = Style.ChildSpacing;
            bool horz = Orientation == Orientation.Horizontal;
            foreach (Element c in Children)
            {
                if (c == null || !c.Visible) continue;
                c.Layout(g);
                var m = c.Style.Margins;
                int cw = c.Width + m.Horizontal, ch = c.Height + m.Vertical;
                if (n++ > 0) along += horz ? spacing.Width : spacing.Height;
                along += horz ? cw : ch;
                across = Math.Max(across, horz ? ch : cw);
            }
            return horz ? new Size(along, across) : new Size(across, along);
        }

        protected override void LayoutChildren(Graphics g)
        {
            var cb = ContentBounds;
            var spacing = Style.ChildSpacing;
            bool horz = Orientation == Orientation.Horizontal;
            var s = Style;
            // the run of children is aligned inside the content box
            var need = MeasureRun();
            int pos = horz ? cb.X + Offset(s.HorizontalAlignment, cb.Width - need) : cb.Y + Offset(s.VerticalAlignment, cb.Height - need);
            foreach (Element c in Children)
            {
                if (c == null || !c.Visible) continue;
                var m = c.Style.Margins;
                if (horz)
                {
                    if (s.VerticalAlignment == Alignment.Spread && c.FixedSize.Height <= 0) c.Bounds = new Rectangle(c.Left, c.Top, c.Width, Math.Max(0, cb.Height - m.Vertical)); c.Rearrange(g);
                    int y = cb.Y + m.Top + Offset(s.VerticalAlignment, cb.Height - m.Vertical - c.Height);
                    c.Location = new Point(pos + m.Left, y);
                    pos += c.Width + m.Horizontal + spacing.Width;
                }
                else
                {
                    if (s.HorizontalAlignment == Alignment.Spread && c.FixedSize.Width <= 0) c.Bounds = new Rectangle(c.Left, c.Top, Math.Max(0, cb.Width - m.Horizontal), c.Height); c.Rearrange(g);
                    int x = cb.X + m.Left + Offset(s.HorizontalAlignment, cb.Width - m.Horizontal - c.Width);
                    c.Location = new Point(x, pos + m.Top);
                    pos += c.Height + m.Vertical + spacing.Height;
                }
            }
        }

        private int MeasureRun()
        {
            int run = 0, n = 0;
            bool horz = Orientation == Orientation.Horizontal;
            var spacing = Style.ChildSpacing;
            foreach (Element c in Children)
            {
                if (c == null || !c.Visible) continue;
                var m = c.Style.Margins;
                if (n++ > 0) run += horz ? spacing.Width : spacing.Height;
                run += horz ? c.Width + m.Horizontal : c.Height + m.Vertical;
            }
            return run;
        }

        internal static int Offset(Alignment a, int free)
        {
            if (free <= 0) return 0;
            switch (a)
            {
                case Alignment.Center: return free / 2;
                case Alignment.Far: return free;
                default: return 0;
            }
        }
    }

    /// <summary>A stack panel that places its children across.</summary>
    public class RowPanel : StackPanel
    {
        public RowPanel() : base(Orientation.Horizontal) { }
        public RowPanel(Style style) : base(style) { Orientation = Orientation.Horizontal; }
    }

    /// <summary>A stack panel that places its children down.</summary>
    public class ColumnPanel : StackPanel
    {
        public ColumnPanel() : base(Orientation.Vertical) { }
        public ColumnPanel(Style style) : base(style) { Orientation = Orientation.Vertical; }
    }

    /// <summary>Docks its children to its edges, the last Fill child taking the rest.</summary>
    public partial class DockPanel : BasePanel
    {
        private readonly Dictionary<Element, DockStyle> _docks = new Dictionary<Element, DockStyle>();

        public DockPanel() { }
        public DockPanel(Style style) : base(style) { }

        public void AddChild(Element child, DockStyle dock)
        {
            _docks[child] = dock;
            Children.Add(child);
        }

        public DockStyle GetDock(Element child) => _docks.TryGetValue(child, out var d) ? d : DockStyle.Fill;

        protected override Size MeasureContent(Graphics g)
        {
            // Side children (left, right) stand beside the filling one; top and bottom ones above and below.
            int sideW = 0, sideH = 0, stackW = 0, stackH = 0, fillW = 0, fillH = 0;
            foreach (Element c in Children)
            {
                if (c == null || !c.Visible) continue;
                c.Layout(g);
                var m = c.Style.Margins;
                int cw = c.Width + m.Horizontal, ch = c.Height + m.Vertical;
                switch (GetDock(c))
                {
                    case DockStyle.Left: case DockStyle.Right: sideW += cw; sideH = Math.Max(sideH, ch); break;
                    case DockStyle.Top: case DockStyle.Bottom: stackH += ch; stackW = Math.Max(stackW, cw); break;
                    default: fillW = Math.Max(fillW, cw); fillH = Math.Max(fillH, ch); break;
                }
            }
            return new Size(Math.Max(sideW + fillW, stackW), stackH + Math.Max(sideH, fillH));
        }

        protected override void LayoutChildren(Graphics g)
        {
            var r = ContentBounds;
            foreach (Element c in Children)
            {
                if (c == null || !c.Visible) continue;
                var m = c.Style.Margins;
                switch (GetDock(c))
                {
                    case DockStyle.Left:
                        c.Bounds = new Rectangle(r.X + m.Left, r.Y + m.Top, c.Width, Math.Max(0, r.Height - m.Vertical)); c.Rearrange(g);
                        r.X += c.Width + m.Horizontal; r.Width -= c.Width + m.Horizontal; break;
                    case DockStyle.Right:
                        c.Bounds = new Rectangle(r.Right - c.Width - m.Right, r.Y + m.Top, c.Width, Math.Max(0, r.Height - m.Vertical)); c.Rearrange(g);
                        r.Width -= c.Width + m.Horizontal; break;
                    case DockStyle.Top:
                        c.Bounds = new Rectangle(r.X + m.Left, r.Y + m.Top, Math.Max(0, r.Width - m.Horizontal), c.Height); c.Rearrange(g);
                        r.Y += c.Height + m.Vertical; r.Height -= c.Height + m.Vertical; break;
                    case DockStyle.Bottom:
                        c.Bounds = new Rectangle(r.X + m.Left, r.Bottom - c.Height - m.Bottom, Math.Max(0, r.Width - m.Horizontal), c.Height); c.Rearrange(g);
                        r.Height -= c.Height + m.Vertical; break;
                    default:
                        c.Bounds = new Rectangle(r.X + m.Left, r.Y + m.Top, Math.Max(0, r.Width - m.Horizontal), Math.Max(0, r.Height - m.Vertical)); c.Rearrange(g);
                        break;
                }
            }
        }
    }

    /// <summary>A row of a grid panel: its children are its cells, by column (null for an empty cell).</summary>
    public class GridRow : Element
    {
        public GridRow() { }
    }

    /// <summary>A column of a grid panel (a fixed Width, or automatic).</summary>
    public class GridColumn : Element
    {
        public GridColumn() { }
    }

    /// <summary>A cell of a grid panel: the element in it and how many rows/columns it spans.</summary>
    public class GridCell
    {
        private readonly GridPanel _grid;
        private readonly int _row, _col;

        internal GridCell(GridPanel grid, int row, int col) { _grid = grid; _row = row; _col = col; }

        public Element Element
        {
            get
            {
                var r = _grid.Rows[_row];
                return _col < r.Children.Count ? r.Children[_col] : null;
            }
            set
            {
                var r = _grid.Rows[_row];
                while (r.Children.Count <= _col) r.Children.Add(null);
                r.Children[_col] = value;
            }
        }

        public int RowSpan { get => _grid.GetSpan(_row, _col).Height; set => _grid.SetSpan(_row, _col, new Size(ColSpan, value)); }
        public int ColSpan { get => _grid.GetSpan(_row, _col).Width; set => _grid.SetSpan(_row, _col, new Size(value, RowSpan)); }
    }

    public class GridRowCollection : List<GridRow>
    {
        private readonly GridPanel _grid;
        internal GridRowCollection(GridPanel grid) { _grid = grid; }
        /// <summary>Adds a new row; returns its index.</summary>
        public int Add() { var r = new GridRow(); base.Add(r); _grid.Children.Add(r); return Count - 1; }
        /// <summary>The rows as a list (a copy).</summary>
        public static explicit operator System.Collections.ArrayList(GridRowCollection c) => new System.Collections.ArrayList(c);
    }

    public class GridColumnCollection : List<GridColumn>
    {
        /// <summary>Adds a new column; returns its index.</summary>
        public int Add() { var c = new GridColumn(); base.Add(c); return Count - 1; }
        /// <summary>The columns as a list (a copy).</summary>
        public static explicit operator System.Collections.ArrayList(GridColumnCollection c) => new System.Collections.ArrayList(c);
    }

    /// <summary>Places cell elements in rows and columns; a cell may span several.</summary>
    public class GridPanel : BasePanel
    {
        private readonly GridRowCollection _rows;
        private readonly GridColumnCollection _columns = new GridColumnCollection();
        private readonly Dictionary<Point, Size> _spans = new Dictionary<Point, Size>();
        private int[] _widths = new int[0], _heights = new int[0];

        public GridPanel() { _rows = new GridRowCollection(this); }
        public GridPanel(int rows, int columns) : this()
        {
            for (int i = 0; i < rows; i++) _rows.Add();
            for (int i = 0; i < columns; i++) _columns.Add();
        }

        public GridRowCollection Rows => _rows;
        public GridColumnCollection Columns => _columns;

        public GridCell this[int row, int column] => new GridCell(this, row, column);

        internal Size GetSpan(int row, int col) => _spans.TryGetValue(new Point(col, row), out var s) ? s : new Size(1, 1);
        internal void SetSpan(int row, int col, Size span) { _spans[new Point(col, row)] = span; SetDirty(true); }

        private int ColumnCount()
        {
            int n = _columns.Count;
            foreach (var r in _rows) n = Math.Max(n, r.Children.Count);
            return n;
        }

        private void Measure(Graphics g)
        {
            int nc = ColumnCount(), nr = _rows.Count;
            _widths = new int[nc];
            _heights = new int[nr];
            for (int c = 0; c < nc && c < _columns.Count; c++) if (_columns[c].FixedSize.Width > 0) _widths[c] = _columns[c].FixedSize.Width;
            for (int r = 0; r < nr; r++)
            {
                var row = _rows[r];
                if (row.FixedSize.Height > 0) _heights[r] = row.FixedSize.Height;
                for (int c = 0; c < row.Children.Count; c++)
                {
                    var e = row.Children[c];
                    if (e == null || !e.Visible) continue;
                    e.Layout(g);
                    var m = e.Style.Margins;
                    var span = GetSpan(r, c);
                    bool fixedCol = c < _columns.Count && _columns[c].FixedSize.Width > 0;
                    if (span.Width == 1 && !fixedCol) _widths[c] = Math.Max(_widths[c], e.Width + m.Horizontal);
                    if (span.Height == 1 && row.FixedSize.Height <= 0) _heights[r] = Math.Max(_heights[r], e.Height + m.Vertical);
                }
            }
            // spanning cells widen their last column/row when they need more room
            foreach (var kv in _spans)
            {
                int c = kv.Key.X, r = kv.Key.Y;
                if (r >= nr || c >= _rows[r].Children.Count) continue;
                var e = _rows[r].Children[c];
                if (e == null || !e.Visible) continue;
                int cs = Math.Min(kv.Value.Width, nc - c), rs = Math.Min(kv.Value.Height, nr - r);
                int w = 0; for (int i = c; i < c + cs; i++) w += _widths[i];
                int h = 0; for (int i = r; i < r + rs; i++) h += _heights[i];
                var m = e.Style.Margins;
                if (cs > 0 && e.Width + m.Horizontal > w) _widths[c + cs - 1] += e.Width + m.Horizontal - w;
                if (rs > 0 && e.Height + m.Vertical > h) _heights[r + rs - 1] += e.Height + m.Vertical - h;
            }
        }

        protected override Size MeasureContent(Graphics g)
        {
            Measure(g);
            int w = 0, h = 0;
            foreach (var x in _widths) w += x;
            for (int r = 0; r < _heights.Length; r++) if (_rows[r].Visible) h += _heights[r];
            return new Size(w, h);
        }

        protected override void LayoutChildren(Graphics g)
        {
            var cb = ContentBounds;
            int total = 0; foreach (var x in _widths) total += x;
            int y = cb.Y;
            for (int r = 0; r < _rows.Count; r++)
            {
                var row = _rows[r];
                if (!row.Visible) continue;
                int rh = r < _heights.Length ? _heights[r] : 0;
                row.Bounds = new Rectangle(cb.X, y, total, rh);
                int x = 0;
                for (int c = 0; c < row.Children.Count && c < _widths.Length; c++)
                {
                    var e = row.Children[c];
                    if (e != null && e.Visible)
                    {
                        var span = GetSpan(r, c);
                        int w = 0; for (int i = c; i < Math.Min(_widths.Length, c + span.Width); i++) w += _widths[i];
                        int h = 0; for (int i = r; i < Math.Min(_heights.Length, r + span.Height); i++) h += _heights[i];
                        var m = e.Style.Margins;
                        e.Bounds = new Rectangle(x + m.Left, m.Top, Math.Max(0, w - m.Horizontal), Math.Max(0, h - m.Vertical));
                        e.Rearrange(g);
                    }
                    x += _widths[c];
                }
                y += rh;
            }
        }
    }

    /// <summary>Shows a part of a content element that may be larger than the panel.</summary>
    public partial class ScrollablePanel : BasePanel
    {
        private Element _content;
        private Point _scroll;

        public ScrollablePanel() { }
        public ScrollablePanel(Style style) : base(style) { }


        public Element ContentElement
        {
            get => _content;
            set { if (_content != null) Children.Remove(_content); _content = value; if (value != null) Children.Add(value); }
        }

        public Point ScrollPosition
        {
            get => _scroll;
            set
            {
                int maxY = _content == null ? 0 : Math.Max(0, _content.Height - ContentBounds.Height);
                int maxX = _content == null ? 0 : Math.Max(0, _content.Width - ContentBounds.Width);
                _scroll = new Point(Math.Max(0, Math.Min(maxX, value.X)), Math.Max(0, Math.Min(maxY, value.Y)));
                if (_content != null) _content.Location = new Point(ContentBounds.X - _scroll.X, ContentBounds.Y - _scroll.Y);
                Invalidate();
            }
        }

        /// <summary>Scrolls so that a rectangle of the content is visible.</summary>
        public void ScrollIntoView(Rectangle r)
        {
            var view = Bounds;
            var p = ScrollPosition;
            if (r.Top < p.Y) p.Y = r.Top; else if (r.Bottom > p.Y + view.Height) p.Y = r.Bottom - view.Height;
            if (r.Left < p.X) p.X = r.Left; else if (r.Right > p.X + view.Width) p.X = r.Right - view.Width;
            ScrollPosition = p;
        }

        public void ScrollIntoView(Element e)
        {
            if (_content == null || e == null) return;
            var view = ContentBounds.Height;
            int top = e.Top, bottom = e.Bottom;
            if (top < _scroll.Y) ScrollPosition = new Point(_scroll.X, top);
            else if (bottom > _scroll.Y + view) ScrollPosition = new Point(_scroll.X, bottom - view);
        }

        protected override Size MeasureContent(Graphics g)
        {
            if (_content == null) return Size.Empty;
            _content.Layout(g);
            return new Size(AutoWidth || FixedSize.Width <= 0 ? _content.Width : 0, AutoHeight || FixedSize.Height <= 0 ? _content.Height : 0);
        }

        protected override void LayoutChildren(Graphics g)
        {
            if (_content != null) _content.Location = new Point(ContentBounds.X - _scroll.X, ContentBounds.Y - _scroll.Y);
        }

        public override void Render(Graphics g, Rectangle r)
        {
            if (!Visible) return;
            var state = g.Save();
            g.SetClip(r, System.Drawing.Drawing2D.CombineMode.Intersect);
            base.Render(g, r);
            g.Restore(state);
        }
    }
}
