/*
 * Shows five settings of a ribbon text item (text area width, alignment, maximum length,
 * editability and enabled state) and writes each change straight back through its
 * PropertyDescriptor. BindContext must run before RefreshCustomState, because it fills the
 * descriptors that the refresh and the handlers read. The refresh loads every control with
 * _inChange set. Each handler, when not inside a refresh, converts its control's value and calls
 * SetValue. Alignment and editability are mapped by hand between control states and enum values.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.ComponentModel;
using C1.Win.C1Ribbon;
using MiscStrings = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings;

/// <summary>
/// Floatie for a text item's width, alignment, maximum length, editability and enabled state. Each
/// control is tied to a property descriptor found in BindContext.
/// </summary>
internal class TextItemFloatie : FloatieForm
{
    /// <summary>
    /// Set only by the constructor that takes an item. All the descriptor lookups and reads use it.
    /// </summary>
    private RibbonItem _item;
    private bool _inChange;
    private System.ComponentModel.IContainer components;

    #region Constructors
    public TextItemFloatie()
    {
        InitializeComponent();
        captionLabel.Text = MiscStrings.Miscellaneous;
        _groupBox1.Text = MiscStrings.Properties;
        _labelTextAreaWidth.Text = MiscStrings.TextAreaWidth;
        _labelAlignment.Text = MiscStrings.HorizontalAlignment;
        _labelMaxLength.Text = MiscStrings.MaxTextLength;
        _chkEditable.Text = MiscStrings.Editable;
    }

    public TextItemFloatie(RibbonItem item)
        : this()
    {
        _item = item;
    }

    #endregion

    #region overrides
    /// <summary>
    /// A RibbonTextBox gets no editable toggle. The check box is hidden and _cbEditableDesc stays
    /// null, which the refresh and the check handler both test for.
    /// </summary>
    internal override void BindContext(RibbonDesignBehavior controller)
    {
        // These lookups read _item, so the item constructor must have run before binding.
        _numTextAreaWidthDesc = controller.FindProperty(_item, "TextAreaWidth");
        _cbAlignmentTypeDesc = controller.FindProperty(_item, "TextAlign");
        _numMaxLengthDesc = controller.FindProperty(_item, "MaxLength");

        if (_item is RibbonTextBox)
        {
            _chkEditable.Visible = false;
        }
        else
        {
            _cbEditableDesc = controller.FindProperty(_item, "DropDownStyle");
        }

        // The Enabled descriptor is looked up for every kind of item.
        _chkEnabledDesc = controller.FindProperty(_item, "Enabled");

        base.BindContext(controller);
    }

    protected override void RefreshCustomState()
    {
        // _inChange keeps the ValueChanged and CheckedChanged handlers from writing the values
        // just loaded back to the item.
        _inChange = true;

        // The value must be an int within the control's range of 2 to 10000, or setting Value
        // throws ArgumentOutOfRangeException.
        _numTextAreaWidth.Value = (int)_numTextAreaWidthDesc.GetValue(_item);

        // The list order is Left, Right, Center, so the index is mapped explicitly in both
        // directions. Any other alignment leaves the current selection as it was.
        switch ((HorizontalAlignment)_cbAlignmentTypeDesc.GetValue(_item))
        {
            case HorizontalAlignment.Left:
                _cbAlignment.SelectedIndex = 0;
                break;
            case HorizontalAlignment.Right:
                _cbAlignment.SelectedIndex = 1;
                break;
            case HorizontalAlignment.Center:
                _cbAlignment.SelectedIndex = 2;
                break;
        }

        // MaxLength must lie between 0 and 32767, the control's range.
        _numMaxLength.Value = (int)_numMaxLengthDesc.GetValue(_item);

        // For a RibbonTextBox this is null, and the hidden check box keeps its default unchecked
        // state.
        if (_cbEditableDesc != null)
        {
            // Only DropDown counts as editable; every other style shows unchecked.
            _chkEditable.Checked = (RibbonComboBoxStyle)_cbEditableDesc.GetValue(_item) == RibbonComboBoxStyle.DropDown ? true : false;
        }

        // The value is cast directly to bool, so the property must hold a bool.
        _chkEnabled.Checked = (bool)_chkEnabledDesc.GetValue(_item);

        _inChange = false;
    }
    #endregion

    #region Event handlers
    private void OnNumTextAreaWidthValueChanged(object sender, EventArgs e)
    {
        if (_inChange)
            return;

        // Example: one spin up from 100 writes 102, because the Increment is 2.
        _numTextAreaWidthDesc.SetValue(_item, (int)_numTextAreaWidth.Value);
    }

    private void OnSelectedIndexChanged(object sender, EventArgs e)
    {
        if (_inChange)
            return;

        HorizontalAlignment value;

        // Any index other than 0 or 1, including -1 for no selection, writes Center.
        switch (_cbAlignment.SelectedIndex)
        {
            case 0:  //left
                value = HorizontalAlignment.Left;
                break;
            case 1: //right
                value = HorizontalAlignment.Right;
                break;
            default: //center
                value = HorizontalAlignment.Center;
                break;
        }

        // Example: index 1 writes Right, matching the Left, Right, Center order of the list.
        _cbAlignmentTypeDesc.SetValue(_item, value);
    }

    private void OnNumMaxLengthValueChanged(object sender, EventArgs e)
    {
        if (_inChange)
            return;

        // The control allows 0 through 32767, so no negative length can be written.
        _numMaxLengthDesc.SetValue(_item, (int)_numMaxLength.Value);
    }

    private void OnChkEditableCheckStateChanged(object sender, EventArgs e)
    {
        // The null test also covers a RibbonTextBox, whose check box is hidden.
        if (_inChange || _cbEditableDesc == null)
            return;

        // Unchecking always writes DropDownList, whatever style the item had before.
        _cbEditableDesc.SetValue(_item, _chkEditable.Checked ? RibbonComboBoxStyle.DropDown : RibbonComboBoxStyle.DropDownList);
    }

    private void OnChkEnabledCheckStateChanged(object sender, EventArgs e)
    {
        if (_inChange)
            return;

        // Writes the check state as the Enabled value.
        _chkEnabledDesc.SetValue(_item, _chkEnabled.Checked);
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

    #region My Code

    /// <summary>
    /// Sets the control ranges: width 2 to 10000 in steps of 2, and maximum length 0 to 32767. It
    /// also sets the Left, Right, Center item order that both alignment switches depend on.
    /// </summary>
    private void InitializeComponent()
    {
        this._groupBox1 = new System.Windows.Forms.GroupBox();
        this._labelTextAreaWidth = new System.Windows.Forms.Label();
        this._numTextAreaWidth = new System.Windows.Forms.NumericUpDown();
        this._labelAlignment = new System.Windows.Forms.Label();
        this._cbAlignment = new System.Windows.Forms.ComboBox();
        this._labelMaxLength = new System.Windows.Forms.Label();
        this._numMaxLength = new System.Windows.Forms.NumericUpDown();
        this._chkEditable = new System.Windows.Forms.CheckBox();
        this._chkEnabled = new System.Windows.Forms.CheckBox();
        this.captionPanel.SuspendLayout();
        this.contentPanel.SuspendLayout();
        this._groupBox1.SuspendLayout();
        ((System.ComponentModel.ISupportInitialize)(this._numTextAreaWidth)).BeginInit();
        ((System.ComponentModel.ISupportInitialize)(this._numMaxLength)).BeginInit();
        this.SuspendLayout();
        // 
        // captionPanel
        // 
        this.captionPanel.Size = new System.Drawing.Size(310, 19);
        // 
        // contentPanel
        // 
        this.contentPanel.Controls.Add(this._groupBox1);
        this.contentPanel.Size = new System.Drawing.Size(310, 144);
        this.contentPanel.TabIndex = 0;
        this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
        this.contentPanel.Controls.SetChildIndex(this._groupBox1, 0);
        // 
        // resetLink
        // 
        this.resetLink.Visible = false;
        // 
        // captionLabel
        // 
        this.captionLabel.Size = new System.Drawing.Size(292, 15);
        this.captionLabel.TabIndex = 0;
        // 
        // _groupBox1
        // 
        this._groupBox1.Controls.Add(this._labelTextAreaWidth);
        this._groupBox1.Controls.Add(this._numTextAreaWidth);
        this._groupBox1.Controls.Add(this._labelAlignment);
        this._groupBox1.Controls.Add(this._cbAlignment);
        this._groupBox1.Controls.Add(this._labelMaxLength);
        this._groupBox1.Controls.Add(this._numMaxLength);
        this._groupBox1.Controls.Add(this._chkEditable);
        this._groupBox1.Controls.Add(this._chkEnabled);
        this._groupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this._groupBox1.Location = new System.Drawing.Point(12, 6);
        this._groupBox1.Name = "groupBox1";
        this._groupBox1.Size = new System.Drawing.Size(284, 124);
        this._groupBox1.TabIndex = 0;
        this._groupBox1.TabStop = false;
        // 
        // _labelTextAreaWidth
        // 
        this._labelTextAreaWidth.AutoSize = true;
        this._labelTextAreaWidth.Location = new System.Drawing.Point(11, 17);
        this._labelTextAreaWidth.Name = "labelTextAreaWidth";
        this._labelTextAreaWidth.Size = new System.Drawing.Size(0, 13);
        this._labelTextAreaWidth.TabIndex = 0;
        // 
        // _numTextAreaWidth
        // 
        this._numTextAreaWidth.Increment = new decimal(new int[] {
        2,
        0,
        0,
        0});
        this._numTextAreaWidth.Location = new System.Drawing.Point(14, 33);
        this._numTextAreaWidth.Maximum = new decimal(new int[] {
        10000,
        0,
        0,
        0});
        this._numTextAreaWidth.Minimum = new decimal(new int[] {
        2,
        0,
        0,
        0});
        this._numTextAreaWidth.Name = "numTextAreaWidth";
        this._numTextAreaWidth.Size = new System.Drawing.Size(121, 21);
        this._numTextAreaWidth.TabIndex = 1;
        this._numTextAreaWidth.Value = new decimal(new int[] {
        2,
        0,
        0,
        0});
        this._numTextAreaWidth.ValueChanged += new System.EventHandler(this.OnNumTextAreaWidthValueChanged);
        // 
        // _labelAlignment
        // 
        this._labelAlignment.AutoSize = true;
        this._labelAlignment.Location = new System.Drawing.Point(147, 17);
        this._labelAlignment.Name = "labelAlignment";
        this._labelAlignment.Size = new System.Drawing.Size(0, 13);
        this._labelAlignment.TabIndex = 2;
        // 
        // _cbAlignment
        // 
        this._cbAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
        this._cbAlignment.FormattingEnabled = true;
        this._cbAlignment.Items.AddRange(new object[] {
        "Left",
        "Right",
        "Center"});
        this._cbAlignment.Location = new System.Drawing.Point(150, 33);
        this._cbAlignment.Name = "cbAlignment";
        this._cbAlignment.Size = new System.Drawing.Size(121, 21);
        this._cbAlignment.TabIndex = 3;
        this._cbAlignment.SelectedIndexChanged += new System.EventHandler(this.OnSelectedIndexChanged);
        // 
        // _labelMaxLength
        // 
        this._labelMaxLength.AutoSize = true;
        this._labelMaxLength.Location = new System.Drawing.Point(11, 69);
        this._labelMaxLength.Name = "labelMaxLength";
        this._labelMaxLength.Size = new System.Drawing.Size(0, 13);
        this._labelMaxLength.TabIndex = 4;
        // 
        // _numMaxLength
        // 
        this._numMaxLength.Location = new System.Drawing.Point(14, 85);
        this._numMaxLength.Maximum = new decimal(new int[] {
        32767,
        0,
        0,
        0});
        this._numMaxLength.Name = "numMaxLength";
        this._numMaxLength.Size = new System.Drawing.Size(121, 21);
        this._numMaxLength.TabIndex = 5;
        this._numMaxLength.ValueChanged += new System.EventHandler(this.OnNumMaxLengthValueChanged);
        // 
        // _chkEditable
        // 
        this._chkEditable.AutoSize = true;
        this._chkEditable.Location = new System.Drawing.Point(150, 69);
        this._chkEditable.Name = "chkEditable";
        this._chkEditable.Size = new System.Drawing.Size(15, 14);
        this._chkEditable.TabIndex = 6;
        this._chkEditable.UseVisualStyleBackColor = true;
        this._chkEditable.CheckedChanged += new System.EventHandler(this.OnChkEditableCheckStateChanged);
        // 
        // _chkEnabled
        // 
        this._chkEnabled.AutoSize = true;
        this._chkEnabled.Location = new System.Drawing.Point(150, 92);
        this._chkEnabled.Name = "chkEnabled";
        this._chkEnabled.Size = new System.Drawing.Size(64, 17);
        this._chkEnabled.TabIndex = 7;
        this._chkEnabled.Text = "Enabled";
        this._chkEnabled.UseVisualStyleBackColor = true;
        this._chkEnabled.CheckedChanged += new System.EventHandler(this.OnChkEnabledCheckStateChanged);
        // 
        // TextItemFloatie
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(310, 163);
        this.Name = "ComboEditMiscFloatieForm";
        this.captionPanel.ResumeLayout(false);
        this.contentPanel.ResumeLayout(false);
        this.contentPanel.PerformLayout();
        this._groupBox1.ResumeLayout(false);
        this._groupBox1.PerformLayout();
        ((System.ComponentModel.ISupportInitialize)(this._numTextAreaWidth)).EndInit();
        ((System.ComponentModel.ISupportInitialize)(this._numMaxLength)).EndInit();
        this.ResumeLayout(false);

    }

    private System.Windows.Forms.GroupBox _groupBox1;
    private System.Windows.Forms.Label _labelTextAreaWidth;
    private System.Windows.Forms.NumericUpDown _numTextAreaWidth;
    private System.Windows.Forms.Label _labelAlignment;
    private System.Windows.Forms.ComboBox _cbAlignment;
    private System.Windows.Forms.Label _labelMaxLength;
    private System.Windows.Forms.NumericUpDown _numMaxLength;
    private System.Windows.Forms.CheckBox _chkEditable;
    private System.Windows.Forms.CheckBox _chkEnabled;

    /// <summary>
    /// All five are null until BindContext runs, and _cbEditableDesc stays null for a
    /// RibbonTextBox.
    /// </summary>
    private PropertyDescriptor _numTextAreaWidthDesc, _cbAlignmentTypeDesc,
                               _numMaxLengthDesc, _cbEditableDesc, _chkEnabledDesc;
    #endregion
}
