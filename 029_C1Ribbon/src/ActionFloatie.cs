/*
 * Lets a designer set a ribbon item's LargeImage and SmallImage, either by picking from preset
 * lists or by importing through the UITypeEditor registered for Image. RefreshCustomState fills
 * the two owner-drawn combo boxes from ImageItemHelper and shows the item's current images. The
 * selection handlers then write the chosen image back through TrySetValue, except while _inChange
 * is set. The import buttons first store the target property in _propDesc, then call EditValue
 * with this form as both context and provider, so the editor's service lookups, dialogs and change
 * notifications come back to this class. GetService, Instance and the refresh all read _item, so
 * the form needs the constructor that takes the item.
 */
using System;
using System.Diagnostics;
using System.Windows.Forms.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Collections.Generic;
using System.ComponentModel;
using C1.Win.C1Ribbon;
using C1.Util.Win;
using MiscStrings = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings;

/// <summary>
/// Floatie for picking a ribbon item's large and small images. It also serves as the
/// type-descriptor context and editor service passed to the image UITypeEditor, so the editor's
/// service lookups and change notifications come back through this form.
/// </summary>
internal class ActionFloatie : FloatieForm, IServiceProvider, ITypeDescriptorContext, IWindowsFormsEditorService
{
    /// <summary>
    /// The item being edited. It is reported as Instance and passed to every change notification,
    /// and it stays null when only the parameterless constructor runs.
    /// </summary>
    private RibbonItem _item;
    /// <summary>
    /// Stays null until an import button is clicked, and then holds the last property chosen,
    /// LargeImage or SmallImage. The selection handlers never change it.
    /// </summary>
    private PropertyDescriptor _propDesc;
    /// <summary>
    /// True only while RefreshCustomState runs.
    /// </summary>
    private bool _inChange;

    public ActionFloatie()
    {
        // This must come first, because the text assignments below need the controls it creates.
        InitializeComponent();
        captionLabel.Text = MiscStrings.ChangeImage;
        _labelSelect.Text = MiscStrings.SelectImage;
        _labelPreview.Text = MiscStrings.Preview;
        _groupLargeImage.Text = MiscStrings.LargeImage;
        _btnLargeImage.Text = MiscStrings.Import;
        _groupSmallImage.Text = MiscStrings.SmallImage;
        _btnSmallImage.Text = MiscStrings.Import;
    
    }

    /// <summary>
    /// The call to this() builds the controls and their captions before the item is stored.
    /// </summary>
    public ActionFloatie(RibbonItem riItem)
        : this()
    {
        _item = riItem;
    }

    #region IServiceProvider

    /// <summary>
    /// Editor-service requests are answered by this form, so the editor's dialogs go through
    /// ShowDialog below. Every other service comes from the item's site, or is null when the item
    /// has no site.
    /// </summary>
    object IServiceProvider.GetService(System.Type t)
    {
        // Answering with this form is what routes the editor's dialog through the ShowDialog
        // implementation below.
        if (t == typeof(IWindowsFormsEditorService))
            return this;
        ISite site = _item.Site;

        return site != null ? site.GetService(t) : null;
    }

    #endregion IServiceProvider

    #region ITypeDescriptorContext

    public object Instance
    {
        get { return _item; }
    }

    public PropertyDescriptor PropertyDescriptor
    {
        get { return _propDesc; }
    }

    /// <summary>
    /// Always returns true, so this context never vetoes a change.
    /// </summary>
    public bool OnComponentChanging()
    {
        // Sends _propDesc as it stands, which is null if no import has happened yet.
        floatieContext.ComponentChangeService.OnComponentChanging(_item, _propDesc);
        return true;
    }

    public void OnComponentChanged()
    {
        // Old and new values are passed as null, so listeners learn which member changed but not
        // what its values were.
        floatieContext.ComponentChangeService.OnComponentChanged(_item, _propDesc, null, null);
    }
    
