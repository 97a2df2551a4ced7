/*
 * Holds one set of values shared by several RibbonGroupElement instances kept in Items. The
 * constructor registers the first element, ApplyTo copies the stored values onto another and
 * registers it, and RemoveItem drops one. Text and key-tip setters write straight through to every
 * element. Font and colour setters store into a lazily created ItemFontInfo, then mark every
 * element dirty and re-run layout on the owner through ResetOwner. Until that font info exists,
 * the style getters return null, FontPadding.Inherit or Color.Transparent.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using SD = System.Drawing;
using C1.Win.C1Ribbon;

internal partial class SharedItemState {
    /// <summary>
    /// Every setter iterates this list, and RemoveItem matches elements in it by reference.
    /// </summary>
    internal List<RibbonGroupElement> Items = new List<RibbonGroupElement>();
    internal SharedItemState(RibbonGroupElement ctrl) {
        Items.Add(ctrl);
    }
    /// <summary>
    /// ApplyTo assigns the fields directly instead of going through the setters, so no
    /// InvokeDefault or layout runs for the new element. Font and colour values are not copied.
    /// </summary>
    internal void ApplyTo(RibbonGroupElement newRibbonItem) {
        newRibbonItem.Text = _text;
        newRibbonItem.ShortcutHint = _latinKeytip;
        newRibbonItem.KeyTip = _localKeytip;
        newRibbonItem.LauncherToolTip = _keytipAccessKey;
        newRibbonItem.Description2 = _toolTip;
        newRibbonItem.IsLauncherVisible = _isLarge;
        newRibbonItem.IsLauncherEnabled = _showLabel;
        newRibbonItem.IsTrimmed = _showIcon;
        ((C1.Framework.Element) newRibbonItem).Enabled = _enabled;
        ((C1.Framework.Element) newRibbonItem).Visible = _visible;
        Items.Add(newRibbonItem);
    }
    /// <summary>
    /// oldRibbonItem must be in Items: with no reference match, id stays -1 and List.RemoveAt
    /// throws ArgumentOutOfRangeException.
    /// </summary>
    internal void RemoveItem(RibbonGroupElement oldRibbonItem) {
        int id = -1;
        for (int i = 0; i < Items.Count; i++ ) {
            if (ReferenceEquals(Items[i], oldRibbonItem)) {
                id = i;
                break;
            }
        }
        IRibbonElement element = oldRibbonItem.Element2;
        // For an element inside a RibbonQatGroupButton, the element is cast to RibbonGroup and its
        // Site is cleared while SuppressSite reads true. The flag is reset to false afterwards.
        if (element.Parent2 is RibbonQatGroupButton) {
            _isDesiginTimeRemove = true;
            ((RibbonGroup) element).Site = null;
            _isDesiginTimeRemove = false;
        }
        Items.RemoveAt( id);
    }
    bool _isDesiginTimeRemove = false;
    internal bool SuppressSite {
        get { return _isDesiginTimeRemove; }
        set { _isDesiginTimeRemove = value; }
    }
    private string _tagString = String.Empty;
    /// <summary>
    /// KeyTip turns null into an empty string and, unlike KeyTipText, notifies no item.
    /// </summary>
    internal string KeyTip {
        get { return _tagString; }
        set {
            _tagString = (value != null) ? value : string.Empty;
        }
    }
    /// <summary>
    /// Does nothing when no item has a Renderer or the host is disposed. Otherwise every item is
    /// marked dirty recursively before layout. includeDropDown chooses PerformLayout(true, true)
    /// over PerformLayout(false), and Font and TextPadding pass true while the colour setters pass
    /// false.
    /// </summary>
    private void ResetOwner(bool includeDropDown) {
        RibbonHost ownerGroup = GetOwner();
        if (ownerGroup != null && !ownerGroup.IsDisposed) {
            foreach (RibbonGroupElement o in Items) {
                RibbonUtilities.MarkDirtyRecursive(o);
            }
            if (includeDropDown) {
                ownerGroup.PerformLayout(true, true);
            } else ownerGroup.PerformLayout(false);
        }
    }
    string _text = string.Empty;
    internal string Text {
        get { return _text; }
        set {
            if (_text != value) {
                _text = value;
                foreach (RibbonGroupElement o in Items) {
                    o.Text = value;
                    // InvokeDefault runs on each item after its text changes, and SubText does the
                    // same after setting Description2.
                    o.InvokeDefault();
                }
            }
        }
    }
    string _latinKeytip = string.Empty;
    internal string KeyTipText {
        get { return _latinKeytip; }
        set {
            // Null becomes empty and the value is uppercased with the current culture before the
            // comparison, so setting "a" when "A" is stored changes nothing.
            if (value != null) value = value.ToUpper(System.Globalization.CultureInfo.CurrentCulture);
            else value = string.Empty;
            if (_latinKeytip != value) {
                _latinKeytip = value;
                foreach (RibbonGroupElement o in Items) {
                    o.ShortcutHint = value;
                }
            }
        }
    }
    string _localKeytip = string.Empty;
    internal string AltKeyTip {
        get { return _localKeytip; }
        set {
            if (value != null) value = value.ToUpper(System.Globalization.CultureInfo.CurrentCulture);
            else value = string.Empty;
            if (_localKeytip != value) {
                _localKeytip = value;
                foreach (RibbonGroupElement o in Items) {
                    o.KeyTip = value;
                }
            }
        }
    }
    string _keytipAccessKey = string.Empty;
    /// <summary>
    /// Hint and SubText store the value as given, with no null handling or case change.
    /// </summary>
    internal string Hint {
        get { return _keytipAccessKey; }
        set {
            if (_keytipAccessKey != value) {
                _keytipAccessKey = value; 
                foreach (RibbonGroupElement o in Items) {
                    o.LauncherToolTip = value;
                }
            }
        }
    }
    string _toolTip = string.Empty;
    internal string SubText {
        get { return _toolTip; }
        set {
            if (_toolTip != value) {
                _toolTip = value; 
                foreach (RibbonGroupElement o in Items) {
                    o.Description2 = value;
                    o.InvokeDefault();
                }
            }
        }
    }
    ItemFontInfo _font;
    /// <summary>
    /// Gets or sets an app-specific <see cref="SD.Font"/>.
    /// </summary>
    internal Font Font {
        // Returns null until some setter has created the ItemFontInfo, so reading the Font never
        // allocates one.
        get {
            if (_font == null) return null;
            return _font.Font;
        }
        set {
            // This is a reference comparison, so an equal but distinct Font instance still counts
            // as a change and triggers layout.
            if ((object)this.Font != (object)value) {
                this.GeneratedFont.Font = value;
                ResetOwner(true);
            }
        }
    }

    internal FontPadding TextPadding {
        get {
            // Padding reads as FontPadding.Inherit until an ItemFontInfo exists.
            if (_font == null) return FontPadding.Inherit;
            return _font.Padding;
        }
        set {
            if (TextPadding != value) {
                this.GeneratedFont.Padding = value;
                ResetOwner(true);
            }
        }
    }

    internal Color BackColor {
        get {
            // Every colour reads Color.Transparent while no ItemFontInfo exists. Assigning
            // Color.Transparent at that point is therefore a no-op that creates nothing, while any
            // other colour creates the info through GeneratedFont and calls ResetOwner(false).
            if (_font == null) return Color.Transparent;
            return _font.BackColor;
        }
        set {
            if (BackColor != value) {
                this.GeneratedFont.BackColor = value;
                ResetOwner(false);
            }
        }
    }
    internal Color ForeColor {
        get {
            if (_font == null) return Color.Transparent;
            return _font.ForeColor;
        }
        set {
            if (ForeColor != value) {
                this.GeneratedFont.ForeColor = value;
                ResetOwner(false);
            }
        }
    }
    internal Color BorderColor {
        get {
            if (_font == null) return Color.Transparent;
            return _font.BorderColor;
        }
        set {
            if (BorderColor != value) {
                this.GeneratedFont.BorderColor = value;
                ResetOwner(false);
            }
        }
    }
    internal Color HoverColor {
        get {
            if (_font == null) return Color.Transparent;
            return _font.HoverColor;
        }
        set {
            if (HoverColor != value) {
                this.GeneratedFont.HoverColor = value;
                ResetOwner(false);
            }
        }
    }

    internal Color PressedColor {
        get {
            if (_font == null) return Color.Transparent;
            return _font.PressedColor;
        }
        set {
            // As with the other colours, only a real change reaches ResetOwner.
            if (PressedColor != value) {
                this.GeneratedFont.PressedColor = value;
                ResetOwner(false);
            }
        }
    }
}
