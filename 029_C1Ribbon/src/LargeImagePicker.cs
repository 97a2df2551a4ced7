/*
 * Drop-down control for picking a large image: a combo lists preset images along with the current
 * one, and an Import button hands off to a full image editor. Choosing a preset stores it in the
 * inherited Image property and raises Selected. Import raises EditValue, which leaves the base
 * editor to open the standard Image editor and close the drop-down if the image changed.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Collections;
using System.Collections.Generic;

class LargeImagePicker : ImagePicker
{
    private System.ComponentModel.IContainer components = null;
    private System.Windows.Forms.Button importImageButton;
    private System.Windows.Forms.ComboBox presetImageCombo;

    // user uses editor to pick an image, which replaces the current image when creating dialog
    public LargeImagePicker(Image image)
        : base(image)
    {
        InitializeComponent();
        importImageButton.Text = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings.Import;
        List<ImageItem> source = ImageItemHelper.GetImageItems(true, image);
        System.Collections.IList destination = presetImageCombo.Items;
        for (int i = 0; i < source.Count; i++)
            destination.Add(source[i]);
        // The current image is the one that is referred from Context logic
        presetImageCombo.SelectedIndex = 0;
        // SelectionChangeCommitted fires only for user choices, so the initial SelectedIndex does
        // not raise Selected and close the drop-down.
        presetImageCombo.SelectionChangeCommitted += new EventHandler(presetImageCombo_SelectionChangeCommitted);
    }

    /// <summary>
    /// Draw each image when presetImageCombo is opened.
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    private void presetImageCombo_DrawItem(object sender, DrawItemEventArgs e)
    {
        // Items are owner-drawn (OwnerDrawFixed, 22-pixel rows), so drawing each row is delegated
        // to the shared helper.
        ImageItemHelper.DrawComboBoxItem(this.presetImageCombo, e);
    }

    /// <summary>
    /// Select the default image.
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    private void presetImageCombo_SelectionChangeCommitted(object sender, EventArgs e)
    {
        ImageItem ie = (ImageItem)presetImageCombo.SelectedItem;
        // A preset with no original image clears the property to null.
        this.Image = ie.HasOriginalImage ? ie.Image : null;
        // The listening editor closes the drop-down and then reads Image as the new value.
        this.OnImageSelected();
    }

    /// <summary>
    /// Import the image.
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    private void importImageButton_Click(object sender, EventArgs e)
    {
        this.OnValueEdited();
    }

    /// <summary>
    /// Dispose all of items when LargeImagePicker is disposed.
    /// </summary>
    /// <param name="disposing"></param>
    protected override void Dispose(bool disposing)
    {
        if (disposing && (components != null))
        {
            components.Dispose();
        }
        base.Dispose(disposing);
    }

    private void InitializeComponent()
    {
        this.importImageButton = new System.Windows.Forms.Button();
        this.presetImageCombo = new System.Windows.Forms.ComboBox();
        this.SuspendLayout();
        // 
        // importImageButton
        // 
        this.importImageButton.AutoSize = true;
        this.importImageButton.BackColor = System.Drawing.SystemColors.Control;
        this.importImageButton.Location = new System.Drawing.Point(183, 5);
        this.importImageButton.Name = "importImageButton";
        this.importImageButton.Size = new System.Drawing.Size(61, 23);
        this.importImageButton.TabIndex = 13;
        this.importImageButton.UseVisualStyleBackColor = true;
        this.importImageButton.Click += new System.EventHandler(this.importImageButton_Click);
        // 
        // presetImageCombo
        // 
        this.presetImageCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
        this.presetImageCombo.DropDownHeight = 266;
        this.presetImageCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
        this.presetImageCombo.ItemHeight = 22;
        this.presetImageCombo.Location = new System.Drawing.Point(5, 5);
        this.presetImageCombo.Name = "presetImageCombo";
        this.presetImageCombo.Size = new System.Drawing.Size(172, 28);
        this.presetImageCombo.TabIndex = 12;
        this.presetImageCombo.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.presetImageCombo_DrawItem);
        // 
        // LargeImagePicker
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.Controls.Add(this.importImageButton);
        this.Controls.Add(this.presetImageCombo);
        this.Name = "LargeImagePicker";
        this.Size = new System.Drawing.Size(250, 37);
        this.ResumeLayout(false);
        this.PerformLayout();
    }
}