    IContainer ITypeDescriptorContext.Container
	{
		// This comes from the form's own site, not from the item's site.
		get { return base.Container; }
	}
	#endregion 
            
    #region IWindowsFormsEditorService

    /// <summary>
    /// Drop-down editors get no host here; only modal dialogs can show UI.
    /// </summary>
    void IWindowsFormsEditorService.DropDownControl(Control control)
    {}

    void IWindowsFormsEditorService.CloseDropDown()
    {}

    /// <summary>
    /// Centers the editor dialog over the process's main window when its rectangle can be read;
    /// otherwise the form keeps its own start position. Example: a window 1000 wide and 800 high at
    /// left 100, top 50, with a 400x300 dialog, gives location (400, 300).
    /// </summary>
    DialogResult IWindowsFormsEditorService.ShowDialog(Form form)
    {
        // MainWindowHandle is IntPtr.Zero when the process has no main window. GetWindowRect then
        // fails, and the dialog keeps its own start position.
        IntPtr form_Handle = Process.GetCurrentProcess().MainWindowHandle;
        Win32.RECT lp = new Win32.RECT();
        if (Win32.GetWindowRect(form_Handle, ref lp))
        {    //centralize show for main form
            form.StartPosition = FormStartPosition.Manual;
            // A dialog larger than the window can get a negative location. Example: a window 300
            // wide at left 0 with a dialog 400 wide gives x = -50.
            form.Location = new Point((lp.Width - form.Width) / 2 + lp.left, (lp.Height - form.Height) / 2 + lp.top);


        }
        return form.ShowDialog();
    
    }
    #endregion IWindowsFormsEditorService

    #region event handlers

    /// <summary>
    /// _inChange keeps the selection handlers from writing to the item while the lists are refilled
    /// and reset.
    /// </summary>
    protected override void RefreshCustomState()
    {
        _inChange = true;
        ComboBox.ObjectCollection col;
        List<ImageItem> presetImages = ImageItemHelper.GetPresetImages(true, _item.LargeImage);
        // BeginUpdate and EndUpdate hold off repainting while the list is refilled.
        _cbLargeImages.BeginUpdate();
        col = _cbLargeImages.Items;
        // Clearing first keeps repeated refreshes from stacking the same presets twice.
        col.Clear();
        for (int i = 0; i < presetImages.Count; i++)
            col.Add(presetImages[i]);
        _cbLargeImages.EndUpdate();

        presetImages = ImageItemHelper.GetPresetImages(false, _item.SmallImage);
        _cbSmallImages.BeginUpdate();
        col = _cbSmallImages.Items;
        col.Clear();
        for (int i = 0; i < presetImages.Count; i++)
            col.Add(presetImages[i]);
        _cbSmallImages.EndUpdate();


        // Both preset lists must hold at least one entry, because index 0 is selected
        // unconditionally.
        _cbLargeImages.SelectedIndex = 0;
        // Setting SelectedIndex raises SelectedIndexChanged, and the handlers return at once
        // because _inChange is still true.
        _cbSmallImages.SelectedIndex = 0;

        // add current image
        _picLarge.Image = _item.LargeImage;
        // The previews show the item's real images rather than the preset at index 0.
        _picSmall.Image = _item.SmallImage;

        _inChange = false;
    }
    private void OnLargeImagesDrawItem(object sender, DrawItemEventArgs e)
    {
        // Both combo boxes use OwnerDrawFixed, so their entries appear only through these DrawItem
        // handlers.
        ImageItemHelper.DrawItem(_cbLargeImages, e);
    }

    private void OnSmallImagesDrawItem(object sender, DrawItemEventArgs e)
    {
        ImageItemHelper.DrawItem(_cbSmallImages, e);
    }

