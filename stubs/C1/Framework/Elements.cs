// Stand-in for the ComponentOne C1.Framework element kinds: text, image, buttons, a text box
// element and an element that hosts a WinForms control.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Text;
using System.Windows.Forms;

namespace C1.Framework
{
    /// <summary>An element that shows a line of text.</summary>
    /// <summary>An element that shows content (text) and may carry a mnemonic.</summary>
    public class ContentElement : Element
    {
        public ContentElement() { }
        public ContentElement(Style style) : base(style) { }
        /// <summary>The content shown (the text, for text elements).</summary>
        public virtual string GetValue() => null;
    }

    public partial class Element
    {
        /// <summary>The size of <paramref name="text"/> drawn with <paramref name="style"/>, wrapped at
        /// <paramref name="width"/> when it is not negative and the style wraps.</summary>
        public Size Measure(Style style, Graphics g, string text, int width)
        {
            var flags = TextElement.Flags(style);
            if (style.WordWrap && width >= 0) flags = (flags & ~TextFormatFlags.SingleLine) | TextFormatFlags.WordBreak;
            var size = TextRenderer.MeasureText(g, string.IsNullOrEmpty(text) ? " " : text, style.Font ?? GetFont(this), width >= 0 ? new Size(width, int.MaxValue) : Size.Empty, flags);
            if (string.IsNullOrEmpty(text)) size.Width = 0;
            if (style.FontPadding) size.Width += 2;
            return size;
        }
    }

    public partial class TextElement : ContentElement
    {
        private string _text;
        public TextElement() { }
        public TextElement(string text) { _text = text; }
        public TextElement(Style style) : base(style) { }
        public TextElement(Style style, string text) : base(style) { _text = text; }

        /// <summary>The text (empty, never null).</summary>
        public virtual string Text
        {
            get => _text ?? string.Empty;
            set { if (_text != value) { _text = value; SetDirty(true); } }
        }

        internal static TextFormatFlags Flags(Style s)
        {
            var f = TextFormatFlags.NoPadding | TextFormatFlags.SingleLine;
            if (s.HotkeyPrefix == HotkeyPrefix.Hide) f |= TextFormatFlags.HidePrefix;
            else if (s.HotkeyPrefix == HotkeyPrefix.None) f |= TextFormatFlags.NoPrefix;
            return f;
        }

        internal Font GetFont() => Style.Font ?? HostControl?.Font ?? Control.DefaultFont;

        protected override Size MeasureContent(Graphics g)
        {
            var s = Style;
            var size = TextRenderer.MeasureText(g, string.IsNullOrEmpty(Text) ? " " : Text, GetFont(), Size.Empty, Flags(s));
            if (string.IsNullOrEmpty(Text)) size.Width = 0;
            if (s.FontPadding) size.Width += 2;
            return size;
        }

        public override void RenderContent(Graphics g, Rectangle content)
        {
            RenderContent(RenderStyle, g, Text, content);
        }

        public override string GetValue() => Text;

        /// <summary>Draws the given text in the content rectangle with the given style.</summary>
        public override void RenderContent(Style style, Graphics g, string text, Rectangle content)
        {
            if (string.IsNullOrEmpty(text)) return;
            var f = Flags(style) | TextFormatFlags.EndEllipsis;
            switch (style.HorizontalAlignment) { case Alignment.Center: case Alignment.Spread: f |= TextFormatFlags.HorizontalCenter; break; case Alignment.Far: f |= TextFormatFlags.Right; break; }
            switch (style.VerticalAlignment) { case Alignment.Near: break; case Alignment.Far: f |= TextFormatFlags.Bottom; break; default: f |= TextFormatFlags.VerticalCenter; break; }
            var color = style.ForeColor.IsEmpty ? (HostControl?.ForeColor ?? SystemColors.ControlText) : style.ForeColor;
            if (!Enabled) color = SystemColors.GrayText;
            TextRenderer.DrawText(g, text, style.Font ?? GetFont(), content, color, f);
        }
    }

    /// <summary>An element that shows an image.</summary>
    public class ImageElement : Element
    {
        private Image _image;
        public ImageElement() { }
        public ImageElement(Image image) { _image = image; }
        public ImageElement(Style style) : base(style) { }

        public virtual Image Image
        {
            get => _image;
            set { if (_image != value) { _image = value; SetDirty(true); } }
        }

        protected override Size MeasureContent(Graphics g) => _image?.Size ?? Size.Empty;

        public override void RenderContent(Graphics g, Rectangle content)
        {
            if (_image == null) return;
            var sz = _image.Size;
            var at = new Point(content.X + Math.Max(0, (content.Width - sz.Width) / 2), content.Y + Math.Max(0, (content.Height - sz.Height) / 2));
            if (Enabled) g.DrawImage(_image, new Rectangle(at, sz));
            else ControlPaint.DrawImageDisabled(g, _image, at.X, at.Y, Color.Transparent);
        }
    }

    /// <summary>A button made of elements: an image and a text element in a row; raises Click.</summary>
    public class ButtonElement : RowPanel
    {
        private readonly TextElement _text;
        private readonly ImageElement _image;

        public ButtonElement() : this((string)null) { }
        public ButtonElement(string text)
        {
            HitTestable = true;
            _image = new ImageElement { Visible = false };
            _text = new TextElement(text);
            Children.Add(_image);
            Children.Add(_text);
        }
        public ButtonElement(Style style) : this((string)null) { Style = style; }
        /// <summary>A button with a style and child elements.</summary>
        public ButtonElement(Style style, object[] children) : this(style) { if (children != null) foreach (var c in children) if (c is Element e) Children.Add(e); }

