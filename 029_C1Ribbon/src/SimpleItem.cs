/*
 * Declares a text item whose owner is a gallery header element.
 */
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal class SimpleItem : TextItem {
    internal SimpleItem(GalleryHeaderElement owner) : base(owner) {}
}
