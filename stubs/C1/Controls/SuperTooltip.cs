// Stand-in for the ComponentOne super tooltip, legacy name C1.Win.C1SuperTooltip.C1SuperTooltip and new name
// C1.Win.SuperTooltip.C1SuperTooltip (derived from it), on the WinForms ToolTip. Tooltip text may hold simple
// HTML (<b>, <br>, <p>, <table>...): tags are turned into plain text (line breaks kept).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Net;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace C1.Win.C1SuperTooltip
{
    public enum BackgroundGradient { None, Gold, Blue, Silver, LightSteelBlue, Vista, Office2007, Custom }
    public enum SuperTooltipIcon { None, Information, Warning, Error, Question }

    public class PopupEventArgs : EventArgs
    {
        public PopupEventArgs(Control control) { Control = control; }
        public Control Control { get; }
        public bool Cancel { get; set; }
        /// <summary>Where the tooltip shows, in screen coordinates; a handler may move it.</summary>
        public Point Location { get; set; }
    }

    /// <summary>A hyperlink in a super tooltip was clicked.</summary>
    public class C1SuperLabelLinkClickedEventArgs : EventArgs
    {
        public C1SuperLabelLinkClickedEventArgs(string hRef) { HRef = hRef; }
        public string HRef { get; }
        public MouseButtons Button { get; set; }
        public string Target { get; set; }
    }

    public delegate void C1SuperLabelLinkClickedEventHandler(object sender, C1SuperLabelLinkClickedEventArgs e);

    /// <summary>An image of the tooltip, with the key that tooltip text names it by.</summary>
    public class ImageEntry
    {
        public string Key { get; set; } = string.Empty;
        public Image Image { get; set; }
    }

    /// <summary>The images of a tooltip.</summary>
    public class ImageCollection : List<ImageEntry>
    {
        public Image this[string key] => Find(e => e.Key == key)?.Image;
    }

    /// <summary>The tooltip component: per-control text set with SetToolTip.</summary>
    [ProvideProperty("ToolTip", typeof(Control))]
    public class C1SuperTooltipBase : Component, IExtenderProvider
    {
        readonly ToolTip tip = new ToolTip();
        readonly Dictionary<Control, string> texts = new Dictionary<Control, string>();
        public C1SuperTooltipBase() { tip.Popup += (s, e) => { var a = new PopupEventArgs(e.AssociatedControl); OnPopup(a); e.Cancel = a.Cancel; }; }
        public C1SuperTooltipBase(IContainer container) : this() { container?.Add(this); }

        public bool CanExtend(object extendee) => extendee is Control;
        public string GetToolTip(Control control) => control != null && texts.TryGetValue(control, out var t) ? t : "";
        public void SetToolTip(Control control, string text)
        {
            if (control == null) return;
            if (string.IsNullOrEmpty(text)) { texts.Remove(control); tip.SetToolTip(control, null); return; }
            texts[control] = text;
            tip.SetToolTip(control, ToPlainText(text));
            if (!control.Visible) tip.Hide(control); // Mono shows it at once when the mouse is where a hidden control would be
        }
        public void RemoveAll() { texts.Clear(); tip.RemoveAll(); }
        public void Show(string text, Control control) => tip.Show(ToPlainText(text), control);
        public void Show(string text, Control control, Point location) => tip.Show(ToPlainText(text), control, location);
        public void Show(string text, Control control, Point location, int duration) => tip.Show(ToPlainText(text), control, location, duration);
        public void Hide() { foreach (var c in texts.Keys) tip.Hide(c); }
        public void Hide(Control control) => tip.Hide(control);

        public event EventHandler<PopupEventArgs> Popup;
        /// <summary>Occurs when a hyperlink in a tooltip is clicked.</summary>
        public event C1SuperLabelLinkClickedEventHandler LinkClicked;
        protected virtual void OnLinkClicked(C1SuperLabelLinkClickedEventArgs e) => LinkClicked?.Invoke(this, e);
        protected virtual void OnPopup(PopupEventArgs e) => Popup?.Invoke(this, e);

        internal static string ToPlainText(string html)
        {
            if (html == null) return null;
            if (html.IndexOf('<') < 0) return html;
            var s = Regex.Replace(html, @"<\s*(br|/p|/tr|/div|/li|/h\d)\b[^>]*>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"<\s*/td\s*>", "\t", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"<[^>]+>", "");
            return WebUtility.HtmlDecode(s).Trim();
        }

        public bool Active { get => tip.Active; set => tip.Active = value; }
        public int AutomaticDelay { get => tip.AutomaticDelay; set => tip.AutomaticDelay = value; }
        public int AutoPopDelay { get => tip.AutoPopDelay; set => tip.AutoPopDelay = value; }
        public int InitialDelay { get => tip.InitialDelay; set => tip.InitialDelay = value; }
        public int ReshowDelay { get => tip.ReshowDelay; set => tip.ReshowDelay = value; }
        public bool ShowAlways { get => tip.ShowAlways; set => tip.ShowAlways = value; }
        public bool IsBalloon { get => tip.IsBalloon; set => tip.IsBalloon = value; }
        public bool UseFading { get => tip.UseFading; set => tip.UseFading = value; }
        public bool StripAmpersands { get => tip.StripAmpersands; set => tip.StripAmpersands = value; }
        public Color BackColor { get => tip.BackColor; set => tip.BackColor = value; }
        public Color ForeColor { get => tip.ForeColor; set => tip.ForeColor = value; }
        public Font Font { get; set; }
        public RightToLeft RightToLeft { get; set; }
        public bool RoundedCorners { get; set; }
        public bool Shadow { get; set; }
        public bool Border { get; set; } = true;
        public Color BorderColor { get; set; }
        public BackgroundGradient BackgroundGradient { get; set; }
        public Image BackgroundImage { get; set; }
        public ImageLayout BackgroundImageLayout { get; set; }
        public double Opacity { get; set; } = 1;
        public int MaximumWidth { get; set; }
        public bool HitTestVisible { get; set; }
        /// <summary>Images that tooltip text may name, by key.</summary>
        public ImageCollection Images { get; } = new ImageCollection();
        /// <summary>Sets the tooltip of a control for the ribbon's own elements (same as SetToolTip).</summary>
        public void SetToolTipInt(Control control, string text) => SetToolTip(control, text);
        /// <summary>True while the tooltip follows the mouse.</summary>
        public bool TrackingMode { get; set; }
        public SuperTooltipIcon ToolTipIcon { get => (SuperTooltipIcon)tip.ToolTipIcon; set => tip.ToolTipIcon = (ToolTipIcon)Math.Min((int)value, 3); }
        public string ToolTipTitle { get => tip.ToolTipTitle; set => tip.ToolTipTitle = value; }

        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
    }

    public class C1SuperTooltip : C1SuperTooltipBase
    {
        public C1SuperTooltip() { }
        public C1SuperTooltip(IContainer container) : base(container) { }
    }
}

namespace C1.Win.SuperTooltip
{
    public enum BackgroundGradient { None, Gold, Blue, Silver, LightSteelBlue, Vista, Office2007, Custom }
    public enum SuperTooltipIcon { None, Information, Warning, Error, Question }

    public class C1SuperTooltip : C1.Win.C1SuperTooltip.C1SuperTooltip
    {
        public C1SuperTooltip() { }
        public C1SuperTooltip(IContainer container) : base(container) { }
    }
}