    /// <summary>
    /// An entry whose Surrogate is 0 clears the image to null. The preview changes only when
    /// TrySetValue succeeds, so after a rejected set it still shows the item's actual value.
    /// </summary>
    private void OnSelectedLargeImageChanged(object sender, EventArgs e)
    {
        if (_inChange)
            return;
        // The cast relies on every entry being an ImageItem, as RefreshCustomState adds them.
        ImageItem item = (ImageItem)_cbLargeImages.SelectedItem;
        Image ni = (item.Surrogate != 0) ? item.Image : null;
        PropertyDescriptor pd = floatieContext.FindProperty(_item, "LargeImage");
        if (!TrySetValue(_item, pd, ni))
            return;

        _picLarge.Image = ni;
    }

    private void OnSelectedSmallImageChanged(object sender, EventArgs e)
    {
        if (_inChange)
            return;
        ImageItem item = (ImageItem)_cbSmallImages.SelectedItem;
        Image ni = (item.Surrogate != 0) ? item.Image : null;
        PropertyDescriptor pd = floatieContext.FindProperty(_item, "SmallImage");
        if (!TrySetValue(_item, pd, ni))
            return;

        _picSmall.Image = ni;
    }

    /// <summary>
    /// _propDesc is set before EditValue because the editor receives this form as its context, and
    /// OnComponentChanging/Changed report that descriptor.
    /// </summary>
    private void OnLargeImportClicked(object sender, EventArgs e)
    {
        // The name match is case-sensitive, and the result is null if the item has no such
        // property.
        _propDesc = TypeDescriptor.GetProperties(_item).Find("LargeImage", false);
        // The editor is looked up for the Image type rather than for this property, so editor
        // attributes on the property itself play no part.
        UITypeEditor editor = TypeDescriptor.GetEditor(typeof(System.Drawing.Image), typeof(UITypeEditor)) as UITypeEditor;
        if (editor == null)
            return;
        floatieContext.SetCaptionText(null);
        Image lastImage = _item.LargeImage;
        // This form is passed as both the context and the service provider.
        Image image = editor.EditValue(this, this, lastImage) as Image; 

        // This is a reference comparison. Getting back the same instance leaves the property
        // untouched. Any other result is written, including null.
        if (!object.ReferenceEquals(image, lastImage))
        {
            // means import successfully
            TrySetValue(_item, _propDesc, image);
        }

    }


    /// <summary>
    /// Same flow as the large-image import, for SmallImage.
    /// </summary>
    private void OnSmallImportClicked(object sender, EventArgs e)
    {
        _propDesc = TypeDescriptor.GetProperties(_item).Find("SmallImage", false);
        UITypeEditor editor = TypeDescriptor.GetEditor(typeof(System.Drawing.Image), typeof(UITypeEditor)) as UITypeEditor;
        if (editor == null)
            return;
        floatieContext.SetCaptionText(null);
        Image lastImage = _item.SmallImage;
        Image image = editor.EditValue(this, this, lastImage) as Image;
        // Same reference comparison as in the large-image import.
        if (!object.ReferenceEquals(image, lastImage))
        {
            // means import successfully
            TrySetValue(_item, _propDesc, image);
        }

    }
	#endregion 
    #region clean up
    protected override void Dispose(bool disposing)
    {
        if (disposing && components != null)
        {
            components.Dispose();
        }
        base.Dispose(disposing);
    }
    #endregion

    #region MyCode

