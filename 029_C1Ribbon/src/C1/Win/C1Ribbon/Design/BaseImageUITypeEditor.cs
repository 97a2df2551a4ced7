using System;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms.Design;
using System.ComponentModel;

namespace C1.Win.C1Ribbon.Design
{
    /// <summary>
    /// Base drop-down editor for image properties. Derived editors supply the current image and the
    /// picker control for a component.
    /// </summary>
    abstract class BaseImageUITypeEditor : UITypeEditor
    {
        Image _image = null;
        IWindowsFormsEditorService _editorService = null;
        ITypeDescriptorContext _context = null;
        IServiceProvider _provider = null;

        internal abstract Image GetImage(System.ComponentModel.Component item);
        internal abstract ImagePicker GetImagePicker(System.ComponentModel.Component item);
        
        public BaseImageUITypeEditor()
            : base()
        {

        }

        /// <summary>
        /// The drop-down style is offered only when there is an instance to edit. Otherwise the
        /// base style is used.
        /// </summary>
        public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
        {
            if (context != null && context.Instance != null)
            {
                return UITypeEditorEditStyle.DropDown;
            }
            return base.GetEditStyle(context);
        }

        /// <summary>
        /// Draw the image when the UITypeEditor is launched.
        /// </summary>
        /// <param name="e"></param>
        public override void PaintValue(PaintValueEventArgs e)
        {
            if(this._image != null)
                e.Graphics.DrawImage(_image, e.Bounds);
        }

        /// <summary>
        /// Determine if it is possible to paint an image.
        /// </summary>
        /// <param name="context"></param>
        /// <returns>true</returns>
        public override bool GetPaintValueSupported(ITypeDescriptorContext context)
        {
            // The image is cached here so PaintValue can draw it. This method always returns true,
            // so painting is always offered.
            System.ComponentModel.Component _comp = context.Instance as System.ComponentModel.Component;
            if(_comp != null)
                this._image = this.GetImage(_comp);
            return true;
        }

        /// <summary>
        /// Set value and open the designed form when the edit button is clicked.
        /// </summary>
        /// <param name="context"></param>
        /// <param name="provider"></param>
        /// <param name="value"></param>
        /// <returns>new value</returns>
        public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value)
        {
            if(context != null && context.Instance != null && provider != null)
            {
                this._context = context;
                this._provider = provider;
                System.ComponentModel.Component _item = context.Instance as System.ComponentModel.Component;
                // Context and provider are kept because picker_EditValue later passes them on to
                // the standard image editor.
                _editorService = (IWindowsFormsEditorService)provider.GetService(typeof(IWindowsFormsEditorService));
                if(_editorService != null)
                {
                    ImagePicker _picker = this.GetImagePicker(_item);
                    _picker.Selected += new EventHandler(picker_Selected);
                    _picker.EditValue += new EventHandler(picker_EditValue); 
                    // DropDownControl blocks until CloseDropDown is called. After that the
                    // picker's Image, changed or not, becomes the result.
                    _editorService.DropDownControl(_picker);
                    value = _picker.Image;
                }
            }
            return value;
        }

        /// <summary>
        /// User edits the picked image
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void picker_EditValue(object sender, EventArgs e)
        {
            ImagePicker picker = (ImagePicker)sender;
            Image currentImage = picker.Image;

            // The default editor registered for Image is used, the same one the property grid uses
            // for Image.
            UITypeEditor editor = TypeDescriptor.GetEditor(typeof(System.Drawing.Image), typeof(System.Drawing.Design.UITypeEditor)) as UITypeEditor;
            if (editor != null)
            {
                Image newImage = editor.EditValue(_context, _provider, currentImage) as Image;
                // The drop-down is closed only when the image reference changed. A cancelled
                // import leaves it open.
                if (newImage != currentImage)   // image edited
                {
                    picker.Image = newImage;
                    this._editorService.CloseDropDown();
                }
            }
        }

        /// <summary>
        /// User selected an image (normally picks one of the preset images).
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        void picker_Selected(object sender, EventArgs e)
        {
            this._editorService.CloseDropDown();
        }

    }
}
