// Stand-in for the ComponentOne C1.Framework Style/DynamicStyle: the look of an element
// (colours, border, padding, margins, font, alignment) and its state variants.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Text;

namespace C1.Framework
{
    /// <summary>Supplies a brush for a rectangle (gradients and the like).</summary>
    public partial interface IBrushProvider
    {
        Brush GetBrush(Rectangle bounds);
    }

    /// <summary>The look of an element. Unset values fall back to the base style, if any.</summary>
    public partial class Style
    {
        private Font _font;
        private Color _foreColor = Color.Empty, _backColor = Color.Empty, _backColor2 = Color.Empty, _borderColor = Color.Empty;
        private Thickness? _border, _padding, _margins;
        private Alignment? _hAlign, _vAlign;
        private HotkeyPrefix? _hotkeyPrefix;
        private Size? _childSpacing;

        public Style() { }
        public Style(Style baseStyle) { BaseStyle = baseStyle; }
        /// <summary>A style owned by an element (the owner is handed to its parents' UpdateStyle).</summary>
        public Style(Element owner) { Owner = owner; }

        public Element Owner { get; set; }
        public bool RightToLeft { get; set; }
        /// <summary>Which edges of the border are drawn.</summary>
        public System.Windows.Forms.Border3DSide BorderEdges { get; set; } = System.Windows.Forms.Border3DSide.All;

        public Style BaseStyle { get; set; }
        public string Name { get; set; }

        public Font Font { get => _font ?? BaseStyle?.Font; set => _font = value; }
        public Color ForeColor { get => !_foreColor.IsEmpty ? _foreColor : (BaseStyle?.ForeColor ?? Color.Empty); set => _foreColor = value; }
        public Color BackColor { get => !_backColor.IsEmpty ? _backColor : (BaseStyle?.BackColor ?? Color.Empty); set => _backColor = value; }
        public Color BackColor2 { get => !_backColor2.IsEmpty ? _backColor2 : (BaseStyle?.BackColor2 ?? Color.Empty); set => _backColor2 = value; }
        public Color BorderColor { get => !_borderColor.IsEmpty ? _borderColor : (BaseStyle?.BorderColor ?? Color.Empty); set => _borderColor = value; }
        public Thickness Border { get => _border ?? BaseStyle?.Border ?? Thickness.Empty; set => _border = value; }
        public Thickness Padding { get => _padding ?? BaseStyle?.Padding ?? Thickness.Empty; set => _padding = value; }
        public Thickness Margins { get => _margins ?? BaseStyle?.Margins ?? Thickness.Empty; set => _margins = value; }
        public Corners Corners { get; set; }
        public Alignment HorizontalAlignment { get => _hAlign ?? BaseStyle?.HorizontalAlignment ?? Alignment.Near; set => _hAlign = value; }
        public Alignment VerticalAlignment { get => _vAlign ?? BaseStyle?.VerticalAlignment ?? Alignment.Center; set => _vAlign = value; }
        public HotkeyPrefix HotkeyPrefix { get => _hotkeyPrefix ?? BaseStyle?.HotkeyPrefix ?? HotkeyPrefix.None; set => _hotkeyPrefix = value; }
        public Size ChildSpacing { get => _childSpacing ?? BaseStyle?.ChildSpacing ?? Size.Empty; set => _childSpacing = value; }
        public bool FontPadding { get; set; }
        public bool WordWrap { get; set; }
        public Brush BackBrush { get; set; }
        public IBrushProvider BackBrushProvider { get; set; }
        public Brush BorderBrush { get; set; }
        // Falls back as the others do (a state variant keeps its style's background image), unless one is set here, even none.
        private Image _backImage;
        private bool _backImageSet;
        public Image BackImage { get => _backImageSet ? _backImage : BaseStyle?.BackImage; set { _backImage = value; _backImageSet = true; } }
        public ImageAlignment BackImageAlignment { get; set; }
        public ImageScaling BackImageScaling { get; set; }
        public Image Image { get; set; }
        public ImageAlignment ImageAlignment { get; set; }
        public ImageScaling ImageScaling { get; set; }
        public int ImageSpacing { get; set; }
        public StringTrimming Trimming { get; set; } = StringTrimming.EllipsisCharacter;

        // The state variants: made on first use, each falls back to this style for what it leaves unset.
        private Style _hot, _pressed, _hotPressed, _disabled, _focused, _selected, _checked;
        public Style Hot { get => _hot ?? (_hot = new Style(this)); set => _hot = value; }
        public Style Pressed { get => _pressed ?? (_pressed = new Style(this)); set => _pressed = value; }
        public Style HotPressed { get => _hotPressed ?? (_hotPressed = new Style(this)); set => _hotPressed = value; }
        public Style Disabled { get => _disabled ?? (_disabled = new Style(this)); set => _disabled = value; }
        public Style Focused { get => _focused ?? (_focused = new Style(this)); set => _focused = value; }
        public Style Selected { get => _selected ?? (_selected = new Style(this)); set => _selected = value; }
        public Style Checked { get => _checked ?? (_checked = new Style(this)); set => _checked = value; }

        /// <summary>Grows a content rectangle by the padding and border of this style.</summary>
        public Rectangle Inflate(Rectangle r)
        {
            var p = Padding + Border;
            return new Rectangle(r.X - p.Left, r.Y - p.Top, r.Width + p.Horizontal, r.Height + p.Vertical);
        }

        /// <summary>Returns a shallow copy of this style.</summary>
        public virtual Style Clone()
        {
            var c = (Style)MemberwiseClone();
            // The state variants are copied too, falling back to the copy.
            c._hot = c.CopyState(_hot, this); c._pressed = c.CopyState(_pressed, this); c._hotPressed = c.CopyState(_hotPressed, this);
            c._disabled = c.CopyState(_disabled, this); c._focused = c.CopyState(_focused, this); c._selected = c.CopyState(_selected, this);
            c._checked = c.CopyState(_checked, this);
            return c;
        }

        private Style CopyState(Style state, Style original)
        {
            if (state == null) return null;
            var c = state.Clone();
            if (c.BaseStyle == original) c.BaseStyle = this;
            return c;
        }

        /// <summary>The brush that fills the background of <paramref name="bounds"/>, or null.</summary>
        public Brush GetBackBrush(Rectangle bounds)
        {
            if (BackBrushProvider != null) return BackBrushProvider.GetBrush(bounds);
            if (BackBrush != null) return BackBrush;
            var c = BackColor;
            if (c.IsEmpty || c.A == 0) return null;
            var c2 = BackColor2;
            if (!c2.IsEmpty && c2 != c && bounds.Width > 0 && bounds.Height > 0)
                return new System.Drawing.Drawing2D.LinearGradientBrush(bounds, c, c2, 90f);
            return new SolidBrush(c);
        }
    }

    /// <summary>A style computed for an element when it is drawn (its state and owner known).</summary>
    public partial class DynamicStyle : Style
    {
        public DynamicStyle() { }
        public DynamicStyle(string name) { Name = name; }
        public DynamicStyle(string name, object owner) { Name = name; Owner = owner; }
        /// <summary>The object that asked for this style.</summary>
        public object Owner { get; set; }
    }
}