    private System.ComponentModel.IContainer components;
    private System.Windows.Forms.Label _labelPreview;
    private System.Windows.Forms.Label _labelSelect;
    private System.Windows.Forms.ComboBox _cbLargeImages;
    private System.Windows.Forms.ComboBox _cbSmallImages;
    private System.Windows.Forms.GroupBox _groupLargeImage;
    private System.Windows.Forms.GroupBox _groupSmallImage;
    private System.Windows.Forms.PictureBox _picLarge;
    private System.Windows.Forms.PictureBox _picSmall;
    private System.Windows.Forms.Button _btnLargeImage;
    private System.Windows.Forms.Button _btnSmallImage;
    /// <summary>
    /// Sets the layout and wires the DrawItem, SelectedIndexChanged and Click handlers. The visible
    /// captions are assigned afterward, in the constructor.
    /// </summary>
    private void InitializeComponent()
    {
        this._cbSmallImages = new System.Windows.Forms.ComboBox();
        this._cbLargeImages = new System.Windows.Forms.ComboBox();
        this._labelSelect = new System.Windows.Forms.Label();
        this._labelPreview = new System.Windows.Forms.Label();
        this._groupLargeImage = new System.Windows.Forms.GroupBox();
        this._btnLargeImage = new System.Windows.Forms.Button();
        this._picLarge = new System.Windows.Forms.PictureBox();
        this._groupSmallImage = new System.Windows.Forms.GroupBox();
        this._btnSmallImage = new System.Windows.Forms.Button();
        this._picSmall = new System.Windows.Forms.PictureBox();
        this.captionPanel.SuspendLayout();
        this.contentPanel.SuspendLayout();
        this._groupLargeImage.SuspendLayout();
        ((System.ComponentModel.ISupportInitialize)(this._picLarge)).BeginInit();
        this._groupSmallImage.SuspendLayout();
        ((System.ComponentModel.ISupportInitialize)(this._picSmall)).BeginInit();
        this.SuspendLayout();
        // 
        // captionPanel
        // 
        this.captionPanel.Size = new System.Drawing.Size(400, 19);
        // 
        // contentPanel
        // 
        this.contentPanel.Controls.Add(this._groupSmallImage);
        this.contentPanel.Controls.Add(this._groupLargeImage);
        this.contentPanel.Size = new System.Drawing.Size(400, 183);
        this.contentPanel.Controls.SetChildIndex(this._groupLargeImage, 0);
        this.contentPanel.Controls.SetChildIndex(this._groupSmallImage, 0);
        this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
        // 
        // resetLink
        // 
        this.resetLink.Visible = false;
        // 
        // captionLabel
        // 
        this.captionLabel.Size = new System.Drawing.Size(382, 15);
        this.captionLabel.TabIndex = 0;
        // 
        // _cbSmallImages
        // 
        this._cbSmallImages.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
        this._cbSmallImages.DropDownHeight = 266;
        this._cbSmallImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
        this._cbSmallImages.IntegralHeight = false;
        this._cbSmallImages.ItemHeight = 22;
        this._cbSmallImages.Location = new System.Drawing.Point(112, 26);
        this._cbSmallImages.Name = "smallPresetImageCombo";
        this._cbSmallImages.Size = new System.Drawing.Size(172, 28);
        this._cbSmallImages.TabIndex = 3;
        this._cbSmallImages.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.OnSmallImagesDrawItem);
        this._cbSmallImages.SelectedIndexChanged += new System.EventHandler(this.OnSelectedSmallImageChanged);
        // 
        // _cbLargeImages
        // 
        this._cbLargeImages.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
        this._cbLargeImages.DropDownHeight = 266;
        this._cbLargeImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
        this._cbLargeImages.IntegralHeight = false;
        this._cbLargeImages.ItemHeight = 22;
        this._cbLargeImages.Location = new System.Drawing.Point(112, 37);
        this._cbLargeImages.Name = "largePresetImageCombo";
        this._cbLargeImages.Size = new System.Drawing.Size(172, 28);
        this._cbLargeImages.TabIndex = 5;
        this._cbLargeImages.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.OnLargeImagesDrawItem);
        this._cbLargeImages.SelectedIndexChanged += new System.EventHandler(this.OnSelectedLargeImageChanged);
        // 
        // _labelSelect
        // 
        this._labelSelect.AutoSize = true;
        this._labelSelect.Location = new System.Drawing.Point(109, 17);
        this._labelSelect.Name = "label3";
        this._labelSelect.Size = new System.Drawing.Size(0, 13);
        this._labelSelect.TabIndex = 2;
        // 
        // _labelPreview
        // 
        this._labelPreview.AutoSize = true;
        this._labelPreview.Location = new System.Drawing.Point(30, 17);
        this._labelPreview.Name = "label1";
        this._labelPreview.Size = new System.Drawing.Size(0, 13);
        this._labelPreview.TabIndex = 0;
        // 
        // _groupLargeImage
        // 
        this._groupLargeImage.Controls.Add(this._btnLargeImage);
        this._groupLargeImage.Controls.Add(this._picLarge);
        this._groupLargeImage.Controls.Add(this._cbLargeImages);
        this._groupLargeImage.Controls.Add(this._labelPreview);
        this._groupLargeImage.Controls.Add(this._labelSelect);
        this._groupLargeImage.Location = new System.Drawing.Point(10, 6);
        this._groupLargeImage.Name = "groupBox1";
        this._groupLargeImage.Size = new System.Drawing.Size(379, 87);
        this._groupLargeImage.TabIndex = 9;
        this._groupLargeImage.TabStop = false;
        // 
        // _btnLargeImage
        // 
        this._btnLargeImage.AutoSize = true;
        this._btnLargeImage.Location = new System.Drawing.Point(299, 37);
        this._btnLargeImage.Name = "btnLarge";
        this._btnLargeImage.Size = new System.Drawing.Size(61, 23);
        this._btnLargeImage.TabIndex = 11;
        this._btnLargeImage.UseVisualStyleBackColor = true;
        this._btnLargeImage.Click += new System.EventHandler(this.OnLargeImportClicked);
        // 
        // _picLarge
        // 
        this._picLarge.BackColor = System.Drawing.Color.White;
        this._picLarge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this._picLarge.Location = new System.Drawing.Point(36, 37);
        this._picLarge.Name = "pictureBox1";
        this._picLarge.Size = new System.Drawing.Size(34, 34);
        this._picSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
        this._picLarge.TabIndex = 9;
        this._picLarge.TabStop = false;
        // 
        // _groupSmallImage
        // 
        this._groupSmallImage.Controls.Add(this._btnSmallImage);
        this._groupSmallImage.Controls.Add(this._picSmall);
        this._groupSmallImage.Controls.Add(this._cbSmallImages);
        this._groupSmallImage.Location = new System.Drawing.Point(10, 99);
        this._groupSmallImage.Name = "groupBox2";
        this._groupSmallImage.Size = new System.Drawing.Size(379, 74);
        this._groupSmallImage.TabIndex = 10;
        this._groupSmallImage.TabStop = false;
        // 
        // _btnSmallImage
        // 
        this._btnSmallImage.AutoSize = true;
        this._btnSmallImage.Location = new System.Drawing.Point(299, 26);
        this._btnSmallImage.Name = "btnSmall";
        this._btnSmallImage.Size = new System.Drawing.Size(61, 23);
        this._btnSmallImage.TabIndex = 5;
        this._btnSmallImage.UseVisualStyleBackColor = true;
        this._btnSmallImage.Click += new System.EventHandler(this.OnSmallImportClicked);
        // 
        // _picSmall
        // 
        this._picSmall.BackColor = System.Drawing.Color.White;
        this._picSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this._picSmall.Location = new System.Drawing.Point(42, 33);
        this._picSmall.Name = "pictureBox2";
        this._picSmall.Size = new System.Drawing.Size(18, 18);
        this._picSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
        this._picSmall.TabIndex = 4;
        this._picSmall.TabStop = false;
        // 
        // ActionFloatie
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(400, 202);
        this.Name = "ButtonImageFloatieForm";
        this.Text = "HostPaddingFloatieForm";
        this.captionPanel.ResumeLayout(false);
        this.contentPanel.ResumeLayout(false);
        this.contentPanel.PerformLayout();
        this._groupLargeImage.ResumeLayout(false);
        this._groupLargeImage.PerformLayout();
        ((System.ComponentModel.ISupportInitialize)(this._picLarge)).EndInit();
        this._groupSmallImage.ResumeLayout(false);
        this._groupSmallImage.PerformLayout();
        ((System.ComponentModel.ISupportInitialize)(this._picSmall)).EndInit();
        this.ResumeLayout(false);

    }
    #endregion

}
