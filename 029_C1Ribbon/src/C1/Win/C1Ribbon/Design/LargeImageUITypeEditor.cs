/*
 * Supplies a RibbonItem's LargeImage to the shared drop-down image editor, both as the
 * property-grid thumbnail and as the starting image of a LargeImagePicker; any other component
 * gives null.
 */
using System.Drawing;

namespace C1.Win.C1Ribbon.Design
{
    internal class LargeImageUITypeEditor : BaseImageUITypeEditor
    {
        internal override Image GetImage(System.ComponentModel.Component item)
        {
            if (item is RibbonItem)
            {
                return ((RibbonItem)item).LargeImage;
            }

            return null;
        }

        internal override ImagePicker GetImagePicker(System.ComponentModel.Component item)
        {
            Image image = null;
            if (item is RibbonItem)
            {
                image = ((RibbonItem)item).LargeImage;
            }
            return new LargeImagePicker(image);
        }
    }
}
