// Stand-in for the ComponentOne C1.Framework element engine: a light-weight tree of visual
// elements (no window each) that an XView control lays out, paints and feeds with mouse input.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
    /// <summary>A control that hosts elements (XView, or another control that answers for them).</summary>
    public interface IHostedControl
    {
        Control HostControl { get; }
    }

    /// <summary>A visual element: a box with a style, a place and children.</summary>
    public partial class Element
    {
        private Style _style;
        private ElementList _children;
        protected Rectangle _bounds;
        private Size _fixedSize;
        private bool _dirty = true;
        private ElementFlags _flags = ElementFlags.Visible | ElementFlags.IsEnabled;
        private Control _hostControl;

        public Element() { }
        public Element(Style style) { _style = style; }

        /// <summary>The style of the element; created on first use.</summary>
        public virtual Style Style
        {
            get => _style ?? (_style = new Style());
            set { _style = value; SetDirty(true); }
        }

        public Element Parent { get; internal set; }
        public object Tag { get; set; }
        /// <summary>The tooltip text of the element.</summary>
        public string ToolTipText { get; set; } = string.Empty;
        public string Name { get; set; }

        public ElementList Children => _children ?? (_children = new ElementList(this));
        public bool HasChildren => _children != null && _children.Count > 0;

        public bool Visible
        {
            get => (_flags & ElementFlags.Visible) != 0;
            set { if (Visible != value) { SetFlags(ElementFlags.Visible, value); SetDirty(true); OnVisibleChanged(); } }
        }
        public bool Enabled
        {
            get => (_flags & ElementFlags.IsEnabled) != 0 && (Parent == null || Parent.Enabled);
            set { if (((_flags & ElementFlags.IsEnabled) != 0) != value) { SetFlags(ElementFlags.IsEnabled, value); Invalidate(); } }
        }
        public bool HitTestable { get => GetFlags(ElementFlags.AcceptsMouse); set => SetFlags(ElementFlags.AcceptsMouse, value, false); }
        public bool Focusable { get => GetFlags(ElementFlags.Focusable); set => SetFlags(ElementFlags.Focusable, value, false); }
        public bool ShowFocusRectangle { get; set; } = true;
        private bool? _rtl;
        /// <summary>Right-to-left layout: set on the element, else the host control's.</summary>
        public bool RightToLeft
        {
            get => _rtl ?? (HostControl != null && HostControl.RightToLeft == System.Windows.Forms.RightToLeft.Yes);
            set { if (RightToLeft != value) { _rtl = value; SetDirty(true); OnRightToLeftChanged(); } }
        }

        /// <summary>State and behaviour flags of an element.</summary>
        [Flags]
        public enum ElementFlags
        {
            None = 0,
            AcceptsMouse = 1 << 0,
            Focusable = 1 << 1,
            // bits 2, 3, 10 and 11 are left to derived elements for their own states
            Visible = 1 << 4,
            IsEnabled = 1 << 5,
            Pressed = 1 << 6,
            IsPressed = Pressed,
            Dirty = 1 << 7,
            Measure = 1 << 8,
            Hot = 1 << 9,
            IsHot = Hot,
            FixedWidth = 1 << 12,
            Hidden = 1 << 13,
            HotChanged = 1 << 14,
            PressedChanged = 1 << 15,
            HotTracking = 1 << 16,
            LeftAligned = 1 << 17,
            QatEnabled = 1 << 18,
            ResetChildrenInvalid = 1 << 19,
            SizeToContent = 1 << 20,
            TopParent = 1 << 21,
            ExcludePanelEvent = 1 << 22,
        }

        /// <summary>The current state flags.</summary>
        public ElementFlags Flags => _flags;

        public bool GetFlags(ElementFlags flags) => (_flags & flags) == flags;

        /// <summary>Sets or clears flags; a change raises OnStateChanged when <paramref name="notify"/>.</summary>
        public void SetFlags(ElementFlags flags, bool val, bool notify = true)
        {
            var old = _flags;
            _flags = val ? _flags | flags : _flags & ~flags;
            if (old != _flags && notify) OnStateChanged(old);
        }

        /// <summary>Called after the state flags changed; <paramref name="oldFlags"/> are the flags before.</summary>
        protected internal virtual void OnStateChanged(ElementFlags oldFlags) => Invalidate();

        public virtual bool IsEnabled => Enabled;

        public bool IsHot { get => GetFlags(ElementFlags.Hot); set => SetFlags(ElementFlags.Hot, value); }
        public bool IsPressed { get => GetFlags(ElementFlags.Pressed); set => SetFlags(ElementFlags.Pressed, value); }
        public bool IsDirty => _dirty;

        /// <summary>The control that shows this element (its own, or the nearest parent's).</summary>
        public Control HostControl
        {
            get => _hostControl ?? Parent?.HostControl;
            set => _hostControl = value;
        }

        public Rectangle Bounds { get => _bounds; set { _bounds = value; } }
        public Point Location { get => _bounds.Location; set => _bounds.Location = value; }
        public int Left { get => _bounds.X; set => _bounds.X = value; }
        public int Top { get => _bounds.Y; set => _bounds.Y = value; }
        public int Right => _bounds.Right;
        public int Bottom => _bounds.Bottom;
        public int Width { get => _bounds.Width; set { _bounds.Width = value; _fixedSize.Width = value; } }
        public int Height { get => _bounds.Height; set { _bounds.Height = value; _fixedSize.Height = value; } }

        /// <summary>The size of the element. Setting it fixes the size for later layouts.</summary>
        public Size Size
        {
            get => _bounds.Size;
            set { _fixedSize = value; _bounds.Size = value; SetDirty(true); }
        }
        public Size FixedSize => _fixedSize;

        /// <summary>Bounds less border and padding.</summary>
        public Rectangle ContentBounds
        {
            get
            {
                var s = Style;
                var r = new Rectangle(Point.Empty, _bounds.Size);
                r = s.Border.Shrink(r);
                return s.Padding.Shrink(r);
            }
        }

        /// <summary>Bounds relative to the host control.</summary>
        public Rectangle GetBoundsInHost()
        {
            var r = _bounds;
            for (var p = Parent; p != null; p = p.Parent) r.Offset(p._bounds.Location);
            return r;
        }

        public Point PointToClient(Point hostPoint)
        {
            var r = GetBoundsInHost();
            return new Point(hostPoint.X - r.X, hostPoint.Y - r.Y);
        }

        /// <summary>Marks the element (and its parents when <paramref name="parents"/>) for a new layout.</summary>
        public void SetDirty() => SetDirty(true);

        /// <summary>Lays the element out with a graphics of its host (or the screen).</summary>
        public virtual void Layout()
        {
            var host = HostControl;
            using (var g = host != null && host.IsHandleCreated ? host.CreateGraphics() : Graphics.FromHwnd(IntPtr.Zero))
                Layout(g);
            Invalidate();
        }

        protected internal virtual void OnClick() => OnClick(EventArgs.Empty);

        /// <summary>Marks the element (and optionally its parents) for layout; repaints only when asked.</summary>
        public virtual void SetDirty(bool parents, bool invalidate)
        {
            _dirty = true;
            if (parents && Parent != null) Parent.SetDirty(true, false);
            if (invalidate) Invalidate();
        }

        public virtual void SetDirty(bool parents)
        {
            _dirty = true;
            if (parents && Parent != null) Parent.SetDirty(true);
            Invalidate();
        }

        /// <summary>Asks the host to repaint this element.</summary>
        public virtual void Invalidate()
        {
            var host = HostControl;
            if (host is XView v && v.InPaint) return;
            if (host != null && !host.IsDisposed) host.Invalidate();
        }

        public void Focus()
        {
            if (HostControl is XView v) v.FocusedElement = this;
        }

        public bool Focused => HostControl is XView v && v.FocusedElement == this;

        // ---- layout ----

        /// <summary>Measures the element and arranges its children.</summary>
        public virtual void Layout(Graphics g)
        {
            var s = Style;
            Size content = MeasureContent(g);
            int w = _fixedSize.Width > 0 ? _fixedSize.Width : content.Width + s.Padding.Horizontal + s.Border.Horizontal;
            int h = _fixedSize.Height > 0 ? _fixedSize.Height : content.Height + s.Padding.Vertical + s.Border.Vertical;
            _bounds.Size = new Size(w, h);
            LayoutChildren(g);
            AlignChildren(g);
            _dirty = false;
        }

        /// <summary>The size the content needs (children by default: the box around them).</summary>
        protected virtual Size MeasureContent(Graphics g)
        {
            Size size = Size.Empty;
            if (_children == null) return size;
            foreach (Element c in _children)
            {
                if (c == null || !c.Visible) continue;
                c.Layout(g);
                var m = c.Style.Margins;
                size.Width = Math.Max(size.Width, c.Width + m.Horizontal);
                size.Height = Math.Max(size.Height, c.Height + m.Vertical);
            }
            return size;
        }

        /// <summary>Places the children inside the content box.</summary>
        protected virtual void LayoutChildren(Graphics g)
        {
            if (_children == null) return;
            var cb = ContentBounds;
            foreach (Element c in _children)
            {
                if (c == null || !c.Visible) continue;
                var m = c.Style.Margins;
                c.Location = new Point(cb.X + m.Left, cb.Y + m.Top);
            }
        }

        /// <summary>Aligns the placed children (nothing by default).</summary>
        protected virtual void AlignChildren(Graphics g) { }

        // ---- painting ----

        /// <summary>Paints the element into <paramref name="r"/> (its bounds in the coordinates of <paramref name="g"/>).</summary>
        public virtual void Render(Graphics g, Rectangle r)
        {
            if (!Visible || r.Width <= 0 || r.Height <= 0) return;
            var style = RenderStyle;
            RenderBackground(g, style, r);
            var cb = ContentBounds;
            cb.Offset(r.Location);
            RenderContent(g, cb);
            RenderChildren(g, r);
        }

        /// <summary>Paints the children of an element painted into <paramref name="r"/>.</summary>
        public virtual void RenderChildren(Graphics g, Rectangle r)
        {
            if (_children != null)
                foreach (Element c in _children)
                    if (c != null) c.Render(g, new Rectangle(r.X + c.Left, r.Y + c.Top, c.Width, c.Height));
        }

        /// <summary>The style the element is painted with now.</summary>
        public Style RenderStyle => GetRenderStyle();

        public bool IsVisible
        {
            get { for (var e = this; e != null; e = e.Parent) if (!e.Visible) return false; return true; }
        }

        public bool AutoSize { get; set; } = true;

        /// <summary>True when the width follows the content (setting true drops a fixed width).</summary>
        public bool AutoWidth
        {
            get => _fixedSize.Width <= 0;
            set { if (value) { _fixedSize.Width = 0; SetDirty(true); } else _fixedSize.Width = Math.Max(1, _bounds.Width); }
        }

        /// <summary>True when the height follows the content (setting true drops a fixed height).</summary>
        public bool AutoHeight
        {
            get => _fixedSize.Height <= 0;
            set { if (value) { _fixedSize.Height = 0; SetDirty(true); } else _fixedSize.Height = Math.Max(1, _bounds.Height); }
        }

        /// <summary>The nearest parent of the given type, or null.</summary>
        public Element GetParentOfType(Type type)
        {
            for (var p = Parent; p != null; p = p.Parent) if (type.IsInstanceOfType(p)) return p;
            return null;
        }

        public void SetSize(Size size) => Size = size;

        /// <summary>Re-places the children after the element's size was set by its parent.</summary>
        internal void Rearrange(Graphics g) { LayoutChildren(g); AlignChildren(g); }

        public virtual void OnGotFocus(EventArgs e) => Invalidate();
        public virtual void OnLostFocus(EventArgs e) => Invalidate();
        public virtual void OnDoubleClick(EventArgs e) { }

        /// <summary>The style used to paint now: state variants applied, then UpdateStyle of the parents.</summary>
        protected internal virtual Style GetRenderStyle()
        {
            var s = Style;
            var name = s.Name;
            var theme = s.Theme;
            if (!Enabled && s.Disabled != null) s = s.Disabled;
            else if (IsPressed && IsHot && s.HotPressed != null) s = s.HotPressed;
            else if (IsPressed && s.Pressed != null) s = s.Pressed;
            else if (IsHot && s.Hot != null) s = s.Hot;
            // A completed (frozen) style paints with its dynamic part (the theme's brushes).
            var b = s.Dynamic ?? s;
            // A named style of a styler is handed, with the styler as its owner, to the parents' UpdateStyle.
            if (name != null && theme != null)
            {
                var ds = new DynamicStyle(name, theme) { BaseStyle = b };
                for (var p = Parent; p != null; p = p.Parent)
                    if (p.UpdateStyle(ds, this)) break;
                return ds;
            }
            return b;
        }

        /// <summary>Lets a parent adjust the style of a descendant before it is drawn.</summary>
        protected virtual bool UpdateStyle(DynamicStyle style, Element element) => false;

        protected virtual void RenderBackground(Graphics g, Style style, Rectangle box)
        {
            var brush = style.GetBackBrush(box);
            if (brush != null) g.FillRectangle(brush, box);
            if (style.BackImage != null) g.DrawImage(style.BackImage, box);
            var b = style.Border;
            if (!b.IsEmpty)
            {
                Brush bb = style.BorderBrush ?? (style.BorderColor.IsEmpty || style.BorderColor.A == 0 ? null : new SolidBrush(style.BorderColor));
                if (bb != null)
                {
                    g.FillRectangle(bb, 0, 0, box.Width, b.Top);
                    g.FillRectangle(bb, 0, box.Height - b.Bottom, box.Width, b.Bottom);
                    g.FillRectangle(bb, 0, 0, b.Left, box.Height);
                    g.FillRectangle(bb, box.Width - b.Right, 0, b.Right, box.Height);
                }
            }
        }

        /// <summary>Paints what is inside the border and padding (nothing for a plain element).</summary>
        public virtual void RenderContent(Graphics g, Rectangle content) { }
        /// <summary>Draws content (text, for text elements) with a given style.</summary>
        public virtual void RenderContent(Style style, Graphics g, string text, Rectangle content) { }

        // ---- input ----

        /// <summary>The deepest visible, hit-testable element at <paramref name="p"/> (parent coordinates).</summary>
        public virtual Element HitTest(Point p)
        {
            if (!Visible || !_bounds.Contains(p)) return null;
            if (_children != null)
            {
                var local = new Point(p.X - _bounds.X, p.Y - _bounds.Y);
                for (int i = _children.Count - 1; i >= 0; i--)
                {
                    var hit = _children[i]?.HitTest(local);
                    if (hit != null) return hit;
                }
            }
            return HitTestable ? this : null;
        }

        public virtual void OnMouseEnter(EventArgs e) { IsHot = true; Invalidate(); }
        public virtual void OnMouseLeave(EventArgs e) { IsHot = false; Invalidate(); }
        public virtual void OnMouseMove(MouseEventArgs e) { }
        public virtual void OnMouseDown(MouseEventArgs e) { if (e.Button == MouseButtons.Left) { IsPressed = true; Invalidate(); } }
        public virtual void OnMouseUp(MouseEventArgs e)
        {
            bool wasPressed = IsPressed;
            IsPressed = false;
            Invalidate();
            if (wasPressed && e.Button == MouseButtons.Left && IsHot && Enabled) OnClick();
        }
        public virtual void OnClick(EventArgs e) { }
        public virtual void OnKeyDown(KeyEventArgs e) { }
        public virtual void OnKeyPress(KeyPressEventArgs e) { }
        public virtual void OnMouseLostCapture(MouseEventArgs e) { IsPressed = false; }
        public virtual void OnMouseEnterHover(EventArgs e) { }
        public virtual void OnMouseLeaveHover(EventArgs e) { }
        /// <summary>The wheel turned over the element; true when it used it.</summary>
        public virtual bool OnMouseWheel(MouseEventArgs e) => false;
        /// <summary>True when the element handles <paramref name="keyData"/> itself (arrows, Tab...).</summary>
        public virtual bool IsInputKey(Keys keyData) => false;
        protected virtual void OnVisibleChanged() { }
        protected virtual void OnRightToLeftChanged() { }

        /// <summary>Re-reads the element's style from its source (nothing for a plain element).</summary>
        public virtual void ApplyStyle() { }

        internal void SetHotIf(bool hot) { if (IsHot != hot) SetHot(hot); }
        internal void SetHot(bool hot) { if (hot) OnMouseEnter(EventArgs.Empty); else OnMouseLeave(EventArgs.Empty); }
    }

    /// <summary>The children of an element (an ArrayList: callers add through either face).</summary>
    public class ElementList : ArrayList, IEnumerable<Element>
    {
        private readonly Element _owner;

        public ElementList() { }
        public ElementList(Element owner) { _owner = owner; }

        public Element Owner => _owner;
        public new Element this[int index]
        {
            get => (Element)base[index];
            set { Detach(base[index] as Element); base[index] = value; Attach(value); }
        }

        private void Attach(Element e) { if (e != null && _owner != null) { e.Parent = _owner; _owner.SetDirty(true); } }
        private void Detach(Element e) { if (e != null && _owner != null && e.Parent == _owner) { e.Parent = null; _owner.SetDirty(true); } }

        public override int Add(object value) { int i = base.Add(value); Attach(value as Element); return i; }
        public override void AddRange(ICollection c) { foreach (var e in c) Add(e); }
        public override void Insert(int index, object value) { base.Insert(index, value); Attach(value as Element); }
        public override void Remove(object obj) { int i = IndexOf(obj); if (i >= 0) RemoveAt(i); }
        public override void RemoveAt(int index) { var e = base[index] as Element; base.RemoveAt(index); Detach(e); }
        public override void Clear() { foreach (var e in ToArray()) Detach(e as Element); base.Clear(); }
        IEnumerator<Element> IEnumerable<Element>.GetEnumerator() { foreach (var e in (ArrayList)this) yield return (Element)e; }
    }
}
