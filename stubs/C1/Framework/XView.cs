// Stand-in for the ComponentOne C1.Framework XView: the WinForms control that shows a tree of
// elements, lays it out to its client area, paints it and passes mouse and keys to the elements.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Text;
using System.Windows.Forms;

namespace C1.Framework
{
    public partial class XView : Control, IHostedControl
    {
        private Element _element;
        private Element _hovered, _captured, _focused;
        private bool _layoutDirty = true;

        public XView()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.Selectable, true);
        }

        Control IHostedControl.HostControl => this;

        /// <summary>Called when the super tooltip of the view is replaced, to move event handlers from the old to the new one.</summary>
        protected virtual void ResubscribeTooltip(C1.Win.C1SuperTooltip.C1SuperTooltipBase oldTooltip, C1.Win.C1SuperTooltip.C1SuperTooltipBase newTooltip) { }

        public virtual BorderStyle BorderStyle { get; set; } = BorderStyle.None;
        public virtual ScrollBars ScrollBars { get; set; } = ScrollBars.None;
        /// <summary>True when the content follows the scroll thumb while it is dragged.</summary>
        public virtual bool ScrollTrack { get; set; } = true;
        /// <summary>The size of the scrollable content.</summary>
        public virtual Size ScrollSize { get; set; }
        /// <summary>The scroll offset of the content.</summary>
        public virtual Point ScrollPosition { get; set; }

        /// <summary>True when the mouse is over the view.</summary>
        protected virtual bool IsMouseInsideXView() => IsHandleCreated && ClientRectangle.Contains(PointToClient(Cursor.Position));
        public TextRenderingHint TextRenderingHint { get; set; } = TextRenderingHint.SystemDefault;

        /// <summary>The root element shown by this view.</summary>
        public Element Element
        {
            get => _element;
            set
            {
                if (_element != null) _element.HostControl = null;
                _element = value;
                if (_element != null) _element.HostControl = this;
                _hovered = _captured = _focused = null;
                PerformElementLayout();
            }
        }

        public Element HoveredElement => _hovered;
        public Element CapturedElement { get => _captured; set => _captured = value; }
        public Element FocusedElement
        {
            get => _focused;
            set
            {
                if (_focused == value) return;
                var old = _focused;
                _focused = value;
                old?.OnLostFocus(EventArgs.Empty);
                value?.OnGotFocus(EventArgs.Empty);
            }
        }

        /// <summary>Focuses the view and the given element (null: the view only).</summary>
        public void Focus(Element element)
        {
            Focus();
            FocusedElement = element;
        }

        /// <summary>Lays the root element out (at its own size, or the client size when it has none fixed).</summary>
        public void PerformElementLayout()
        {
            if (_element == null) return;
            // Before the window exists the layout is measured on a bitmap, so that no handle is created early.
            FitElement();
            using (var bmp = IsHandleCreated ? null : new Bitmap(1, 1))
            using (var g = bmp == null ? CreateGraphics() : Graphics.FromImage(bmp))
                _element.Layout(g);
            _layoutDirty = false;
            Invalidate();
        }

        /// <summary>The root element takes the client width and/or height, as AutoSizeElement asks.</summary>
        private void FitElement()
        {
            var size = ClientSize;
            if ((AutoSizeElement & AutoSizeElement.Width) != 0 && size.Width > 0) _element.Width = size.Width;
            if ((AutoSizeElement & AutoSizeElement.Height) != 0 && size.Height > 0) _element.Height = size.Height;
        }

        /// <summary>Bounds of an element in client coordinates.</summary>
        public Rectangle GetBounds(Element element) => element?.GetBoundsInHost() ?? Rectangle.Empty;

        /// <summary>Bounds of an element in client coordinates, optionally without border and padding.</summary>
        public Rectangle GetBounds(Element element, bool excludeBorder, bool excludePadding)
        {
            var r = GetBounds(element);
            if (element == null) return r;
            var s = element.Style;
            if (excludeBorder) r = s.Border.Shrink(r);
            if (excludePadding) r = s.Padding.Shrink(r);
            return r;
        }

        /// <summary>Updates the hot element to the one under the mouse.</summary>
        public void CheckHover()
        {
            var p = PointToClient(Cursor.Position);
            SetHovered(ClientRectangle.Contains(p) ? _element?.HitTest(p) : null);
        }

        private void SetHovered(Element e)
        {
            if (_hovered == e) return;
            var old = _hovered;
            _hovered?.SetHot(false);
            _hovered = e;
            _hovered?.SetHot(true);
            // The elements that hold the hovered one are hot too (a group while the pointer is on one of its items).
            for (var p = old?.Parent; p != null; p = p.Parent)
                if (!Holds(p, e)) p.IsHot = false;
            for (var p = e?.Parent; p != null; p = p.Parent) p.IsHot = true;
        }

        private static bool Holds(Element p, Element e)
        {
            for (; e != null; e = e.Parent)
                if (e == p) return true;
            return false;
        }

        protected override void OnSizeChanged(EventArgs e)
        {
            base.OnSizeChanged(e);
            _layoutDirty = true;
            Invalidate();
        }

        private readonly HashSet<Control> _hosted = new HashSet<Control>(), _hostedShown = new HashSet<Control>();

        /// <summary>A control that a host element placed on the view at its bounds.</summary>
        internal void HostedShown(Control c) { _hosted.Add(c); _hostedShown.Add(c); }

        /// <summary>True while the view lays out or paints: element changes then ask for no new paint.</summary>
        public bool InPaint { get; private set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (_element == null) return;
            InPaint = true;
            try
            {
                if (_layoutDirty || _element.IsDirty)
                {
                    FitElement();
                    _element.Layout(e.Graphics);
                    _layoutDirty = false;
                }
                e.Graphics.TextRenderingHint = TextRenderingHint;
                // An opaque view erases nothing itself: its back colour is painted under the elements.
                using (var back = new SolidBrush(BackColor))
                    e.Graphics.FillRectangle(back, ClientRectangle);
                _hostedShown.Clear();
                _element.Render(e.Graphics, _element.Bounds);
                // A hosted control whose element was not painted (another tab, a hidden group) is hidden with it.
                foreach (var c in _hosted)
                    if (!_hostedShown.Contains(c) && c.Visible) c.Visible = false;
            }
            finally
            {
                InPaint = false;
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (_element == null) return;
            if (_captured == null) SetHovered(_element.HitTest(e.Location));
            else _captured.SetHotIf(_element.HitTest(e.Location) == _captured);
            (_captured ?? _hovered)?.OnMouseMove(e);
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
            if (_captured == null) SetHovered(null);
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (_element == null) return;
            var hit = _element.HitTest(e.Location);
            SetHovered(hit);
            _captured = hit;
            if (hit != null && hit.Focusable) FocusedElement = hit;
            hit?.OnMouseDown(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            var target = _captured;
            _captured = null;
            target?.OnMouseUp(e);
            if (_element != null) SetHovered(_element.HitTest(e.Location));
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (!e.Handled) _focused?.OnKeyDown(e);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            if (!e.Handled) _focused?.OnKeyPress(e);
        }
    }
}