        public event EventHandler Click;

        public virtual string Text { get => _text.Text; set => _text.Text = value; }
        public Image Image { get => _image.Image; set { _image.Image = value; _image.Visible = value != null; } }

        public TextElement GetTextElement() => _text;
        public ImageElement GetImageElement() => _image;

        public override Element HitTest(Point p)
        {
            // a button takes the hit for its parts
            if (!Visible || !Bounds.Contains(p)) return null;
            return this;
        }

        public override void OnClick(EventArgs e) => Click?.Invoke(this, e);

        /// <summary>Raises Click as if the button were pressed.</summary>
        public void PerformClick() => OnClick();

        /// <summary>The image element of the button; created and added when asked and missing.</summary>
        public ImageElement GetImageElement(bool create)
        {
            foreach (Element c in Children)
                if (c is ImageElement ie) return ie;
            if (!create) return null;
            var img = new ImageElement();
            Children.Insert(0, img);
            return img;
        }
    }

    /// <summary>A button that keeps raising Click while it is held down.</summary>
    public class RepeatButtonElement : ButtonElement
    {
        private Timer _timer;

        public RepeatButtonElement() { }
        public RepeatButtonElement(string text) : base(text) { }

        public int Delay { get; set; } = 400;
        public int Interval { get; set; } = 60;

        public override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left || !Enabled) return;
            OnClick(EventArgs.Empty);
            _timer?.Dispose();
            _timer = new Timer { Interval = Delay };
            _timer.Tick += (s, a) => { _timer.Interval = Interval; if (IsPressed && IsHot) OnClick(EventArgs.Empty); };
            _timer.Start();
        }

        public override void OnMouseUp(MouseEventArgs e)
        {
            _timer?.Dispose();
            _timer = null;
            IsPressed = false;
            Invalidate();
        }
    }

    /// <summary>An element whose box is filled by a WinForms control.</summary>
    public interface IControlHostElement
    {
        Control Control { get; }
        void UpdateControlBounds();
    }

    /// <summary>An element that places a WinForms control on its host at its own bounds.</summary>
    public partial class ControlHostElement : Element, IControlHostElement
    {
        private Control _control;

        public ControlHostElement() { }
        public ControlHostElement(Control control) { Control = control; }

        public virtual Control Control
        {
            get => _control;
            set { _control = value; SetDirty(true); }
        }

        /// <summary>The control placed on the host: the hosted control itself unless a panel wraps it.</summary>
        protected virtual Control HostPanel => _control;

        protected override Size MeasureContent(Graphics g)
        {
            if (_control == null) return Size.Empty;
            return _control.AutoSize ? _control.GetPreferredSize(Size.Empty) : _control.Size;
        }

        public override void Render(Graphics g, Rectangle r)
        {
            base.Render(g, r);
            UpdateControlBounds();
        }

        public virtual void UpdateControlBounds()
        {
            var host = HostControl;
            var panel = HostPanel;
            if (panel == null) return;
            if (host == null || !IsVisible) { panel.Visible = false; return; }
            if (panel.Parent != host) panel.Parent = host;
            var b = host is XView v ? v.GetBounds(this, true, true) : GetBoundsInHost();
            if (panel.Bounds != b) panel.Bounds = b;
            if (!panel.Visible) panel.Visible = true;
            (host as XView)?.HostedShown(panel);
        }
    }

    /// <summary>A text element that is edited through a TextBox placed over it while it has the focus.</summary>
    public class TextBoxElement : ControlHostElement
    {
        private readonly TextBox _box;

        public TextBoxElement()
        {
            Focusable = true;
            _box = CreateTextBoxControl();
            _box.BorderStyle = BorderStyle.None;
            _box.TextChanged += (s, e) => OnTextChanged(e);
            Control = _box;
        }

        public TextBox TextBox => _box;

        /// <summary>Creates the text box of the element.</summary>
        protected virtual TextBox CreateTextBoxControl() => new TextBox();
        public virtual string Text { get => _box.Text; set => _box.Text = value; }

        public event EventHandler TextChanged;
        protected virtual void OnTextChanged(EventArgs e) => TextChanged?.Invoke(this, e);

        protected override Size MeasureContent(Graphics g) => new Size(_box.PreferredSize.Width, _box.PreferredHeight);

        /// <summary>Aligns the text of the box as the style's horizontal alignment says.</summary>
        protected void UpdateAlignment()
        {
            switch (Style.HorizontalAlignment)
            {
                case Alignment.Center: _box.TextAlign = HorizontalAlignment.Center; break;
                case Alignment.Far: _box.TextAlign = HorizontalAlignment.Right; break;
                default: _box.TextAlign = HorizontalAlignment.Left; break;
            }
            if (Style.Font != null) _box.Font = Style.Font;
        }
    }

    /// <summary>Keeps tinted copies of named images (a blank placeholder image for each name here).</summary>
    public class TintedImageLoader
    {
        private readonly Dictionary<string, Image> _cache = new Dictionary<string, Image>();

        public Image GetTintedImage(string name, Color color)
        {
            string key = name + "|" + color.ToArgb();
            if (!_cache.TryGetValue(key, out var img))
            {
                // The art is not shipped: a blank placeholder of the usual glyph size.
                img = new Bitmap(16, 16);
                _cache[key] = img;
            }
            return img;
        }
    }
}
