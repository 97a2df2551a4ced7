/*
 * Lazily creates the ItemFontInfo that the style setters write into.
 */
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal partial class SharedItemState
{
    ItemFontInfo GeneratedFont {
        get {
            if (_font == null) _font = new ItemFontInfo();
            return _font;
        }
    }
}
