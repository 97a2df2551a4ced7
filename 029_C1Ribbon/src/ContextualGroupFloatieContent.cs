/*
 * Edits one enum property through a single drop-down: VisualStyle for a C1Ribbon, Color for any
 * other component. The constructor that takes a target picks the case, stores it in
 * C1_RibbonComponent and fills the list. RefreshCustomState selects the index equal to the
 * property's numeric value. OnSelectedIndexChanged turns the index back into an enum value, and
 * reset uses the same property name. The parameterless constructor leaves the list empty.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.ComponentModel;
using C1.Win.C1Ribbon;
using MiscStrings = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings;

/// <summary>
/// One floatie serves two targets. A C1Ribbon edits VisualStyle; any other component edits Color.
/// </summary>
internal class ContextualGroupFloatieContent : FloatieForm
{
    /// <summary>
    /// True only while RefreshCustomState sets the selection.
    /// </summary>
    private bool _inChange;
    private System.ComponentModel.IContainer components;

    public ContextualGroupFloatieContent()
    {
        InitializeComponent();

        _labelAppearance.Text = MiscStrings.ColorScheme;
    }

   
    public ContextualGroupFloatieContent(System.ComponentModel.Component target)
        : this()
    {
        editedComponent = target;
        // Insert Visual Style into ComboBox for C1Ribbon
        if (target is C1.Win.C1Ribbon.C1Ribbon)
        {
            C1_RibbonComponent= true;
            // A list position is the value itself: it is read as an int and written back as a cast
            // index. These entries must stay in the numeric order of the property's values.
            _cbRibbonStyle.Items.AddRange(new object[] {
        "Custom",
        "Office2007Black",
        "Office2007Blue",
        "Office2007Silver",
        "Office2010Black",
        "Office2010Blue",
        "Office2010Silver",
        "Windows7"});
        }
        else
        {
            // This order matters as well, because Enum.ToObject turns the index straight into a
            // Color value. Example: picking "Green" at index 2 writes the member whose value is 2.
            C1_RibbonComponent = false;
            //Insert Color scheme
            _cbRibbonStyle.Items.AddRange(new object[] {
        "Blue",
        "Cyan",
        "Green",
        "Orange",
        "Red",
        "Violet",
        "Yellow"});

        }
    }

    /// <summary>
    /// The caption follows the same flag that chose the list.
    /// </summary>
    internal override void UpdateTitle()
    {
        if (C1_RibbonComponent)
            captionLabel.Text = MiscStrings.VisualStyle;
        else
            captionLabel.Text = MiscStrings.ContextualColor;
    }

    /// <summary>
    /// Set only in the target constructor. It defaults to false, so the form otherwise acts as a
    /// Color editor.
    /// </summary>
    bool C1_RibbonComponent;
    #region event handlers
    protected override void RefreshCustomState()
    {
        _inChange = true;
        // The property value is used directly as the list index, so a value beyond the list's
        // count throws.
        _cbRibbonStyle.SelectedIndex = (int)GetPropertyValue(C1_RibbonComponent ? "VisualStyle" : "Color");
        _inChange = false;
    }

    protected override bool CanResetToDefault()
    {
        return CanResetProperty(C1_RibbonComponent ? "VisualStyle" : "Color");
    }

    protected override void ResetCustomProperties()
    {
        ResetProperty(C1_RibbonComponent? "VisualStyle" : "Color");
    }

    private void OnSelectedIndexChanged(object sender, System.EventArgs e)
    {
        // For Color, the enum type is taken from the current value's runtime type. For a ribbon,
        // the index is cast to VisualStyle, so index 4 writes (VisualStyle)4.
        if (_inChange)
            return;
        // _inChange stops RefreshCustomState from writing back the value it just read.
        SetPropertyValue(C1_RibbonComponent? "VisualStyle" :"Color", C1_RibbonComponent ? (object)(VisualStyle)_cbRibbonStyle.SelectedIndex : Enum.ToObject(GetPropertyValue("Color").GetType(), _cbRibbonStyle.SelectedIndex));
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
    private void InitializeComponent()
    {
        this._groupBox1 = new System.Windows.Forms.GroupBox();
        this._cbRibbonStyle = new System.Windows.Forms.ComboBox();
        this._labelAppearance = new System.Windows.Forms.Label();
        this.captionPanel.SuspendLayout();
        this.contentPanel.SuspendLayout();
        this._groupBox1.SuspendLayout();
        this.SuspendLayout();
        // 
        // captionPanel
        // 
        this.captionPanel.Size = new System.Drawing.Size(256, 19);
        // 
        // contentPanel
        // 
        this.contentPanel.Controls.Add(this._groupBox1);
        this.contentPanel.Size = new System.Drawing.Size(256, 76);
        this.contentPanel.TabIndex = 0;
        this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
        this.contentPanel.Controls.SetChildIndex(this._groupBox1, 0);
        // 
        // resetLink
        // 
        this.resetLink.Location = new System.Drawing.Point(3, 112);
        this.resetLink.Visible = false;
        // 
        // captionLabel
        // 
        this.captionLabel.Size = new System.Drawing.Size(238, 15);
        // 
        // _groupBox1
        // 
        this._groupBox1.Controls.Add(this._cbRibbonStyle);
        this._groupBox1.Controls.Add(this._labelAppearance);
        this._groupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this._groupBox1.Location = new System.Drawing.Point(11, 6);
        this._groupBox1.Name = "groupBox1";
        this._groupBox1.Size = new System.Drawing.Size(231, 57);
        this._groupBox1.TabIndex = 1;
        this._groupBox1.TabStop = false;
        // 
        // _cbRibbonStyle
        // 
        this._cbRibbonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
        this._cbRibbonStyle.Location = new System.Drawing.Point(90, 20);
        this._cbRibbonStyle.Name = "cbRibbonStyle";
        this._cbRibbonStyle.Size = new System.Drawing.Size(128, 21);
        this._cbRibbonStyle.TabIndex = 4;
        this._cbRibbonStyle.SelectedIndexChanged += new System.EventHandler(this.OnSelectedIndexChanged);
        // 
        // _labelAppearance
        // 
        this._labelAppearance.AutoSize = true;
        this._labelAppearance.Location = new System.Drawing.Point(8, 23);
        this._labelAppearance.Name = "label1";
        this._labelAppearance.Size = new System.Drawing.Size(76, 13);
        this._labelAppearance.TabIndex = 3;
        // 
        // ContextualGroupFloatieContent
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(256, 95);
        this.Name = "ColorsFloatieForm";
        this.captionPanel.ResumeLayout(false);
        this.contentPanel.ResumeLayout(false);
        this.contentPanel.PerformLayout();
        this._groupBox1.ResumeLayout(false);
        this._groupBox1.PerformLayout();
        this.ResumeLayout(false);

    }

    private System.Windows.Forms.GroupBox _groupBox1;
    private System.Windows.Forms.Label _labelAppearance;
    private System.Windows.Forms.ComboBox _cbRibbonStyle;
    #endregion
}
