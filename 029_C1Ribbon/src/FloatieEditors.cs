/*
 * Four small editors for ribbon elements. ItemTextEditor, ImagePickerEditor and EnabledEditor are
 * floating panels that load values from their element in RefreshCustomState and write edits back
 * through property descriptors; each uses a flag to tell user edits from its own loading.
 * ImagePickerEditor also acts as the service provider, type descriptor context and editor service
 * that the standard image editor needs when importing a picture. InplaceTextForm is a borderless
 * popup text box placed over an element; when hidden it commits its text to a named property
 * unless Escape dismissed it.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Drawing.Design;
using System.Reflection;
using C1.Util.Win;
using C1.Win.C1Ribbon;

/// <summary>
/// Edits an item's label, text, tooltip and cue banner. Edits are marked in _modified and committed
/// on Enter, when a box validates, or when the panel loses activation.
/// </summary>
internal class ItemTextEditor : FloatieForm 
{
	public ItemTextEditor()
	{
		InitializeComponent();

		this.captionLabel.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.TextSettings;
		this.labelLabel.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.LabelColon;
		this.labelText.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.TextColon;
		this.labelToolTip.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.ToolTipColon;
		this.labelCue.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.CueBannerColon;
	}

	public ItemTextEditor(RibbonItem component)
		: this()
	{
		this._item = component;
	}

	/// <summary>
	/// Label, text and cue are loaded only for the five input types tested here; the tooltip is
	/// loaded for every item. Filling the boxes raises TextChanged, so _modified is reset last, or
	/// the loaded values would count as edits.
	/// </summary>
	protected override void RefreshCustomState()
	{
		if (this._item is RibbonComboBox)
		{
			RibbonComboBox comboBox = (RibbonComboBox)this._item;

			this.txtItemLabel.Text = comboBox.Label;
			this.txtItemText.Text = comboBox.Text;
			txtItemCue.Text = comboBox.CueBanner;
		}
		else if (this._item is RibbonDatePicker)
		{
			RibbonDatePicker datePicker = (RibbonDatePicker)this._item;

			this.txtItemLabel.Text = datePicker.Label;
			this.txtItemText.Text = datePicker.Text;
			txtItemCue.Text = datePicker.CueBanner;
		}
		else if (this._item is RibbonNumericBox)
		{
			RibbonNumericBox numericBox = (RibbonNumericBox)this._item;

			this.txtItemLabel.Text = numericBox.Label;
			this.txtItemText.Text = numericBox.Text;
			txtItemCue.Text = numericBox.CueBanner;
		}
		else if (this._item is RibbonTextBox)
		{
			RibbonTextBox textBox = (RibbonTextBox)this._item;

			this.txtItemLabel.Text = textBox.Label;
			this.txtItemText.Text = textBox.Text;
			txtItemCue.Text = textBox.CueBanner;
		}
		else if (this._item is RibbonTimePicker)
		{
			RibbonTimePicker timePicker = (RibbonTimePicker)this._item;

			this.txtItemLabel.Text = timePicker.Label;
			this.txtItemText.Text = timePicker.Text;
			txtItemCue.Text = timePicker.CueBanner;
		}

		this.txtItemToolTip.Text = this._item.ToolTip;
		this._modified = false;
	}

	/// <summary>
	/// Commits pending edits when the user leaves the panel.
	/// </summary>
	protected override void OnDeactivate(EventArgs e)
	{
		if (this._modified)
		{
			this.SetContent();
		}

		base.OnDeactivate(e);
	}

	private void textbox_Validated(object sender, EventArgs e)
	{
		if (this._modified)
		{
			this.SetContent();
		}
	}

	/// <summary>
	/// '\r' is Enter. Marking it handled keeps the key from reaching the text box after the commit.
	/// </summary>
	private void textbox_KeyPress(object sender, KeyPressEventArgs e)
	{
		if (this._modified && e.KeyChar == '\r')
		{
			this.SetContent();
			e.Handled = true;
		}
	}

	private void txtText_TextChanged(object sender, EventArgs e)
	{
		this._modified = true;
	}

	/// <summary>
	/// Clears _modified first, so a Validated or Deactivate that follows does not write again. An
	/// InvalidOperationException from setting Label is shown and skips the rest. Text and ToolTip
	/// are written next, and CueBanner only when the item has that property.
	/// </summary>
	private void SetContent()
	{
		this._modified = false;

		PropertyDescriptor prop = DesignUtil.FindProperty(this._item, "Label");
		try
		{
			prop.SetValue(this._item, this.txtItemLabel.Text);
		}
		catch (InvalidOperationException ioe)
		{
			DesignUtil.MessageBoxHelper.ShowError(ioe);
			return;
		}

		prop = DesignUtil.FindProperty(this._item, "Text");
		prop.SetValue(this._item, this.txtItemText.Text);
		prop = DesignUtil.FindProperty(this._item, "ToolTip");
		prop.SetValue(this._item, this.txtItemToolTip.Text);
		prop = DesignUtil.FindProperty(this._item, "CueBanner");
		if (prop != null)
			prop.SetValue(this._item, this.txtItemCue.Text);
	}

	#region DisposeRegion
	/// <summary>
	/// Clean up any resources being used.
	/// </summary>
	protected override void Dispose(bool disposing)
	{
		if (disposing && (this.components != null))
		{
			this.components.Dispose();
		}
		base.Dispose(disposing);
	}
	#endregion

	#region WindowsFormsDesignerRegion

	/// <summary>
	/// Required method for Designer support - do not modify
	/// the contents of this method with the code editor.
	/// </summary>
	private void InitializeComponent()
	{
		this.groupBox1 = new System.Windows.Forms.GroupBox();
		this.labelLabel = new System.Windows.Forms.Label();
		this.txtItemLabel = new System.Windows.Forms.TextBox();
		this.labelText = new System.Windows.Forms.Label();
		this.txtItemText = new System.Windows.Forms.TextBox();
		this.labelToolTip = new System.Windows.Forms.Label();
		this.txtItemToolTip = new System.Windows.Forms.TextBox();
		this.labelCue = new System.Windows.Forms.Label();
		this.txtItemCue = new System.Windows.Forms.TextBox();
		this.captionPanel.SuspendLayout();
		this.contentPanel.SuspendLayout();
		this.groupBox1.SuspendLayout();
		this.SuspendLayout();
		// 
		// captionPanel
		// 
		this.captionPanel.Size = new System.Drawing.Size(380, 19);
		// 
		// contentPanel
		// 
		this.contentPanel.Controls.Add(this.groupBox1);
		this.contentPanel.Size = new System.Drawing.Size(380, 187);
		this.contentPanel.TabIndex = 0;
		this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
		this.contentPanel.Controls.SetChildIndex(this.groupBox1, 0);
		this.resetLink.Visible = false;
		// 
		// captionLabel
		// 
		this.captionLabel.Size = new System.Drawing.Size(362, 15);
		this.captionLabel.TabIndex = 1;
		// 
		// groupBox1
		// 
		this.groupBox1.Controls.Add(this.labelLabel);
		this.groupBox1.Controls.Add(this.txtItemLabel);
		this.groupBox1.Controls.Add(this.labelText);
		this.groupBox1.Controls.Add(this.txtItemText);
		this.groupBox1.Controls.Add(this.labelToolTip);
		this.groupBox1.Controls.Add(this.txtItemToolTip);
		this.groupBox1.Controls.Add(this.labelCue);
		this.groupBox1.Controls.Add(this.txtItemCue);
		this.groupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System;
		this.groupBox1.Location = new System.Drawing.Point(12, 6);
		this.groupBox1.Name = "groupBox1";
		this.groupBox1.Size = new System.Drawing.Size(355, 168);
		this.groupBox1.TabIndex = 1;
		this.groupBox1.TabStop = false;
		// 
		// labelLabel
		// 
		this.labelLabel.AutoSize = true;
		this.labelLabel.Location = new System.Drawing.Point(6, 21);
		this.labelLabel.Name = "labelLabel";
		this.labelLabel.Size = new System.Drawing.Size(33, 13);
		this.labelLabel.TabIndex = 0;
		// 
		// txtItemLabel
		// 
		this.txtItemLabel.Location = new System.Drawing.Point(74, 19);
		this.txtItemLabel.Name = "txtItemLabel";
		this.txtItemLabel.Size = new System.Drawing.Size(266, 21);
		this.txtItemLabel.TabIndex = 1;
		this.txtItemLabel.KeyPress += new KeyPressEventHandler(textbox_KeyPress);
		this.txtItemLabel.Validated += new EventHandler(textbox_Validated);
		this.txtItemLabel.TextChanged += new EventHandler(txtText_TextChanged);
		// 
		// labelText
		// 
		this.labelText.AutoSize = true;
		this.labelText.Location = new System.Drawing.Point(6, 59);
		this.labelText.Name = "labelText";
		this.labelText.Size = new System.Drawing.Size(64, 13);
		this.labelText.TabIndex = 2;
		// 
		// txtItemText
		// 
		this.txtItemText.Location = new System.Drawing.Point(74, 56);
		this.txtItemText.Name = "txtItemText";
		this.txtItemText.Size = new System.Drawing.Size(265, 21);
		this.txtItemText.TabIndex = 3;
		this.txtItemText.KeyPress += new KeyPressEventHandler(textbox_KeyPress);
		this.txtItemText.Validated += new EventHandler(textbox_Validated);
		this.txtItemText.TextChanged += new EventHandler(txtText_TextChanged);
		// 
		// labelToolTip
		// 
		this.labelToolTip.AutoSize = true;
		this.labelToolTip.Location = new System.Drawing.Point(6, 97);
		this.labelToolTip.Name = "labelToolTip";
		this.labelToolTip.Size = new System.Drawing.Size(45, 13);
		this.labelToolTip.TabIndex = 4;
		// 
		// txtItemToolTip
		// 
		this.txtItemToolTip.Location = new System.Drawing.Point(74, 94);
		this.txtItemToolTip.Name = "txtItemToolTip";
		this.txtItemToolTip.Size = new System.Drawing.Size(266, 21);
		this.txtItemToolTip.TabIndex = 5;
		this.txtItemToolTip.KeyPress += new KeyPressEventHandler(textbox_KeyPress);
		this.txtItemToolTip.Validated += new EventHandler(textbox_Validated);
		this.txtItemToolTip.TextChanged += new EventHandler(txtText_TextChanged);
		// 
		// labelCue
		// 
		this.labelCue.AutoSize = true;
		this.labelCue.Location = new System.Drawing.Point(6, 135);
		this.labelCue.Name = "labelCue";
		this.labelCue.Size = new System.Drawing.Size(68, 13);
		this.labelCue.TabIndex = 6;
		// 
		// txtItemCue
		// 
		this.txtItemCue.Location = new System.Drawing.Point(74, 132);
		this.txtItemCue.Name = "txtItemCue";
		this.txtItemCue.Size = new System.Drawing.Size(266, 21);
		this.txtItemCue.TabIndex = 7;
		this.txtItemCue.KeyPress += new KeyPressEventHandler(textbox_KeyPress);
		this.txtItemCue.Validated += new EventHandler(textbox_Validated);
		this.txtItemCue.TextChanged += new EventHandler(txtText_TextChanged);
		// 
		// ItemTextEditor
		// 
		this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
		this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		this.ClientSize = new System.Drawing.Size(380, 206);
		this.Name = "TextFloatieForm";
		this.captionPanel.ResumeLayout(false);
		this.contentPanel.ResumeLayout(false);
		this.contentPanel.PerformLayout();
		this.groupBox1.ResumeLayout(false);
		this.groupBox1.PerformLayout();
		this.ResumeLayout(false);
	}
	#endregion

	/// <summary>
	/// Element being edited; set by the constructor that takes an item.
	/// </summary>
	private RibbonItem _item;
	/// <summary>
	/// True when a box changed since the last load or commit.
	/// </summary>
	private bool _modified;
	private System.ComponentModel.IContainer components = null;

	private System.Windows.Forms.GroupBox groupBox1;
	private System.Windows.Forms.Label labelLabel;
	private System.Windows.Forms.TextBox txtItemLabel;
	private System.Windows.Forms.Label labelText;
	private System.Windows.Forms.TextBox txtItemText;
	private System.Windows.Forms.Label labelToolTip;
	private System.Windows.Forms.TextBox txtItemToolTip;
	private System.Windows.Forms.Label labelCue;
	private System.Windows.Forms.TextBox txtItemCue;
}

/// <summary>
/// Changes the image of an item, group or tab, either from a preset list or by importing through
/// the standard Image type editor, for which this form supplies the context and the services.
/// </summary>
internal class ImagePickerEditor : FloatieForm, IServiceProvider, ITypeDescriptorContext, IWindowsFormsEditorService
{
	public ImagePickerEditor()
	{
		InitializeComponent();

		this.captionLabel.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.ChangeImage;
		this.groupBox1.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.Image;
		this.label1.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.Preview;
		this.label2.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.SelectImage;
		this.button1.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.Import;
	}

	public ImagePickerEditor(Component item)
		: this()
	{
		this._component = item;

	}

	/// <summary>
	/// Answers requests for the editor service with this form. Every other request is forwarded to
	/// the component's site, or gets null when there is no site.
	/// </summary>
	object IServiceProvider.GetService(Type serviceType)
	{
		if (serviceType == typeof(IWindowsFormsEditorService))
			return this;

		ISite site = this._component.Site;

		if (site != null)
			return site.GetService(serviceType);

		return null;
	}

	public object Instance
	{
		get { return this._component; }
	}

	public PropertyDescriptor PropertyDescriptor
	{
		get { return this._propDesc; }
	}

	/// <summary>
	/// Raises change notifications for the property chosen in button1_Click, and always reports
	/// that the change may proceed.
	/// </summary>
	public bool OnComponentChanging()
	{
		DesignUtil.ComponentChangeService.OnComponentChanging(this._component, this._propDesc);

		return true;
	}

	public void OnComponentChanged()
	{
		DesignUtil.ComponentChangeService.OnComponentChanged(this._component, this._propDesc, null, null);
	}

	void IWindowsFormsEditorService.DropDownControl(Control control)
	{
	}

	void IWindowsFormsEditorService.CloseDropDown()
	{
	}

	/// <summary>
	/// Centers the dialog on the process's main window when that window's rectangle can be read.
	/// Example: a main window at (100, 50) sized 800 by 600 and a 200 by 100 dialog give a location
	/// of (400, 300).
	/// </summary>
	DialogResult IWindowsFormsEditorService.ShowDialog(System.Windows.Forms.Form frm)
	{
		Win32.RECT r = new Win32.RECT();
		if (Win32.GetWindowRect(System.Diagnostics.Process.GetCurrentProcess().MainWindowHandle, ref r))
		{
			frm.StartPosition = FormStartPosition.Manual;
			frm.Location = new Point((r.Width - frm.Width) / 2 + r.left, (r.Height - frm.Height) / 2 + r.top);
		}
		return frm.ShowDialog();
	}

	/// <summary>
	/// Maps the element to its image property: SmallImage for items, Image for groups and tabs. Any
	/// other component reads as null and ignores writes.
	/// </summary>
	private Image _image
	{
		get
		{
			if (this._component is RibbonItem)
			{
				return ((RibbonItem)this._component).SmallImage;
			}
			else if (this._component is RibbonGroup)
			{
				return ((RibbonGroup)this._component).Image;
			}
			else if (this._component is RibbonTab)
			{
				return ((RibbonTab)this._component).Image;
			}

			return null;
		}
		set
		{
			if (this._component is RibbonItem)
			{
				PropertyDescriptor smallImage = DesignUtil.FindProperty(this._component, "SmallImage");

				smallImage.SetValue(this._component, value);
			}
			else if (this._component is RibbonGroup)
			{
				PropertyDescriptor groupImage = DesignUtil.FindProperty(this._component, "Image");

				groupImage.SetValue(this._component, value);
			}
			else if (this._component is RibbonTab)
			{
				PropertyDescriptor tabImage = DesignUtil.FindProperty(this._component, "Image");

				tabImage.SetValue(this._component, value);
			}
		}
	}

	/// <summary>
	/// _loading stays set while the list is filled and index 0 is selected, so SelectedIndexChanged
	/// does not write the image back.
	/// </summary>
	protected override void RefreshCustomState()
	{
		_loading = true;
		Image currentImage = this._image;
		List<ImageItem> items = ImageItemHelper.CreateImageItems(false, currentImage);
		this.presetImageCombo.BeginUpdate();
		ComboBox.ObjectCollection colItems = this.presetImageCombo.Items;
		colItems.Clear();
		for (int i = 0; i < items.Count; i++)
		{
			colItems.Add(items[i]);
		}
		this.presetImageCombo.EndUpdate();
		this.presetImageCombo.SelectedIndex = 0;
		this.pictureBox2.Image = currentImage;
		_loading = false;
	}

	private void presetImageCombo_DrawItem(
		object sender,
		System.Windows.Forms.DrawItemEventArgs e)
	{
		ImageItemHelper.DrawImageComboBoxItem(this.presetImageCombo, e);
	}

	/// <summary>
	/// An entry of type None clears the image. If the write throws, a message box shows the error
	/// and the preview is not updated.
	/// </summary>
	private void presetImageCombo_SelectedIndexChanged(object sender, System.EventArgs e)
	{
		try
		{
			if (!this._loading)
			{
				ImageItem item = (ImageItem)this.presetImageCombo.SelectedItem;
				Image newImage = item.type == ImageType.None ? null : item.image;
				this._image = newImage;
				this.pictureBox2.Image = newImage;
			}
		}
		catch (Exception ex)
		{
			MessageBox.Show(C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.CannotChangeImage + ex.Message);
			return;
		}
	}

	/// <summary>
	/// Records the descriptor of the element's image property so the context members report it. It
	/// then runs the Image type editor with this form as both context and service provider; other
	/// component types return without doing anything.
	/// </summary>
	private void button1_Click(object sender, EventArgs e)
	{
		Image currentImage;
		if (this._component is RibbonItem)
		{
			this._propDesc = TypeDescriptor.GetProperties(this._component).Find("SmallImage", false);
			currentImage = ((RibbonItem)this._component).SmallImage;
		}
		else if (this._component is RibbonGroup)
		{
			this._propDesc = TypeDescriptor.GetProperties(this._component).Find("Image", false);
			currentImage = ((RibbonGroup)this._component).Image;
		}
		else if (this._component is RibbonTab)
		{
			this._propDesc = TypeDescriptor.GetProperties(this._component).Find("Image", false);
			currentImage = ((RibbonTab)this._component).Image;
		}
		else
			return;

		UITypeEditor editor = TypeDescriptor.GetEditor(typeof(Image), typeof(UITypeEditor)) as UITypeEditor;
		if (editor != null)
		{
			DesignUtil.SetComponentChangeService(null);
			Image image = editor.EditValue(this, this, currentImage) as Image;
			// Compares references: when the editor hands back the same object, nothing is written.
			if ((object)image != (object)currentImage)
			{
				this._propDesc.SetValue(this._component, image);
			}
		}
	}

	#region DisposeRegion
	/// <summary>
	/// Clean up any resources being used.
	/// </summary>
	protected override void Dispose(bool disposing)
	{
		if (disposing && (this.components != null))
		{
			this.components.Dispose();
		}
		base.Dispose(disposing);
	}
	#endregion

	#region WindowsFormsDesignerRegion
	/// <summary>
	/// Required method for Designer support - do not modify
	/// the contents of this method with the code editor.
	/// </summary>
	private void InitializeComponent()
	{
		this.groupBox1 = new System.Windows.Forms.GroupBox();
		this.presetImageCombo = new System.Windows.Forms.ComboBox();
		this.pictureBox2 = new System.Windows.Forms.PictureBox();
		this.label1 = new System.Windows.Forms.Label();
		this.label2 = new System.Windows.Forms.Label();
		this.button1 = new System.Windows.Forms.Button();
		this.captionPanel.SuspendLayout();
		this.contentPanel.SuspendLayout();
		this.groupBox1.SuspendLayout();
		((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).BeginInit();
		this.SuspendLayout();
		// 
		// captionPanel
		// 
		this.captionPanel.Size = new System.Drawing.Size(410, 19);
		// 
		// contentPanel
		// 
		this.contentPanel.Controls.Add(this.groupBox1);
		this.contentPanel.Size = new System.Drawing.Size(410, 132);
		this.contentPanel.Controls.SetChildIndex(this.groupBox1, 0);
		this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
		this.resetLink.Visible = false;
		// 
		// captionLabel
		// 
		this.captionLabel.Size = new System.Drawing.Size(392, 15);
		this.captionLabel.TabIndex = 0;
		// 
		// groupBox1
		// 
		this.groupBox1.Controls.Add(this.button1);
		this.groupBox1.Controls.Add(this.label2);
		this.groupBox1.Controls.Add(this.label1);
		this.groupBox1.Controls.Add(this.pictureBox2);
		this.groupBox1.Controls.Add(this.presetImageCombo);
		this.groupBox1.Location = new System.Drawing.Point(13, 6);
		this.groupBox1.Name = "groupBox1";
		this.groupBox1.Size = new System.Drawing.Size(379, 111);
		this.groupBox1.TabIndex = 3;
		this.groupBox1.TabStop = false;
		// 
		// presetImageCombo
		// 
		this.presetImageCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
		this.presetImageCombo.DropDownHeight = 266;
		this.presetImageCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
		this.presetImageCombo.ItemHeight = 22;
		this.presetImageCombo.Location = new System.Drawing.Point(112, 40);
		this.presetImageCombo.Name = "presetImageCombo";
		this.presetImageCombo.Size = new System.Drawing.Size(172, 28);
		this.presetImageCombo.TabIndex = 4;
		this.presetImageCombo.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.presetImageCombo_DrawItem);
		this.presetImageCombo.SelectedIndexChanged += new System.EventHandler(this.presetImageCombo_SelectedIndexChanged);
		// 
		// pictureBox2
		// 
		this.pictureBox2.BackColor = System.Drawing.Color.White;
		this.pictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
		this.pictureBox2.Location = new System.Drawing.Point(42, 45);
		this.pictureBox2.Name = "pictureBox2";
		this.pictureBox2.Size = new System.Drawing.Size(18, 18);
		this.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
		this.pictureBox2.TabIndex = 5;
		this.pictureBox2.TabStop = false;
		// 
		// label1
		// 
		this.label1.AutoSize = true;
		this.label1.Location = new System.Drawing.Point(30, 17);
		this.label1.Name = "label1";
		this.label1.Size = new System.Drawing.Size(45, 13);
		this.label1.TabIndex = 6;
		// 
		// label2
		// 
		this.label2.AutoSize = true;
		this.label2.Location = new System.Drawing.Point(109, 17);
		this.label2.Name = "label2";
		this.label2.Size = new System.Drawing.Size(73, 13);
		this.label2.TabIndex = 7;
		// 
		// button1
		// 
		this.button1.AutoSize = true;
		this.button1.Location = new System.Drawing.Point(299, 40);
		this.button1.Name = "button1";
		this.button1.Size = new System.Drawing.Size(61, 23);
		this.button1.TabIndex = 8;
		this.button1.UseVisualStyleBackColor = true;
		this.button1.Click += new System.EventHandler(this.button1_Click);
		// 
		// ImagePickerEditor
		// 
		this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
		this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		this.ClientSize = new System.Drawing.Size(410, 151);
		this.Name = "ImageFloatieForm";
		this.Text = "HostPaddingFloatieForm";
		this.captionPanel.ResumeLayout(false);
		this.contentPanel.ResumeLayout(false);
		this.contentPanel.PerformLayout();
		this.groupBox1.ResumeLayout(false);
		this.groupBox1.PerformLayout();
		((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).EndInit();
		this.ResumeLayout(false);
	}
	#endregion

	/// <summary>
	/// Element being edited, also reported as Instance.
	/// </summary>
	private System.ComponentModel.Component _component;
	/// <summary>
	/// Set while RefreshCustomState fills the combo.
	/// </summary>
	private bool _loading;
	/// <summary>
	/// Image property of _component, chosen by the import button.
	/// </summary>
	private PropertyDescriptor _propDesc;
	private System.ComponentModel.IContainer components = null;

	private System.Windows.Forms.GroupBox groupBox1;
	private System.Windows.Forms.ComboBox presetImageCombo;
	private System.Windows.Forms.PictureBox pictureBox2;
	private System.Windows.Forms.Label label1;
	private System.Windows.Forms.Label label2;
	private System.Windows.Forms.Button button1;

	IContainer ITypeDescriptorContext.Container
	{
		get { return this.Container; }
	}
}

/// <summary>
/// Borderless popup text box shown over an element to edit one string property in place.
/// </summary>
internal class InplaceTextForm : Form
{
	public InplaceTextForm()
	{
		InitializeComponent();
	}

	public InplaceTextForm(RibbonDesignBehavior owner)
		: this()
	{
		this._owner = owner;
	}

	/// <summary>
	/// Loads the property's current string, sizes and places the form and the box to the given
	/// bounds, and marks the value as accepted by default. It flags the floatie's in-place form as
	/// visible before showing the form with all text selected.
	/// </summary>
	public void ShowFor(Component component, string propertyName, Rectangle bounds, Font font)
	{
		this._component = component;
		this._propDesc = TypeDescriptor.GetProperties(component).Find(propertyName, false);
		this._textBox.Text = this._propDesc.GetValue(component) as string;
		this.Size = bounds.Size;
		this.Location = bounds.Location;
		this._textBox.Size = bounds.Size;
		this._textBox.Font = font;
		this._valueAccepted = true;

		this._owner.Floatie.InplaceFormVisible = true;

		this.Show();
		this.BringToFront();
		// select all text
		this._textBox.SelectionStart = 0;
		this._textBox.SelectAll();
	}

	protected override CreateParams CreateParams
	{
		get
		{
			CreateParams cp = base.CreateParams;
			// The popup style is added only when the form has an owner behavior.
			if (this._owner != null)
			{
				// The cast is unchecked because 0x80000000 exceeds int.MaxValue.
				cp.Style |= unchecked((int)WS_POPUP);
			}
			return cp;
		}
	}

	/// <summary>
	/// Hiding the form commits: accepted text that differs from the current value is written. If
	/// nothing was written, the element's selection state is restored through the member that
	/// matches its type. The adorners are repainted either way.
	/// </summary>
	protected override void OnVisibleChanged(EventArgs e)
	{
		base.OnVisibleChanged(e);

		if (!this.Visible)
		{
			bool modified = false;
			if (this._valueAccepted)
			{
				string newValue = this._textBox.Text;
				if (!this._propDesc.GetValue(this._component).Equals(newValue))
				{
					this._propDesc.SetValue(this._component, newValue);
					modified = true;
				}
			}

			if (!modified)
			{
				if (this._component is RibbonButton)
				{
					((RibbonButton)this._component).ButtonView.RestoreSelection();
				}
				else if (this._component is RibbonMenu)
				{
					((RibbonMenu)this._component).Element.PopupRestoreSelection();
				}
				else if (this._component is RibbonGallery)
				{
					((RibbonGallery)this._component).ItemHandler.RestoreSelection();
				}
				else if (this._component is RibbonSplitButton)
				{
					((RibbonSplitButton)this._component).StateOwner.PopupRestoreSelection();
				}
			}

			this._owner.BehaviorService.Invalidate();
		}
	}

	/// <summary>
	/// Clicking elsewhere hides the form without changing _valueAccepted, so the text is committed.
	/// </summary>
	protected override void OnDeactivate(EventArgs e)
	{
		this.Hide();
		this._owner.Floatie.InplaceFormVisible = false;

		base.OnDeactivate(e);
	}

	/// <summary>
	/// KeyPreview lets the form see keys before the text box does. Plain Enter accepts and plain
	/// Escape cancels, and both hide the form; suppressing the key keeps it out of the box.
	/// Combinations with modifiers pass through.
	/// </summary>
	protected override void OnKeyDown(KeyEventArgs e)
	{
		if (e.KeyCode == Keys.Return || e.KeyCode == Keys.Escape)
		{
			if (!e.Alt && !e.Control && !e.Shift)
			{
				this._valueAccepted = e.KeyCode == Keys.Escape ? false : true;
				this.Hide();
				this._owner.Floatie.InplaceFormVisible = false;
				e.SuppressKeyPress = true;
			}
		}
		base.OnKeyDown(e);
	}

	protected override void Dispose(bool disposing)
	{
		if (disposing && (this._container != null))
		{
			this._container.Dispose();
		}
		base.Dispose(disposing);
	}

	#region WindowsFormsDesignerRegion
	/// <summary>
	/// Required method for Designer support - do not modify
	/// the contents of this method with the code editor.
	/// </summary>
	private void InitializeComponent()
	{
		this._textBox = new System.Windows.Forms.TextBox();
		this.SuspendLayout();
		// 
		// _textBox
		// 
		this._textBox.AcceptsReturn = true;
		this._textBox.AcceptsTab = true;
		this._textBox.BorderStyle = System.Windows.Forms.BorderStyle.None;
		this._textBox.Location = new System.Drawing.Point(0, 0);
		this._textBox.Name = "textBox";
		this._textBox.Size = new System.Drawing.Size(2, 20);
		this._textBox.TabIndex = 0;
		this._textBox.WordWrap = false;
		// 
		// InplaceTextForm
		// 
		this.BackColor = System.Drawing.SystemColors.Window;
		this.ClientSize = new System.Drawing.Size(2, 3);
		this.ControlBox = false;
		this.Controls.Add(this._textBox);
		this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
		this.KeyPreview = true;
		this.MaximizeBox = false;
		this.MinimizeBox = false;
		this.Name = "InplaceTextForm";
		this.ShowIcon = false;
		this.ShowInTaskbar = false;
		this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
		this.ResumeLayout(false);
		this.PerformLayout();
	}
	#endregion

	/// <summary>
	/// Win32 WS_POPUP window style bit.
	/// </summary>
	private const UInt32 WS_POPUP = 0x80000000;
	private RibbonDesignBehavior _owner;
	private Component _component;
	private PropertyDescriptor _propDesc;
	/// <summary>
	/// False only after Escape; decides whether hiding writes the text.
	/// </summary>
	private bool _valueAccepted;
	private System.ComponentModel.IContainer _container;
	private System.Windows.Forms.TextBox _textBox;
}

/// <summary>
/// Toggles the Enabled property of an item, tab or group through one check box.
/// </summary>
internal class EnabledEditor : FloatieForm
{
	public EnabledEditor()
	{
		InitializeComponent();

		this.captionLabel.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.Miscellaneous;
		this.groupBox1.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.Properties;
	}

	public EnabledEditor(Component component)
		: this()
	{
		this._component = component;
	}

	/// <summary>
	/// Tests the types in the order item, tab, group. _loading stops the Checked assignment from
	/// writing the value back.
	/// </summary>
	protected override void RefreshCustomState()
	{
		this._loading = true;
		if (this._component is RibbonItem)
		{
			this.chkEnabled.Checked = ((RibbonItem)this._component).Enabled;
		}
		else if (this._component is RibbonTab)
		{
			this.chkEnabled.Checked = ((RibbonTab)this._component).Enabled;
		}
		else if (this._component is RibbonGroup)
		{
			this.chkEnabled.Checked = ((RibbonGroup)this._component).Enabled;
		}
		this._loading = false;
	}

	/// <summary>
	/// Writes the new state through the property descriptor. An InvalidOperationException is shown,
	/// and the check box keeps the user's state.
	/// </summary>
	private void chkEnabled_CheckedChanged(object sender, EventArgs e)
	{
		if (!this._loading)
		{
			PropertyDescriptor prop = DesignUtil.FindProperty(this._component, "Enabled");

			try
			{
				prop.SetValue(this._component, this.chkEnabled.Checked);
			}
			catch (InvalidOperationException ioe)
			{
				DesignUtil.MessageBoxHelper.ShowError(ioe);
			}
		}
	}

	#region DisposeRegion
	/// <summary>
	/// Clean up any resources being used.
	/// </summary>
	protected override void Dispose(bool disposing)
	{
		if (disposing && (this.components != null))
		{
			this.components.Dispose();
		}
		base.Dispose(disposing);
	}
	#endregion

	#region WindowsFormsDesignerRegion
	/// <summary>
	/// Required method for Designer support - do not modify
	/// the contents of this method with the code editor.
	/// </summary>
	private void InitializeComponent()
	{
		this.groupBox1 = new System.Windows.Forms.GroupBox();
		this.chkEnabled = new System.Windows.Forms.CheckBox();
		this.captionPanel.SuspendLayout();
		this.contentPanel.SuspendLayout();
		this.groupBox1.SuspendLayout();
		this.SuspendLayout();
		// 
		// captionPanel
		// 
		this.captionPanel.Size = new System.Drawing.Size(204, 19);
		// 
		// contentPanel
		// 
		this.contentPanel.Controls.Add(this.groupBox1);
		this.contentPanel.Size = new System.Drawing.Size(204, 77);
		this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
		this.contentPanel.Controls.SetChildIndex(this.groupBox1, 0);
		this.resetLink.Visible = false;
		// 
		// captionLabel
		// 
		this.captionLabel.Size = new System.Drawing.Size(186, 15);
		// 
		// groupBox1
		// 
		this.groupBox1.Controls.Add(this.chkEnabled);
		this.groupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System;
		this.groupBox1.Location = new System.Drawing.Point(12, 6);
		this.groupBox1.Name = "groupBox1";
		this.groupBox1.Size = new System.Drawing.Size(178, 55);
		this.groupBox1.TabIndex = 0;
		this.groupBox1.TabStop = false;
		// 
		// chkEnabled
		// 
		this.chkEnabled.AutoSize = true;
		this.chkEnabled.FlatStyle = System.Windows.Forms.FlatStyle.System;
		this.chkEnabled.Location = new System.Drawing.Point(26, 25);
		this.chkEnabled.Name = "chkEnabled";
		this.chkEnabled.Size = new System.Drawing.Size(70, 18);
		this.chkEnabled.TabIndex = 1;
		this.chkEnabled.Text = "Enabled";
		this.chkEnabled.UseVisualStyleBackColor = true;
		this.chkEnabled.CheckedChanged += new System.EventHandler(this.chkEnabled_CheckedChanged);
		// 
		// EnabledEditor
		// 
		this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
		this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		this.ClientSize = new System.Drawing.Size(204, 96);
		this.Name = "MiscsFloatieForm";
		this.captionPanel.ResumeLayout(false);
		this.contentPanel.ResumeLayout(false);
		this.contentPanel.PerformLayout();
		this.groupBox1.ResumeLayout(false);
		this.groupBox1.PerformLayout();
		this.ResumeLayout(false);
	}
	#endregion

	private Component _component;
	private bool _loading;
	private System.ComponentModel.IContainer components = null;


	private System.Windows.Forms.GroupBox groupBox1;
	private System.Windows.Forms.CheckBox chkEnabled;
}
