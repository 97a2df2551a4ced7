/*
 * Implements a ribbon numeric up-down box made of an optional image, a label, and a text box with
 * up and down spin buttons. The text box is never edited directly. Keystrokes, pastes and the Text
 * setter all go through ProcessChar into digit, sign, separator and exponent operations, which
 * edit the integer, fraction and exponent digit strings held in parts. UpdateText then re-renders
 * the text from the current format template and builds a parallel character map, charMap.
 * LocateCursor turns the caret into a zone and digit offset before each edit, and RestoreCursor
 * turns it back afterwards, so these two, UpdateText and charMap must stay in step. A saved value
 * and emptiness flag let CommitValue and CancelEdit decide whether an edit changed anything, while
 * the style and layout overrides size and colour the child elements for each host area.
 */
using C1.Win.C1Ribbon;
internal partial class NumericBoxElement : RibbonElement, C1.Framework.IMnemonicElement, AccessibleChild, IFocusableItem
{
    /// <summary>
    /// Codes written into charMap, one per character of the displayed text: IntegerDigit through
    /// DecimalSeparator mark the editable pieces built in UpdateText, and LiteralChar marks group
    /// separators, prefixes, suffixes and sign text. The cursor and deletion code compares charMap
    /// against the same characters written out as literals, so a code changed here must be changed
    /// there as well.
    /// </summary>
    private const char IntegerDigit = '1';

    private const char FractionDigit = '2';

    private const char ExponentSign = '3';

    private const char ExponentDigit = '4';

    private const char DecimalSeparator = '5';

    private const char LiteralChar = '0';

    /// <summary>
    /// Stored and read by PendingText and returned as the key tip text by GetKeyTipText.
    /// </summary>
    private string pendingText = string.Empty;

    private C1.Framework.ImageElement imageElement;

    private RibbonLabel2 labelElement;

    private RibbonTextBox2 textBoxElement;

    private HoverRowPanel outerPanel;

    private ClickRowPanel textPanel;

    private C1.Framework.DockPanel spinPanel;

    private RepeatPressButton upButton;

    private RepeatPressButton downButton;

    private C1.Framework.RowPanel upArrow;

    private C1.Framework.RowPanel downArrow;

    private C1.Framework.XView tooltipView;

    /// <summary>
    /// Replaces the culture's currency symbol in ApplyNumberFormat when it is not empty.
    /// </summary>
    private string currencySymbol = string.Empty;

    /// <summary>
    /// The pattern indexes start at -1, which ApplyNumberFormat treats as keeping the culture's own
    /// pattern; only values of zero or more are copied into numberFormat, and the same holds for
    /// negativePattern.
    /// </summary>
    private int positivePattern = -1;

    private System.Windows.Forms.HorizontalAlignment textAlignment;

    /// <summary>
    /// The range defaults to 0 to 100 with a step of 1. ChangeValue clamps spin results into it,
    /// and ClampToRange applies it before a typed value is committed.
    /// </summary>
    private decimal maximum = new decimal(100);

    private decimal minimum;

    private decimal step = decimal.One;

    private string formatSpec = string.Empty;

    private int percentPattern = -1;

    private int negativePattern = -1;

    /// <summary>
    /// Writable clone of the current culture's number format, rebuilt by ApplyNumberFormat. Its
    /// NegativeSign is what UpdateText shows for an empty negative entry and what the sign-removal
    /// checks search for.
    /// </summary>
    private System.Globalization.NumberFormatInfo numberFormat;

    private int labelIndent;

    /// <summary>
    /// Compiled positive and negative sections of formatSpec. currentFormat is only ever assigned
    /// one of these two, and it follows the sign of the number being shown.
    /// </summary>
    private FormatOptions positiveFormat;

    private FormatOptions negativeFormat;

    /// <summary>
    /// The value being edited. SetFromParts rebuilds it from the digit strings in parts, and Format
    /// writes it back into them.
    /// </summary>
    private DecimalNumber number;

    /// <summary>
    /// Digit strings of the entry as the editing code uses them. Caption holds the integer digits,
    /// Tooltip the fraction digits and Description the exponent digits. IsChecked selects the
    /// negative exponent text, and IsEnabled marks a minus sign typed while the box is still empty.
    /// </summary>
    private RibbonItemState parts;

    /// <summary>
    /// One code character per character of the text box text, rebuilt by UpdateText; it is empty
    /// while nothing is shown.
    /// </summary>
    private string charMap = string.Empty;

    private FormatOptions currentFormat;

    /// <summary>
    /// The caret is kept as a zone plus a digit count so that it survives UpdateText inserting or
    /// removing separators. In the integer and exponent zones cursorOffset counts digits to the
    /// right of the caret; in the fraction zone it counts digits to the left.
    /// </summary>
    private NumericBoxElement.CursorZone cursorZone;

    private int cursorOffset;

    /// <summary>
    /// Baseline captured on focus or by the Value2 and IsEmpty setters. CommitValue and CancelEdit
    /// compare the current entry with it to decide whether anything changed.
    /// </summary>
    private bool savedIsEmpty;

    private decimal savedValue;

    /// <summary>
    /// Set when the numeric-pad decimal key goes down, and cleared on every other key down and
    /// before the Text setter and paste loops. While it is set, ProcessChar skips its decimal
    /// separator branch, so the character that follows that key cannot start the fraction a second
    /// time.
    /// </summary>
    private bool decimalKeyPressed;

    /// <summary>
    /// Unset means no caret position is recorded; RestoreCursor then places the caret at the
    /// rightmost editable spot.
    /// </summary>
    private enum CursorZone
    {
        Unset,
        Integer,
        Fraction,
        Exponent,
    }

    /// <summary>
    /// Creates both format sections over a writable clone of the culture format, starting on the
    /// positive section with an empty parts holder and number. The sections are compiled later, by
    /// ApplyNumberFormat.
    /// </summary>
    internal NumericBoxElement(C1.Win.C1Ribbon.RibbonNumericBox owner)
        : base(owner)
    {
        numberFormat = (System.Globalization.NumberFormatInfo)System.Globalization.CultureInfo.CurrentCulture.NumberFormat.Clone();
        positiveFormat = new FormatOptions(this, false);
        negativeFormat = new FormatOptions(this, true);
        currentFormat = positiveFormat;
        parts = new RibbonItemState();
        number = new DecimalNumber();
    }

    /// <summary>
    /// Builds the element tree. The image, label and outer panel sit side by side; the outer panel
    /// holds the text panel, which holds the text box followed by the spin panel. The up button is
    /// docked top and the down button bottom, each carrying an arrow element. Image and label start
    /// hidden until UpdateImage or the Label setter gives them content.
    /// </summary>
    protected override void CreateChildren()
    {
        base.CreateChildren();

        imageElement = new C1.Framework.ImageElement();
        labelElement = new RibbonLabel2(null);
        textBoxElement = new RibbonTextBox2(this);
        spinPanel = new UpDownPanel(this);
        upButton = new RepeatPressButton(this, "More");
        downButton = new RepeatPressButton(this, "Less");
        upArrow = new C1.Framework.RowPanel();
        downArrow = new C1.Framework.RowPanel();

        spinPanel.AddChild(upButton, System.Windows.Forms.DockStyle.Top);
        spinPanel.AddChild(downButton, System.Windows.Forms.DockStyle.Bottom);
        upButton.Children.Add(upArrow);
        downButton.Children.Add(downArrow);

        textPanel = new ClickRowPanel(this);
        textPanel.Children.Add(textBoxElement);
        textPanel.Children.Add(spinPanel);
        textBoxElement.WidthChars = DpiHelper.ToDevice(60);

        outerPanel = new HoverRowPanel(this);
        outerPanel.Children.Add(textPanel);

        Children.Add(imageElement);
        Children.Add(labelElement);
        Children.Add(outerPanel);

        imageElement.Visible = false;
        labelElement.Visible = false;

        // All editing runs through these handlers on the hosted WinForms text box. KeyDown and
        // KeyPress do the work, and TextChanged only reacts to changes the element did not make
        // itself.
        System.Windows.Forms.TextBox textBox = textBoxElement.TextBox;
        textBox.TextChanged += new System.EventHandler(OnTextBoxTextChanged);
        textBox.GotFocus += new System.EventHandler(OnTextBoxGotFocus);
        textBox.LostFocus += new System.EventHandler(OnTextBoxLostFocus);
        textBox.KeyDown += new System.Windows.Forms.KeyEventHandler(OnTextBoxKeyDown);
        textBox.KeyUp += new System.Windows.Forms.KeyEventHandler(OnTextBoxKeyUp);
        textBox.KeyPress += new System.Windows.Forms.KeyPressEventHandler(OnTextBoxKeyPress);
        textBox.MouseDown += new System.Windows.Forms.MouseEventHandler(OnTextBoxMouseDown);
        textBox.MouseUp += new System.Windows.Forms.MouseEventHandler(OnTextBoxMouseUp);
        textBox.ParentChanged += new System.EventHandler(OnTextBoxParentChanged);
        // Both spin buttons repeat while held, sharing the Delay and Interval values that
        // SpinDelay and SpinInterval later set together.
        upButton.Delay = 500;
        upButton.Interval = 150;
        upButton.Click += new System.EventHandler(OnUpButtonClick);
        downButton.Delay = 500;
        downButton.Interval = 150;
        downButton.Click += new System.EventHandler(OnDownButtonClick);
    }

    /// <summary>
    /// HasLargeImage marks an image this element owns. That image is disposed before the base
    /// cleanup, and the flag is cleared so it is not disposed twice.
    /// </summary>
    internal override void Dispose()
    {
        if (HasLargeImage)
        {
            imageElement.Image.Dispose();
            HasLargeImage = false;
        }

        base.Dispose();
    }

    internal override bool CanBeAddedToQat => true;

    internal override bool HasDropDownContent()
    {
        return true;
    }

    /// <summary>
    /// A mnemonic focuses the text box, selects its whole text and reports the mnemonic as handled.
    /// </summary>
    bool C1.Framework.IMnemonicElement.HandleMnemonic()
    {
        textBoxElement.FocusAndSelectAll();
        return true;
    }

    /// <summary>
    /// These accessibility members forward to the tooltip content and the offset computation. The
    /// bj member does the same focus and select-all as a mnemonic and returns no key tip source.
    /// </summary>
    string AccessibleChild.bh()
    {
        return GetToolTipContent();
    }

    System.Drawing.Point AccessibleChild.bi(System.Drawing.Size size, System.Drawing.Rectangle bounds)
    {
        return ComputeOffset(size, bounds);
    }

    IKeyTipSource AccessibleChild.bj()
    {
        textBoxElement.FocusAndSelectAll();
        return null;
    }

    internal string PendingText
    {
        get => pendingText;
        set => pendingText = value;
    }

    internal override string GetKeyTipText()
    {
        return pendingText;
    }

    /// <summary>
    /// Falls back to the label text.
    /// </summary>
    internal override string GetFallbackText()
    {
        return Label;
    }

    bool IFocusableItem.Focused => base.Focused;

    C1.Win.C1Ribbon.RibbonItem IFocusableItem.Element2 => (C1.Win.C1Ribbon.RibbonItem)(object)Element2;

    protected override System.Windows.Forms.AccessibleRole AccessibilityRole => System.Windows.Forms.AccessibleRole.Grouping;

    /// <summary>
    /// Uses the label with its access-key markers removed when a label exists, otherwise the base
    /// name.
    /// </summary>
    protected override string AccessibleNameText
    {
        get
        {
            if (Label.Length > 0)
            {
                return DpiHelper.RemoveAccessKeyMarkers(Label);
            }

            return base.AccessibleNameText;
        }
    }

    /// <summary>
    /// Accessibility reads the owner's Text. It writes it back only while the element is enabled
    /// and either visible or hidden by the ribbon.
    /// </summary>
    protected override string AccessibleValueText
    {
        get => NumericBox.Text;
        set
        {
            if (IsEnabled && (IsVisible || IsHiddenByRibbon))
            {
                NumericBox.Text = value;
            }
        }
    }

    /// <summary>
    /// Accessibility sees exactly two children, the text box and the spin panel, in that order.
    /// </summary>
    protected override System.Collections.ArrayList AccessibilityChildren => new System.Collections.ArrayList
    {
        textBoxElement,
        spinPanel
    };

