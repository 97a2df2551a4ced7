/*
 * Lets the shared drop-down image editor show and edit LargePressedImage on toggle and split
 * buttons, opening the same LargeImagePicker that the large-image editor uses.
 */
using System.Drawing;

namespace C1.Win.C1Ribbon.Design
{
    internal class LargePressedImageUITypeEditor : BaseImageUITypeEditor
    {
        internal override Image GetImage(System.ComponentModel.Component item)
        {
            if (item is RibbonToggleButton)
            {
                return ((RibbonToggleButton)item).LargePressedImage;
            }
            if (item is RibbonSplitButton)
            {
                return ((RibbonSplitButton)item).LargePressedImage;
            }

            return null;
        }

        internal override ImagePicker GetImagePicker(System.ComponentModel.Component item)
        {
            Image image = null;
            // A component of neither type yields null, so the picker opens with no current image
            // and the grid paints nothing.
            if (item is RibbonToggleButton)
            {
                image = ((RibbonToggleButton)item).LargePressedImage;
            }
            if (item is RibbonSplitButton)
            {
                image = ((RibbonSplitButton)item).LargePressedImage;
            }
            return new LargeImagePicker(image);
        }
    }
}
