using System;
using System.Drawing;
using System.Windows.Forms;

/// <summary>
/// Base for drop-down pickers. Image holds the result the editor reads after the drop-down closes.
/// </summary>
class ImagePicker : UserControl
{
    private Image _image;
    public ImagePicker()
    {
    }
    public ImagePicker(Image image)
    {
        _image = image;
    }
    /// <summary>
    /// The current image
    /// </summary>
    public Image Image
    {
        get
        {
            return _image;
        }
        set
        {
            // The setter raises no event. Owners must call OnImageSelected or close the drop-down
            // themselves.
            this._image = value;
        }
    }
    /// <summary>
    /// For the developers to handle the event related to using default images
    /// </summary>
    public event EventHandler Selected;
    /// <summary>
    /// Raising Selected with no handler attached does nothing.
    /// </summary>
    internal void OnImageSelected()
    {
        if (this.Selected != null)
        {
            Selected(this, EventArgs.Empty);
        }
    }
    /// <summary>
    /// For the developers to handle the event related to using an editor to pick an image
    /// </summary>
    public event EventHandler EditValue;
    /// <summary>
    /// Raising EditValue with no handler attached does nothing. BaseImageUITypeEditor attaches one
    /// that runs the image editor.
    /// </summary>
    internal void OnValueEdited()
    {
        if (this.EditValue != null)
        {
            this.EditValue(this, EventArgs.Empty);
        }
    }

}
