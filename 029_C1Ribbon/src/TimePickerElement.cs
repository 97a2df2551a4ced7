/*
 * Edits a time of day in a ribbon text box with up and down spin buttons, splitting the text into
 * segments parsed from a time format pattern. The stored value is dateValue, with IsDefaultSize as
 * its null flag; LoadEditValue copies both into the shared TimeState, and UpdateText renders every
 * segment from that state and selects the active one. Keys, clicks and spin buttons change the
 * state through the active segment and mark it dirty. Enter or losing focus runs CommitValue,
 * which passes a changed value to the owning RibbonTimePicker, while Escape reloads the stored
 * value. ResetItems must build the segments, as OnAttached does, before any text appears.
 */
using System;
using System.Text;
using System.Drawing;
using System.Windows.Forms;
using System.Globalization;
using System.Collections;
using System.Collections.Generic;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class TimePickerElement: RibbonElement, IMnemonicElement, AccessibleChild, IFocusableItem
{
    /// <summary>
    /// The icon is shown only when LoadSmallImage returns an image. Dispose, CanMeasure and
    /// UpdateIcon dispose its image whenever HasLargeImage is set and then clear that flag.
    /// </summary>
    private ImageElement icon;
    private RibbonLabel2 label;
    private RibbonTextBox2 textElement;
    private HoverRowPanel outerPanel;
    private ClickRowPanel textPanel;
    private DockPanel spinPanel;
    /// <summary>
    /// Both spin buttons fire Click repeatedly while held. They route to SpinUp and SpinDown, and
    /// RepeatDelay and RepeatInterval always write both buttons together.
    /// </summary>
    private RepeatPressButton upButton;
    private RepeatPressButton downButton;
    private RowPanel upArrow;
    private RowPanel downArrow;

    /// <summary>
    /// Read and written through ValueText and also returned by GetKeyTipText, so setting ValueText
    /// changes the key tip text.
    /// </summary>
    private string keyTipText = string.Empty;
    /// <summary>
    /// The XView that last received a non-empty tooltip for the text box. It is kept so that the
    /// tooltip can be removed from that view when the text box moves to a different host.
    /// </summary>
    private XView toolTipView;
    private HorizontalAlignment textAlign;
    private int indent;
    /// <summary>
    /// The committed value. CommitValue compares it only while the null flag is clear, so its
    /// contents do not matter while the value is null.
    /// </summary>
    private DateTime dateValue;
    /// <summary>
    /// Edit state shared by reference with every segment, because ResetItems assigns it to each
    /// one. A segment's increment, decrement or key press therefore changes the value that all
    /// segments render from.
    /// </summary>
    private TimeState state;
    /// <summary>
    /// The active segment. Whenever it is set it equals segments[cursorIndex]; cursorIndex is -1
    /// after ResetItems or when no segment reports IsCurrent.
    /// </summary>
    private Segment cursor;
    /// <summary>
    /// Segments in pattern order. Their length values add up to the text positions that
    /// MoveCursorByIndex maps a click to.
    /// </summary>
    List<Segment> segments;
    private int cursorIndex;
    /// <summary>
    /// An empty pattern or "t" is expanded by ResetItems to ShortTimePattern, and "T" to
    /// LongTimePattern.
    /// </summary>
    private string formatPattern = string.Empty;

    /// <summary>
    /// No segments exist until ResetItems runs, and cursorIndex starts at -1 to mark that no
    /// segment is active.
    /// </summary>
    internal TimePickerElement( RibbonTimePicker owner ): base( owner )
    {
        state = new TimeState();
        segments = new List<Segment>();
        cursorIndex = -1;
    }

    #region RibbonElement Overrides

    /// <summary>
    /// Builds the child tree. outerPanel holds textPanel, which holds the text element and the spin
    /// panel; the spin panel docks the up button on top and the down button at the bottom, each
    /// holding an arrow panel. Icon and label start hidden and are shown later by the Label setter
    /// and the style and layout passes. The text box handlers are hooked here, so none of them run
    /// before this method.
    /// </summary>
    protected override void CreateChildren()
    {
        base.CreateChildren();

        icon = new ImageElement();
        label = new RibbonLabel2( null );
        textElement = new RibbonTextBox2( this );
        spinPanel = new UpDownPanel( this );
        upButton = new RepeatPressButton( this, "More" );
        downButton = new RepeatPressButton( this, "Less" );
        upArrow = new RowPanel();
        downArrow = new RowPanel();

        spinPanel.AddChild( upButton, DockStyle.Top );
        spinPanel.AddChild( downButton, DockStyle.Bottom );
        upButton.Children.Add( upArrow );
        downButton.Children.Add( downArrow );

        textPanel = new ClickRowPanel( this );
        textPanel.Children.Add( textElement );
        textPanel.Children.Add( spinPanel );
        // The initial width, which TextElementWidth can read and change later.
        textElement.WidthChars = 70;

        outerPanel = new HoverRowPanel( this );
        outerPanel.Children.Add( textPanel );

        Children.Add( icon );
        Children.Add( label );
        Children.Add( outerPanel );

        icon.Visible = false;
        label.Visible = false;

        // Hook up the text box event handlers.
        TextBox textBox = textElement.TextBox;
        textBox.TextChanged += new EventHandler( OnTextChanged );
        textBox.GotFocus += new EventHandler( OnTextBoxGotFocus );
        textBox.LostFocus += new EventHandler( OnTextBoxLostFocus );
        textBox.KeyDown += new KeyEventHandler( OnTextBoxKeyDown );
        textBox.KeyUp += new KeyEventHandler( OnTextBoxKeyUp );
        textBox.KeyPress += new KeyPressEventHandler( OnTextBoxKeyPress );
        textBox.MouseDown += new MouseEventHandler( OnTextBoxMouseDown );
        textBox.MouseUp += new MouseEventHandler( OnTextBoxMouseUp );
        textBox.ParentChanged += new EventHandler( OnTextBoxParentChanged );

        // Both buttons get the same Delay and Interval here, as RepeatDelay and RepeatInterval
        // also keep them equal.
        upButton.Delay = 500;
        upButton.Interval = 150;
        upButton.Click += new EventHandler( OnUpButtonClick );
        downButton.Delay = 500;
        downButton.Interval = 150;
        downButton.Click += new EventHandler( OnDownButtonClick );
    }

    /// <summary>
    /// The icon image is disposed only while HasLargeImage is set, and the flag is cleared so the
    /// other dispose paths skip it.
    /// </summary>
    internal override void Dispose()
    {
        if( HasLargeImage )
        {
            icon.Image.Dispose();
            HasLargeImage = false;
        }

        base.Dispose();
    }

    internal override bool CanBeAddedToQat
    {
        get
        {
            return true;
        }
    }

    internal override bool HasDropDownContent()
    {
        return true;
    }

    /// <summary>
    /// A mnemonic focuses the text box with the whole text selected and reports the mnemonic as
    /// handled.
    /// </summary>
    bool IMnemonicElement.HandleMnemonic()
    {
        textElement.FocusAndSelectAll();
        return true;
    }

    string AccessibleChild.bh()
    {
        return this.GetToolTipContent();
    }

    Point AccessibleChild.bi( Size size, Rectangle bounds )
    {
        return this.ComputeOffset( size, bounds );
    }

    IKeyTipSource AccessibleChild.bj()
    {
        textElement.FocusAndSelectAll();
        return null;
    }

    /// <summary>
    /// Shares keyTipText with GetKeyTipText, so the value text set here is also what the key tip
    /// shows.
    /// </summary>
    internal string ValueText
    {
        set
        {
            keyTipText = value;
        }
        get
        {
            return keyTipText;
        }
    }

    internal override string GetKeyTipText()
    {
        return keyTipText;
    }

    /// <summary>
    /// The label text is used when a fallback text is needed.
    /// </summary>
    internal override string GetFallbackText()
    {
        return Label;
    }

    // We need these to support IFocusableItem, because protected
    // members cannot be accessed via a base interface.
    bool IFocusableItem.Focused
    {
        get
        {
            return Focused;
        }
    }

    RibbonItem IFocusableItem.Element2
    {
        get
        {
            return ( RibbonItem ) Element2;
        }
    }

    protected override AccessibleRole AccessibilityRole
    {
        get
        {
            return AccessibleRole.Grouping;
        }
    }

    protected override string AccessibleNameText
    {
        get
        {
            if( this.Label.Length > 0 )
                return DpiHelper.RemoveAccessKeyMarkers( this.Label );
            else
                return base.AccessibleNameText;
        }
    }

    /// <summary>
    /// The setter writes through to TimePicker.Text only when the item is enabled and either
    /// visible or hidden by the ribbon; otherwise the value is ignored.
    /// </summary>
    protected override string AccessibleValueText
    {
        get
        {
            return this.TimePicker.Text;
        }

        set
        {
            if( IsEnabled == true )
            {
                if( IsVisible == true || IsHiddenByRibbon == true )
                    this.TimePicker.Text = value;
            }
        }
    }

    /// <summary>
    /// A new list is built on each call, with the text element first and then the spin panel.
    /// </summary>
    protected override System.Collections.ArrayList AccessibilityChildren
    {
        get
        {
            System.Collections.ArrayList list = new System.Collections.ArrayList();
            list.Add( textElement );
            list.Add( spinPanel );
            return list;
        }
    }

    #endregion

    #region Properties

    // These are internal because of current exposed API.

    // This returns the textbox in the control.

    internal TextBox TextBox
    {
        get
        {
            return textElement.TextBox;
        }
    }

    /// <summary>
    /// Maps to the text element's ReadOnly. While set, spinning, arrow, Home, End and Delete
    /// handling, null filling and typed edits are all skipped, but Enter and Escape still commit or
    /// revert.
    /// </summary>
    internal bool IsInputLocked
    {
        get
        {
            return textElement.ReadOnly;
        }

        set
        {
            textElement.ReadOnly = value;
        }
    }

    // This returns the text contents of the textbox.

    internal string Text
    {
        get
        {
            return textElement.TextBox.Text;
        }
    }

    // These supports the ToolTip, Label, LabelWidth & LabelAlign properties.

    internal override string ToolTip
    {
        get
        {
            return base.ToolTip;
        }

        set
        {
            // The setter acts only on a change. It first removes the tooltip from a previously
            // used view that differs from the current host, then sets it on the current host when
            // that host shows tooltips.
            if( base.ToolTip != value )
            {
                base.ToolTip = value;

                // See if the textbox's containing XView (if we're parented in one) is different from before.
                XView newView = this.HostControl as XView;
                if( newView != toolTipView && toolTipView != null ) // XView's different so remove old ToolTip from textbox.
                {
                    if( toolTipView.ShowToolTips == true )
                        toolTipView.EffectiveTooltip.SetToolTipInt( TextBox, null );
                    toolTipView = null;
                }

                if( newView != null && newView.ShowToolTips == true )
                {
                    newView.EffectiveTooltip.SetToolTipInt( TextBox, value );
                    // A view is remembered only for a non-empty tooltip, so an empty tooltip
                    // leaves nothing to remove later.
                    if( String.IsNullOrEmpty( value ) == false )
                        toolTipView = newView;
                    else
                        toolTipView = null;
                }
            }
        }
    }

    internal string Label
    {
        get
        {
            return label.Text;
        }

        set
        {
            // The label is shown only for non-empty text, and RefreshLayout runs because the
            // label's presence changes the item's layout.
            if( label.Text != value )
            {
                label.Text = value;
                label.Visible = ( value.Length > 0 );
                RefreshLayout();
            }
        }
    }

    internal int LabelWidth
    {
        get
        {
            // Returns -1 while the label sizes itself. The setter compares against this value, so
            // in auto-width mode setting -1 does nothing.
            return label.AutoWidth == false ? label.Width : -1;
        }

        set
        {
            if( LabelWidth != value )
            {
                label.Width = value;
                RequestRepaint();
            }
        }
    }

    internal int Indent
    {
        get
        {
            return indent;
        }

        set
        {
            // The indent becomes the outer panel's left margin, scaled by DpiHelper.ToDevice, in
            // AcceptsStyleRequest and AcceptsLayoutRequest, but only when they compute the item as
            // visible.
            if( indent != value )
            {
                indent = value;
                RequestRepaint();
            }
        }
    }

    internal HorizontalAlignment Alignment
    {
        get
        {
            return textAlign;
        }

        set
        {
            // PropagateStyleRequest and PropagateLayoutRequest map Center to Center and Right to
            // Far, so RefreshLayout is requested to apply the new alignment.
            if( textAlign != value )
            {
                textAlign = value;
                RefreshLayout();
            }
        }
    }

    internal int TextElementWidth
    {
        get
        {
            return textElement.WidthChars;
        }

        set
        {
            if( textElement.WidthChars != value )
            {
                textElement.WidthChars = value;
                RequestRepaint();
            }
        }
    }

    /// <summary>
    /// Stored as the text element's cue text. It does not affect parsing or segments; FormatPattern
    /// drives those.
    /// </summary>
    internal string TextFormat
    {
        get
        {
            return textElement.CueText;
        }

        set
        {
            textElement.CueText = value;
        }
    }

    // The value. A null value is kept as a flag beside it.

    internal DateTime DateValue
    {
        get
        {
            return dateValue;
        }

        set
        {
            // The active segment is deactivated without committing, the null flag is cleared, and
            // the edit state is reloaded from the new value.
            CommitCursor( false );
            IsDefaultSize = false;
            dateValue = value;
            LoadEditValue();
        }
    }

    internal bool HasTimeValue
    {
        get
        {
            // While HasTextFocus is set the answer comes from the edit state, which may already hold a
            // typed or cleared value; otherwise it comes from the stored flag.
            if( HasTextFocus == false )
                return IsDefaultSize;
            else
                return state.isNull;
        }

        set
        {
            // Writes the null flag IsDefaultSize and reloads the edit state, leaving dateValue as
            // it is.
            CommitCursor( false );
            IsDefaultSize = value;
            LoadEditValue();
        }
    }

    /// <summary>
    /// Sets the value and the null flag together, so the edit state is reloaded only once, from a
    /// matching pair.
    /// </summary>
    internal void SetValue( DateTime value, bool isNull )
    {
        CommitCursor( false );

        IsDefaultSize = isNull;
        dateValue = value;

        LoadEditValue();
    }

    // This is the internal representation of the Pattern format property.

    internal string FormatPattern
    {
        get
        {
            return formatPattern;
        }

        set
        {
            formatPattern = value;

            // The pattern is reparsed at once only while the owner is not visible. Otherwise the
            // new pattern takes effect at the next ResetItems call, such as the one in OnAttached.
            if( Element2.IsVisible == false )
                ResetItems();
        }
    }

    // These affect the behavior of the spin buttons.

    internal int RepeatDelay
    {
        get
        {
            return upButton.Delay;
        }

        set
        {
            upButton.Delay = value;
            downButton.Delay = value;
        }
    }

    internal int RepeatInterval
    {
        get
        {
            return upButton.Interval;
        }

        set
        {
            upButton.Interval = value;
            downButton.Interval = value;
        }
    }

    // This is the internal representation of the TimeFormat & DateTimeFormat property.

    internal DateTimeFormatInfo FormatInfo
    {
        // The same DateFormat is used to parse typed text in OnTextChanged and to expand "t" and
        // "T" in ResetItems.
        get
        {
            return state.DateFormat;
        }
    }

    #endregion

    // This will increase by one spin type unit.

    internal void SpinUp()
    {
        // The owner sees the +1 step first and can set Handled to take over. Otherwise the active
        // segment increments only if TryFocusTextBox succeeds, so spinning an unfocused box
        // focuses it first.
        SpinButtonClickEventArgs args = new SpinButtonClickEventArgs( 1 );
        TimePicker.NotifySpinButtonClick( args );

        if( args.Handled == false && TryFocusTextBox( TextBox ) == true )
            IncrementCursor();
    }

    // This will decrease by one spin type unit.

    internal void SpinDown()
    {
        // Mirror of SpinUp with a -1 step, ending in DecrementCursor.
        SpinButtonClickEventArgs args = new SpinButtonClickEventArgs( -1 );
        TimePicker.NotifySpinButtonClick( args );

        if( args.Handled == false && TryFocusTextBox( TextBox ) == true )
            DecrementCursor();
    }

    internal bool TryCommitEdit()
    {
        bool committed = false;

        CommitCursor( true );
        if( state.isDirty == true )
        {
            LoadEditValue();
            committed = true;
        }

        return committed;
    }

    internal override Element ElementSelf
    {
        get
        {
            return outerPanel;
        }
    }

    #region State

    /// <summary>
    /// This method is also called on focus changes, from OnTextBoxGotFocus and OnTextBoxLostFocus.
    /// It does nothing before CreateChildren has built the text element, and while the ribbon is
    /// collapsed it only invalidates.
    /// </summary>
    internal override void OnEnabledChanged( bool invalidate )
    {
        if( textElement != null )
        {
            if( IsRibbonCollapsed == false )
                UpdateActiveStyle( invalidate );
            else
            {
                if( invalidate )
                    Invalidate();
            }
        }
    }

    /// <summary>
    /// Returns true in every case. It shows or hides the label, swaps the label text in or out as
    /// tooltip, and sets the indent margin. visible is true when flags lack LayoutFlags.h or
    /// GroupSizingMode is non-zero.
    /// </summary>
    internal override bool AcceptsStyleRequest( LayoutFlags a, RibbonStyler t )
    {
        bool visible = ( ( a & LayoutFlags.h ) == 0 || ( int ) GroupSizingMode != 0 );

        label.Visible = ( ( visible == true ) && ( Label.Length > 0 ) );

        if( visible == true )
        {
            // ToolTipFromLabel marks a tooltip that was copied from the label. It is removed again once the
            // label is visible, while a tooltip set by the user is never cleared here.
            if( ToolTipFromLabel == true )
            {
                // Put the ToolTip back.
                this.ToolTip = string.Empty;
                ToolTipFromLabel = false;
            }
        }
        else
        {
            // The label is copied into the tooltip only when the tooltip is empty or already came
            // from the label, so a tooltip set by the user survives.
            if( ToolTipFromLabel == true || this.ToolTip.Length == 0 )
            {
                // Put the Label back as the ToolTip.
                this.ToolTip = DpiHelper.RemoveAccessKeyMarkers( this.Label );
                ToolTipFromLabel = true;
            }
        }

        Style s = outerPanel.Style;
        // The margin is the scaled indent when visible and empty otherwise. The style is written
        // and marked dirty only when the left margin differs, so repeated passes do not dirty the
        // panel.
        Thickness m = visible ? new Thickness( DpiHelper.ToDevice( indent ), 0, 0, 0 ) : Thickness.Empty;

        if( s != null )
        {
            if( s.Margins.Left != m.Left )
            {
                s.Margins = m;
                outerPanel.SetDirty();
            }
        }

        return true;
    }
    #endregion

    #region Implementation of DynamicStyle.IDynamicStyleHandler

    /// <summary>
    /// Maps each named dynamic style to colors from the applied style's color set, choosing the
    /// disabled color whenever IsEnabled is false. It returns true for each name it handles and
    /// false for any other name.
    /// </summary>
    protected override bool UpdateStyle( C1.Framework.DynamicStyle a, Element b )
    {
        RibbonStyle s = ((RibbonStyler)a.Owner).AppliedStyle;
        StyleColorSet cs = s.ColorSet;

        switch( a.Name )
        {
        case "OuterText":
        case "OuterTextWithHotKey":
            // Status bar text.

            if( IsEnabled == false )
                a.ForeColor = cs[StyleColor.StatusBarDisabledText];
            else
                a.ForeColor = cs[StyleColor.StatusBarText];

            return true;
        case "NormalText":
            // Button foreground text.

            if( IsEnabled == false )
                a.ForeColor = cs[StyleColor.DisabledText];
            else
                a.ForeColor = cs[StyleColor.Text];

            return true;
        case "ConfigText":
            // Tool bar text.

            if( IsEnabled == false )
                a.ForeColor = cs[StyleColor.ToolBarDisabledText];
            else
                a.ForeColor = cs[StyleColor.ToolBarText];

            return true;
        case "QatText":
            // Form item text.

            if( IsEnabled == false )
                a.ForeColor = cs[StyleColor.FormItemDisabledText];
            else
                a.ForeColor = cs[StyleColor.FormItemText];

            return true;
        case "UpDownOuterPanel":
            // Outer panel of the edit field and the up/down buttons.

            a.Border = DpiHelper.ToDeviceThickness( 1 );
            if( IsEnabled == false )
            {
                a.BorderBrush = cs.GetBrush( StyleColor.BoxDisabledBorder );
                a.BackBrushProvider = cs.b( StyleColor.BoxDisabledBackground );
            }
            else
            {
                // The border is drawn hot when the pointer is over the panel, or when HasTextFocus is set
                // and either fj_ is clear or the item is hot.
                if( outerPanel.IsHot == true || ( HasTextFocus == true && ( fj_ == false || IsHot == true ) ) )
                {
                    a.BorderBrush = cs.GetBrush( StyleColor.BoxHotBorder );
                    a.BackBrushProvider = cs.b( StyleColor.BoxBackground );
                }
                else
                {
                    a.BorderBrush = cs.GetBrush( StyleColor.BoxBorder );
                    a.BackBrushProvider = cs.b( StyleColor.BoxBackground );
                }
            }

            return true;
        case "BoxText":
            // Edit box text.

            if( IsEnabled == false )
            {
                a.ForeColor = cs[StyleColor.BoxDisabledText];
                a.BackBrushProvider = cs.b( StyleColor.BoxDisabledBackground );
            }
            else
            {
                a.ForeColor = cs[StyleColor.BoxText];
                a.BackBrushProvider = cs.b( StyleColor.BoxBackground );
            }

            return true;
        case "SpinPanel":
            // Spin button elements.

            if( spinPanel.IsEnabled == true && spinPanel.IsHot == true )
                a.BackBrushProvider = cs.b( StyleColor.BoxHotBorder );

            return true;
        case "SpinUpButton":
            // The background takes the first match in this order: disabled, pressed, hot, normal.
            if( upButton.IsEnabled == false )
                a.BackBrushProvider = cs.b( StyleColor.BoxDisabledBackground );
            else
            {
                if( upButton.IsPressed == true )
                    a.BackBrushProvider = s.BrushSet.b( StyleBrush.Pressed );
                else if( upButton.IsHot == true )
                    a.BackBrushProvider = s.BrushSet.b( StyleBrush.Hot );
                else
                    a.BackBrushProvider = cs.b( StyleColor.BoxBackground );
            }

            return true;
        case "SpinDownButton":
            if( downButton.IsEnabled == false )
                a.BackBrushProvider = cs.b( StyleColor.BoxDisabledBackground );
            else
            {
                if( downButton.IsPressed == true )
                    a.BackBrushProvider = s.BrushSet.b( StyleBrush.Pressed );
                else if( downButton.IsHot == true )
                    a.BackBrushProvider = s.BrushSet.b( StyleBrush.Hot );
                else
                    a.BackBrushProvider = cs.b( StyleColor.BoxBackground );
            }

            return true;
        case "SpinUpArrow":
            // The arrow glyph's color follows the same order as the button background: disabled,
            // then pressed, then hot, then normal.
            a.BackImage = s.GlyphSet.GetColored( StyleGlyph.SmallArrowUp, cs[!upButton.IsEnabled ? StyleColor.BoxDisabledText : upButton.IsPressed ? StyleColor.BoxPressedText : upButton.IsHot ? StyleColor.BoxHotText : StyleColor.BoxText], false );
            return true;
        case "SpinDownArrow":
            a.BackImage = s.GlyphSet.GetColored( StyleGlyph.SmallArrowDown, cs[!downButton.IsEnabled ? StyleColor.BoxDisabledText : downButton.IsPressed ? StyleColor.BoxPressedText : downButton.IsHot ? StyleColor.BoxHotText : StyleColor.BoxText], false );
            return true;
        default:
            return false;
        }
    }
    #endregion

    // Layout.

    #region Layout

    // Returns true if a layout is needed, otherwise false.
    // This is used to avoid re-layouts & Invalidate() unncessarily.

    internal override bool CanMeasure()
    {
        // After the first measure this always reports that a layout is needed. Before that, it
        // drops any flagged image, loads the Slot1 small image with no style, and reports a layout
        // only when the icon gains or loses an image. For example, going from no image to an image
        // returns true, while two images in a row return false.
        if( IsMeasuredOnce == true )
            return true;

        // The old image is kept only to compare it with null after it may have been disposed.
        Image oldImage = icon.Image;
        if( HasLargeImage == true )
        {
            HasLargeImage = false;
            oldImage.Dispose();
        }

        icon.Image = LoadSmallImage( null, SlotKind.Slot1 );
        if( (( oldImage == null ) ^ ( icon.Image == null ) ) == true )
            // Only a layout is needed when getting or losing the image.
            return true;

        return false;
    }

    /// <summary>
    /// A flagged image is disposed before the new one loads. The icon is visible exactly when an
    /// image was loaded for the given style and slot.
    /// </summary>
    private void UpdateIcon( RibbonStyle style, SlotKind slot = SlotKind.Slot1 )
    {
        if( HasLargeImage == true )
        {
            HasLargeImage = false;
            icon.Image.Dispose();
        }

        Image image = LoadSmallImage( style, slot );
        icon.Image = image;
        icon.Visible = ( image != null );
    }

    /// <summary>
    /// Picks styles from the styler according to placement: top or bottom toolbar, group or toolbar
    /// or config toolbar, status bar when HasSeparatorChild is set, or quick access toolbar. It
    /// then derives the inner heights from the item height.
    /// </summary>
    internal override void PropagateStyleRequest( RibbonStyler a )
    {
        RibbonStyle vs = a.AppliedStyle;
        label.UseVisualStyles = false;
        outerPanel.Height = -1;

        // Align all the text (using WPF speak).
        Style temp = a[XComboEditStyles.BoxText];
        // The shared BoxText style is cloned only when the alignment needs changing, so the
        // styler's own style is not modified; Left uses it as it is.
        if( textAlign == HorizontalAlignment.Center )
        {
            temp = temp.Clone();
            temp.HorizontalAlignment = C1.Framework.Alignment.Center;
        }
        else if( textAlign == HorizontalAlignment.Right )
        {
            temp = temp.Clone();
            temp.HorizontalAlignment = C1.Framework.Alignment.Far;
        }
        textElement.Style = temp;

        upArrow.Style = a[XComboEditStyles.SpinUpArrow];
        upArrow.Size = upArrow.Style.Inflate( vs.GlyphSet.GetSize( StyleGlyph.SmallArrowUp ) );
        downArrow.Style = a[XComboEditStyles.SpinDownArrow];
        downArrow.Size = downArrow.Style.Inflate( vs.GlyphSet.GetSize( StyleGlyph.SmallArrowDown ) );

        // Stays at 20 only when no placement branch below matches.
        int height = 20;

        bool mode = IsInGroup;
        if( IsInTopOrBottomToolBar == true )
        {
            UpdateIcon( vs, SlotKind.Slot0 );
            height = vs.ConstSet[StyleConst.QatItemHeight];
            label.Style = a[XQatStyles.QatText];
            label.Height = label.Style.InflateHeight( a.TextFontHeight );
            icon.Style = a[IsOverflowing == false ? XCommonStyles.OuterText : XCommonStyles.OuterTextWithHotKey];
            int iconSize = DpiHelper.ToDevice( 16 );
            icon.Size = icon.Style.Inflate( iconSize, iconSize );
        }
        else if( mode == true || IsInToolBarOrConfig == true )
        {
            if( IsInConfigToolBar == true )
            {
                UpdateIcon( vs, SlotKind.Slot0 );
                label.Style = a[XCommonStyles.ConfigText];
            }
            else
            {
                UpdateIcon( vs );
                label.Style = a[XCommonStyles.NormalText];
            }

            height = vs.ConstSet[StyleConst.SmallItemHeight];
            label.Height = label.Style.InflateHeight( a.TextFontHeight );
            icon.Style = a[IsOverflowing == false ? XCommonStyles.NormalText : XCommonStyles.ConfigText];
            int iconSize = DpiHelper.ToDevice( 16 );
            icon.Size = icon.Style.Inflate( iconSize, iconSize );
        }
        else if( HasSeparatorChild == true )
        {
            UpdateIcon( vs, SlotKind.Slot4 );
            height = vs.ConstSet[StyleConst.StatusBarHeight];
            C1StatusBar status = Element2.Renderer as C1StatusBar;
            if( status != null && status.CompactMode == true )
                label.Style = a[XCommonStyles.OuterTextWithHotKey];
            else
                label.Style = a[XCommonStyles.OuterText];
            label.Height = label.Style.InflateHeight( a.TextFontHeight );
            icon.Style = a[IsOverflowing == false ? XCommonStyles.OuterText : XCommonStyles.OuterTextWithHotKey];
            int iconSize = DpiHelper.ToDevice( 16 );
            icon.Size = icon.Style.Inflate( iconSize, iconSize );
        }
        else if( IsInQat == true )
        {
            // In the quick access toolbar the icon and label are hidden, and the label text
            // becomes the tooltip unless the user set one.
            UpdateIcon( vs, SlotKind.Slot0 );
            height = vs.ConstSet[StyleConst.QatItemHeight];
            icon.Visible = false;
            label.Visible = false;

            if( ToolTipFromLabel == true || this.ToolTip.Length == 0 )
            {
                // Put the Label back as the ToolTip.
                this.ToolTip = DpiHelper.RemoveAccessKeyMarkers( this.Label );
                ToolTipFromLabel = true;
            }
        }

        this.Height = height;

        // Alot of the dynamic item styles are now calculated....
        base.Style = a[XComboEditStyles.ComboEdit];

        temp = a[XComboEditStyles.UpDownOuterPanel];
        if( mode == true ) // Clone it, since its margins are changed per item.
            temp = temp.Clone();
        outerPanel.Style = temp;
        // Each nested panel's style removes its own vertical space, so the spin panel gets the
        // height left inside the outer and text panels.
        height = outerPanel.Style.DeflateHeight( height );

        textPanel.Style = a[XComboEditStyles.UpDownTextPanel];
        height = textPanel.Style.DeflateHeight( height );

        spinPanel.Height = height;
        spinPanel.Style = a[XComboEditStyles.SpinPanel];
        height = spinPanel.Style.DeflateHeight( height ) - 1;

        upButton.Width = -1;
        // The up button gets the larger half. For example, 16 left after deflating becomes 15
        // after the subtraction above, so the up button gets 15 - 7 = 8 and the down button gets
        // 7.
        upButton.Height = height - ( height >> 1 );
        upButton.Style = a[XComboEditStyles.SpinUpButton];
        downButton.Width = -1;
        downButton.Height = height >> 1;
        downButton.Style = a[XComboEditStyles.SpinDownButton];

        // Inside a group, the label, tooltip and indent margin are applied at once using the
        // resolved renderer's flags.
        if( mode == true )
            AcceptsStyleRequest( ResolvedRenderer, a );
    }
    /// <summary>
    /// Same work as AcceptsStyleRequest, except that the indent margin is also written into the Hot
    /// and Disabled styles so the indent holds in every state.
    /// </summary>
    internal override bool AcceptsLayoutRequest( LayoutFlags a, RibbonThemeSet b )
    {
        bool visible = ( a & LayoutFlags.h ) == 0 || ( int ) GroupSizingMode != 0;

        label.Visible = ( visible == true ) && ( Label.Length > 0 );

        if( visible == true )
        {
            if( ToolTipFromLabel == true )
            {
                // Put the ToolTip back.
                this.ToolTip = string.Empty;
                ToolTipFromLabel = false;
            }
        }
        else
        {
            if( ToolTipFromLabel == true || this.ToolTip.Length == 0 )
            {
                // Put the Label back as the ToolTip.
                this.ToolTip = DpiHelper.RemoveAccessKeyMarkers( this.Label );
                ToolTipFromLabel = true;
            }
        }

        Style s = outerPanel.Style;
        Thickness m = visible ? new Thickness( DpiHelper.ToDevice( indent ), 0, 0, 0 ) : Thickness.Empty;

        if( s != null )
        {
            if( s.Margins.Left != m.Left )
            {
                s.Margins = m;
                s.Hot.Margins = m;
                s.Disabled.Margins = m;
                outerPanel.SetDirty();
            }
        }
        return true;
    }

    internal override void PropagateLayoutRequest( RibbonThemeSet a )
    {
        // The theme set path, which runs instead of the styler path. Heights are reset to -1 so
        // they are measured again, and the icon is reloaded without a style.
        this.Height = -1;
        icon.Width = -1;
        icon.Height = -1;
        UpdateIcon( null );
        icon.Style = a[IsOverflowing == false ? RibbonStyles.NormalText : RibbonStyles.ConfigText];

        Style temp = RibbonUtilities.SelectContentStyle( a, this ).Clone();
        if( IsStyleResolved == true )
            temp.FontPadding = true;
        label.Style = temp;
        label.Height = DpiHelper.ToDevice( 20 );
        label.UseVisualStyles = false;
        label.InsetEnabled = false;

        textPanel.Style = a[ComboTextStyles.NumericBoxTextPanel];
        textElement.Style = GetDisabledStyle( a[ComboTextStyles.TextBoxInner] );

        // In the status bar or quick access toolbar the inner panel style is used with a left
        // padding of 3 and a height of 20. Elsewhere the numeric outer panel is 22 high in a
        // customizable area and 24 otherwise, all scaled by DpiHelper.
        if( HasSeparatorChild == true || IsInQat == true )
        {
            temp = a[ComboTextStyles.ComboBoxInnerPanelQS].Clone();
            temp.Padding = DpiHelper.ToDeviceThicknessSides( 3, 0, 0, 0 );
            temp.Hot.Padding = temp.Padding;
            temp.Disabled.Padding = temp.Padding;
            outerPanel.Style = temp;
            outerPanel.Height = DpiHelper.ToDevice( 20 );
        }
        else
        {
            outerPanel.Style = a[ComboTextStyles.NumericBoxOuterPanel].Clone();
            if( IsInCustomizableArea == true )
                outerPanel.Height = DpiHelper.ToDevice( 22 );
            else
                outerPanel.Height = DpiHelper.ToDevice( 24 );
        }

        if( IsInGroup == true )
        {
            base.Style = GetNormalStyle( a[ComboTextStyles.ComboEditBox] );
            AcceptsLayoutRequest( ResolvedRenderer, a );
        }
        else
        {
            temp = null;
            if( HasSeparatorChild == true )
            {
                temp = GetHotStyle( a[ComboTextStyles.ComboEditBoxOuter] );
            }
            else if( IsInToolBar == true )
            {
                // Tool bar.

                if( HasToolBarBorders == true )
                    temp = a[ComboTextStyles.ComboEditBox];
                else
                {
                    bool left;
                    bool right;
                    // The neighbour flags pick the toolbar item shape: center with neighbours on
                    // both sides, right-edge with only a left neighbour, left-edge with only a
                    // right neighbour, and standalone with none.
                    GetNeighbourFlags( out left, out right );
                    if( left == true )
                    {
                        if( right == true )
                            temp = a[ToolBarStyles.ItemCenter];
                        else
                            temp = a[ToolBarStyles.ItemRight];
                    }
                    else if( right == true )
                        temp = a[ToolBarStyles.ItemLeft];
                    else
                        temp = a[ToolBarStyles.Item];
                }

                temp = GetNormalStyle( temp );
            }
            else if( IsInCustomizableArea == true )
            {
                textElement.IsHighlighted = true;

                if( IsInQat == true )
                {
                    icon.Visible = false;
                    label.Visible = false;

                    // Put the Label back as the ToolTip.
                    if( ToolTipFromLabel == true || this.ToolTip.Length == 0 )
                    {
                        this.ToolTip = DpiHelper.RemoveAccessKeyMarkers( this.Label );
                        ToolTipFromLabel = true;
                    }
                }
                else if( IsTopToolBarVisible == true )
                {
                    label.Style.ForeBrush = a[RibbonStyles.ButtonInner].ForeBrush;
                    label.UseVisualStyles = true;
                    label.InsetEnabled = true;
                }
                else if( IsConfigToolBarStyled == true )
                {
                    label.UseVisualStyles = true;
                }

                temp = GetHotStyle( a[ComboTextStyles.ComboEditBoxOuter] );
            }

            if( temp != null )
            {
                // The left padding of 3 is used only when the icon or the label is visible, and
                // the same padding is copied to the disabled state.
                if( icon.Visible == true || label.Visible == true )
                    temp.Padding = DpiHelper.ToDeviceThicknessSides( 3, 0, 0, 0 );
                else
                    temp.Padding = DpiHelper.ToDeviceThickness( 0 );
                temp.Disabled.Padding = temp.Padding;

                base.Style = temp;
            }
        }

        // The alignment is written into the normal, hot and disabled states of the text element's
        // style, so it does not change when the state changes.
        temp = textElement.Style;
        if( textAlign == HorizontalAlignment.Center )
        {
            temp.HorizontalAlignment = C1.Framework.Alignment.Center;
            temp.Hot.HorizontalAlignment = C1.Framework.Alignment.Center;
            temp.Disabled.HorizontalAlignment = C1.Framework.Alignment.Center;
        }
        else if( textAlign == HorizontalAlignment.Right )
        {
            temp.HorizontalAlignment = C1.Framework.Alignment.Far;
            temp.Hot.HorizontalAlignment = C1.Framework.Alignment.Far;
            temp.Disabled.HorizontalAlignment = C1.Framework.Alignment.Far;
        }
        else
        {
            temp.HorizontalAlignment = C1.Framework.Alignment.Near;
            temp.Hot.HorizontalAlignment = C1.Framework.Alignment.Near;
            temp.Disabled.HorizontalAlignment = C1.Framework.Alignment.Near;
        }

        spinPanel.Height = -1;
        spinPanel.Style = a[RibbonStyles.OuterElement];

        temp = a[RibbonStyles.SpinUpButton].Clone();
        temp.Hot.BackImage = a.SpinUpHot;
        temp.Pressed.BackImage = a.SpinUpPressed;
        upButton.Style = temp;
        // The spin button sizes come from the theme's hot images, scaled by DpiHelper.
        upButton.Size = DpiHelper.ScaleSize( a.SpinUpHot.Size );

        temp = a[RibbonStyles.SpinDownButton].Clone();
        temp.Hot.BackImage = a.SpinDownHot;
        temp.Pressed.BackImage = a.SpinDownPressed;
        downButton.Style = temp;
        downButton.Size = DpiHelper.ScaleSize( a.SpinDownHot.Size );

        upArrow.Style = a[RibbonStyles.SpinUpArrow];
        upArrow.Size = DpiHelper.ScaleSize( upArrow.Style.BackImage.Size );
        downArrow.Style = a[RibbonStyles.SpinDownArrow];
        downArrow.Size = DpiHelper.ScaleSize( downArrow.Style.BackImage.Size );

        // Picks the active or normal images for the current state without invalidating.
        OnEnabledChanged( false );
    }

    /// <summary>
    /// Chooses the active images when the outer panel is hot or the text box has focus, and the
    /// normal images otherwise. The status bar and quick access toolbar use the outer text area
    /// images, and other places use the numeric ones. The text brush and spin images are rewritten
    /// only when the panel image changed, and Invalidate runs only then and only when asked.
    /// </summary>
    private void UpdateActiveStyle( bool invalidate )
    {
        Style textStyle = textElement.Style;
        Style panelStyle = outerPanel.Style;
        RibbonHost host = Element2.Renderer;
        if( host != null && textStyle != null && panelStyle != null )
        {
            RibbonThemeSet theme = host.ThemeSet;
            bool changed = false;

            // Hot or HasTextFocus both select the active images; outerPanel.IsHot is checked first.
            if( outerPanel.IsHot == true || HasTextFocus == true ) // Hot logic should _always_ take precidence over Focused logic.
            {
                if( HasSeparatorChild == true || IsInQat == true )
                {
                    if( panelStyle.BackImage != theme.TextAreaOuterActive )
                    {
                        panelStyle.BackImage = theme.TextAreaOuterActive;
                        changed = true;
                    }
                }
                else
                {
                    if( panelStyle.BackImage != theme.NumericTextAreaActive )
                    {
                        panelStyle.BackImage = theme.NumericTextAreaActive;
                        changed = true;
                    }
                }

                if( changed == true )
                {
                    textStyle.BackBrush = theme.GetTextBrush( ThemeTextBrush.TextAreaHot );
                    upButton.Style.BackImage = theme.SpinUpEditorHot;
                    downButton.Style.BackImage = theme.SpinDownEditorHot;
                }
            }
            else
            {
                if( HasSeparatorChild == true || IsInQat == true )
                {
                    if( panelStyle.BackImage != theme.TextAreaOuterNormal )
                    {
                        panelStyle.BackImage = theme.TextAreaOuterNormal;
                        changed = true;
                    }
                }
                else
                {
                    if( panelStyle.BackImage != theme.NumericTextAreaNormal )
                    {
                        panelStyle.BackImage = theme.NumericTextAreaNormal;
                        changed = true;
                    }
                }

                if( changed == true )
                {
                    textStyle.BackBrush = theme.GetTextBrush( ThemeTextBrush.TextArea );
                    upButton.Style.BackImage = null;
                    downButton.Style.BackImage = null;
                }
            }

            if( changed && invalidate )
                Invalidate();
        }
    }

    internal override Rectangle GetFullBounds( XView grid )
    {
        // No full bounds are reported while the label is hidden.
        if( label.Visible == false )
            return Rectangle.Empty;

        return grid.GetBounds( label );
    }

    internal override Rectangle GetContentBounds( XView grid )
    {
        return grid.GetBounds( textElement );
    }

    internal override void OnDetached()
    {
        if( IsEnabled == true )
        {
            // On detach an enabled box takes focus with everything selected. SelectAllOnMouseUp is cleared so a
            // following mouse-up does not reselect.
            if( TextBox.Focused == false )
                TextBox.Focus();

            SelectAllOnMouseUp = false;
            TextBox.SelectAll();
        }
    }
    #endregion

    // State changed elements.

    #region Overrides

    protected override void OnStateChanged( Element.ElementFlags flags )
    {
        base.OnStateChanged( flags );
        if( IsHot != ( ( ( int ) flags & 512 ) == 512 ) )
            UpdateHotState();
    }

    public override bool IsInputKey( Keys keyData )
    {
        // Let special keys pass on through.
        if( IsInputLocked == false && ( keyData == Keys.Up || keyData == Keys.Down ||
            keyData == Keys.Left || keyData == Keys.Right	|| keyData == Keys.Delete ||
            keyData == Keys.Home || keyData == Keys.End ) )
            return true;

        // Let Enter and Escape through while an edit is pending.
        if( HasTextFocus == true && state.isDirty == true && ( keyData == Keys.Return || keyData == Keys.Escape ) )
            return true;

        return base.IsInputKey( keyData );
    }

    internal override void OnAttached()
    {
        // SuppressEditorUpdate is raised while the pattern is reparsed so that UpdateText does not call SetEditor.
        // The previous value is restored rather than cleared, so nested calls keep it.
        bool wasSuspended = SuppressEditorUpdate;
        SuppressEditorUpdate = true;

        ResetItems();

        SuppressEditorUpdate = wasSuspended;
    }
    #endregion

    // Accessors.

    private RibbonTimePicker TimePicker
    {
        get
        {
            return ( RibbonTimePicker ) Element2;
        }
    }

    // TimePicker cursor routines.

    private bool IncrementCursor()
    {
        // A null value is first filled with the current time, and that press does not increment.
        // For example, on an empty box the first Up shows the current time with the first editable
        // segment selected, and the second Up increments that segment. The return value tells
        // whether a segment changed.
        bool changed = false;

        if( IsInputLocked == false )
        {
            bool wasNull = FillNullValue();
            if( cursor == null )
                MoveCursorToFirst();

            if( wasNull == false && cursor != null )
            {
                cursor.Increment();
                changed = true;
            }

            UpdateText();
        }

        return changed;
    }

    /// <summary>
    /// Mirror of IncrementCursor. Filling a null value also counts as the whole press here, with no
    /// decrement.
    /// </summary>
    private bool DecrementCursor()
    {
        bool changed = false;

        if( IsInputLocked == false )
        {
            bool wasNull = FillNullValue();
            if( cursor == null )
                MoveCursorToFirst();

            if( wasNull == false && cursor != null )
            {
                cursor.Decrement();
                changed = true;
            }

            UpdateText();
        }

        return changed;
    }

    // Stores the edited value as the value.

    private void CommitValue()
    {
        // A change is a flip of the null flag, or a different time while both values are non-null;
        // two null values never count as a change. The dirty flag is always cleared and the text
        // rendered again, but the owner is told only on a change.
        bool isNull = state.isNull;
        DateTime newValue = state.ToDateTime();

        // Test to see if the value is different from before.

        bool changed = false;
        if( IsDefaultSize != isNull || ( isNull == false && dateValue != newValue ) )
        {
            IsDefaultSize = isNull;
            dateValue = newValue;
            changed = true;
        }

        state.isDirty = false;
        UpdateText();

        if( changed == true )
        {
            TimePicker.ApplyValue( IsDefaultSize, dateValue );
            TimePicker.ContainerRef();
        }
    }

    // If the value is null, start editing from the current time.

    private bool FillNullValue()
    {
        // Returns true only when it turned a null value into the current time and marked it dirty.
        // Locked input never fills.
        bool filled = false;

        if( state.isNull == true && IsInputLocked == false )
        {
            state.SetTime( DateTime.Now );
            state.isNull = false;
            state.isDirty = true;
            filled = true;
        }

        return filled;
    }

    // Loads the stored value into the edit state.

    private void LoadEditValue()
    {
        // The edit state takes both the stored value and the null flag, so an uncommitted edit in
        // the state is replaced.
        state.SetValue( dateValue, IsDefaultSize );
        UpdateText();
    }

    // Updates the text fields based on the different cursors.

    private void UpdateText()
    {
        // For a null value the active segment is deactivated without committing, so the selection
        // collapses to the start.
        string text;
        if( state.isNull == true )
        {
            // No data.

            CommitCursor( false );
            text = string.Empty;
        }
        else
        {
            // Get the text to be displayed.

            StringBuilder builder = new StringBuilder();

            for( int i = 0; i < segments.Count; i++ )
                segments[i].Append( builder );
            text = builder.ToString();
        }

        // Only reset the text if it differs from before.

        if( Text != text )
        {
            // The text is written only when it differs, and InternalTextChange is raised so
            // OnTextChanged ignores the write. The previous flag value is restored rather than
            // cleared, which keeps nested calls correct.
            bool wasUpdating = InternalTextChange;
            InternalTextChange = true;
            TextBox.Text = text;
            InternalTextChange = wasUpdating;

            if( SuppressEditorUpdate == false )
                TimePicker.SetEditor( this );
        }

        // Update the current text selection.

        if( cursor != null )
            TextBox.Select( cursor.startIndex, cursor.length );
        else
            TextBox.Select( 0, 0 );
    }

    // Resets the items based on the changed pattern. This involves breaking up the pattern,
    // popultating the items member, and updating the text.

    private void ResetItems()
    {
        // Let the owner prepare the format.

        TimePicker.NotifyPrepareTimeFormat();

        // Parse the string into a series of items based on the format, and write them back into the primary
        // StringBuilder. At the same time, save off each item.

        string pattern = formatPattern;

        // An empty pattern or "t" expands to the short time pattern and "T" to the long one; any
        // other pattern is parsed as given.
        if( pattern.Length == 0 || pattern == "t" )
            pattern = state.DateFormat.ShortTimePattern;
        else if( pattern == "T" )
            pattern = state.DateFormat.LongTimePattern;

        segments.Clear();

        StringBuilder format = new StringBuilder( pattern );
        StringBuilder literal = new StringBuilder( 30 );

        Segment currentItem;
        int length = format.Length;

        // Each pass consumes repeat characters from the front of the pattern and adds one segment.
        // For example, "h:mm tt" gives hour, separator, minute, a literal " ", then am/pm.
        while( length > 0 )
        {
            // A '%' is dropped only before 't' or 'T'. For example, "%t" becomes "t" and yields a
            // single am/pm segment.
            if( format[0] == '%' && length > 1 )
            {
                if( format[1] == 't' || format[1] == 'T' )
                {
                    format.Remove( 0, 1 );
                    length -= 1;
                }
            }

            int repeat = 1;
            switch( format[0] )
            {
            case 'h':
                while( repeat < length && format[repeat] == 'h' )
                    repeat += 1;

                // The first argument is true for 'H' and false for 'h', and the second is true
                // when the letter repeats.
                currentItem = new HourSegment( false, repeat > 1 );
                break;
            case 'H':
                while( repeat < length && format[repeat] == 'H' )
                    repeat += 1;

                currentItem = new HourSegment( true, repeat > 1 );
                break;

            case 'm':
                while( repeat < length && format[repeat] == 'm' )
                    repeat += 1;

                currentItem = new MinuteSegment( repeat > 1 );
                break;

            case 's':
                while( repeat < length && format[repeat] == 's' )
                    repeat += 1;

                currentItem = new SecondSegment( repeat > 1 );
                break;

            case 't':
                while( repeat < length && format[repeat] == 't' )
                    repeat += 1;

                // Receives true only for a single 't'.
                currentItem = new AmPmSegment( repeat == 1 );
                break;

            case ':':
                currentItem = new SeparatorSegment();
                break;

            // Collects literal text until the next pattern letter, ':' or '%', but never stops on
            // the first character. Quoted letters stay literal, so "HH 'h' mm" gives hour, the
            // literal " h ", then minute.
            default:
                literal.Length = 0;
                repeat = 0;
                while( repeat < length )
                {
                    char ch = format[repeat];
                    if( repeat > 0 && ( ch == 'h' || ch == 'H' || ch == 'm' || ch == 's' || ch == 't' || ch == ':' || ch == '%' ) )
                        break;

                    ++repeat;
                    switch( ch )
                    {
                    case '\\':
                        // A backslash takes the next character literally, and a trailing backslash
                        // is kept as itself.
                        if( repeat < length )
                        {
                            literal.Append( format[repeat] );
                            ++repeat;
                        }
                        else
                            literal.Append( ch );
                        break;

                    case '"':
                        // A quote with no closing quote takes the rest of the pattern as literal
                        // text.
                        while( repeat < length && format[repeat] != '"' )
                        {
                            literal.Append( format[repeat] );
                            ++repeat;
                        }

                        if( repeat < length )
                            ++repeat;
                        break;

                    case '\'':
                        while( repeat < length && format[repeat] != '\'' )
                        {
                            literal.Append( format[repeat] );
                            ++repeat;
                        }

                        if( repeat < length )
                            ++repeat;
                        break;

                    default:
                        literal.Append( ch );
                        break;
                    }
                }

                currentItem = new LiteralSegment( literal.ToString() );
                break;
            }

            // Every segment shares the same TimeState, so they all render and edit one value.
            currentItem.state = state;
            segments.Add( currentItem );

            format.Remove( 0, repeat );
            length -= repeat;
        }

        // Default the first field. Will handle the capture of the value.

        cursor = null;
        cursorIndex = -1;

        // After reparsing, no segment is active and the text is rendered from the current state.
        UpdateText();
    }

    // Commits the current cursor's value and clears the cursor.

    private void CommitCursor( bool commit )
    {
        // The flag goes to Deactivate. Navigation, Enter and focus loss pass true; replacing the
        // value, Escape and clearing to null pass false.
        if( cursor != null )
        {
            cursor.Deactivate( commit );
            cursor = null;
        }
    }

    // Moves the cursor to the first item.

    private void MoveCursorToFirst()
    {
        // Skips segments whose IsCurrent is false. With none found, cursor and cursorIndex are
        // reset, even though the loop assigned cursor along the way.
        for( int i = 0; i < segments.Count; i += 1 )
        {
            cursor = segments[i];

            if( cursor.IsCurrent )
            {
                cursorIndex = i;
                cursor.Activate();
                return;
            }
        }

        cursorIndex = -1;
        cursor = null;
    }

    // Moves the cursor to the last item.

    private void MoveCursorToLast()
    {
        // Same search as MoveCursorToFirst, but from the end.
        for( int i = (segments.Count - 1); i >= 0; i -= 1 )
        {
            cursor = segments[i];

            if( cursor.IsCurrent )
            {
                cursorIndex = i;
                cursor.Activate();
                return;
            }
        }

        cursorIndex = -1;
        cursor = null;
    }

    // Move the cursor to the next item. If there is no cursor yet, move to the first one.
    // If we are at the last element, wrap to the first element or stay on the last one.

    private void MoveCursorRight( bool wrap )
    {
        // Searches forward for the next segment with IsCurrent set, committing the old segment
        // before activating the new one. At the end, wrap goes back to the first segment;
        // otherwise the last editable segment is activated again. For example, with hour,
        // separator and minute, the Right key on minute wraps to hour, while a completed typed
        // minute stays on minute.
        if( cursor == null )
        {
            MoveCursorToFirst();
            return;
        }

        for( int i = (cursorIndex + 1); i < segments.Count; i += 1 )
        {
            if( segments[i].IsCurrent == true )
            {
                CommitCursor( true );
                cursor = segments[i];
                cursorIndex = i;
                cursor.Activate();
                return;
            }
        }

        CommitCursor( true );

        if( wrap == true )
            MoveCursorToFirst();
        else
            MoveCursorToLast();
    }

    // Move the cursor to the previous item. If there is no cursor yet, move to the last one.
    // If we are at the first element, wrap to the last element or stay on the first one.

    private void MoveCursorLeft( bool wrap )
    {
        // Mirror of MoveCursorRight. At the start it wraps to the last editable segment, or
        // without wrap it activates the first one again.
        if( cursor == null )
        {
            MoveCursorToLast();
            return;
        }

        for( int i = (cursorIndex - 1); i >= 0; i -= 1 )
        {
            if( segments[i].IsCurrent == true )
            {
                CommitCursor( true );
                cursor = segments[i];
                cursorIndex = i;
                cursor.Activate();
                return;
            }
        }

        CommitCursor( true );

        if( wrap == true )
            MoveCursorToLast();
        else
            MoveCursorToFirst();
    }

    // Move the cursor a certain index, which is useful when UpDownBase is updating the cursor
    // based on a click in the edit box.

    private void MoveCursorByIndex( int index )
    {
        // Finds the first segment whose running end position reaches index and that has IsCurrent
        // set. For example, with "9", ":" and "05" the ends are 1, 2 and 4, so index 3 picks the
        // minute and index 1 picks the hour. A position on a segment without IsCurrent moves on to
        // the next segment that has it, and with no match the cursor stays unchanged.
        int i = 0;

        for( int j = 0; j < segments.Count; j += 1 )
        {
            Segment item = segments[j];
            i += item.length;

            if( index <= i )
            {
                if( item.IsCurrent == true )
                {
                    if( item == cursor )
                        break;
                    else
                    {
                        CommitCursor( true );
                        cursor = item;
                        cursorIndex = j;
                        cursor.Activate();
                        break;
                    }
                }
            }
        }

        UpdateText();
    }

    #region Event handlers

    private void OnUpButtonClick( object sender, EventArgs e )
    {
        SpinUp();
    }

    private void OnDownButtonClick( object sender, EventArgs e )
    {
        SpinDown();
    }

    /// <summary>
    /// Only text the user typed or pasted is parsed here.
    /// </summary>
    private void OnTextChanged( object sender, EventArgs e )
    {
        // InternalTextChange is set only while UpdateText writes the text, so only user input or pasted text is
        // parsed here.
        if( InternalTextChange == false )
        {
            // Update the value.

            string text = TextBox.Text;
            if( text.Length == 0 )
            {
                // Save the value as null.

                if( HasTextFocus == false )
                    TimePicker.ValueIsNull = true;
                else
                {
                    CommitCursor( false );
                    state.isNull = true;
                    state.isDirty = true;

                    if( SuppressEditorUpdate == false )
                        TimePicker.SetEditor( this );
                }
            }
            else
            {
                // Parse the value, and save it.

                DateTime parsed;
                // NoCurrentDateDefault keeps the date from being filled in with today; only
                // TimeOfDay is taken when HasTextFocus is clear.
                if( DateTime.TryParse( text, FormatInfo, DateTimeStyles.NoCurrentDateDefault, out parsed ) == true )
                {
                    // Without focus only TimeOfDay goes straight to the owner, bypassing the edit
                    // state. With focus the parsed value replaces the edit state, which stays
                    // dirty until committed.
                    if( HasTextFocus == false )
                        TimePicker.Value = parsed.TimeOfDay;
                    else
                    {
                        CommitCursor( false );
                        state.SetValue( parsed, false );
                        state.isDirty = true;

                        if( SuppressEditorUpdate == false )
                            TimePicker.SetEditor( this );

                        TextBox.SelectAll();
                    }
                }
                else
                {
                    // There has been a conversion error.

                    UpdateText();
                }
            }
        }
    }

    private void OnTextBoxKeyDown( object sender, KeyEventArgs e )
    {
        // The owner sees every key first and can set Handled to stop the handling below.
        TimePicker.NotifyKeyDown( e );
        if( e.Handled == false )
        {
            // Override default processing of up/down

            Keys key = e.KeyData;
            switch( key )
            {
            case Keys.Enter:
                // The active segment is committed first so its edit is in the state before
                // CommitValue reads it. Focus then moves away, which also runs OnTextBoxLostFocus.
                CommitCursor( true );
                InvokeClicked();

                if( state.isDirty == true )
                    CommitValue();

                MoveFocusAway( TextBox );
                e.Handled = true;
                break;
            case Keys.Escape:
                // Reverts only a dirty edit, and tells the owner about the cancel before focus
                // moves away.
                CommitCursor( false );
                if( state.isDirty == true )
                {
                    LoadEditValue();
                    TimePicker.NotifyChangeCanceled();
                }

                MoveFocusAway( TextBox );
                InvokeClicked();
                e.Handled = true;
                break;

            case Keys.Control | Keys.A:
                CommitCursor( true );
                TextBox.SelectAll();
                e.Handled = true;
                break;

            case Keys.Up:
                IncrementCursor();
                e.Handled = true;
                break;

            case Keys.Down:
                DecrementCursor();
                e.Handled = true;
                break;

            case Keys.Left:
                if( IsInputLocked == false )
                {
                    MoveCursorLeft( true );
                    UpdateText();
                    e.Handled = true;
                }
                break;

            case Keys.Right:
                if( IsInputLocked == false )
                {
                    MoveCursorRight( true );
                    UpdateText();
                    e.Handled = true;
                }
                break;

            case Keys.Home:
                if( IsInputLocked == false )
                {
                    CommitCursor( true );
                    FillNullValue();
                    MoveCursorToFirst();
                    UpdateText();
                    e.Handled = true;
                }
                break;

            case Keys.End:
                if( IsInputLocked == false )
                {
                    CommitCursor( true );
                    FillNullValue();
                    MoveCursorToLast();
                    UpdateText();
                    e.Handled = true;
                }
                break;

            case Keys.Delete:
                // Only a selection that starts at 0 and covers the whole non-empty text clears the
                // value to null. Every Delete is marked handled.
                if( IsInputLocked == false && TextBox.SelectionStart == 0 )
                {
                    int local = TextBox.Text.Length;

                    if( local > 0 && TextBox.SelectionLength == local )
                    {
                        // The whole text is selected. Set the Value to Null.

                        CommitCursor( false );
                        state.isNull = true;
                        state.isDirty = true;
                        UpdateText();
                    }
                }
                e.Handled = true;
                break;
            }
        }
    }

    private void OnTextBoxKeyPress( object sender, KeyPressEventArgs e )
    {
        // The owner sees each character first and can set Handled to stop the handling below.
        TimePicker.NotifyKeyPress( e );
        if( e.Handled == false )
        {
            // Override the input processing here so that the base class does not raise an exception.

            int i = e.KeyChar;

            // Handle any input from the keyboard

            switch( i )
            {
            // These characters are marked handled without any action, because KeyDown already
            // handles Ctrl+A, Enter and Escape.
            case 0x0001: //keys.Control|Keys.A:
            case 0x000D: //keys.Enter:
            case 0x001B: //keys.Escape:
                e.Handled = true;
                return;

            default:
                // Character 3 and all input while locked are left to the text box.
                if( i != 3 && IsInputLocked == false )
                {
                    // Ignore control characters while the value is null.
                    if( state.isNull == true && char.IsControl( e.KeyChar ) )
                        return;

                    // The first printable key on a null value fills in the current time and then
                    // goes to the first editable segment.
                    FillNullValue();

                    if( cursor == null )
                        MoveCursorToFirst();

                    if( cursor != null )
                    {
                        // We know there is a cursor now.

                        KeyPressResult result = cursor.HandleKeyPress( e );

                        // Handle a regular cursor edit to the last cursor's field.

                        if( result == KeyPressResult.b )
                        {
                            state.isDirty = true;
                            e.Handled = true;
                        }

                        // Handle a regular cursor edit, and need to go to the next item.

                        else if( result == KeyPressResult.c )
                        {
                            state.isDirty = true;
                            MoveCursorRight( false );
                            e.Handled = true;
                        }
                        else
                        {
                            // Handle moving to previous or next cursor.

                            if( char.IsControl( e.KeyChar ) == true )
                            {
                                if( i == 0x0008 )
                                    // Eat the _so_ annoying beep.
                                    e.Handled = true;

                                return;
                            }

                            // A key accepted by the next segment's MatchesChar moves the cursor
                            // right, past that segment to the next editable one.
                            if( cursorIndex + 1 < segments.Count )
                            {
                                if( segments[cursorIndex + 1].MatchesChar( e.KeyChar ) == true )
                                {
                                    MoveCursorRight( false );
                                    e.Handled = true;
                                }
                            }
                        }
                    }

                    // Rendering after every key keeps the text box showing the state's text rather
                    // than the typed character.
                    UpdateText();
                }
                break;
            }
        }
    }

    private void OnTextBoxKeyUp( object sender, KeyEventArgs e )
    {
        TimePicker.NotifyKeyUp( e );
    }

    private void OnTextBoxGotFocus( object sender, EventArgs e )
    {
        // InGotFocus guards against reentry while this handler runs. A text box without a parent is
        // skipped.
        if( InGotFocus == true || TextBox.Parent == null )
            return;

        InGotFocus = true;
        HasTextFocus = true;

        // The focused look is applied at once, since HasTextFocus now selects the active images.
        OnEnabledChanged( true );

        TimePicker.NotifyGotFocus();

        // Do not select on mouse up if you focused on mouse down.

        if( IsFocusPending == true )
        {
            SelectAllOnMouseUp = false;
        }
        else if( ( DpiHelper.IsMouseDownInside( TextBox ) == false ) )
        {
            TextBox.SelectAll();
        }
        else
        {
            // This cancels the mouse up selection.

            SelectAllOnMouseUp = true;
        }

        InGotFocus = false;
    }

    private void OnTextBoxLostFocus( object sender, EventArgs e )
    {
        // The segment is committed before the value, so a pending segment edit reaches the owner.
        CommitCursor( true );

        if( state.isDirty == true )
            CommitValue();

        TextBox.Select( 0, 0 );

        // Focus notifications run only if HasTextFocus was set, so a lost focus without a matching
        // got focus does not notify.
        if( HasTextFocus == true )
        {
            HasTextFocus = false;
            OnEnabledChanged( true );
            TimePicker.NotifyLostFocus();
        }
    }

    private void OnTextBoxMouseDown( object sender, MouseEventArgs e )
    {
        // Clear the double-click flag.

        IsCompactLayout = false;

        // IsLargeLayout marks a left mouse-down that the matching mouse-up should handle. While
        // SelectAllOnMouseUp is set, the click only focuses and does not place the cursor.
        if( e.Button == MouseButtons.Left )
        {
            IsLargeLayout = true;

            if( SelectAllOnMouseUp == false )
            {
                // Handle double-clicks.

                if( e.Clicks > 1 )
                {
                    // A double-click commits the segment, fills a null value and selects all.
                    // IsCompactLayout then keeps that selection on mouse-up.
                    CommitCursor( true );

                    if( FillNullValue() == true )
                        UpdateText();

                    TextBox.SelectAll();
                    IsCompactLayout = true;
                    return;
                }

                // Move the cursor to the clicked segment.

                if( state.isNull == false )
                    MoveCursorByIndex( TextBox.SelectionStart );
            }
        }
    }

    private void OnTextBoxMouseUp( object sender, MouseEventArgs e )
    {
        // Only a mouse-up paired with a left mouse-down on this box is handled. SelectAllOnMouseUp
        // is cleared at the end in every case.
        if( IsLargeLayout == true && e.Button == MouseButtons.Left )
        {
            IsLargeLayout = false;

            // After a double-click or a focusing click, keep the whole text selected.

            if( SelectAllOnMouseUp == true || IsCompactLayout == true )
            {
                TextBox.SelectAll();
                IsCompactLayout = false;
            }
            else
            {
                // If a click, update normally.

                if( state.isNull == false )
                    UpdateText();
            }
        }

        SelectAllOnMouseUp = false;
    }

    private void OnTextBoxParentChanged( object sender, EventArgs e )
    {
        // When the text box is moved to a new parent, a non-empty tooltip is removed from the old
        // view and set again on the new host, if that host shows tooltips.
        if( ToolTip.Length != 0 )
        {
            if( toolTipView != null )
            {
                if( toolTipView.ShowToolTips == true )
                    toolTipView.EffectiveTooltip.SetToolTipInt( TextBox, null );
                toolTipView = null;
            }

            XView newView = this.HostControl as XView;
            if( newView != null && newView.ShowToolTips == true )
            {
                newView.EffectiveTooltip.SetToolTipInt( TextBox, ToolTip );
                toolTipView = newView;
            }
        }
    }

    #endregion
}
