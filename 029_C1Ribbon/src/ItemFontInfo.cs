/*
 * Holds a font, a padding and five colours for an item, and every colour starts as Transparent.
 */
using System.Windows.Forms;
using System.Drawing;
using C1.Win.C1Ribbon;

internal class ItemFontInfo
{
    internal Font Font;
    internal FontPadding Padding;
    internal Color BackColor = Color.Transparent;
    internal Color ForeColor = Color.Transparent;
    internal Color BorderColor = Color.Transparent;
    internal Color HoverColor = Color.Transparent;
    internal Color PressedColor = Color.Transparent;
}