    internal System.Windows.Forms.TextBox TextBox => textBoxElement.TextBox;

    /// <summary>
    /// Locking input makes the text box read-only. It also makes the keyboard handlers skip their
    /// own handling of F9, Left, Right, Delete, X and the decimal key, swallow typed characters
    /// without effect, and makes ChangeValue return early.
    /// </summary>
    internal bool IsInputLocked
    {
        get => textBoxElement.ReadOnly;
        set => textBoxElement.ReadOnly = value;
    }

    /// <summary>
    /// The tooltip is also registered on the hosted text box, which is a separate control. When the
    /// host view has changed, the registration on the old view is cleared first. tooltipView is
    /// kept only while a non-empty tooltip is registered, so the parent-change handler knows what
    /// to undo.
    /// </summary>
    internal override string ToolTip
    {
        get => base.ToolTip;
        set
        {
            if (base.ToolTip != value)
            {
                base.ToolTip = value;
                C1.Framework.XView xView = HostControl as C1.Framework.XView;
                if ((object)xView != tooltipView && (object)tooltipView != null)
                {
                    if (tooltipView.ShowToolTips)
                    {
                        tooltipView.EffectiveTooltip.SetToolTipInt(TextBox, null);
                    }

                    tooltipView = null;
                }

                if (xView != null && xView.ShowToolTips)
                {
                    xView.EffectiveTooltip.SetToolTipInt(TextBox, value);
                    if (!string.IsNullOrEmpty(value))
                    {
                        tooltipView = xView;
                    }
                    else
                    {
                        tooltipView = null;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Setting Text parses the string through ProcessChar one character at a time from a cleared
    /// entry, so only characters the editor accepts take effect and the rest are dropped. Example:
    /// for "12.5" with a '.' separator and a format that allows fractions, 1 and 2 go into the
    /// integer digits, '.' starts the fraction and 5 goes into it.
    /// </summary>
    internal string Text
    {
        get => TextBox.Text;
        set
        {
            // The previous suppression state is restored at the end rather than cleared, so a
            // caller that was already suppressing updates keeps doing so.
            bool flag = SuppressEditorUpdate;
            SuppressEditorUpdate = true;
            if (currentFormat.ak)
            {
                ApplyNumberFormat();
            }

            decimalKeyPressed = false;
            ClearParts();
            for (int i = 0; i < value.Length; i++)
            {
                ProcessChar(value[i]);
            }

            SuppressEditorUpdate = flag;
        }
    }

    internal System.Windows.Forms.HorizontalAlignment TextAlignment
    {
        get => textAlignment;
        set
        {
            if (textAlignment != value)
            {
                textAlignment = value;
                RefreshLayout();
            }
        }
    }

    /// <summary>
    /// A non-empty label makes the label element visible; any change re-lays out the element.
    /// </summary>
    internal string Label
    {
        get => labelElement.Text;
        set
        {
            if (labelElement.Text != value)
            {
                labelElement.Text = value;
                labelElement.Visible = value.Length > 0;
                RefreshLayout();
            }
        }
    }

    /// <summary>
    /// Reports -1 while the label sizes itself automatically, otherwise its fixed width.
    /// </summary>
    internal int LabelWidth
    {
        get
        {
            if (!labelElement.AutoWidth)
            {
                return labelElement.Width;
            }

            return -1;
        }
        set
        {
            if (LabelWidth != value)
            {
                labelElement.Width = value;
                RequestRepaint();
            }
        }
    }

    internal int LabelIndent
    {
        get => labelIndent;
        set
        {
            if (labelIndent != value)
            {
                labelIndent = value;
                RequestRepaint();
            }
        }
    }

    /// <summary>
    /// Stored as the text box element's WidthChars; CreateChildren starts it at 60 converted to
    /// device units.
    /// </summary>
    internal int TextBoxWidth
    {
        get => textBoxElement.WidthChars;
        set
        {
            if (textBoxElement.WidthChars != value)
            {
                textBoxElement.WidthChars = value;
                RequestRepaint();
            }
        }
    }

    /// <summary>
    /// Stored as the text box element's CueText.
    /// </summary>
    internal string TextBoxTag
    {
        get => textBoxElement.CueText;
        set => textBoxElement.CueText = value;
    }

    /// <summary>
    /// Reads the number's decimal value. Setting it records a new non-empty baseline and ends any
    /// edit. The entry is reformatted only when the box is empty or the value differs, so setting
    /// the current value again leaves the text and caret alone.
    /// </summary>
    internal decimal Value2
    {
        get => number.ToDecimal();
        set
        {
            savedValue = value;
            savedIsEmpty = false;
            IsEditing = false;
            if (IsEmpty || value != Value2)
            {
                SetValueInternal(value, false, false);
            }
        }
    }

    /// <summary>
    /// IsEmpty reads number.IsZero. Setting true records an empty baseline and clears the entry if
    /// it holds a value. Setting false only records the baseline and leaves an empty entry empty
    /// until a value arrives.
    /// </summary>
    internal bool IsEmpty
    {
        get => number.IsZero;
        set
        {
            savedIsEmpty = value;
            if (value && !IsEmpty)
            {
                SetValueInternal(decimal.Zero, true, false);
            }
        }
    }

    /// <summary>
    /// Narrowing the range pulls an out-of-range value to the new bound and leaves the entry in
    /// editing state, so the clamped value is committed later like a typed one. MaxValue does the
    /// same at the upper end.
    /// </summary>
    internal decimal MinValue
    {
        get => minimum;
        set
        {
            minimum = value;
            if (!IsEmpty && Value2 < value)
            {
                SetValueInternal(value, false, true);
            }
        }
    }

    internal decimal MaxValue
    {
        get => maximum;
        set
        {
            maximum = value;
            if (!IsEmpty && Value2 > value)
            {
                SetValueInternal(value, false, true);
            }
        }
    }

    internal decimal Step
    {
        get => step;
        set => step = value;
    }

    /// <summary>
    /// FormatSpec and the pattern setters recompile the format at once only under the visibility or
    /// IsInert test shown. Otherwise the new setting takes effect at the next ApplyNumberFormat,
    /// such as the one in OnAttached.
    /// </summary>
    internal string FormatSpec
    {
        get => formatSpec;
        set
        {
            formatSpec = value;
            if (!Element2.IsVisible)
            {
                ApplyNumberFormat();
            }
        }
    }

    internal int PercentPattern
    {
        get => percentPattern;
        set
        {
            percentPattern = value;
            if (!Element2.IsVisible)
            {
                ApplyNumberFormat();
            }
        }
    }

    internal string CurrencySymbol
    {
        get => currencySymbol;
        set
        {
            currencySymbol = value;
            if (!NumericBox.IsInert)
            {
                ApplyNumberFormat();
            }
        }
    }

    internal int PositivePattern
    {
        get => positivePattern;
        set
        {
            positivePattern = value;
            if (!NumericBox.IsInert)
            {
                ApplyNumberFormat();
            }
        }
    }

    internal int NegativePattern
    {
        get => negativePattern;
        set
        {
            negativePattern = value;
            if (!Element2.IsVisible)
            {
                ApplyNumberFormat();
            }
        }
    }

    /// <summary>
    /// Returns both patterns to -1 without recompiling, so the culture patterns come back only at
    /// the next ApplyNumberFormat.
    /// </summary>
    internal void ResetPatterns()
    {
        positivePattern = -1;
        negativePattern = -1;
    }

    /// <summary>
    /// Spin timing is read from the up button and written to both buttons, which keeps them equal.
    /// </summary>
    internal int SpinDelay
    {
        get => upButton.Delay;
        set
        {
            upButton.Delay = value;
            downButton.Delay = value;
        }
    }

    internal int SpinInterval
    {
        get => upButton.Interval;
        set
        {
            upButton.Interval = value;
            downButton.Interval = value;
        }
    }

    internal System.Globalization.NumberFormatInfo NumberFormat => numberFormat;

    /// <summary>
    /// Passes spin arguments carrying +1 to the owner's n call. If they come back unhandled and the
    /// text box can be focused, the value goes up one step through Increment. SpinDown does the
    /// same with -1.
    /// </summary>
    internal void SpinUp()
    {
        C1.Win.C1Ribbon.SpinButtonClickEventArgs spinButtonClickEventArgs = new C1.Win.C1Ribbon.SpinButtonClickEventArgs(1);
        NumericBox.n(spinButtonClickEventArgs);
        if (!spinButtonClickEventArgs.Handled && TryFocusTextBox(TextBox))
        {
            Increment();
        }
    }

    internal void SpinDown()
    {
        C1.Win.C1Ribbon.SpinButtonClickEventArgs spinButtonClickEventArgs = new C1.Win.C1Ribbon.SpinButtonClickEventArgs(-1);
        NumericBox.n(spinButtonClickEventArgs);
        if (!spinButtonClickEventArgs.Handled && TryFocusTextBox(TextBox))
        {
            Decrement();
        }
    }

    internal override C1.Framework.Element ElementSelf => outerPanel;

    /// <summary>
    /// Refreshes visuals only after CreateChildren has run. With the ribbon expanded the theme
    /// images are recomputed; otherwise the element is only invalidated, and only when asked.
    /// </summary>
    internal override void OnEnabledChanged(bool invalidate)
    {
        if (textBoxElement != null)
        {
            if (!IsRibbonCollapsed)
            {
                UpdateThemeImages(invalidate);
            }
            else if (invalidate)
            {
                Invalidate();
            }
        }
    }

    /// <summary>
    /// Shows the label unless the tested layout flag is set and GroupSizingMode is zero. When the
    /// label is hidden, its text becomes the tooltip, but a non-empty tooltip that was not borrowed
    /// is left alone. ToolTipFromLabel records the borrowing so the tooltip can be cleared when the
    /// label returns.
    /// </summary>
    internal override bool AcceptsStyleRequest(LayoutFlags flags, RibbonStyler styler)
    {
        bool showLabel = (flags & LayoutFlags.h) == 0 || GroupSizingMode != 0;
        labelElement.Visible = showLabel && Label.Length > 0;
        if (showLabel)
        {
            if (ToolTipFromLabel)
            {
                ToolTip = string.Empty;
                ToolTipFromLabel = false;
            }
        }
        else if (ToolTipFromLabel || ToolTip.Length == 0)
        {
            ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
            ToolTipFromLabel = true;
        }

        C1.Framework.Style style = outerPanel.Style;
        // The outer panel's left margin becomes the label indent only while the label may show. It
        // is rewritten only when its left edge differs, which avoids a needless SetDirty.
        C1.Framework.Thickness margins = (showLabel ? new C1.Framework.Thickness(DpiHelper.ToDevice(labelIndent), 0, 0, 0) : C1.Framework.Thickness.Empty);
        if (style != null && style.Margins.Left != margins.Left)
        {
            style.Margins = margins;
            outerPanel.SetDirty();
        }

        return true;
    }

    /// <summary>
    /// Each case picks the enabled or disabled member of a matching colour pair and returns true;
    /// names not listed return false.
    /// </summary>
    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
    {
        C1.Win.C1Ribbon.RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
        C1.Win.C1Ribbon.StyleColorSet colorSet = ribbonStyle.ColorSet;
        switch (style.Name)
        {
            case "OuterText":
            case "OuterTextWithHotKey":
                if (!IsEnabled)
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.StatusBarDisabledText];
                }
                else
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.StatusBarText];
                }

                return true;
            case "NormalText":
                if (!IsEnabled)
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DisabledText];
                }
                else
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.Text];
                }

                return true;
            case "ConfigText":
                if (!IsEnabled)
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarDisabledText];
                }
                else
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarText];
                }

                return true;
            case "QatText":
                if (!IsEnabled)
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.FormItemDisabledText];
                }
                else
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.FormItemText];
                }

                return true;
            // The outer box is always one device pixel thick. It takes the disabled colours while
            // disabled, and the hot border while the outer panel is hot or the text box has focus
            // with fj_ false or the element hot.
            case "UpDownOuterPanel":
                style.Border = DpiHelper.ToDeviceThickness(1);
                if (!IsEnabled)
                {
                    style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.BoxDisabledBorder);
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxDisabledBackground);
                }
                else if (outerPanel.IsHot || (HasTextFocus && (!fj_ || IsHot)))
                {
                    style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.BoxHotBorder);
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxBackground);
                }
                else
                {
                    style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.BoxBorder);
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxBackground);
                }

                return true;
            case "BoxText":
                if (!IsEnabled)
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.BoxDisabledText];
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxDisabledBackground);
                }
                else
                {
                    style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.BoxText];
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxBackground);
                }

                return true;
            case "SpinPanel":
                // The spin panel gets a background only while enabled and hot; otherwise its style
                // is left as it was.
                if (spinPanel.IsEnabled && spinPanel.IsHot)
                {
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxHotBorder);
                }

                return true;
            case "SpinUpButton":
                if (!upButton.IsEnabled)
                {
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxDisabledBackground);
                }
                else if (upButton.IsPressed)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Pressed);
                }
                else if (upButton.IsHot)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Hot);
                }
                else
                {
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxBackground);
                }

                return true;
            case "SpinDownButton":
                if (!downButton.IsEnabled)
                {
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxDisabledBackground);
                }
                else if (downButton.IsPressed)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Pressed);
                }
                else if (downButton.IsHot)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Hot);
                }
                else
                {
                    style.BackBrushProvider = colorSet.b(C1.Win.C1Ribbon.StyleColor.BoxBackground);
                }

                return true;
            // The arrow glyph colour follows its button's state in this priority: disabled,
            // pressed, hot, normal.
            case "SpinUpArrow":
                style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.SmallArrowUp, colorSet[upButton.IsEnabled ? (upButton.IsPressed ? C1.Win.C1Ribbon.StyleColor.BoxGlyphPressed : (upButton.IsHot ? C1.Win.C1Ribbon.StyleColor.BoxGlyphHot : C1.Win.C1Ribbon.StyleColor.BoxGlyph)) : C1.Win.C1Ribbon.StyleColor.BoxGlyphDisabled], false);
                return true;
            case "SpinDownArrow":
                style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.SmallArrowDown, colorSet[downButton.IsEnabled ? (downButton.IsPressed ? C1.Win.C1Ribbon.StyleColor.BoxGlyphPressed : (downButton.IsHot ? C1.Win.C1Ribbon.StyleColor.BoxGlyphHot : C1.Win.C1Ribbon.StyleColor.BoxGlyph)) : C1.Win.C1Ribbon.StyleColor.BoxGlyphDisabled], false);
                return true;
            default:
                return false;
        }
    }

    /// <summary>
    /// Before the first measurement the small image is reloaded, disposing an owned large image
    /// first. The result is true only when an image appeared or disappeared. Example: no old image
    /// and a new one gives true; no image before or after gives false.
    /// </summary>
    internal override bool CanMeasure()
    {
        if (IsMeasuredOnce)
        {
            return true;
        }

        System.Drawing.Image image = imageElement.Image;
        if (HasLargeImage)
        {
            HasLargeImage = false;
            image.Dispose();
        }

        imageElement.Image = LoadSmallImage(null, SlotKind.Slot1);
        if (image != null ^ imageElement.Image != null)
        {
            return true;
        }

        return false;
    }

    /// <summary>
    /// Replaces the image with the small image for the given slot, disposing an owned large image
    /// first. The image element is shown only when an image was found.
    /// </summary>
    private void UpdateImage(C1.Win.C1Ribbon.RibbonStyle ribbonStyle, SlotKind slot = SlotKind.Slot1)
    {
        if (HasLargeImage)
        {
            HasLargeImage = false;
            imageElement.Image.Dispose();
        }

        System.Drawing.Image image = LoadSmallImage(ribbonStyle, slot);
        imageElement.Image = image;
        imageElement.Visible = image != null;
    }

    /// <summary>
    /// Sets up the element for styler-based rendering. The host area chosen by the if-chain decides
    /// the image slot, the label style and the overall height, and the rest of the method divides
    /// that height among the nested panels. Non-left alignment clones the shared text style before
    /// changing it, so other users of that style keep their alignment.
    /// </summary>
    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        C1.Win.C1Ribbon.RibbonStyle appliedStyle = styler.AppliedStyle;
        labelElement.UseVisualStyles = false;
        outerPanel.Height = -1;
        C1.Framework.Style style = styler[C1.Win.C1Ribbon.XComboEditStyles.BoxText];
        if (textAlignment == System.Windows.Forms.HorizontalAlignment.Center)
        {
            style = style.Clone();
            style.HorizontalAlignment = C1.Framework.Alignment.Center;
        }
        else if (textAlignment == System.Windows.Forms.HorizontalAlignment.Right)
        {
            style = style.Clone();
            style.HorizontalAlignment = C1.Framework.Alignment.Right;
        }

        textBoxElement.Style = style;
        upArrow.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.SpinUpArrow];
        upArrow.Size = upArrow.Style.Inflate(appliedStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SmallArrowUp));
        downArrow.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.SpinDownArrow];
        downArrow.Size = downArrow.Style.Inflate(appliedStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SmallArrowDown));
        // Stays 20 when none of the host-area branches below applies.
        int height = 20;
        bool inGroup = IsInGroup;
        if (IsInTopOrBottomToolBar)
        {
            UpdateImage(appliedStyle, SlotKind.Slot0);
            height = appliedStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];
            labelElement.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];
            labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
            imageElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.ResizeWrapperColumnResizeGripRight : C1.Win.C1Ribbon.XCommonStyles.ResizeWrapperColumnResizeGripLeft];
            int imageSize = DpiHelper.ToDevice(16);
            imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
        }
        else if (inGroup || IsInToolBarOrConfig)
        {
            if (IsInConfigToolBar)
            {
                UpdateImage(appliedStyle, SlotKind.Slot0);
                labelElement.Style = styler[C1.Win.C1Ribbon.XCommonStyles.ConfigText];
            }
            else
            {
                UpdateImage(appliedStyle, SlotKind.Slot1);
                labelElement.Style = styler[C1.Win.C1Ribbon.XCommonStyles.NormalText];
            }

            height = appliedStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.SmallItemHeight];
            labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
            imageElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.ContentCheckRight : C1.Win.C1Ribbon.XCommonStyles.ContentCheckLeft];
            int imageSize = DpiHelper.ToDevice(16);
            imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
        }
        else if (HasSeparatorChild)
        {
            UpdateImage(appliedStyle, SlotKind.Slot4);
            height = appliedStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.StatusBarHeight];
            C1.Win.C1Ribbon.C1StatusBar statusBar = Element2.Renderer as C1.Win.C1Ribbon.C1StatusBar;
            if (statusBar != null && statusBar.CompactMode)
            {
                labelElement.Style = styler[C1.Win.C1Ribbon.XCommonStyles.OuterTextWithHotKey];
            }
            else
            {
                labelElement.Style = styler[C1.Win.C1Ribbon.XCommonStyles.OuterText];
            }

            labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
            imageElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.ResizeWrapperColumnResizeGripRight : C1.Win.C1Ribbon.XCommonStyles.ResizeWrapperColumnResizeGripLeft];
            int imageSize = DpiHelper.ToDevice(16);
            imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
        }
        else if (IsInQat)
        {
            // In the IsInQat case only the box shows, and the label text moves into the tooltip
            // under the same borrowing rule as AcceptsStyleRequest.
            UpdateImage(appliedStyle, SlotKind.Slot0);
            height = appliedStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];
            imageElement.Visible = false;
            labelElement.Visible = false;
            if (ToolTipFromLabel || ToolTip.Length == 0)
            {
                ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
                ToolTipFromLabel = true;
            }
        }

        Height = height;
        base.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.ComboEdit];
        style = styler[C1.Win.C1Ribbon.XComboEditStyles.UpDownOuterPanel];
        // In a group the outer style is cloned, because AcceptsStyleRequest later writes its
        // margins into that style.
        if (inGroup)
        {
            style = style.Clone();
        }

        outerPanel.Style = style;
        // The height is reduced by the outer, text and spin panel styles in turn, leaving the
        // space the two spin buttons share.
        height = outerPanel.Style.DeflateHeight(height);
        textPanel.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.UpDownTextPanel];
        height = textPanel.Style.DeflateHeight(height);
        spinPanel.Height = height;
        spinPanel.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.SpinPanel];
        height = spinPanel.Style.DeflateHeight(height) - 1;
        upButton.Width = -1;
        // The deflated height, less one, is split with the odd pixel going to the up button.
        // Example: 15 gives the up button 15 - (15 >> 1) = 8 and the down button 7.
        upButton.Height = height - (height >> 1);
        upButton.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.SpinUpButton];
        downButton.Width = -1;
        downButton.Height = height >> 1;
        downButton.Style = styler[C1.Win.C1Ribbon.XComboEditStyles.SpinDownButton];
        if (inGroup)
        {
            AcceptsStyleRequest(ResolvedRenderer, styler);
        }
    }

    /// <summary>
    /// Theme-based counterpart of AcceptsStyleRequest with the same label, tooltip and margin
    /// rules. Here the margin is also copied into the hot and disabled states, so it does not
    /// change with the state.
    /// </summary>
    internal override bool AcceptsLayoutRequest(LayoutFlags flags, RibbonThemeSet theme)
    {
        bool showLabel = (flags & LayoutFlags.h) == 0 || GroupSizingMode != 0;
        labelElement.Visible = showLabel && Label.Length > 0;
        if (showLabel)
        {
            if (ToolTipFromLabel)
            {
                ToolTip = string.Empty;
                ToolTipFromLabel = false;
            }
        }
        else if (ToolTipFromLabel || ToolTip.Length == 0)
        {
            ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
            ToolTipFromLabel = true;
        }

        C1.Framework.Style style = outerPanel.Style;
        C1.Framework.Thickness margins = (showLabel ? new C1.Framework.Thickness(DpiHelper.ToDevice(labelIndent), 0, 0, 0) : C1.Framework.Thickness.Empty);
        if (style != null && style.Margins.Left != margins.Left)
        {
            style.Margins = margins;
            style.Hot.Margins = margins;
            style.Disabled.Margins = margins;
            outerPanel.SetDirty();
        }

        return true;
    }

    /// <summary>
    /// Lays out for theme-based rendering. Sizes are reset to automatic, the small image is
    /// reloaded, and the label, text panel, text box, outer panel and spin parts take their styles
    /// from the theme. Label and outer panel heights come from fixed values converted to device
    /// units.
    /// </summary>
    internal override void PropagateLayoutRequest(RibbonThemeSet theme)
    {
        Height = -1;
        imageElement.Width = -1;
        imageElement.Height = -1;
        UpdateImage(null, SlotKind.Slot1);
        imageElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.NumericUpDownSpin : C1.Win.C1Ribbon.RibbonStyles.NumericUpDown];
        C1.Framework.Style style = RibbonUtilities.SelectContentStyle(theme, this).Clone();
        if (IsStyleResolved)
        {
            style.FontPadding = true;
        }

        labelElement.Style = style;
        labelElement.Height = DpiHelper.ToDevice(20);
        labelElement.UseVisualStyles = false;
        labelElement.InsetEnabled = false;
        textPanel.Style = theme[C1.Win.C1Ribbon.ComboTextStyles.NumericBoxTextPanel];
        textBoxElement.Style = GetDisabledStyle(theme[C1.Win.C1Ribbon.ComboTextStyles.TextBoxInner]);
        // Items with a separator child or in the IsInQat case use the inner panel style with 3
        // units of left padding in every state. Others use the numeric outer panel, which is
        // shorter in customizable areas.
        if (HasSeparatorChild || IsInQat)
        {
            style = theme[C1.Win.C1Ribbon.ComboTextStyles.ComboBoxInnerPanelQS].Clone();
            style.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 0, 0);
            style.Hot.Padding = style.Padding;
            style.Disabled.Padding = style.Padding;
            outerPanel.Style = style;
            outerPanel.Height = DpiHelper.ToDevice(20);
        }
        else
        {
            outerPanel.Style = theme[C1.Win.C1Ribbon.ComboTextStyles.NumericBoxOuterPanel].Clone();
            if (IsInCustomizableArea)
            {
                outerPanel.Height = DpiHelper.ToDevice(22);
            }
            else
            {
                outerPanel.Height = DpiHelper.ToDevice(24);
            }
        }

        if (IsInGroup)
        {
            Style = GetNormalStyle(theme[C1.Win.C1Ribbon.ComboTextStyles.ComboEditBox]);
            AcceptsLayoutRequest(ResolvedRenderer, theme);
        }
        else
        {
            style = null;
            if (HasSeparatorChild)
            {
                style = GetHotStyle(theme[C1.Win.C1Ribbon.ComboTextStyles.ComboEditBoxOuter]);
            }
            else if (IsInToolBar)
            {
                if (HasToolBarBorders)
                {
                    style = theme[C1.Win.C1Ribbon.ComboTextStyles.ComboEditBox];
                }
                else
                {
                    // Without toolbar borders, the toolbar item style depends on the neighbours:
                    // center between two, right or left end next to one, standalone with none.
                    GetNeighbourFlags(out var hasLeft, out var hasRight);
                    if (hasLeft)
                    {
                        if (hasRight)
                        {
                            style = theme[C1.Win.C1Ribbon.ToolBarStyles.ItemCenter];
                        }
                        else
                        {
                            style = theme[C1.Win.C1Ribbon.ToolBarStyles.ItemRight];
                        }
                    }
                    else if (hasRight)
                    {
                        style = theme[C1.Win.C1Ribbon.ToolBarStyles.ItemLeft];
                    }
                    else
                    {
                        style = theme[C1.Win.C1Ribbon.ToolBarStyles.Item];
                    }
                }

                style = GetNormalStyle(style);
            }
            else if (IsInCustomizableArea)
            {
                textBoxElement.IsHighlighted = true;
                if (IsInQat)
                {
                    imageElement.Visible = false;
                    labelElement.Visible = false;
                    if (ToolTipFromLabel || ToolTip.Length == 0)
                    {
                        ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
                        ToolTipFromLabel = true;
                    }
                }
                else if (IsTopToolBarVisible)
                {
                    labelElement.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
                    labelElement.UseVisualStyles = true;
                    labelElement.InsetEnabled = true;
                }
                else if (IsConfigToolBarStyled)
                {
                    labelElement.UseVisualStyles = true;
                }

                style = GetHotStyle(theme[C1.Win.C1Ribbon.ComboTextStyles.ComboEditBoxOuter]);
            }

            // The outer style gets left padding only when an image or label shows beside the box,
            // and the disabled state copies it.
            if (style != null)
            {
                if (imageElement.Visible || labelElement.Visible)
                {
                    style.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 0, 0);
                }
                else
                {
                    style.Padding = DpiHelper.ToDeviceThickness(0);
                }

                style.Disabled.Padding = style.Padding;
                base.Style = style;
            }
        }

        // Alignment is written into the normal, hot and disabled states alike, so it does not
        // change with the state.
        style = textBoxElement.Style;
        if (textAlignment == System.Windows.Forms.HorizontalAlignment.Center)
        {
            style.HorizontalAlignment = C1.Framework.Alignment.Center;
            style.Hot.HorizontalAlignment = C1.Framework.Alignment.Center;
            style.Disabled.HorizontalAlignment = C1.Framework.Alignment.Center;
        }
        else if (textAlignment == System.Windows.Forms.HorizontalAlignment.Right)
        {
            style.HorizontalAlignment = C1.Framework.Alignment.Right;
            style.Hot.HorizontalAlignment = C1.Framework.Alignment.Right;
            style.Disabled.HorizontalAlignment = C1.Framework.Alignment.Right;
        }
        else
        {
            style.HorizontalAlignment = C1.Framework.Alignment.Left;
            style.Hot.HorizontalAlignment = C1.Framework.Alignment.Left;
            style.Disabled.HorizontalAlignment = C1.Framework.Alignment.Left;
        }

        spinPanel.Height = -1;
        spinPanel.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
        // Spin button styles are cloned before their hot and pressed images are set, so the shared
        // theme styles stay unchanged. The buttons are sized from their hot images, and the arrows
        // from their own back images.
        style = theme[C1.Win.C1Ribbon.RibbonStyles.SpinUpButton].Clone();
        style.Hot.BackImage = theme.SpinUpHot;
        style.Pressed.BackImage = theme.SpinUpPressed;
        upButton.Style = style;
        upButton.Size = DpiHelper.ScaleSize(theme.SpinUpHot.Size);
        style = theme[C1.Win.C1Ribbon.RibbonStyles.SpinDownButton].Clone();
        style.Hot.BackImage = theme.SpinDownHot;
        style.Pressed.BackImage = theme.SpinDownPressed;
        downButton.Style = style;
        downButton.Size = DpiHelper.ScaleSize(theme.SpinDownHot.Size);
        upArrow.Style = theme[C1.Win.C1Ribbon.RibbonStyles.SpinUpArrow];
        upArrow.Size = DpiHelper.ScaleSize(upArrow.Style.BackImage.Size);
        downArrow.Style = theme[C1.Win.C1Ribbon.RibbonStyles.SpinDownArrow];
        downArrow.Size = DpiHelper.ScaleSize(downArrow.Style.BackImage.Size);
        // Runs the enabled-state refresh so the normal or active theme images apply right away.
        OnEnabledChanged(false);
    }

    /// <summary>
    /// Switches the outer panel image, text background and spin button images between the active
    /// and normal theme sets. The active set applies while the outer panel is hot or the text box
    /// has focus. Brush and spin images are rewritten only when the outer image actually changed,
    /// and invalidation happens only then and only when asked.
    /// </summary>
    private void UpdateThemeImages(bool invalidate)
    {
        C1.Framework.Style textStyle = textBoxElement.Style;
        C1.Framework.Style outerStyle = outerPanel.Style;
        RibbonHost host = Element2.Renderer;
        if (host != null && textStyle != null && outerStyle != null)
        {
            RibbonThemeSet theme = host.ThemeSet;
            bool changed = false;
            if (outerPanel.IsHot || HasTextFocus)
            {
                if (HasSeparatorChild || IsInQat)
                {
                    if (outerStyle.BackImage != theme.TextAreaOuterActive)
                    {
                        outerStyle.BackImage = theme.TextAreaOuterActive;
                        changed = true;
                    }
                }
                else if (outerStyle.BackImage != theme.NumericTextAreaActive)
                {
                    outerStyle.BackImage = theme.NumericTextAreaActive;
                    changed = true;
                }

                if (changed)
                {
                    textStyle.BackBrush = theme.GetTextBrush(C1.Win.C1Ribbon.ThemeTextBrush.TextAreaHot);
                    upButton.Style.BackImage = theme.SpinUpEditorHot;
                    downButton.Style.BackImage = theme.SpinDownEditorHot;
                }
            }
            else
            {
                if (HasSeparatorChild || IsInQat)
                {
                    if (outerStyle.BackImage != theme.TextAreaOuterNormal)
                    {
                        outerStyle.BackImage = theme.TextAreaOuterNormal;
                        changed = true;
                    }
                }
                else if (outerStyle.BackImage != theme.NumericTextAreaNormal)
                {
                    outerStyle.BackImage = theme.NumericTextAreaNormal;
                    changed = true;
                }

                if (changed)
                {
                    textStyle.BackBrush = theme.GetTextBrush(C1.Win.C1Ribbon.ThemeTextBrush.TextArea);
                    upButton.Style.BackImage = null;
                    downButton.Style.BackImage = null;
                }
            }

            if (changed & invalidate)
            {
                Invalidate();
            }
        }
    }

    /// <summary>
    /// Full bounds cover just the label and are empty while it is hidden; content bounds are the
    /// text box.
    /// </summary>
    internal override System.Drawing.Rectangle GetFullBounds(C1.Framework.XView view)
    {
        if (!labelElement.Visible)
        {
            return System.Drawing.Rectangle.Empty;
        }

        return view.GetBounds(labelElement);
    }

    internal override System.Drawing.Rectangle GetContentBounds(C1.Framework.XView view)
    {
        return view.GetBounds(textBoxElement);
    }

    /// <summary>
    /// When enabled, focuses the text box if needed and selects all of it, cancelling any
    /// select-all deferred to mouse up.
    /// </summary>
    internal override void OnDetached()
    {
        if (IsEnabled)
        {
            if (!TextBox.Focused)
            {
                TextBox.Focus();
            }

            SelectAllOnMouseUp = false;
            TextBox.SelectAll();
        }
    }

    protected override void OnStateChanged(C1.Framework.Element.ElementFlags flags)
    {
        base.OnStateChanged(flags);
        // UpdateHotState runs only when IsHot disagrees with the bit tested in flags.
        if (IsHot ^ ((int)flags & 0x200) == 512)
        {
            UpdateHotState();
        }
    }

    /// <summary>
    /// While editing, Return and Escape count as input keys, so they reach OnTextBoxKeyDown, which
    /// commits or cancels the edit.
    /// </summary>
    public override bool IsInputKey(System.Windows.Forms.Keys keyData)
    {
        if (IsEditing && (keyData == System.Windows.Forms.Keys.Return || keyData == System.Windows.Forms.Keys.Escape))
        {
            return true;
        }

        return base.IsInputKey(keyData);
    }

    /// <summary>
    /// Compiles the format on attach with owner updates suppressed, then restores the previous
    /// suppression state.
    /// </summary>
    internal override void OnAttached()
    {
        bool flag = SuppressEditorUpdate;
        SuppressEditorUpdate = true;
        ApplyNumberFormat();
        SuppressEditorUpdate = flag;
    }

    private C1.Win.C1Ribbon.RibbonNumericBox NumericBox => (C1.Win.C1Ribbon.RibbonNumericBox)(object)Element2;

    /// <summary>
    /// Increment and Decrement both go through ChangeValue, so they respect IsInputLocked and the
    /// range.
    /// </summary>
    private void Increment()
    {
        ChangeValue(Value2 + step);
    }

    private void Decrement()
    {
        ChangeValue(Value2 - step);
    }

    /// <summary>
    /// Puts a value into the entry and redraws it. With clear set the entry is emptied; otherwise
    /// the caret is reset and the number is formatted into parts. The editing argument becomes
    /// IsEditing, and the text is fully selected when the text box has focus.
    /// </summary>
    private void SetValueInternal(decimal value, bool clear, bool editing)
    {
        if (clear)
        {
            ClearParts();
        }
        else
        {
            cursorOffset = 0;
            cursorZone = NumericBoxElement.CursorZone.Unset;
            // Negative values pick the negative format section; zero and positive values pick the
            // positive one.
            currentFormat = ((value < decimal.Zero) ? negativeFormat : positiveFormat);
            number.SetDecimal(value);
            number.Format(currentFormat, parts);
            // When the number reports IsSpecial for a negative value, it is formatted with the
            // positive section instead.
            if (number.IsSpecial && value < decimal.Zero)
            {
                currentFormat = positiveFormat;
                number.Format(currentFormat, parts);
            }
        }

        IsEditing = editing;
        UpdateText();
        if (HasTextFocus)
        {
            TextBox.SelectAll();
        }
    }

    /// <summary>
    /// Clamps first to minimum, then to maximum, so the result is maximum if minimum exceeds it.
    /// Example: with min 0, max 100, step 1 and value 100, Increment asks for 101, which clamps to
    /// 100, equals the current value and changes nothing. The owner's b call is made only when the
    /// value differs or the box was empty.
    /// </summary>
    private void ChangeValue(decimal value)
    {
        if (IsInputLocked)
        {
            return;
        }

        if (value < minimum)
        {
            value = minimum;
        }

        if (value > maximum)
        {
            value = maximum;
        }

        if (IsEmpty || Value2 != value)
        {
            NumericBox.b(false, value);
        }
    }

    /// <summary>
    /// Brings a typed value back into the range before it is committed, keeping editing state on;
    /// an empty entry stays empty.
    /// </summary>
    internal void ClampToRange()
    {
        if (IsEmpty)
        {
            return;
        }

        decimal value = Value2;
        if (value < minimum)
        {
            SetValueInternal(minimum, false, true);
        }
        else if (value > maximum)
        {
            SetValueInternal(maximum, false, true);
        }
    }

    /// <summary>
    /// Ends an edit. If emptiness or value differ from the baseline, the baseline takes the current
    /// state. The number is then reset from the baseline when non-empty, reformatted with the caret
    /// reset, and redrawn, so the text shows the formatted form of the committed value. The owner's
    /// b and i calls run only on a change, after the text is up to date.
    /// </summary>
    internal void CommitValue()
    {
        IsEditing = false;
        bool isEmpty = IsEmpty;
        decimal value = Value2;
        bool changed = false;
        if (savedIsEmpty != isEmpty || (!isEmpty && savedValue != value))
        {
            savedIsEmpty = isEmpty;
            savedValue = value;
            changed = true;
        }

        if (!savedIsEmpty)
        {
            number.SetDecimal(savedValue);
        }

        number.Format(currentFormat, parts);
        cursorOffset = 0;
        cursorZone = NumericBoxElement.CursorZone.Unset;
        UpdateText();
        if (changed)
        {
            NumericBox.b(savedIsEmpty, savedValue);
            NumericBox.i();
        }
    }

    /// <summary>
    /// Restores the baseline if the entry differs from it, emptying the entry or setting the saved
    /// value. Otherwise it only ends editing and redraws the formatted value with the caret reset.
    /// </summary>
    internal void CancelEdit()
    {
        if (savedIsEmpty != IsEmpty || (!savedIsEmpty && savedValue != Value2))
        {
            if (savedIsEmpty)
            {
                SetValueInternal(decimal.Zero, true, false);
            }
            else
            {
                SetValueInternal(savedValue, false, false);
            }
        }
        else
        {
            IsEditing = false;
            number.Format(currentFormat, parts);
            cursorOffset = 0;
            cursorZone = NumericBoxElement.CursorZone.Unset;
            UpdateText();
        }
    }

    /// <summary>
    /// Rebuilds the culture-based format, recompiles both sections, then reformats and redraws.
    /// Each pattern override is applied only to properties whose accepted NumberFormatInfo range
    /// contains it: 0-3 for positive currency and percent, 0-15 for negative currency, 0-4 for
    /// negative number and 0-11 for negative percent. Example: a negative pattern of 8 sets the
    /// currency and percent negative patterns and keeps the culture's number pattern.
    /// </summary>
    private void ApplyNumberFormat()
    {
        numberFormat = (System.Globalization.NumberFormatInfo)System.Globalization.CultureInfo.CurrentCulture.NumberFormat.Clone();
        if (currencySymbol.Length > 0)
        {
            numberFormat.CurrencySymbol = currencySymbol;
        }

        int pattern = positivePattern;
        if (pattern >= 0)
        {
            if (pattern <= 3)
            {
                numberFormat.CurrencyPositivePattern = pattern;
            }

            if (pattern <= 3)
            {
                numberFormat.PercentPositivePattern = pattern;
            }
        }

        pattern = negativePattern;
        if (pattern >= 0)
        {
            if (pattern <= 15)
            {
                numberFormat.CurrencyNegativePattern = pattern;
            }

            if (pattern <= 4)
            {
                numberFormat.NumberNegativePattern = pattern;
            }

            if (pattern <= 11)
            {
                numberFormat.PercentNegativePattern = pattern;
            }
        }

        NumericBox.l();
        // A spec counts as standard when it is empty, or is a listed letter followed by at most
        // two digits. Example: "N2" and "C" are standard, while "N123" and "#,##0.00" are not.
        // Standard specs use the same text for both sections.
        int length = formatSpec.Length;
        bool isStandard = false;
        if (length == 0)
        {
            isStandard = true;
        }
        else
        {
            switch (formatSpec[0])
            {
                case 'c':
                case 'C':
                case 'd':
                case 'D':
                case 'e':
                case 'E':
                case 'f':
                case 'F':
                case 'g':
                case 'G':
                case 'n':
                case 'N':
                case 'p':
                case 'P':
                case 'x':
                case 'X':
                    isStandard = length == 1 || (formatSpec[1] >= '0' && formatSpec[1] <= '9' && (length == 2 || (formatSpec[2] >= '0' && formatSpec[2] <= '9' && length == 3)));
                    break;
            }
        }

        string negativeSection = "";
        bool negativeFromPositive = false;
        string positiveSection;
        if (isStandard)
        {
            positiveSection = formatSpec;
            negativeSection = formatSpec;
        }
        else
        {
            // Custom specs are split at the first two semicolons that are neither quoted nor
            // escaped. A backslash is honoured even inside quotes because it is checked first.
            // Example: "0.00;(0.00);-" gives positive "0.00" and negative "(0.00)"; a third
            // section is not used.
            int firstSeparator = -1;
            int secondSeparator = -1;
            bool inSingleQuote = false;
            bool inDoubleQuote = false;
            bool escaped = false;
            for (int i = 0; i < length; i++)
            {
                char c = formatSpec[i];
                if (escaped)
                {
                    escaped = false;
                }
                else if (c == '\\')
                {
                    escaped = true;
                }
                else if (inSingleQuote)
                {
                    if (c == '\'')
                    {
                        inSingleQuote = false;
                    }
                }
                else if (inDoubleQuote)
                {
                    if (c == '"')
                    {
                        inDoubleQuote = false;
                    }
                }
                else if (c == '\'')
                {
                    inSingleQuote = true;
                }
                else if (c == '"')
                {
                    inDoubleQuote = true;
                }
                else if (c == ';')
                {
                    if (firstSeparator == -1)
                    {
                        firstSeparator = i;
                    }
                    else
                    {
                        secondSeparator = i;
                        break;
                    }
                }
            }

            if (secondSeparator == -1)
            {
                if (firstSeparator == -1)
                {
                    positiveSection = formatSpec;
                }
                else
                {
                    positiveSection = formatSpec.Substring(0, firstSeparator);
                    negativeSection = formatSpec.Substring(firstSeparator + 1);
                }
            }
            else
            {
                positiveSection = formatSpec.Substring(0, firstSeparator);
                negativeSection = formatSpec.Substring(firstSeparator + 1, secondSeparator - firstSeparator - 1);
            }

            // An empty negative section, whether from no semicolon or nothing after it, reuses the
            // positive text and sets negativeFromPositive for CompileSection.
            if (negativeSection.Length == 0)
            {
                negativeSection = positiveSection;
                negativeFromPositive = true;
            }
        }

        positiveFormat.CompileSection(numberFormat, positiveSection, isStandard, false);
        negativeFormat.CompileSection(numberFormat, negativeSection, isStandard, negativeFromPositive);
        number.Format(currentFormat, parts);
        cursorOffset = 0;
        cursorZone = NumericBoxElement.CursorZone.Unset;
        UpdateText();
    }

    /// <summary>
    /// Renders parts through the current template into the text box and rebuilds charMap in
    /// parallel, one code per character. LocateCursor, RestoreCursor, the move methods and
    /// RemoveRange all read that map later.
    /// </summary>
    private void UpdateText()
    {
        string text;
        // An empty entry shows only the negative sign, mapped as literal, when a minus was typed
        // into it; otherwise it shows nothing.
        if (IsEmpty)
        {
            if (parts.IsEnabled)
            {
                text = numberFormat.NegativeSign;
                charMap = new string('0', text.Length);
            }
            else
            {
                charMap = (text = string.Empty);
            }
        }
        else
        {
            int templateLength = currentFormat.Template.Length;
            System.Text.StringBuilder textBuilder = new System.Text.StringBuilder(templateLength);
            System.Text.StringBuilder mapBuilder = new System.Text.StringBuilder(templateLength);
            int integerPos = -1;
            int fractionPos = -1;
            int exponentPos = -1;
            bool exponentFirst = false;
            // Template characters 1, 2 and 3 mark where the integer, fraction and exponent pieces
            // go, and every other template character is copied as a literal. Positions are
            // recorded in the text built so far, and the pieces are inserted afterwards.
            for (int i = 0; i < templateLength; i++)
            {
                char c = currentFormat.Template[i];
                switch (c)
                {
                    // The integer marker is used only when there are integer digits.
                    case '\u0001':
                        if (parts.Caption.Length > 0)
                        {
                            integerPos = textBuilder.Length;
                        }

                        break;
                    // The fraction, and with it the decimal separator, shows while it has digits
                    // or the caret is in the fraction zone, so a just-typed separator stays
                    // visible before any fraction digit.
                    case '\u0002':
                        if (parts.Tooltip.Length > 0 || cursorZone == NumericBoxElement.CursorZone.Fraction)
                        {
                            fractionPos = textBuilder.Length;
                        }

                        break;
                    // exponentFirst records that the exponent marker precedes both other markers,
                    // so inserting the integer and fraction text later in the string does not move
                    // its position.
                    case '\u0003':
                        if (parts.Description.Length > 0 || cursorZone == NumericBoxElement.CursorZone.Exponent)
                        {
                            exponentPos = textBuilder.Length;
                            if (integerPos < 0 && fractionPos < 0)
                            {
                                exponentFirst = true;
                            }
                        }

                        break;
                    default:
                        textBuilder.Append(c);
                        mapBuilder.Append('0');
                        break;
                }
            }

            // Group separators are inserted from the right, walking the group sizes and repeating
            // the last one; a size of zero stops grouping. Example: with a ',' separator, digits
            // 1234567 become 1,234,567 with sizes {3} and 12,34,567 with sizes {3,2}. Separator
            // characters are mapped as literal.
            if (integerPos >= 0)
            {
                System.Text.StringBuilder integerText = new System.Text.StringBuilder(parts.Caption);
                int remaining = integerText.Length;
                System.Text.StringBuilder integerMap = new System.Text.StringBuilder(remaining);
                integerMap.Append('1', remaining);
                int[] groupSizes = currentFormat.GroupSizes;
                if (groupSizes.Length != 0)
                {
                    int groupIndex = 0;
                    while (groupSizes[groupIndex] > 0)
                    {
                        remaining -= groupSizes[groupIndex];
                        if (remaining <= 0)
                        {
                            break;
                        }

                        integerText.Insert(remaining, currentFormat.GroupSeparator);
                        integerMap.Insert(remaining, new string('0', currentFormat.GroupSeparator.Length));
                        if (groupIndex != groupSizes.Length - 1)
                        {
                            groupIndex++;
                        }
                    }
                }

                // Inserting the integer text shifts the positions recorded after it by its length.
                textBuilder.Insert(integerPos, integerText.ToString());
                mapBuilder.Insert(integerPos, integerMap.ToString());
                if (fractionPos >= 0)
                {
                    fractionPos += integerText.Length;
                }

                if (exponentPos >= 0 && !exponentFirst)
                {
                    exponentPos += integerText.Length;
                }
            }

            // The decimal separator is mapped with code 5 for each of its characters, and the
            // fraction digits with code 2.
            if (fractionPos >= 0)
            {
                string value = currentFormat.DecimalSeparator + parts.Tooltip;
                string value2 = new string('5', currentFormat.DecimalSeparator.Length) + new string('2', parts.Tooltip.Length);
                textBuilder.Insert(fractionPos, value);
                mapBuilder.Insert(fractionPos, value2);
                if (exponentPos >= 0 && !exponentFirst)
                {
                    exponentPos += value.Length;
                }
            }

            // The exponent text is the negative or positive exponent text chosen by
            // parts.IsChecked, mapped with code 3, followed by the exponent digits mapped with
            // code 4.
            if (exponentPos >= 0)
            {
                string value3 = (parts.IsChecked ? currentFormat.NegativeExponentText : currentFormat.PositiveExponentText);
                textBuilder.Insert(exponentPos, value3 + parts.Description);
                mapBuilder.Insert(exponentPos, new string('3', value3.Length) + new string('4', parts.Description.Length));
            }

            charMap = mapBuilder.ToString();
            text = textBuilder.ToString();
        }

        // The text is assigned under InternalTextChange so OnTextBoxTextChanged does not treat it
        // as user input. The owner's a call is made only when the text changed and updates are not
        // suppressed.
        if (Text != text)
        {
            bool flag = InternalTextChange;
            InternalTextChange = true;
            TextBox.Text = text;
            InternalTextChange = flag;
            if (!SuppressEditorUpdate)
            {
                NumericBox.a(this);
            }
        }
    }

    /// <summary>
    /// Turns the caret position into cursorZone and cursorOffset using charMap. Example: "1,234.5"
    /// maps to 1011152. A caret at 3, after "1,2", gives the integer zone with offset 2, since two
    /// integer digits lie to its right; a caret at 7 gives the fraction zone with offset 1. An
    /// empty entry leaves the zone unset.
    /// </summary>
    private void LocateCursor()
    {
        cursorZone = NumericBoxElement.CursorZone.Unset;
        cursorOffset = 0;
        if (IsEmpty)
        {
            return;
        }

        int selectionStart = TextBox.SelectionStart;
        // The caret is in the exponent when the character before it is exponent text or an
        // exponent digit. The offset then counts exponent digits from the caret to the end.
        if (selectionStart > 0 && (charMap[selectionStart - 1] == '3' || charMap[selectionStart - 1] == '4'))
        {
            cursorZone = NumericBoxElement.CursorZone.Exponent;
            while (selectionStart < charMap.Length)
            {
                char c = charMap[selectionStart];
                if (c != '4')
                {
                    if (c != '3')
                    {
                        break;
                    }
                }
                else
                {
                    cursorOffset++;
                }

                selectionStart++;
            }

            return;
        }

        // Past the decimal separator the caret is in the fraction, and the offset counts fraction
        // digits between the separator and the caret.
        int index = charMap.IndexOf('5');
        if (index >= 0 && index < selectionStart)
        {
            cursorZone = NumericBoxElement.CursorZone.Fraction;
            index++;
            while (index < selectionStart)
            {
                if (charMap[index] == '2')
                {
                    cursorOffset++;
                }

                index++;
            }

            return;
        }

        // Anything else is the integer zone, counting integer digits from the caret up to the
        // separator or the end of the text.
        cursorZone = NumericBoxElement.CursorZone.Integer;
        if (index < 0)
        {
            index = charMap.Length;
        }

        index--;
        while (index >= selectionStart)
        {
            if (charMap[index] == '1')
            {
                cursorOffset++;
            }

            index--;
        }
    }

    /// <summary>
    /// Puts the caret back from cursorZone and cursorOffset after UpdateText has rebuilt charMap,
    /// falling back zone by zone when the recorded zone has nothing to show. An unset zone starts
    /// at the end of the exponent, so the caret lands at the first of these that exists: after the
    /// exponent, after the last fraction digit, after the separator, or after the last integer
    /// digit.
    /// </summary>
    private void RestoreCursor()
    {
        if (IsEmpty)
        {
            TextBox.Select(charMap.Length, 0);
            return;
        }

        if (cursorZone == NumericBoxElement.CursorZone.Unset)
        {
            cursorZone = NumericBoxElement.CursorZone.Exponent;
            cursorOffset = 0;
        }

        int index;
        // Walks left over offset exponent digits from the last exponent character. With no
        // exponent text, the caret falls to the end of the fraction.
        if (cursorZone == NumericBoxElement.CursorZone.Exponent)
        {
            index = charMap.LastIndexOf('4');
            if (index < 0)
            {
                index = charMap.LastIndexOf('3');
            }

            if (index >= 0)
            {
                while (cursorOffset > 0 && index >= 0 && charMap[index] == '4')
                {
                    cursorOffset--;
                    index--;
                }

                TextBox.Select(index + 1, 0);
                return;
            }

            // An offset of 29 makes the fraction loop below run to the end of charMap and settle
            // just after the last fraction digit, unless the fraction has more digits than that.
            cursorZone = NumericBoxElement.CursorZone.Fraction;
            cursorOffset = 29;
        }

        // Starting before the first fraction digit, each further fraction digit found uses up one
        // offset, so an offset of k leaves the caret after k digits; running off the end puts it
        // after the last digit found.
        if (cursorZone == NumericBoxElement.CursorZone.Fraction)
        {
            index = charMap.IndexOf('2');
            if (index >= 0)
            {
                int lastDigit = index;
                while (cursorOffset > 0)
                {
                    index++;
                    if (index == charMap.Length)
                    {
                        index = lastDigit + 1;
                        break;
                    }

                    if (charMap[index] == '2')
                    {
                        cursorOffset--;
                        lastDigit = index;
                    }
                }

                TextBox.Select(index, 0);
                return;
            }

            // With no fraction digits the caret goes right after the separator; with no separator
            // either, it falls to the integer end.
            index = charMap.LastIndexOf('5');
            if (index >= 0)
            {
                TextBox.Select(index + 1, 0);
                return;
            }

            cursorZone = NumericBoxElement.CursorZone.Integer;
            cursorOffset = 0;
        }

        // With no integer digit, the caret skips leading literals such as a prefix or sign and
        // stops at the first non-literal position.
        index = charMap.LastIndexOf('1');
        if (index < 0)
        {
            index = 0;
            while (index < charMap.Length && charMap[index] == '0')
            {
                index++;
            }

            TextBox.Select(index, 0);
            return;
        }

        // An offset of zero means after the last integer digit. Otherwise the caret goes before
        // the offset-th integer digit counted from the right. With the 1011152 map and offset 2,
        // that is position 3.
        if (cursorOffset == 0)
        {
            TextBox.Select(index + 1, 0);
            return;
        }

        int position = index;
        while (index >= 0)
        {
            if (charMap[index] == '1')
            {
                position = index;
                cursorOffset--;
                if (cursorOffset == 0)
                {
                    break;
                }
            }

            index--;
        }

        TextBox.Select(position, 0);
    }

    /// <summary>
    /// Common end of every edit, where modified marks the entry as being edited. When the caller
    /// already suppresses updates, only the text and caret are refreshed. Otherwise the refresh
    /// runs with updates suppressed so UpdateText does not notify; then selection is applied and
    /// the owner's a call is made once, if the text differs from oldText or oldText is null.
    /// RestoreCursor must follow UpdateText because it reads the new charMap.
    /// </summary>
    private void FinishEdit(string oldText, bool refresh, bool selectAll, bool modified)
    {
        if (modified)
        {
            IsEditing = true;
        }

        if (SuppressEditorUpdate)
        {
            if (refresh)
            {
                UpdateText();
                RestoreCursor();
            }

            return;
        }

        if (refresh)
        {
            SuppressEditorUpdate = true;
            UpdateText();
            SuppressEditorUpdate = false;
            RestoreCursor();
        }

        if (selectAll && HasTextFocus)
        {
            TextBox.SelectAll();
        }

        if (oldText == null || oldText != Text)
        {
            NumericBox.a(this);
        }
    }

    /// <summary>
    /// Copies the selected text as shown, separators included, and ignores clipboard failures. The
    /// copy: true argument asks the clipboard to keep the data after the application exits.
    /// </summary>
    internal void CopySelection()
    {
        if (IsEmpty)
        {
            return;
        }

        int selectionLength = TextBox.SelectionLength;
        if (selectionLength > 0)
        {
            int selectionStart = TextBox.SelectionStart;
            string text = Text.Substring(selectionStart, selectionLength);
            if (text.Length > 0)
            {
                try
                {
                    System.Windows.Forms.Clipboard.SetDataObject(text, copy: true);
                }
                catch (System.Exception)
                {
                }
            }
        }
    }

    /// <summary>
    /// Pastes by deleting the selection and feeding each clipboard character through ProcessChar,
    /// so unusable characters are dropped just as when typing. Unicode text is preferred over plain
    /// text.
    /// </summary>
    internal void PasteFromClipboard()
    {
        System.Windows.Forms.IDataObject dataObject = System.Windows.Forms.Clipboard.GetDataObject();
        if (dataObject != null)
        {
            string text = null;
            if (dataObject.GetDataPresent(System.Windows.Forms.DataFormats.UnicodeText))
            {
                text = (string)dataObject.GetData(System.Windows.Forms.DataFormats.UnicodeText);
            }
            else if (dataObject.GetDataPresent(System.Windows.Forms.DataFormats.Text))
            {
                text = (string)dataObject.GetData(System.Windows.Forms.DataFormats.Text);
            }

            if (text != null)
            {
                string oldText = Text;
                bool wasEmpty = IsEmpty;
                decimal oldValue = Value2;
                decimalKeyPressed = false;
                bool flag = SuppressEditorUpdate;
                SuppressEditorUpdate = true;
                DeleteSelection();
                for (int i = 0; i < text.Length; i++)
                {
                    ProcessChar(text[i]);
                }

                SuppressEditorUpdate = flag;
                // Editing state is set only if emptiness or value actually changed. No refresh is
                // requested because each ProcessChar step has already redrawn the text.
                bool changed = wasEmpty != IsEmpty || (!wasEmpty && oldValue != Value2);
                FinishEdit(oldText, false, false, changed);
            }
        }
    }

    /// <summary>
    /// A selection spanning the whole text clears the entry. Otherwise the caret zone is recorded
    /// first, giving RemoveRange a fallback position, and then the selected range is removed.
    /// </summary>
    internal void DeleteSelection()
    {
        int selectionLength = TextBox.SelectionLength;
        if (selectionLength > 0 && !TryClearAll(selectionLength))
        {
            LocateCursor();
            RemoveRange(TextBox.SelectionStart, selectionLength);
        }
    }

    /// <summary>
    /// Removes the digits inside the range, walking charMap from the end and counting down so each
    /// digit code matches its index in the integer, fraction or exponent string. Separators,
    /// prefixes and the exponent sign are not removed directly; they disappear once UpdateText has
    /// no piece to show. Returns true whenever the length is non-zero, even if only literals were
    /// covered, which stops DeleteForward and DeleteBackward from also deleting at the caret.
    /// </summary>
    private bool RemoveRange(int start, int length)
    {
        if (length == 0)
        {
            return false;
        }

        int end = start + length;
        string text = Text;
        System.Text.StringBuilder integerText = new System.Text.StringBuilder(parts.Caption);
        System.Text.StringBuilder fractionText = new System.Text.StringBuilder(parts.Tooltip);
        System.Text.StringBuilder exponentText = new System.Text.StringBuilder(parts.Description);
        int integerIndex = integerText.Length;
        int fractionIndex = fractionText.Length;
        int exponentIndex = exponentText.Length;
        bool integerCursorSet = false;
        bool exponentCursorSet = false;
        bool modified = false;
        for (int i = charMap.Length - 1; i >= 0; i--)
        {
            switch (charMap[i])
            {
                // The first integer digit removed is the rightmost in the range, so the caret
                // offset is taken then and counts the digits to the right of the removed run.
                case '1':
                    integerIndex--;
                    if (i >= start && i < end)
                    {
                        integerText.Remove(integerIndex, 1);
                        modified = true;
                        if (!integerCursorSet)
                        {
                            cursorZone = NumericBoxElement.CursorZone.Integer;
                            cursorOffset = integerText.Length - integerIndex;
                            integerCursorSet = true;
                        }
                    }

                    break;
                // For the fraction the last assignment wins, which is the leftmost removed digit,
                // leaving the offset at the number of digits before the run.
                case '2':
                    fractionIndex--;
                    if (i >= start && i < end)
                    {
                        fractionText.Remove(fractionIndex, 1);
                        modified = true;
                        cursorZone = NumericBoxElement.CursorZone.Fraction;
                        cursorOffset = fractionIndex;
                    }

                    break;
                case '4':
                    exponentIndex--;
                    if (i >= start && i < end)
                    {
                        exponentText.Remove(exponentIndex, 1);
                        modified = true;
                        if (!exponentCursorSet)
                        {
                            cursorZone = NumericBoxElement.CursorZone.Exponent;
                            cursorOffset = exponentText.Length - exponentIndex;
                            exponentCursorSet = true;
                        }
                    }

                    break;
            }
        }

        // The edited strings are written back and the number rebuilt before the caret adjustments
        // below, which read the new lengths.
        parts.Caption = integerText.ToString();
        parts.Tooltip = fractionText.ToString();
        parts.Description = exponentText.ToString();
        number.SetFromParts(parts, true);
        // If the fraction emptied and the range covered the separator, the caret moves to the
        // integer end so UpdateText drops the separator.
        if (fractionText.Length == 0 && cursorZone == NumericBoxElement.CursorZone.Fraction && charMap.IndexOf('5', start, length) >= 0)
        {
            cursorZone = NumericBoxElement.CursorZone.Integer;
            cursorOffset = 0;
        }

        // Likewise, an emptied exponent whose sign text was covered moves the caret to the
        // fraction end when fraction digits remain, or else to the integer end.
        if (exponentText.Length == 0 && cursorZone == NumericBoxElement.CursorZone.Exponent && charMap.IndexOf('3', start, length) >= 0)
        {
            if (fractionText.Length > 0)
            {
                cursorZone = NumericBoxElement.CursorZone.Fraction;
                cursorOffset = 29;
            }
            else
            {
                cursorZone = NumericBoxElement.CursorZone.Integer;
                cursorOffset = 0;
            }
        }

        // A minus sign inside the range is removed too. The sign methods call FinishEdit
        // themselves when they act, so it is called here only when neither does.
        if (!TryRemoveLeadingSign(start, end, false, modified) && !TryRemoveTrailingSign(start, end, false, modified))
        {
            FinishEdit(text, true, false, modified);
        }

        return true;
    }

    /// <summary>
    /// Resets to an empty positive entry with the caret unset, taking default parts from the
    /// positive format.
    /// </summary>
    private void ClearParts()
    {
        cursorOffset = 0;
        cursorZone = NumericBoxElement.CursorZone.Unset;
        currentFormat = positiveFormat;
        parts.ApplyDefaults(currentFormat, false);
        number.SetZero();
    }

    /// <summary>
    /// Handles a selection spanning the whole text by clearing everything; the entry counts as
    /// edited only if it held a value.
    /// </summary>
    private bool TryClearAll(int selectionLength)
    {
        if (selectionLength > 0 && selectionLength == charMap.Length)
        {
            bool wasEmpty = IsEmpty;
            ClearParts();
            FinishEdit(null, true, false, !wasEmpty);
            return true;
        }

        return false;
    }

    /// <summary>
    /// True when every character in [start, end) is literal; an empty range counts as literal.
    /// </summary>
    private bool IsLiteralRange(int start, int end)
    {
        bool result = true;
        for (int i = start; i < end; i++)
        {
            if (charMap[i] != '0')
            {
                result = false;
                break;
            }
        }

        return result;
    }

    /// <summary>
    /// Removes a leading minus sign, one preceded only by literals. With end below zero this is a
    /// caret delete: forward, the sign must sit at or after the caret with only literals between;
    /// backward, it must sit before the caret with only literals from it to the caret. Otherwise
    /// the sign must lie inside the range. Example: in "-5" with map 01, Backspace with the caret
    /// at 1 finds the sign at 0 and clears it.
    /// </summary>
    private bool TryRemoveLeadingSign(int start, int end, bool forward, bool modified)
    {
        if (currentFormat.HasLeadingSign)
        {
            int index = Text.IndexOf(numberFormat.NegativeSign);
            if (index >= 0 && IsLiteralRange(0, index + 1) && ((end < 0 && ((forward && index >= start && IsLiteralRange(start, index + 1)) || (!forward && index < start && IsLiteralRange(index, start)))) || (end >= 0 && index >= start && index < end)))
            {
                return ClearNegative(modified);
            }
        }

        return false;
    }

    /// <summary>
    /// Mirror of TryRemoveLeadingSign for a trailing sign: the last one in the text, which must be
    /// followed only by literals.
    /// </summary>
    private bool TryRemoveTrailingSign(int start, int end, bool forward, bool modified)
    {
        if (currentFormat.HasTrailingSign)
        {
            int index = Text.LastIndexOf(numberFormat.NegativeSign);
            if (index >= 0 && IsLiteralRange(index, charMap.Length) && ((end < 0 && ((forward && index >= start && IsLiteralRange(start, index + 1)) || (!forward && index < start && IsLiteralRange(index, start)))) || (end >= 0 && index >= start && index < end)))
            {
                return ClearNegative(modified);
            }
        }

        return false;
    }

    /// <summary>
    /// Applies a sign change. With toggle set the sign flips; otherwise negative says which sign is
    /// wanted, and nothing happens if it already holds. On an empty entry the pending minus in
    /// parts.IsEnabled flips, in the exponent zone parts.IsChecked flips, and elsewhere the number
    /// itself is negated and reformatted with the matching section.
    /// </summary>
    private void ToggleSign(bool toggle, bool negative, bool deleteSelection)
    {
        string text = Text;
        bool flag = SuppressEditorUpdate;
        SuppressEditorUpdate = true;
        if (deleteSelection)
        {
            DeleteSelection();
        }

        LocateCursor();
        bool modified = false;
        if (IsEmpty)
        {
            if (toggle || parts.IsEnabled ^ negative)
            {
                parts.IsEnabled = !parts.IsEnabled;
                if (parts.IsEnabled)
                {
                    currentFormat = negativeFormat;
                }
                else
                {
                    currentFormat = positiveFormat;
                }
            }
        }
        else if (cursorZone != NumericBoxElement.CursorZone.Exponent)
        {
            // The number and format change only when Negate reports success.
            if ((toggle || number.IsNegative ^ negative) && number.Negate())
            {
                if (number.IsNegative)
                {
                    currentFormat = negativeFormat;
                }
                else
                {
                    currentFormat = positiveFormat;
                }

                number.Format(currentFormat, parts);
                modified = true;
            }
        }
        else if (toggle || parts.IsChecked ^ negative)
        {
            // The exponent sign flips even without exponent digits, but the number is rebuilt only
            // once digits exist.
            parts.IsChecked = !parts.IsChecked;
            if (parts.Description.Length > 0)
            {
                number.SetFromParts(parts, false);
                modified = true;
            }
        }

        SuppressEditorUpdate = flag;
        FinishEdit(text, true, false, modified);
    }

    /// <summary>
    /// Makes the entry positive, either by dropping a pending minus from an empty entry or by
    /// negating a negative number. Returns false when there was nothing to clear, so the caller
    /// carries on.
    /// </summary>
    private bool ClearNegative(bool modified)
    {
        if (IsEmpty && parts.IsEnabled)
        {
            currentFormat = positiveFormat;
            parts.IsEnabled = false;
            FinishEdit(null, true, false, modified);
            return true;
        }

        if (number.IsNegative && number.Negate())
        {
            currentFormat = positiveFormat;
            parts.IsEnabled = false;
            FinishEdit(null, true, false, true);
            return true;
        }

        return false;
    }

    /// <summary>
    /// Moves the caret into the fraction when the separator is typed from the integer zone or with
    /// no caret recorded, and returns false from other zones. Existing fraction digits are
    /// discarded, so retyping the separator restarts the fraction.
    /// </summary>
    private bool StartFraction()
    {
        LocateCursor();
        if (cursorZone == NumericBoxElement.CursorZone.Unset || cursorZone == NumericBoxElement.CursorZone.Integer)
        {
            string text = Text;
            bool modified = false;
            bool flag = SuppressEditorUpdate;
            SuppressEditorUpdate = true;
            DeleteSelection();
            cursorZone = NumericBoxElement.CursorZone.Fraction;
            cursorOffset = 0;
            if (IsEmpty || parts.Tooltip.Length > 0)
            {
                parts.Tooltip = string.Empty;
                number.SetFromParts(parts, false);
                modified = true;
            }

            SuppressEditorUpdate = flag;
            FinishEdit(text, true, false, modified);
            return true;
        }

        return false;
    }

    /// <summary>
    /// Starts the exponent zone and discards existing exponent digits. It refuses on an empty entry
    /// or a format without an exponent.
    /// </summary>
    private bool StartExponent()
    {
        if (IsEmpty || !currentFormat.AllowsExponent)
        {
            return false;
        }

        string text = Text;
        bool modified = false;
        bool flag = SuppressEditorUpdate;
        SuppressEditorUpdate = true;
        DeleteSelection();
        cursorZone = NumericBoxElement.CursorZone.Exponent;
        cursorOffset = 0;
        if (parts.Description.Length > 0)
        {
            parts.Description = string.Empty;
            number.SetFromParts(parts, false);
            modified = true;
        }

        SuppressEditorUpdate = flag;
        FinishEdit(text, true, false, modified);
        return true;
    }

    /// <summary>
    /// Moves the caret left to the previous non-literal character, skipping group separators and
    /// other literals. Example: in "1,234.5" with map 1011152, the caret moves from 2 to 1, past
    /// the comma. The loop keeps moving when it lands before a separator code preceded by a literal
    /// or separator code, or before an exponent sign code preceded by a literal or exponent sign
    /// code.
    /// </summary>
    private void MoveLeft()
    {
        int position = TextBox.SelectionStart;
        int target;
        while (true)
        {
            target = 0;
            for (int i = position - 1; i >= 0; i--)
            {
                if (charMap[i] != '0')
                {
                    target = i + 1;
                    if (target != position)
                    {
                        break;
                    }

                    target--;
                    break;
                }
            }

            position = target;
            if (target <= 0)
            {
                break;
            }

            if (charMap[target] == '5')
            {
                if (charMap[target - 1] == '0')
                {
                    continue;
                }

                if (charMap[target - 1] == '5')
                {
                    continue;
                }
            }

            if (charMap[target] != '3' || (charMap[target - 1] != '0' && charMap[target - 1] != '3'))
            {
                break;
            }
        }

        TextBox.Select(target, 0);
    }

    /// <summary>
    /// Mirror of MoveLeft. It goes to the next non-literal character, or past it when the caret
    /// already stands in front of it, with the same rule for moving on past separator and exponent
    /// sign codes.
    /// </summary>
    private void MoveRight()
    {
        int position = TextBox.SelectionStart;
        int target;
        while (true)
        {
            target = charMap.Length;
            for (int i = position; i < target; i++)
            {
                if (charMap[i] != '0')
                {
                    if (i == position)
                    {
                        target = i + 1;
                    }
                    else
                    {
                        target = i;
                    }

                    break;
                }
            }

            position = target;
            if (target >= charMap.Length)
            {
                break;
            }

            if (charMap[target] == '5')
            {
                if (charMap[target - 1] == '0')
                {
                    continue;
                }

                if (charMap[target - 1] == '5')
                {
                    continue;
                }
            }

            if (charMap[target] != '3' || (charMap[target - 1] != '0' && charMap[target - 1] != '3'))
            {
                break;
            }
        }

        TextBox.Select(target, 0);
    }

    /// <summary>
    /// Delete key handler. It clears a whole-text selection, removes a selected range, or removes a
    /// sign next to the caret. Only when none of these applies is the single digit right of the
    /// caret removed. Example: integer digits 1234 with offset 2 lose the 3 at index 4 - 2 = 2,
    /// leaving 124 with offset 1.
    /// </summary>
    private void DeleteForward()
    {
        int selectionLength = TextBox.SelectionLength;
        if (TryClearAll(selectionLength))
        {
            return;
        }

        int selectionStart = TextBox.SelectionStart;
        LocateCursor();
        if (RemoveRange(selectionStart, selectionLength) || TryRemoveLeadingSign(selectionStart, -1, true, false) || TryRemoveTrailingSign(selectionStart, -1, true, false))
        {
            return;
        }

        string text = Text;
        bool modified = true;
        string value;
        if (cursorZone == NumericBoxElement.CursorZone.Integer && cursorOffset > 0)
        {
            value = parts.Caption;
            parts.Caption = value.Remove(value.Length - cursorOffset, 1);
            cursorOffset--;
        }
        else
        {
            value = parts.Tooltip;
            // In the fraction the offset is the digit index, so the digit after the caret goes and
            // the offset stays.
            if (cursorZone == NumericBoxElement.CursorZone.Fraction && cursorOffset < value.Length)
            {
                parts.Tooltip = value.Remove(cursorOffset, 1);
            }
            else if (cursorZone == NumericBoxElement.CursorZone.Exponent && cursorOffset > 0)
            {
                value = parts.Description;
                parts.Description = value.Remove(value.Length - cursorOffset, 1);
                cursorOffset--;
            }
            else
            {
                modified = false;
            }
        }

        if (modified)
        {
            number.SetFromParts(parts, true);
        }

        FinishEdit(text, true, false, modified);
    }

    /// <summary>
    /// Routes one typed or pasted character. Digits, and A-F when the format accepts hex, insert a
    /// digit; + and - set the sign; the first character of the decimal separator starts the
    /// fraction; e or E starts the exponent; backspace deletes backward. Any other character is
    /// ignored.
    /// </summary>
    private void ProcessChar(char c)
    {
        if (c >= '0' && c <= '9')
        {
            InsertDigit(c);
            return;
        }

        if (currentFormat.AcceptsHexDigits && ((c >= 'A' && c <= 'F') || (c >= 'a' && c <= 'f')))
        {
            InsertDigit(c);
            return;
        }

        if (c == '+' || c == '-')
        {
            ToggleSign(false, c == '-', true);
            return;
        }

        // The separator branch fires only for the first character of DecimalSeparator, and only
        // when the format allows fractions.
        if (!decimalKeyPressed && currentFormat.AllowsFraction && currentFormat.DecimalSeparator.Length > 0 && c == currentFormat.DecimalSeparator[0])
        {
            StartFraction();
            return;
        }

        if (c == 'e' || c == 'E')
        {
            StartExponent();
        }
        else if (c == '\b')
        {
            DeleteBackward();
        }
    }

    /// <summary>
    /// Inserts a digit at the caret within the piece's limit: MaxIntegerLength integer digits,
    /// MaxFractionLength fraction digits and two exponent digits. At the limit the key does
    /// nothing. Integer and exponent offsets count from the right, so they stay put; the fraction
    /// offset counts from the left and advances. Example: digits 1234 with offset 2 and digit 9
    /// give 12934.
    /// </summary>
    private void InsertDigit(char c)
    {
        bool flag = SuppressEditorUpdate;
        SuppressEditorUpdate = true;
        DeleteSelection();
        LocateCursor();
        bool result = true;
        string value = parts.Caption;
        if ((cursorZone == NumericBoxElement.CursorZone.Integer || cursorZone == NumericBoxElement.CursorZone.Unset) && value.Length < currentFormat.MaxIntegerLength)
        {
            parts.Caption = value.Insert(value.Length - cursorOffset, new string(c, 1));
        }
        else if (cursorZone == NumericBoxElement.CursorZone.Fraction && (value = parts.Tooltip).Length < currentFormat.MaxFractionLength)
        {
            parts.Tooltip = value.Insert(cursorOffset, new string(c, 1));
            cursorOffset++;
        }
        else if (cursorZone == NumericBoxElement.CursorZone.Exponent && (value = parts.Description).Length < 2)
        {
            parts.Description = value.Insert(value.Length - cursorOffset, new string(c, 1));
        }
        else
        {
            result = false;
        }

        SuppressEditorUpdate = flag;
        if (result)
        {
            number.SetFromParts(parts, false);
            FinishEdit(null, true, false, true);
        }
    }

    /// <summary>
    /// Backspace handler, checking in the same order as DeleteForward. At an empty fraction or
    /// exponent the caret only moves back a zone, so the separator or exponent sign disappears on
    /// redraw without changing the value. Example: integer digits 1234 with offset 2 lose index 4 -
    /// 2 - 1 = 1, giving 134.
    /// </summary>
    private void DeleteBackward()
    {
        int selectionLength = TextBox.SelectionLength;
        if (TryClearAll(selectionLength))
        {
            return;
        }

        int selectionStart = TextBox.SelectionStart;
        LocateCursor();
        if (RemoveRange(selectionStart, selectionLength) || TryRemoveLeadingSign(selectionStart, -1, false, false) || TryRemoveTrailingSign(selectionStart, -1, false, false))
        {
            return;
        }

        string text = Text;
        bool modified = false;
        if (cursorZone == NumericBoxElement.CursorZone.Fraction && parts.Tooltip.Length == 0)
        {
            cursorZone = NumericBoxElement.CursorZone.Integer;
            cursorOffset = 0;
        }
        else if (cursorZone == NumericBoxElement.CursorZone.Exponent && parts.Description.Length == 0)
        {
            if (parts.Tooltip.Length > 0)
            {
                cursorZone = NumericBoxElement.CursorZone.Fraction;
                cursorOffset = 29;
            }
            else
            {
                cursorZone = NumericBoxElement.CursorZone.Integer;
                cursorOffset = 0;
            }
        }
        else
        {
            string value = parts.Caption;
            if (cursorZone == NumericBoxElement.CursorZone.Integer && cursorOffset < value.Length)
            {
                parts.Caption = value.Remove(value.Length - cursorOffset - 1, 1);
                modified = true;
            }
            else if (cursorZone == NumericBoxElement.CursorZone.Fraction && cursorOffset > 0)
            {
                // The fraction offset moves back one first, so the digit before the caret is the
                // one removed.
                cursorOffset--;
                parts.Tooltip = parts.Tooltip.Remove(cursorOffset, 1);
                modified = true;
            }
            else
            {
                value = parts.Description;
                if (cursorZone == NumericBoxElement.CursorZone.Exponent && cursorOffset < value.Length)
                {
                    parts.Description = value.Remove(value.Length - cursorOffset - 1, 1);
                    modified = true;
                }
            }
        }

        if (modified)
        {
            number.SetFromParts(parts, true);
        }

        FinishEdit(text, true, false, modified);
    }

    private void OnUpButtonClick(object sender, System.EventArgs e)
    {
        SpinUp();
    }

    private void OnDownButtonClick(object sender, System.EventArgs e)
    {
        SpinDown();
    }

    /// <summary>
    /// Reacts only to changes UpdateText did not make. Clearing the text empties the entry; any
    /// other change is overwritten by redrawing from parts.
    /// </summary>
    private void OnTextBoxTextChanged(object sender, System.EventArgs e)
    {
        if (!InternalTextChange)
        {
            if (Text.Length == 0)
            {
                IsEmpty = true;
            }
            else
            {
                UpdateText();
            }
        }
    }

    private void OnTextBoxKeyDown(object sender, System.Windows.Forms.KeyEventArgs args)
    {
        // The owner's e call sees every key first and can mark it handled.
        NumericBox.e(args);
        if (args.Handled)
        {
            return;
        }

        decimalKeyPressed = false;
        switch (args.KeyData)
        {
            // Return commits a pending edit after clamping, then moves focus away; Escape restores
            // the baseline and also moves focus away. Both are marked handled.
            case System.Windows.Forms.Keys.Return:
                InvokeClicked();
                if (IsEditing)
                {
                    ClampToRange();
                    CommitValue();
                }

                MoveFocusAway(TextBox);
                args.Handled = true;
                break;
            case System.Windows.Forms.Keys.Escape:
                if (IsEditing)
                {
                    CancelEdit();
                    NumericBox.j();
                }

                MoveFocusAway(TextBox);
                InvokeClicked();
                args.Handled = true;
                break;
            case System.Windows.Forms.Keys.A | System.Windows.Forms.Keys.Control:
                TextBox.SelectAll();
                args.Handled = true;
                break;
            // F9 toggles the sign wherever the caret is.
            case System.Windows.Forms.Keys.F9:
                if (!IsInputLocked)
                {
                    ToggleSign(true, false, false);
                    args.Handled = true;
                }

                break;
            case System.Windows.Forms.Keys.Left:
                if (!IsInputLocked)
                {
                    MoveLeft();
                    args.Handled = true;
                }

                break;
            case System.Windows.Forms.Keys.Right:
                if (!IsInputLocked)
                {
                    MoveRight();
                    args.Handled = true;
                }

                break;
            // Up and Down step the value directly, without the spin arguments that SpinUp and
            // SpinDown pass to the owner, and without the input-lock check here, since ChangeValue
            // does that check.
            case System.Windows.Forms.Keys.Down:
                Decrement();
                args.Handled = true;
                break;
            case System.Windows.Forms.Keys.Delete:
                if (!IsInputLocked)
                {
                    DeleteForward();
                    args.Handled = true;
                }

                break;
            // The X key starts the exponent when the format allows one.
            case System.Windows.Forms.Keys.X:
                if (!IsInputLocked && StartExponent())
                {
                    args.Handled = true;
                }

                break;
            // The numeric-pad decimal key starts the fraction on key down, whatever character it
            // produces, and flags the key press that follows.
            case System.Windows.Forms.Keys.Decimal:
                decimalKeyPressed = true;
                if (!IsInputLocked && currentFormat.AllowsFraction && StartFraction())
                {
                    args.Handled = true;
                }

                break;
            case System.Windows.Forms.Keys.Up:
                Increment();
                args.Handled = true;
                break;
        }
    }

    /// <summary>
    /// The three listed character codes pass through unhandled. Every other character is consumed
    /// here and applied only while input is not locked.
    /// </summary>
    private void OnTextBoxKeyPress(object sender, System.Windows.Forms.KeyPressEventArgs args)
    {
        NumericBox.f(args);
        if (!args.Handled)
        {
            switch ((int)args.KeyChar)
            {
                case 3:
                case 22:
                case 24:
                    break;
                default:
                    if (!IsInputLocked)
                    {
                        ProcessChar(args.KeyChar);
                    }

                    args.Handled = true;
                    break;
            }
        }
    }

    private void OnTextBoxKeyUp(object sender, System.Windows.Forms.KeyEventArgs args)
    {
        NumericBox.g(args);
    }

    /// <summary>
    /// InGotFocus guards against re-entry, and a text box without a parent is ignored. A baseline
    /// is captured unless an edit is already in progress, so refocusing mid-edit keeps the original
    /// value for Escape. With focus pending nothing is selected later; focus without a mouse press
    /// inside selects all now; a press inside defers select-all to the mouse handlers.
    /// </summary>
    private void OnTextBoxGotFocus(object sender, System.EventArgs e)
    {
        if (InGotFocus || TextBox.Parent == null)
        {
            return;
        }

        InGotFocus = true;
        HasTextFocus = true;
        if (!IsEditing)
        {
            savedIsEmpty = IsEmpty;
            savedValue = Value2;
        }

        OnEnabledChanged(true);
        NumericBox.c();
        if (IsFocusPending)
        {
            SelectAllOnMouseUp = false;
        }
        else if (!DpiHelper.IsMouseDownInside(TextBox))
        {
            TextBox.SelectAll();
        }
        else
        {
            SelectAllOnMouseUp = true;
        }

        InGotFocus = false;
    }

    /// <summary>
    /// Losing focus commits a pending edit like Return, collapses the selection and, only if focus
    /// was recorded, clears that flag and refreshes the look.
    /// </summary>
    private void OnTextBoxLostFocus(object sender, System.EventArgs e)
    {
        if (IsEditing)
        {
            ClampToRange();
            CommitValue();
        }

        TextBox.Select(0, 0);
        if (HasTextFocus)
        {
            HasTextFocus = false;
            OnEnabledChanged(true);
            NumericBox.d();
        }
    }

    /// <summary>
    /// While select-all is deferred, the left button selects all on press and again on release,
    /// clearing the flag on release.
    /// </summary>
    private void OnTextBoxMouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
    {
        if (e.Button == System.Windows.Forms.MouseButtons.Left && SelectAllOnMouseUp)
        {
            TextBox.SelectAll();
        }
    }

    private void OnTextBoxMouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
    {
        if (e.Button == System.Windows.Forms.MouseButtons.Left && SelectAllOnMouseUp)
        {
            SelectAllOnMouseUp = false;
            TextBox.SelectAll();
        }
    }

    /// <summary>
    /// When the text box moves to another parent, a non-empty tooltip is unregistered from the old
    /// view and registered with the current host view.
    /// </summary>
    private void OnTextBoxParentChanged(object sender, System.EventArgs e)
    {
        if (ToolTip.Length != 0)
        {
            if ((object)tooltipView != null)
            {
                if (tooltipView.ShowToolTips)
                {
                    tooltipView.EffectiveTooltip.SetToolTipInt(TextBox, null);
                }

                tooltipView = null;
            }

            C1.Framework.XView xView = HostControl as C1.Framework.XView;
            if (xView != null && xView.ShowToolTips)
            {
                xView.EffectiveTooltip.SetToolTipInt(TextBox, ToolTip);
                tooltipView = xView;
            }
        }
    }
}
