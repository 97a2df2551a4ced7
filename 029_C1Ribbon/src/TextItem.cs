/*
 * Keeps a text value on a ribbon item group and pushes it to every gallery item in the group, both
 * when the text changes and when settings are applied to a new element.
 */
using System;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal abstract class TextItem : RibbonItemGroup {
    internal TextItem(GalleryItemBase owner) : base(owner) {}
    /// <summary>
    /// Sets the text.
    /// </summary>
    /// <param name="newItem">The element whose properties should be set</param>
    internal override void ApplySettings(RibbonElement newItem) {
        GalleryItemBase newRibbonLabel = (GalleryItemBase) newItem;
        newRibbonLabel.Text = _text;
        base.ApplySettings(newItem);
    }
    private string _text = String.Empty;
    internal string Text {
        get { return _text; }
        set {
            // Null becomes empty, and an unchanged value skips the loop, so items are only
            // rewritten on a real change.
            if (value == null) value = string.Empty;
            if (_text != value) {
                _text = value;
                foreach (RibbonElement c in items)
                    (( GalleryItemBase) c).Text = value;
            }
        }
    }
}
