/*
 * Runs the text-box part of a ribbon date picker. The inner TextBox shows a date split into
 * segments, next to a drop-down button, an optional label and an image, all laid out as ribbon
 * elements. ParseFormat turns the date pattern into a list of segment objects. Every segment
 * shares one DatePickerState, which holds the pending year, month and day apart from the committed
 * date field and the IsDefaultSize empty flag. Key and mouse handlers on the TextBox move between
 * segments and step or type into the active one, then call UpdateText to rebuild the text and
 * reselect that segment's range. CommitValue writes pending edits back to the owning
 * RibbonDatePicker on Enter, on focus loss or when the drop-down is deactivated, while Escape and
 * FinishEdit reload the state from the committed values.
 */
using System;
using System.Text;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Globalization;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class DatePickerItem : DropDownElementBase, IFocusableItem
{
	/// <summary>
	/// Bordered box holding textPanel, which contains the text box, and the drop-down CheckButton.
	/// ElementSelf returns it, and the style and layout passes set its height, its style and its
	/// left margin.
	/// </summary>
	private HoverRowPanel comboPanel;
	private ClickRowPanel textPanel;
	private ImageElement imageElement;
	private RibbonLabel2 label;
	private RibbonTextBox2 textBoxElement;
	private Element arrowElement;
	private XView tooltipView;
	private HorizontalAlignment textAlignment;
	private int indent;
	/// <summary>
	/// Committed date; the Date setter strips its time part. Together with IsDefaultSize, which
	/// holds whether the committed value is empty, it is what LoadState copies into state and what
	/// CommitValue writes back.
	/// </summary>
	private DateTime date;
	/// <summary>
	/// Pending edit shared by every segment. Its Year, Month and Day change as the user types or
	/// steps, and IsDirty records that it has not yet been committed or reloaded.
	/// </summary>
	private DatePickerState state;
	/// <summary>
	/// Segment whose text range is selected in the box. It is null when no segment is active, and
	/// UpdateText then selects nothing.
	/// </summary>
	private DateSegment currentSegment;
	private string dateFormat = string.Empty;
	/// <summary>
	/// Segments in pattern order, rebuilt by ParseFormat. UpdateText concatenates their output, so
	/// each segment's Start and Length are valid only after the latest Write.
	/// </summary>
	private List<DateSegment> segments = new List<DateSegment>();
	private int currentIndex = -1;
	private bool autoAdvance = true;

	/// <summary>
	/// Starts from the minimum calendar date, and the new state loads that date as empty, so the
	/// box shows no text until a date is set.
	/// </summary>
	internal DatePickerItem(RibbonDatePicker owner) : base(owner)
	{
		date = DpiHelper.GetMinCalendarDate();
		state = new DatePickerState();
	}

	/// <summary>
	/// Builds the element tree. The item holds the image, the label and comboPanel; comboPanel
	/// holds textPanel, which holds the text box element, and CheckButton, which holds the arrow.
	/// The image and label stay hidden until a style or layout pass finds content for them.
	/// </summary>
	protected override void CreateChildren()
	{
		base.CreateChildren();
		imageElement = new ImageElement();
		label = new RibbonLabel2(null);
		textBoxElement = new RibbonTextBox2(this);
		arrowElement = new Element();
		comboPanel = new HoverRowPanel(this);
		textPanel = new ClickRowPanel(this);
		Children.Add(imageElement);
		Children.Add(label);
		Children.Add(comboPanel);
		comboPanel.Children.Add(textPanel);
		comboPanel.Children.Add(CheckButton);
		textPanel.Children.Add(textBoxElement);
		CheckButton.Children.Add(arrowElement);
		textBoxElement.WidthChars = DpiHelper.ToDevice(80);
		imageElement.Visible = false;
		label.Visible = false;
		TextBox textBox = textBoxElement.TextBox;
		textBox.KeyDown += new KeyEventHandler(EditBox_KeyDown);
		textBox.KeyPress += new KeyPressEventHandler(EditBox_KeyPress);
		textBox.KeyUp += new KeyEventHandler(EditBox_KeyUp);
		textBox.GotFocus += new EventHandler(EditBox_GotFocus);
		textBox.LostFocus += new EventHandler(EditBox_LostFocus);
		// Leave and LostFocus both go to EditBox_LostFocus. On the second run CommitValue has
		// already cleared IsDirty, so the value is not committed twice.
		textBox.Leave += new EventHandler(EditBox_LostFocus);
		textBox.TextChanged += new EventHandler(EditBox_TextChanged);
		textBox.MouseDown += new MouseEventHandler(EditBox_MouseDown);
		textBox.MouseUp += new MouseEventHandler(EditBox_MouseUp);
		textBox.ParentChanged += new EventHandler(EditBox_ParentChanged);
	}

	/// <summary>
	/// HasLargeImage marks that imageElement holds an image this item must dispose. The flag is
	/// cleared so a later call does not dispose the same image again.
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

	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			return AccessibleRole.ComboBox;
		}
	}

	protected override string AccessibleNameText
	{
		get
		{
			// When a label is set, its text without access-key markers is the accessible name;
			// otherwise the base name is used.
			if (Label.Length <= 0)
			{
				return base.AccessibleNameText;
			}

			return DpiHelper.RemoveAccessKeyMarkers(Label);
		}
	}

	protected override string AccessibleValueText
	{
		get
		{
			return Picker.Text;
		}
		// Accessibility clients can set the picker's text only while the item is enabled and is
		// either visible or hidden by the ribbon; any other write is ignored.
		set
		{
			if (IsEnabled)
			{
				if (IsVisible || IsHiddenByRibbon)
				{
					Picker.Text = value;
				}
			}
		}
	}

	protected override AccessibleStates AccessibilityStates
	{
		get
		{
			// The HasPopup state is removed from the base states, to go with the ComboBox role
			// reported above.
			return base.AccessibilityStates & ~AccessibleStates.HasPopup;
		}
	}

	protected override ArrayList AccessibilityChildren
	{
		get
		{
			return new ArrayList { textBoxElement, CheckButton };
		}
	}

	protected override string AccessibilityDescription
	{
		get
		{
			return string.Empty;
		}
	}

	protected override void NotifyAccessibilityChanged()
	{
	}

	bool IFocusableItem.Focused
	{
		get
		{
			return base.Focused;
		}
	}

	RibbonItem IFocusableItem.Element2
	{
		get
		{
			return (RibbonItem)Element2;
		}
	}

	internal TextBox EditBox
	{
		get
		{
			return textBoxElement.TextBox;
		}
	}

	internal bool IsEditLocked
	{
		get
		{
			return textBoxElement.ReadOnly;
		}
		set
		{
			textBoxElement.ReadOnly = value;
		}
	}

	internal string Text
	{
		get
		{
			return textBoxElement.TextBox.Text;
		}
	}

	internal override string ToolTip
	{
		get
		{
			return base.ToolTip;
		}
		// The tooltip is registered on the inner TextBox through the host view. If the host view
		// has changed, the registration on the old view is cleared first. tooltipView is kept only
		// while a non-empty tooltip is registered, and EditBox_ParentChanged uses it to remove
		// that registration when the box moves.
		set
		{
			if (base.ToolTip != value)
			{
				base.ToolTip = value;
				XView view = HostControl as XView;
				if (view != tooltipView && tooltipView != null)
				{
					if (tooltipView.ShowToolTips)
					{
						tooltipView.EffectiveTooltip.SetToolTipInt(EditBox, null);
					}

					tooltipView = null;
				}

				if (view != null && view.ShowToolTips)
				{
					view.EffectiveTooltip.SetToolTipInt(EditBox, value);
					if (!string.IsNullOrEmpty(value))
					{
						tooltipView = view;
						return;
					}

					tooltipView = null;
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
			// The label is shown only for non-empty text, and the layout is refreshed because the
			// label's visibility has changed.
			if (label.Text != value)
			{
				label.Text = value;
				label.Visible = value.Length > 0;
				RefreshLayout();
			}
		}
	}

	internal int LabelWidth
	{
		get
		{
			// Returns -1 while the label sizes itself. The setter writes the width and repaints
			// only when the new value differs from what the getter reports.
			if (!label.AutoWidth)
			{
				return label.Width;
			}

			return -1;
		}
		set
		{
			if (LabelWidth != value)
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
			if (indent != value)
			{
				indent = value;
				RequestRepaint();
			}
		}
	}

	internal HorizontalAlignment TextAlignment
	{
		get
		{
			return textAlignment;
		}
		set
		{
			if (textAlignment != value)
			{
				textAlignment = value;
				RefreshLayout();
			}
		}
	}

	internal int MaxLength
	{
		get
		{
			// Maps to the text box element's WidthChars, not to a character limit on the TextBox.
			return textBoxElement.WidthChars;
		}
		set
		{
			if (textBoxElement.WidthChars != value)
			{
				textBoxElement.WidthChars = value;
				RequestRepaint();
			}
		}
	}

	internal string CueText
	{
		get
		{
			return textBoxElement.CueText;
		}
		set
		{
			textBoxElement.CueText = value;
		}
	}

	internal DateTime Date
	{
		get
		{
			return date;
		}
		set
		{
			// Any active segment is left without committing what was typed. The time part is
			// dropped, the item is marked as holding a date, and the state and text are reloaded.
			LeaveSegment(false);
			IsDefaultSize = false;
			date = value.Date;
			LoadState();
		}
	}

	internal DateTime PickedDate
	{
		get
		{
			// Reading first commits the active segment, so a half-typed value is included. An
			// empty state returns today's date rather than the stored placeholder.
			LeaveSegment(true);
			if (!state.IsDateEmpty)
			{
				return state.ToDateTime();
			}

			return DateTime.Now.Date;
		}
		set
		{
			// Writes from the calendar drop-down are ignored while editing is locked. A write
			// marks the state dirty only when the date changes or the box was empty; the committed
			// date stays as it is until CommitValue runs.
			if (!IsEditLocked)
			{
				if (state.IsDateEmpty || value != state.ToDateTime())
				{
					state.SetDate(value);
					state.IsDateEmpty = false;
					state.IsDirty = true;
					UpdateText();
				}
			}
		}
	}

	internal bool HasNoDate
	{
		get
		{
			// While the text box has focus or the popup is open, this reports whether the pending
			// state is empty; otherwise it reports the committed empty flag.
			if (!HasTextFocus && !IsPopupOpen)
			{
				return IsDefaultSize;
			}

			return state.IsDateEmpty;
		}
		set
		{
			LeaveSegment(false);
			IsDefaultSize = value;
			LoadState();
		}
	}

	/// <summary>
	/// Works like the Date setter, but keeps the time part of value and sets the empty flag from
	/// isEmpty in the same step.
	/// </summary>
	internal void SetDate(DateTime value, bool isEmpty)
	{
		LeaveSegment(false);
		IsDefaultSize = isEmpty;
		date = value;
		LoadState();
	}

	internal string DateFormat
	{
		get
		{
			return dateFormat;
		}
		set
		{
			dateFormat = value;
			// The pattern is parsed here only while the owner is not visible; otherwise OnAttached
			// parses it.
			if (!Element2.IsVisible)
			{
				ParseFormat();
			}
		}
	}

	internal bool AutoAdvance
	{
		get
		{
			return autoAdvance;
		}
		set
		{
			autoAdvance = value;
		}
	}

	internal DateTimeFormatInfo DateFormatInfo
	{
		get
		{
			return state.DateTimeFormat;
		}
	}

	internal override string GetFallbackText()
	{
		return Label;
	}

	internal override Element ElementSelf
	{
		get
		{
			return comboPanel;
		}
	}

	internal override bool HasNoVisibleItems
	{
		get
		{
			return false;
		}
	}

	internal override RibbonPanelBase CreateElementGroup()
	{
		return new DropDownRootPanel(this);
	}

	internal override PopupWindow CreatePopupWindow()
	{
		return new ButtonDropDownPopup(this);
	}

	/// <summary>
	/// When the ribbon is not collapsed, the theme images are refreshed, and a decides whether a
	/// change is repainted. When the ribbon is collapsed, the item is only invalidated, and only
	/// when a is true. Focus and popup handlers call this to switch between the active and normal
	/// look.
	/// </summary>
	internal override void OnEnabledChanged(bool a)
	{
		if (textBoxElement != null)
		{
			if (!IsRibbonCollapsed)
			{
				UpdateThemeImages(a);
				return;
			}

			if (a)
			{
				Invalidate();
			}
		}
	}

	internal override bool AcceptsStyleRequest(LayoutFlags a, RibbonStyler b)
	{
		// The label is shown unless the layout flags hide it in a non-sized group. When hidden,
		// its text becomes the tooltip, and ToolTipFromLabel marks that tooltip as generated so it is cleared
		// again when the label returns.
		bool showLabel = (a & LayoutFlags.h) == 0 || GroupSizingMode != 0;
		label.Visible = showLabel && Label.Length > 0;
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

		Style panelStyle = comboPanel.Style;
		// The combo panel gets a left margin from indent only while the label shows. Only the left
		// edge is compared, so SetDirty runs only when that margin changes.
		Thickness margins = showLabel ? new Thickness(DpiHelper.ToDevice(indent), 0, 0, 0) : Thickness.Empty;
		if (panelStyle != null)
		{
			if (panelStyle.Margins.Left != margins.Left)
			{
				panelStyle.Margins = margins;
				comboPanel.SetDirty();
			}
		}

		return true;
	}

	/// <summary>
	/// Supplies colours, borders and images for named dynamic styles from the applied colour set.
	/// Each handled name returns true and any other name returns false.
	/// </summary>
	protected override bool UpdateStyle(DynamicStyle a, Element b)
	{
		RibbonStyle ribbonStyle = ((RibbonStyler)a.Owner).AppliedStyle;
		StyleColorSet colors = ribbonStyle.ColorSet;
		switch (a.Name)
		{
			case "OuterText":
			case "OuterTextWithHotKey":
				if (!IsEnabled)
				{
					a.ForeColor = colors[StyleColor.StatusBarDisabledText];
				}
				else
				{
					a.ForeColor = colors[StyleColor.StatusBarText];
				}

				return true;
			case "NormalText":
				if (!IsEnabled)
				{
					a.ForeColor = colors[StyleColor.DisabledText];
				}
				else
				{
					a.ForeColor = colors[StyleColor.Text];
				}

				return true;
			case "ConfigText":
				if (!IsEnabled)
				{
					a.ForeColor = colors[StyleColor.ToolBarDisabledText];
				}
				else
				{
					a.ForeColor = colors[StyleColor.ToolBarText];
				}

				return true;
			case "QatText":
				if (!IsEnabled)
				{
					a.ForeColor = colors[StyleColor.FormItemDisabledText];
				}
				else
				{
					a.ForeColor = colors[StyleColor.FormItemText];
				}

				return true;
			case "ComboPanel":
				a.Border = DpiHelper.ToDeviceThickness(1);
				if (!IsEnabled)
				{
					a.BorderBrush = colors.GetBrush(StyleColor.BoxDisabledBorder);
					a.BackBrushProvider = colors.b(StyleColor.BoxDisabledBackground);
				}
				else if (comboPanel.IsHot || IsPopupOpen || HasTextFocus && (!fj_ || IsHot))
				{
					a.BorderBrush = colors.GetBrush(StyleColor.BoxHotBorder);
					a.BackBrushProvider = colors.b(StyleColor.BoxBackground);
				}
				else
				{
					a.BorderBrush = colors.GetBrush(StyleColor.BoxBorder);
					a.BackBrushProvider = colors.b(StyleColor.BoxBackground);
				}

				return true;
			case "BoxText":
				if (!IsEnabled)
				{
					a.ForeColor = colors[StyleColor.BoxDisabledText];
					a.BackBrushProvider = colors.b(StyleColor.BoxDisabledBackground);
				}
				else
				{
					a.ForeColor = colors[StyleColor.BoxText];
					a.BackBrushProvider = colors.b(StyleColor.BoxBackground);
				}

				return true;
			// Only the open and hot cases write this style; an enabled idle item and a disabled
			// item leave it unchanged.
			case "CalendarDropDown":
				if (IsEnabled)
				{
					if (IsPopupOpen)
					{
						a.Border = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
						a.BorderBrush = colors.GetBrush(StyleColor.BoxHotBorder);
						a.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Pressed);
					}
					else if (CheckButton.IsHot)
					{
						a.Border = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
						a.BorderBrush = colors.GetBrush(StyleColor.BoxHotBorder);
						a.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
					}
				}

				return true;
			case "DropDownArrow":
				StyleColor glyphColor;
				// Priority is open popup, then disabled, then hot button or open drop-down with
				// focus, then normal. The chosen colour selects a tinted copy of the calendar
				// glyph.
				if (IsPopupOpen)
				{
					glyphColor = StyleColor.BoxGlyphPressed;
				}
				else if (!IsEnabled)
				{
					glyphColor = StyleColor.BoxGlyphDisabled;
				}
				else if (CheckButton.IsHot || IsDropDownOpen && HasTextFocus)
				{
					glyphColor = StyleColor.BoxGlyphHot;
				}
				else
				{
					glyphColor = StyleColor.BoxGlyph;
				}

				a.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.CalendarDropDown, colors[glyphColor], false);
				return true;
			default:
				return false;
		}
	}

	internal override bool CanMeasure()
	{
		// Returns true at once after the first measurement. Otherwise it reloads the small image,
		// disposing an owned old one, and returns true only when an image appeared or disappeared.
		// The XOR is true exactly when one of the old and new images is null.
		if (IsMeasuredOnce)
		{
			return true;
		}

		Image oldImage = imageElement.Image;
		if (HasLargeImage)
		{
			HasLargeImage = false;
			oldImage.Dispose();
		}

		imageElement.Image = LoadSmallImage(null, SlotKind.Slot1);
		if (oldImage != null ^ imageElement.Image != null)
		{
			return true;
		}

		return false;
	}

	/// <summary>
	/// Disposes any owned image before replacing it. The image element is shown only when the
	/// requested slot yields an image.
	/// </summary>
	private void LoadItemImage(RibbonStyle style, SlotKind slot = SlotKind.Slot1)
	{
		if (HasLargeImage)
		{
			HasLargeImage = false;
			imageElement.Image.Dispose();
		}

		Image image = LoadSmallImage(style, slot);
		imageElement.Image = image;
		imageElement.Visible = image != null;
	}

	/// <summary>
	/// Styler path: it applies the text box, arrow, text panel and button styles, then sizes the
	/// item for its host. The branches are tried in order: group, top or bottom toolbar, toolbar or
	/// config toolbar, the branch that uses the status bar height, then QAT. The first match
	/// returns.
	/// </summary>
	internal override void PropagateStyleRequest(RibbonStyler a)
	{
		RibbonStyle ribbonStyle = a.AppliedStyle;
		label.UseVisualStyles = false;
		Style boxStyle = a[XComboEditStyles.BoxText];
		// The alignment change goes to a clone, so the BoxText style returned by the styler keeps
		// its own alignment.
		if (textAlignment == HorizontalAlignment.Center)
		{
			boxStyle = boxStyle.Clone();
			boxStyle.HorizontalAlignment = Alignment.Center;
		}
		else if (textAlignment == HorizontalAlignment.Right)
		{
			boxStyle = boxStyle.Clone();
			boxStyle.HorizontalAlignment = Alignment.Far;
		}

		textBoxElement.Style = boxStyle;
		arrowElement.Style = a[XCommonStyles.DropDownArrow];
		arrowElement.Size = arrowElement.Style.Inflate(ribbonStyle.GlyphSet.GetSize(StyleGlyph.CalendarDropDown));
		textPanel.Style = a[XComboEditStyles.ComboTextPanel];
		CheckButton.Width = -1;
		CheckButton.Style = a[XComboEditStyles.CalendarDropDown];

		if (IsInGroup)
		{
			LoadItemImage(ribbonStyle, SlotKind.Slot1);
			Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
			label.Style = a[XCommonStyles.NormalText];
			label.Height = label.Style.InflateHeight(a.TextFontHeight);
			Style = a[XComboEditStyles.ComboEdit];
			imageElement.Style = a[IsOverflowing ? XCommonStyles.SmallImageOverflow : XCommonStyles.SmallImage];
			int imageSize = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
			comboPanel.Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
			// This branch clones the panel style because AcceptsStyleRequest, called next, writes
			// the indent margin into it. The other branches never call it and use the style as
			// returned.
			comboPanel.Style = a[XComboEditStyles.ComboPanel].Clone();
			AcceptsStyleRequest(ResolvedRenderer, a);
			return;
		}

		if (IsInTopOrBottomToolBar)
		{
			LoadItemImage(ribbonStyle, SlotKind.Slot0);
			Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			label.Style = a[XQatStyles.QatText];
			label.Height = label.Style.InflateHeight(a.TextFontHeight);
			Style = a[XComboEditStyles.ComboEdit];
			imageElement.Style = a[IsOverflowing ? XCommonStyles.OuterSmallImageOverflow : XCommonStyles.OuterSmallImage];
			int imageSize = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
			comboPanel.Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			comboPanel.Style = a[XComboEditStyles.ComboPanel];
			return;
		}

		if (IsInToolBarOrConfig)
		{
			if (IsInConfigToolBar)
			{
				LoadItemImage(ribbonStyle, SlotKind.Slot0);
				label.Style = a[XCommonStyles.ConfigText];
			}
			else
			{
				LoadItemImage(ribbonStyle, SlotKind.Slot1);
				label.Style = a[XCommonStyles.NormalText];
			}

			Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
			label.Height = label.Style.InflateHeight(a.TextFontHeight);
			Style = a[XComboEditStyles.ComboEdit];
			imageElement.Style = a[IsOverflowing ? XCommonStyles.SmallImageOverflow : XCommonStyles.SmallImage];
			int imageSize = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
			comboPanel.Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
			comboPanel.Style = a[XComboEditStyles.ComboPanel];
			return;
		}

		if (HasSeparatorChild)
		{
			LoadItemImage(ribbonStyle, SlotKind.Slot4);
			Height = ribbonStyle.ConstSet[StyleConst.StatusBarHeight];
			C1StatusBar statusBar = Element2.Renderer as C1StatusBar;
			// A compact status bar gets the hot-key text style for the label.
			if (statusBar != null && statusBar.CompactMode)
			{
				label.Style = a[XCommonStyles.OuterTextWithHotKey];
			}
			else
			{
				label.Style = a[XCommonStyles.OuterText];
			}

			label.Height = label.Style.InflateHeight(a.TextFontHeight);
			Style = a[XComboEditStyles.ComboEdit];
			imageElement.Style = a[IsOverflowing ? XCommonStyles.OuterSmallImageOverflow : XCommonStyles.OuterSmallImage];
			int imageSize = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(imageSize, imageSize);
			comboPanel.Height = ribbonStyle.ConstSet[StyleConst.StatusBarHeight];
			comboPanel.Style = a[XComboEditStyles.ComboPanel];
			return;
		}

		if (IsInQat)
		{
			LoadItemImage(ribbonStyle, SlotKind.Slot0);
			Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			Style = a[XComboEditStyles.ComboEdit];
			comboPanel.Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			comboPanel.Style = a[XComboEditStyles.ComboPanel];
			imageElement.Visible = false;
			label.Visible = false;
			// The label text becomes the tooltip unless a tooltip that did not come from the label
			// is already set.
			if (ToolTipFromLabel || ToolTip.Length == 0)
			{
				ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
				ToolTipFromLabel = true;
			}
		}
	}

	/// <summary>
	/// Theme-set counterpart of AcceptsStyleRequest, applying the same label, tooltip and
	/// indent-margin rules.
	/// </summary>
	internal override bool AcceptsLayoutRequest(LayoutFlags a, RibbonThemeSet b)
	{
		bool showLabel = (a & LayoutFlags.h) == 0 || GroupSizingMode != 0;
		label.Visible = showLabel && Label.Length > 0;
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

		Style panelStyle = comboPanel.Style;
		Thickness margins = showLabel ? new Thickness(DpiHelper.ToDevice(indent), 0, 0, 0) : Thickness.Empty;
		if (panelStyle != null)
		{
			if (panelStyle.Margins.Left != margins.Left)
			{
				panelStyle.Margins = margins;
				comboPanel.SetDirty();
			}
		}

		return true;
	}

	/// <summary>
	/// Theme-set path. It resets sizes, reloads the slot-one image and builds cloned styles, so the
	/// padding, images and alignment written below apply to this item's copies.
	/// </summary>
	internal override void PropagateLayoutRequest(RibbonThemeSet a)
	{
		Height = -1;
		imageElement.Width = -1;
		imageElement.Height = -1;
		LoadItemImage(null, SlotKind.Slot1);
		imageElement.Style = a[IsOverflowing ? RibbonStyles.ItemImageOverflow : RibbonStyles.ItemImage];
		label.Height = DpiHelper.ToDevice(20);
		label.Style = RibbonUtilities.SelectContentStyle(a, this).Clone();
		label.UseVisualStyles = false;
		label.InsetEnabled = false;
		if (IsStyleResolved)
		{
			label.Style.FontPadding = true;
		}

		comboPanel.Style = a[ComboTextStyles.ComboBoxOuterPanel].Clone();
		textBoxElement.Style = GetDisabledStyle(a[ComboTextStyles.TextBoxInner]);
		Style buttonStyle = a[ComboTextStyles.DropDownButton].Clone();
		CheckButton.Style = buttonStyle;
		CheckButton.Width = DpiHelper.ToDevice(30);
		// The button padding is copied into the hot, pressed and disabled sub-styles, so it is the
		// same in every button state.
		buttonStyle.Padding = DpiHelper.ToDeviceThicknessSides(5, 0, 0, 0);
		buttonStyle.Hot.Padding = buttonStyle.Padding;
		buttonStyle.Pressed.Padding = buttonStyle.Padding;
		buttonStyle.Disabled.Padding = buttonStyle.Padding;
		// With a separator child or on the QAT, the panel is 20 units high and uses arrow images.
		// Elsewhere it is 22 units in customizable areas and 24 otherwise, and uses drop-down
		// images.
		if (HasSeparatorChild || IsInQat)
		{
			comboPanel.Height = DpiHelper.ToDevice(20);
			textPanel.Style = a[ComboTextStyles.ComboBoxInnerPanelQS].Clone();
			buttonStyle.BackImage = a.ComboBoxArrow;
			buttonStyle.Hot.BackImage = a.ComboBoxArrowHot;
			buttonStyle.Pressed.BackImage = a.ComboBoxArrowPressed;
			buttonStyle.Disabled.BackImage = a.ComboBoxArrowDisabled;
		}
		else
		{
			if (IsInCustomizableArea)
			{
				comboPanel.Height = DpiHelper.ToDevice(22);
			}
			else
			{
				comboPanel.Height = DpiHelper.ToDevice(24);
			}

			textPanel.Style = a[ComboTextStyles.ComboBoxInnerPanel].Clone();
			buttonStyle.BackImage = a.ComboBoxDropDown;
			buttonStyle.Hot.BackImage = a.ComboBoxDropDownHot;
			buttonStyle.Pressed.BackImage = a.ComboBoxDropDownPressed;
			buttonStyle.Disabled.BackImage = a.ComboBoxDropDownDisabled;
		}

		arrowElement.Style = a[ComboTextStyles.DropDownDateArrow];
		arrowElement.Size = DpiHelper.ScaleSize(arrowElement.Style.BackImage.Size);
		if (IsInGroup)
		{
			Style = GetNormalStyle(a[ComboTextStyles.ComboEditBox]);
			AcceptsLayoutRequest(ResolvedRenderer, a);
		}
		else
		{
			Style itemStyle = null;
			if (HasSeparatorChild)
			{
				itemStyle = GetHotStyle(a[ComboTextStyles.ComboEditBoxOuter]);
			}
			else if (IsInToolBar)
			{
				if (HasToolBarBorders)
				{
					itemStyle = a[ComboTextStyles.ComboEditBox];
				}
				else
				{
					// Without toolbar borders the item joins its neighbours: both neighbours give
					// ItemCenter, a left one only gives ItemRight, a right one only gives
					// ItemLeft, and none gives Item.
					bool hasLeft, hasRight;
					GetNeighbourFlags(out hasLeft, out hasRight);
					if (hasLeft)
					{
						if (hasRight)
						{
							itemStyle = a[ToolBarStyles.ItemCenter];
						}
						else
						{
							itemStyle = a[ToolBarStyles.ItemRight];
						}
					}
					else if (hasRight)
					{
						itemStyle = a[ToolBarStyles.ItemLeft];
					}
					else
					{
						itemStyle = a[ToolBarStyles.Item];
					}
				}

				itemStyle = GetNormalStyle(itemStyle);
			}
			else if (IsInCustomizableArea)
			{
				// In customizable areas the text box is highlighted. The QAT hides the image and
				// label and turns the label into the tooltip. The top toolbar takes the inner
				// button text colour with visual styles and inset, and a styled config toolbar
				// only turns on visual styles.
				textBoxElement.IsHighlighted = true;
				if (IsInQat)
				{
					imageElement.Visible = false;
					label.Visible = false;
					if (ToolTipFromLabel || ToolTip.Length == 0)
					{
						ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
						ToolTipFromLabel = true;
					}
				}
				else if (IsTopToolBarVisible)
				{
					label.Style.ForeBrush = a[RibbonStyles.ButtonInner].ForeBrush;
					label.UseVisualStyles = true;
					label.InsetEnabled = true;
				}
				else if (IsConfigToolBarStyled)
				{
					label.UseVisualStyles = true;
				}

				itemStyle = GetHotStyle(a[ComboTextStyles.ComboEditBoxOuter]);
			}

			if (itemStyle != null)
			{
				// A 3-unit left padding separates a visible image or label from the box; with
				// neither visible the padding is zero. The disabled sub-style gets the same
				// padding.
				if (imageElement.Visible || label.Visible)
				{
					itemStyle.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 0, 0);
				}
				else
				{
					itemStyle.Padding = DpiHelper.ToDeviceThickness(0);
				}

				itemStyle.Disabled.Padding = itemStyle.Padding;
				Style = itemStyle;
			}
		}

		Style textStyle = textBoxElement.Style;
		// The alignment is written into the normal, hot and disabled text styles so it holds in
		// every state. The remaining value, Left, maps to Near.
		if (textAlignment == HorizontalAlignment.Center)
		{
			textStyle.HorizontalAlignment = Alignment.Center;
			textStyle.Hot.HorizontalAlignment = Alignment.Center;
			textStyle.Disabled.HorizontalAlignment = Alignment.Center;
		}
		else if (textAlignment == HorizontalAlignment.Right)
		{
			textStyle.HorizontalAlignment = Alignment.Far;
			textStyle.Hot.HorizontalAlignment = Alignment.Far;
			textStyle.Disabled.HorizontalAlignment = Alignment.Far;
		}
		else
		{
			textStyle.HorizontalAlignment = Alignment.Near;
			textStyle.Hot.HorizontalAlignment = Alignment.Near;
			textStyle.Disabled.HorizontalAlignment = Alignment.Near;
		}

		// Selects the current theme images without asking for a repaint.
		OnEnabledChanged(false);
	}

	/// <summary>
	/// Switches the text panel, text and button images between the active and normal sets. The
	/// active set applies while the panel is hot, the popup is open or the text box has focus. Each
	/// branch compares the panel image first, so the styles are rewritten, and a repaint requested,
	/// only when the look changes. Nothing happens unless a host and all three styles exist.
	/// </summary>
	private void UpdateThemeImages(bool repaint)
	{
		Style panelStyle = textPanel.Style;
		Style textStyle = textBoxElement.Style;
		Style buttonStyle = CheckButton.Style;
		RibbonHost host = Element2.Renderer;
		if (host != null && panelStyle != null && textStyle != null && buttonStyle != null)
		{
			RibbonThemeSet theme = host.ThemeSet;
			bool changed = false;
			if (comboPanel.IsHot || IsPopupOpen || HasTextFocus)
			{
				if (HasSeparatorChild || IsInQat)
				{
					if (panelStyle.BackImage != theme.TextAreaOuterActive)
					{
						panelStyle.BackImage = theme.TextAreaOuterActive;
						textStyle.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextAreaHot);
						buttonStyle.BackImage = theme.ComboBoxArrowEditorHot;
						changed = true;
					}
				}
				else if (panelStyle.BackImage != theme.StyleSpacing)
				{
					panelStyle.BackImage = theme.StyleSpacing;
					textStyle.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextAreaHot);
					buttonStyle.BackImage = theme.ComboBoxDropDownEditorHot;
					changed = true;
				}
			}
			else if (HasSeparatorChild || IsInQat)
			{
				if (panelStyle.BackImage != theme.TextAreaOuterNormal)
				{
					panelStyle.BackImage = theme.TextAreaOuterNormal;
					textStyle.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextArea);
					buttonStyle.BackImage = theme.ComboBoxArrow;
					changed = true;
				}
			}
			else if (panelStyle.BackImage != theme.TextAreaNormal)
			{
				panelStyle.BackImage = theme.TextAreaNormal;
				textStyle.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextArea);
				buttonStyle.BackImage = theme.ComboBoxDropDown;
				changed = true;
			}

			if (changed && repaint)
			{
				Invalidate();
			}
		}
	}

	internal override Rectangle GetFullBounds(XView a)
	{
		if (!label.Visible)
		{
			return Rectangle.Empty;
		}

		return a.GetBounds(label);
	}

	internal override Rectangle GetContentBounds(XView a)
	{
		return a.GetBounds(textBoxElement);
	}

	internal override Element GetOwnerElement()
	{
		return arrowElement;
	}

	internal override void OnDetached()
	{
		if (IsEnabled)
		{
			// Focuses the text box and selects all of it. SelectAllOnMouseUp is cleared so a
			// pending mouse-up does not select everything again.
			if (!EditBox.Focused)
			{
				EditBox.Focus();
			}

			SelectAllOnMouseUp = false;
			EditBox.SelectAll();
		}
	}

	protected override void OnStateChanged(Element.ElementFlags a)
	{
		base.OnStateChanged(a);
		// Calls UpdateHotState only when the Hot flag in a differs from the current IsHot, so
		// changes to other flags skip it.
		if (IsHot ^ ((a & Element.ElementFlags.Hot) == Element.ElementFlags.Hot))
		{
			UpdateHotState();
		}
	}

	public override bool IsInputKey(Keys a)
	{
		// Arrow, Home, End and Delete keys count as input keys only while editing is allowed, so
		// they reach EditBox_KeyDown. Return and Escape count only while the box has focus and
		// unsaved edits, so they reach the commit and cancel handling there.
		if (!IsEditLocked)
		{
			switch (a)
			{
				case Keys.Up:
				case Keys.Down:
				case Keys.Left:
				case Keys.Right:
				case Keys.Delete:
				case Keys.Home:
				case Keys.End:
					return true;
			}
		}

		if (HasTextFocus && state.IsDirty)
		{
			if (a == Keys.Return || a == Keys.Escape)
			{
				return true;
			}
		}

		return base.IsInputKey(a);
	}

	internal override void ShowPopup()
	{
		// The active segment is committed before the popup opens, so the state holds the typed
		// value.
		LeaveSegment(true);
		RootPanel.BodyPanel.b(true);
		base.ShowPopup();
	}

	internal override void HideTooltips()
	{
		base.HideTooltips();
		RootPanel.BodyPanel.Focus();
		OnEnabledChanged(true);
	}

	internal override void OnPopupClosed()
	{
		base.OnPopupClosed();
		// Returns focus to the text box with all text selected, and refreshes the box images with
		// a repaint.
		textBoxElement.FocusAndSelectAll();
		OnEnabledChanged(true);
	}

	internal override void OnAttached()
	{
		// SuppressEditorUpdate is set while parsing so UpdateText does not attach and refresh the popup during
		// setup; its old value is restored afterwards.
		bool oldValue = SuppressEditorUpdate;
		SuppressEditorUpdate = true;
		ParseFormat();
		SuppressEditorUpdate = oldValue;
	}

	/// <summary>
	/// Closes the drop-down and keeps the pending value. The segment is committed, InvokeClicked
	/// runs, and a dirty state is written to the picker before focus moves away.
	/// </summary>
	internal void DeactivateDropDown()
	{
		IsPopupOpen = false;
		LeaveSegment(true);
		InvokeClicked();
		if (state.IsDirty)
		{
			CommitValue();
		}

		MoveFocusAway(EditBox);
	}

	/// <summary>
	/// Closes the drop-down and discards pending edits. The segment is left uncommitted, and a
	/// dirty state is reloaded by CancelEdit. InvokeClicked runs after focus moves, the reverse of
	/// the order in DeactivateDropDown.
	/// </summary>
	internal void FinishEdit()
	{
		IsPopupOpen = false;
		LeaveSegment(false);
		if (state.IsDirty)
		{
			CancelEdit();
		}

		MoveFocusAway(EditBox);
		InvokeClicked();
	}

	/// <summary>
	/// Commits the active segment into state. If edits are then pending, it reloads state from the
	/// committed date and empty flag and returns true; otherwise it returns false.
	/// </summary>
	internal bool CommitPendingDate()
	{
		bool committed = false;
		LeaveSegment(true);
		if (state.IsDirty)
		{
			LoadState();
			committed = true;
		}

		return committed;
	}

	private DropDownRootPanel RootPanel
	{
		get
		{
			return (DropDownRootPanel)Elements;
		}
	}

	private RibbonDatePicker Picker
	{
		get
		{
			return (RibbonDatePicker)Element2;
		}
	}

	/// <summary>
	/// Fills an empty, unlocked state with today's date and marks it dirty, returning true only
	/// when it did so. The increment and decrement methods use the result, so the first arrow press
	/// on an empty box only shows today's date and does not also step it.
	/// </summary>
	private bool EnsureDate()
	{
		bool created = false;
		if (state.IsDateEmpty && !IsEditLocked)
		{
			state.SetDate(DateTime.Now);
			state.IsDateEmpty = false;
			state.IsDirty = true;
			created = true;
		}

		return created;
	}

	private void LoadState()
	{
		// Loading clears IsDirty, so any pending edit is discarded.
		state.Load(date, IsDefaultSize);
		UpdateText();
	}

	/// <summary>
	/// Rebuilds the text from the segments, each of which records its Start and Length while
	/// writing, then selects the active segment's range or nothing. An empty state leaves the
	/// active segment and shows empty text. The picker is attached and the popup refreshed only
	/// when the text changed and SuppressEditorUpdate is off.
	/// </summary>
	private void UpdateText()
	{
		string text;
		if (state.IsDateEmpty)
		{
			LeaveSegment(false);
			text = string.Empty;
		}
		else
		{
			StringBuilder builder = new StringBuilder();
			for (int i = 0; i < segments.Count; i++)
			{
				segments[i].Write(builder);
			}

			text = builder.ToString();
		}

		if (Text != text)
		{
			// InternalTextChange marks this text change as internal so EditBox_TextChanged does not reparse it.
			bool oldValue = InternalTextChange;
			InternalTextChange = true;
			EditBox.Text = text;
			InternalTextChange = oldValue;
			if (!SuppressEditorUpdate)
			{
				Picker.AttachElement(this);
				RefreshPopup();
			}
		}

		// Example: with a two-digit day, a one-character separator and the month active, the
		// selection starts at 3 and is 2 characters long for a two-digit month.
		if (currentSegment != null)
		{
			EditBox.Select(currentSegment.Start, currentSegment.Length);
			return;
		}

		EditBox.Select(0, 0);
	}

	/// <summary>
	/// Steps the active segment up, selecting the first editable segment when none is active. When
	/// EnsureDate has just created today's date, no step is made and false is returned. The text is
	/// rebuilt either way.
	/// </summary>
	private bool IncrementSegment()
	{
		bool changed = false;
		if (!IsEditLocked)
		{
			bool created = EnsureDate();
			if (currentSegment == null)
			{
				SelectFirstSegment();
			}

			if (!created && currentSegment != null)
			{
				currentSegment.Increment();
				changed = true;
			}

			UpdateText();
		}

		return changed;
	}

	/// <summary>
	/// Same flow as IncrementSegment, stepping down.
	/// </summary>
	private bool DecrementSegment()
	{
		bool changed = false;
		if (!IsEditLocked)
		{
			bool created = EnsureDate();
			if (currentSegment == null)
			{
				SelectFirstSegment();
			}

			if (!created && currentSegment != null)
			{
				currentSegment.Decrement();
				changed = true;
			}

			UpdateText();
		}

		return changed;
	}

	/// <summary>
	/// Exits the active segment, writing its typed value into state only when commit is true, and
	/// clears currentSegment. currentIndex keeps its old value.
	/// </summary>
	private void LeaveSegment(bool commit)
	{
		if (currentSegment != null)
		{
			currentSegment.Exit(commit);
			currentSegment = null;
		}
	}

	/// <summary>
	/// Enters the first editable segment. With no editable segment, currentSegment and currentIndex
	/// end as null and -1.
	/// </summary>
	private void SelectFirstSegment()
	{
		for (int i = 0; i < segments.Count; i++)
		{
			currentSegment = segments[i];
			if (currentSegment.IsEditable)
			{
				currentIndex = i;
				currentSegment.Enter();
				return;
			}
		}

		currentIndex = -1;
		currentSegment = null;
	}

	private void SelectLastSegment()
	{
		for (int i = segments.Count - 1; i >= 0; i--)
		{
			currentSegment = segments[i];
			if (currentSegment.IsEditable)
			{
				currentIndex = i;
				currentSegment.Enter();
				return;
			}
		}

		currentIndex = -1;
		currentSegment = null;
	}

	/// <summary>
	/// Moves to the next editable segment after currentIndex, committing the current one first.
	/// Past the last one, wrap returns to the first editable segment. Without wrap, the last
	/// editable segment is entered again, so typing that completes the final segment keeps it
	/// selected.
	/// </summary>
	private void SelectNextSegment(bool wrap)
	{
		if (currentSegment == null)
		{
			SelectFirstSegment();
			return;
		}

		for (int i = currentIndex + 1; i < segments.Count; i++)
		{
			if (segments[i].IsEditable)
			{
				LeaveSegment(true);
				currentSegment = segments[i];
				currentIndex = i;
				currentSegment.Enter();
				return;
			}
		}

		LeaveSegment(true);
		if (wrap)
		{
			SelectFirstSegment();
			return;
		}

		SelectLastSegment();
	}

	/// <summary>
	/// Mirrors SelectNextSegment. Without wrap, moving before the first editable segment enters the
	/// first one again.
	/// </summary>
	private void SelectPreviousSegment(bool wrap)
	{
		if (currentSegment == null)
		{
			SelectLastSegment();
			return;
		}

		for (int i = currentIndex - 1; i >= 0; i--)
		{
			if (segments[i].IsEditable)
			{
				LeaveSegment(true);
				currentSegment = segments[i];
				currentIndex = i;
				currentSegment.Enter();
				return;
			}
		}

		LeaveSegment(true);
		if (wrap)
		{
			SelectLastSegment();
			return;
		}

		SelectFirstSegment();
	}

	/// <summary>
	/// Picks the first editable segment whose end, summed from segment lengths, is at or past
	/// position, so a caret just after a field still selects that field. Example with a two-digit
	/// day, a separator and a two-digit month: position 2 gives the day (end 2); position 3 passes
	/// the separator (end 3, not editable) and gives the month (end 5). Clicking the active segment
	/// keeps it without entering it again. The text is rebuilt in every case.
	/// </summary>
	private void SelectSegmentAt(int position)
	{
		int end = 0;
		for (int i = 0; i < segments.Count; i++)
		{
			DateSegment segment = segments[i];
			end += segment.Length;
			if (position <= end && segment.IsEditable)
			{
				if (segment == currentSegment)
				{
					break;
				}

				LeaveSegment(true);
				currentSegment = segment;
				currentIndex = i;
				currentSegment.Enter();
				break;
			}
		}

		UpdateText();
	}

	private void RefreshPopup()
	{
		// Only an open popup is refreshed and restyled.
		if (IsPopupOpen)
		{
			RootPanel.BodyPanel.b(true);
			Popup.ApplyStyle();
		}
	}

	/// <summary>
	/// Writes a dirty state back. The committed date and empty flag change only when the empty flag
	/// differs or, for a non-empty value, the date differs. IsDirty is cleared and the text rebuilt
	/// in either case, and the picker is notified only when something changed.
	/// </summary>
	private void CommitValue()
	{
		bool isEmpty = state.IsDateEmpty;
		DateTime value = state.ToDateTime();
		bool changed = false;
		// Example: an edit that returns to the committed date changes nothing and does not notify
		// the picker. Clearing the box sets IsDefaultSize to true and stores the placeholder from
		// ToDateTime as the date.
		if (IsDefaultSize != isEmpty || !isEmpty && date != value)
		{
			IsDefaultSize = isEmpty;
			date = value;
			changed = true;
		}

		state.IsDirty = false;
		UpdateText();
		if (changed)
		{
			Picker.SetValueInternal(IsDefaultSize, date);
			Picker.ContainerRef();
		}
	}

	private void CancelEdit()
	{
		// Reloads state from the committed values, dropping pending edits, then raises the
		// picker's ChangeCanceled.
		LoadState();
		Picker.RaiseChangeCanceled();
	}

	/// <summary>
	/// Rebuilds the segment list from dateFormat, using a fresh clone of the current culture's
	/// formats; PrepareDateFormat is raised before dateFormat is read. An empty string or "d"
	/// selects the short date pattern, "D" the long one, "m" or "M" the month-day pattern, and "y"
	/// or "Y" the year-month pattern. Any other string is read as a custom pattern.
	/// </summary>
	private void ParseFormat()
	{
		state.SetCulture(CultureInfo.CurrentCulture);
		Picker.RaisePrepareDateFormat();
		string format = dateFormat;
		state.HasDaySegment = false;
		state.HasYearSegment = false;
		if (format.Length == 0 || format == "d")
		{
			format = state.DateTimeFormat.ShortDatePattern;
		}
		else if (format == "D")
		{
			format = state.DateTimeFormat.LongDatePattern;
		}
		else if (format == "m" || format == "M")
		{
			format = state.DateTimeFormat.MonthDayPattern;
		}
		else if (format == "y" || format == "Y")
		{
			format = state.DateTimeFormat.YearMonthPattern;
		}

		StringBuilder pattern = new StringBuilder(format);
		StringBuilder literal = new StringBuilder(30);
		segments.Clear();
		int remaining = pattern.Length;
		while (remaining > 0)
		{
			// A leading % before a date letter is dropped, so the letter is read as a one-letter
			// specifier; for example, "%d" becomes a day segment.
			if (pattern[0] == '%' && remaining > 1)
			{
				char next = pattern[1];
				if (next == 'd' || next == 'D' || next == 'm' || next == 'M' || next == 'y' || next == 'Y')
				{
					pattern.Remove(0, 1);
					remaining--;
				}
			}

			int count = 1;
			DateSegment segment;
			switch (pattern[0])
			{
				// A run of d: one or two letters give a numeric day, padded for two; three or more
				// give a day name, abbreviated for exactly three.
				case 'd':
					while (count < remaining && pattern[count] == 'd')
					{
						count++;
					}

					if (count < 3)
					{
						segment = new DaySegment(count == 2);
					}
					else
					{
						segment = new DayNameSegment(count == 3);
					}

					break;
				// A run of M is capped at four. One or two letters give a numeric month, padded
				// for two; three give an abbreviated name and four a full name. A fifth M starts a
				// new segment.
				case 'M':
					while (count < remaining && count < 4 && pattern[count] == 'M')
					{
						count++;
					}

					if (count < 3)
					{
						segment = new MonthSegment(true, count > 1, false);
					}
					else
					{
						segment = new MonthSegment(false, false, count == 3);
					}

					// Only segments parsed before this month are scanned, so the flags record a
					// day or year that comes before the month in the pattern. Both flags were
					// reset at the start of parsing.
					for (int i = 0; i < segments.Count; i++)
					{
						if (segments[i] is DaySegment)
						{
							state.HasDaySegment = true;
						}

						if (segments[i] is YearSegment)
						{
							state.HasYearSegment = true;
						}
					}

					break;
				// A run of y is capped at four, and three is treated as two. One letter gives an
				// unpadded two-digit year, two or three give a padded two-digit year, and four
				// give a four-digit year.
				case 'y':
					while (count < remaining && count < 4 && pattern[count] == 'y')
					{
						count++;
					}

					if (count == 3)
					{
						count = 2;
					}

					if (count < 4)
					{
						segment = new YearSegment(false, count > 1);
					}
					else
					{
						segment = new YearSegment(true, false);
					}

					break;
				// "/" becomes a segment that writes the culture's date separator at display time.
				case '/':
					segment = new DateSeparatorSegment();
					break;
				// Any other text up to the next d, M, y, / or % becomes one literal. A backslash
				// takes the next character as it is, and text between double or single quotes is
				// copied without the quotes; an unclosed quote runs to the end. Example: "d 'de'
				// MMMM" yields a day, the literal " de " and a month name.
				default:
					literal.Length = 0;
					count = 0;
					while (count < remaining)
					{
						char c = pattern[count];
						if (count > 0 && (c == 'd' || c == 'M' || c == 'y' || c == '/' || c == '%'))
						{
							break;
						}

						count++;
						if (c == '\\' && count < remaining)
						{
							literal.Append(pattern[count]);
							count++;
						}
						else if (c == '"')
						{
							while (count < remaining && pattern[count] != '"')
							{
								literal.Append(pattern[count]);
								count++;
							}

							if (count < remaining)
							{
								count++;
							}
						}
						else if (c == '\'')
						{
							while (count < remaining && pattern[count] != '\'')
							{
								literal.Append(pattern[count]);
								count++;
							}

							if (count < remaining)
							{
								count++;
							}
						}
						else
						{
							literal.Append(c);
						}
					}

					segment = new LiteralSegment(literal.ToString());
					break;
			}

			// Advances past the consumed characters; count is at least 1 here in every case.
			segment.State = state;
			segments.Add(segment);
			pattern.Remove(0, count);
			remaining -= count;
		}

		currentIndex = -1;
		currentSegment = null;
		UpdateText();
	}

	/// <summary>
	/// Handles text that reaches the box other than through segment editing, such as a paste or a
	/// Text assignment. Without focus, the text goes straight to the picker as a value or as null.
	/// With focus, empty text clears the pending state and parsable text replaces it, both marked
	/// dirty.
	/// </summary>
	private void EditBox_TextChanged(object sender, EventArgs e)
	{
		if (!InternalTextChange)
		{
			DateTime parsed;
			string text = EditBox.Text;
			if (text.Length == 0)
			{
				if (!HasTextFocus)
				{
					Picker.ValueIsNull = true;
					return;
				}

				LeaveSegment(false);
				state.IsDateEmpty = true;
				state.IsDirty = true;
				if (!SuppressEditorUpdate)
				{
					Picker.AttachElement(this);
					RefreshPopup();
				}
			}
			else
			{
				// Parsing uses the cloned culture formats with NoCurrentDateDefault. On success
				// the whole text is selected and no segment is active.
				if (DateTime.TryParse(text, DateFormatInfo, DateTimeStyles.NoCurrentDateDefault, out parsed))
				{
					if (!HasTextFocus)
					{
						Picker.Value = parsed;
						return;
					}

					LeaveSegment(false);
					state.Load(parsed, false);
					state.IsDirty = true;
					if (!SuppressEditorUpdate)
					{
						Picker.AttachElement(this);
						RefreshPopup();
					}

					EditBox.SelectAll();
					return;
				}

				// Text that does not parse is replaced by the current segment text.
				UpdateText();
			}
		}
	}

	private void EditBox_KeyDown(object sender, KeyEventArgs e)
	{
		// Handlers of the picker's KeyDown event run first and can stop the handling below by
		// setting Handled.
		Picker.RaiseKeyDown(e);
		if (e.Handled)
		{
			return;
		}

		switch (e.KeyData)
		{
			// Return commits the segment and, when dirty, the value, then moves focus away. Escape
			// leaves the segment and reloads a dirty state instead.
			case Keys.Return:
				LeaveSegment(true);
				InvokeClicked();
				if (state.IsDirty)
				{
					CommitValue();
				}

				MoveFocusAway(EditBox);
				e.Handled = true;
				break;
			case Keys.Escape:
				LeaveSegment(false);
				if (state.IsDirty)
				{
					CancelEdit();
				}

				MoveFocusAway(EditBox);
				InvokeClicked();
				e.Handled = true;
				break;
			case Keys.Up:
				IncrementSegment();
				e.Handled = true;
				break;
			case Keys.Down:
				DecrementSegment();
				e.Handled = true;
				break;
			// Left and Right move between editable segments with wrapping, committing the segment
			// being left.
			case Keys.Left:
				if (!IsEditLocked)
				{
					SelectPreviousSegment(true);
					UpdateText();
					e.Handled = true;
				}

				break;
			case Keys.Right:
				if (!IsEditLocked)
				{
					SelectNextSegment(true);
					UpdateText();
					e.Handled = true;
				}

				break;
			// Home and End commit the segment, create today's date when the box is empty, and
			// select the first or last editable segment.
			case Keys.Home:
				if (!IsEditLocked)
				{
					LeaveSegment(true);
					EnsureDate();
					SelectFirstSegment();
					UpdateText();
					e.Handled = true;
				}

				break;
			case Keys.End:
				if (!IsEditLocked)
				{
					LeaveSegment(true);
					EnsureDate();
					SelectLastSegment();
					UpdateText();
					e.Handled = true;
				}

				break;
			// Delete clears the date only when the whole text is selected from position 0. It is
			// marked handled in every case, so the TextBox never deletes characters itself.
			case Keys.Delete:
				if (!IsEditLocked && EditBox.SelectionStart == 0)
				{
					int length = EditBox.Text.Length;
					if (length > 0 && EditBox.SelectionLength == length)
					{
						LeaveSegment(false);
						state.IsDateEmpty = true;
						state.IsDirty = true;
						UpdateText();
					}
				}

				e.Handled = true;
				break;
			// Ctrl+A commits the segment and selects the whole text, leaving no segment active.
			case Keys.A | Keys.Control:
				LeaveSegment(true);
				EditBox.SelectAll();
				e.Handled = true;
				break;
			// F4 and Alt+Down perform a click on CheckButton.
			case Keys.F4:
			case Keys.Down | Keys.Alt:
				CheckButton.PerformClick();
				e.Handled = true;
				break;
		}
	}

	private void EditBox_KeyPress(object sender, KeyPressEventArgs e)
	{
		Picker.RaiseKeyPress(e);
		if (e.Handled)
		{
			return;
		}

		int keyChar = e.KeyChar;
		// Characters 1, 13 and 27 (Ctrl+A, Enter and Escape) are swallowed, since KeyDown acts on
		// those keys. Ctrl+C (3) passes through to the TextBox.
		if (keyChar == 1 || keyChar == 13 || keyChar == 27)
		{
			e.Handled = true;
			return;
		}

		if (keyChar != 3 && !IsEditLocked)
		{
			// On an empty box, control characters such as Backspace are ignored. Any other
			// character first creates today's date and selects the first segment.
			if (!state.IsDateEmpty || !char.IsControl(e.KeyChar))
			{
				EnsureDate();
				if (currentSegment == null)
				{
					SelectFirstSegment();
				}

				if (currentSegment != null)
				{
					// KeyPressResult.b keeps the segment active, and c moves to the next editable
					// segment without wrapping. Any other result leaves the character unhandled
					// unless the rules below apply.
					KeyPressResult result = currentSegment.HandleKeyPress(e);
					if (result == KeyPressResult.b)
					{
						state.IsDirty = true;
						e.Handled = true;
					}
					else if (result == KeyPressResult.c)
					{
						state.IsDirty = true;
						SelectNextSegment(false);
						e.Handled = true;
					}
					else
					{
						if (char.IsControl(e.KeyChar))
						{
							if (keyChar == 8)
							{
								e.Handled = true;
							}

							return;
						}

						// A character the segment rejects can instead move editing on. If the
						// following segment, such as a separator, accepts it, the next editable
						// segment is selected. Example: typing "/" after "1" in the day moves to
						// the month.
						if (currentIndex + 1 < segments.Count && segments[currentIndex + 1].AcceptsChar(e.KeyChar))
						{
							SelectNextSegment(false);
							e.Handled = true;
						}
					}
				}

				UpdateText();
			}
		}
	}

	private void EditBox_KeyUp(object sender, KeyEventArgs e)
	{
		Picker.RaiseKeyUp(e);
	}

	private void EditBox_GotFocus(object sender, EventArgs e)
	{
		// InGotFocus guards against re-entry and makes EditBox_LostFocus return early while this
		// runs. Focus is ignored while a popup is requested, while the box has no parent, or while
		// the popup chain is visited.
		if (InGotFocus || IsPopupRequested || EditBox.Parent == null)
		{
			return;
		}

		if (Popup != null && Popup.ChainVisited)
		{
			return;
		}

		InGotFocus = true;
		HasTextFocus = true;
		OnEnabledChanged(true);
		Picker.RaiseGotFocus();
		// SelectAllOnMouseUp marks a focus gained by a mouse click inside the box, so MouseUp selects all instead
		// of a segment.
		if (IsFocusPending || IsPopupOpen)
		{
			SelectAllOnMouseUp = false;
		}
		else if (!DpiHelper.IsMouseDownInside(EditBox))
		{
			EditBox.SelectAll();
		}
		else
		{
			SelectAllOnMouseUp = true;
		}

		InGotFocus = false;
	}

	private void EditBox_LostFocus(object sender, EventArgs e)
	{
		if (InGotFocus)
		{
			return;
		}

		// While focus moves into the popup, only the focus flag and look are cleared and LostFocus
		// is raised, and the edit stays pending. Otherwise the segment and any dirty value are
		// committed and the selection is cleared before the focused look is dropped.
		if (IsPopupRequested || Popup != null && Popup.ChainVisited)
		{
			if (HasTextFocus)
			{
				HasTextFocus = false;
				OnEnabledChanged(false);
				Picker.RaiseLostFocus();
			}

			return;
		}

		LeaveSegment(true);
		if (state.IsDirty)
		{
			CommitValue();
		}

		EditBox.Select(0, 0);
		if (HasTextFocus)
		{
			HasTextFocus = false;
			OnEnabledChanged(true);
			Picker.RaiseLostFocus();
		}
	}

	private void EditBox_MouseDown(object sender, MouseEventArgs e)
	{
		// A left-button press sets IsLargeLayout so EditBox_MouseUp handles the release. A double
		// click commits the segment, creates today's date if the box is empty, selects everything
		// and sets IsCompactLayout so the release keeps the full selection. A single click selects
		// the segment at the current SelectionStart.
		IsCompactLayout = false;
		if (e.Button == MouseButtons.Left)
		{
			IsLargeLayout = true;
			if (!SelectAllOnMouseUp)
			{
				if (e.Clicks > 1)
				{
					LeaveSegment(true);
					if (EnsureDate())
					{
						UpdateText();
					}

					EditBox.SelectAll();
					IsCompactLayout = true;
					return;
				}

				if (!state.IsDateEmpty)
				{
					SelectSegmentAt(EditBox.SelectionStart);
				}
			}
		}
	}

	private void EditBox_MouseUp(object sender, MouseEventArgs e)
	{
		// On release, the full selection is restored after a focusing click or a double click.
		// Otherwise UpdateText selects the active segment's range again over whatever the TextBox
		// selected. SelectAllOnMouseUp is cleared in every case.
		if (IsLargeLayout && e.Button == MouseButtons.Left)
		{
			IsLargeLayout = false;
			if (SelectAllOnMouseUp || IsCompactLayout)
			{
				EditBox.SelectAll();
				IsCompactLayout = false;
			}
			else if (!state.IsDateEmpty)
			{
				UpdateText();
			}
		}

		SelectAllOnMouseUp = false;
	}

	private void EditBox_ParentChanged(object sender, EventArgs e)
	{
		// When the TextBox moves to another parent, its tooltip registration is moved to the
		// current host view, clearing the one on the previous view first.
		if (ToolTip.Length != 0)
		{
			if (tooltipView != null)
			{
				if (tooltipView.ShowToolTips)
				{
					tooltipView.EffectiveTooltip.SetToolTipInt(EditBox, null);
				}

				tooltipView = null;
			}

			XView view = HostControl as XView;
			if (view != null && view.ShowToolTips)
			{
				view.EffectiveTooltip.SetToolTipInt(EditBox, ToolTip);
				tooltipView = view;
			}
		}
	}

	/// <summary>
	/// Holds the pending date as separate Year, Month and Day fields that segments change directly,
	/// plus Date, the last value normalized by SetDate. The fields can describe an invalid date
	/// until a segment commits. HasDaySegment and HasYearSegment come from ParseFormat and decide
	/// how day and month entry search other months and years.
	/// </summary>
	private class DatePickerState
	{
		private TextInfo textInfo;
		private DateTimeFormatInfo dateTimeFormat;
		internal DateTime Date;
		internal int Year;
		internal int Month;
		internal int Day;
		internal DayOfWeek DayOfWeek;
		internal bool HasDaySegment;
		internal bool HasYearSegment;
		internal bool IsDateEmpty;
		internal bool IsDirty;

		internal DatePickerState()
		{
			SetCulture(CultureInfo.CurrentCulture);
			Load(DpiHelper.GetMinCalendarDate(), true);
		}

		internal TextInfo TextInfo
		{
			get
			{
				return textInfo;
			}
		}

		internal DateTimeFormatInfo DateTimeFormat
		{
			get
			{
				return dateTimeFormat;
			}
		}

		internal Calendar Calendar
		{
			get
			{
				return dateTimeFormat.Calendar;
			}
		}

		/// <summary>
		/// The formats are cloned, so this state works on its own copy. The text info drives
		/// case-insensitive matching.
		/// </summary>
		internal void SetCulture(CultureInfo a)
		{
			textInfo = a.TextInfo;
			dateTimeFormat = (DateTimeFormatInfo)a.DateTimeFormat.Clone();
		}

		internal void Load(DateTime a, bool b)
		{
			this.SetDate(a);
			this.IsDateEmpty = b;
			this.IsDirty = false;
		}

		/// <summary>
		/// Refreshes every component and the day of week from the culture's calendar, so they
		/// describe a valid date again.
		/// </summary>
		internal void SetDate(DateTime a)
		{
			Date = a;
			Calendar calendar = this.Calendar;
			Year = calendar.GetYear(a);
			Month = calendar.GetMonth(a);
			Day = calendar.GetDayOfMonth(a);
			DayOfWeek = calendar.GetDayOfWeek(a);
		}

		/// <summary>
		/// Builds midnight of the component date on the calendar. An invalid combination, such as
		/// day 31 in a 30-day month, makes the calendar throw ArgumentOutOfRangeException. An empty
		/// state returns the minimum calendar date as a placeholder.
		/// </summary>
		internal DateTime ToDateTime()
		{
			if (!IsDateEmpty)
			{
				return Calendar.ToDateTime(Year, Month, Day, 0, 0, 0, 0, 0);
			}
			else
			{
				return DpiHelper.GetMinCalendarDate();
			}
		}

		/// <summary>
		/// Compares two characters after upper-casing them with the culture's rules.
		/// </summary>
		internal bool CharsEqualIgnoreCase(char a, char b)
		{
			return a == b || textInfo.ToUpper(a) == textInfo.ToUpper(b);
		}
	}

	/// <summary>
	/// Base for one piece of the displayed text. Write appends the piece and records Start and
	/// Length. Editable subclasses keep their own typed value while IsTyped is set and push it into
	/// State on Commit; other segments only supply text and AcceptsChar.
	/// </summary>
	private abstract class DateSegment
	{
		internal DatePickerState State;
		internal int Start;
		internal int Length;

		/// <summary>
		/// Each flag property reads or writes one bit of this vector through the mask constants
		/// below.
		/// </summary>
		private BitVector32 flags;

		private const int FlagEditable = 0x00000001;
		private const int FlagTyped = 0x00000002;
		private const int FlagEdited = 0x00000004;
		private const int FlagPending = 0x00000008;
		private const int FlagAbbreviated = 0x00000010;
		private const int FlagPadded = 0x00000020;
		private const int FlagNumeric = 0x00000040;
		private const int FlagLetterEntry = 0x00000080;
		private const int FlagFourDigit = 0x00000100;

		internal abstract void Write(StringBuilder a);

		internal bool IsEditable
		{
			get
			{
				return flags[FlagEditable];
			}
			set
			{
				flags[FlagEditable] = value;
			}
		}

		internal bool IsTyped
		{
			get
			{
				return flags[FlagTyped];
			}
			set
			{
				flags[FlagTyped] = value;
			}
		}

		internal bool IsEdited
		{
			get
			{
				return flags[FlagEdited];
			}
			set
			{
				flags[FlagEdited] = value;
			}
		}

		internal bool IsPendingEntry
		{
			get
			{
				return flags[FlagPending];
			}
			set
			{
				flags[FlagPending] = value;
			}
		}

		internal bool IsAbbreviated
		{
			get
			{
				return flags[FlagAbbreviated];
			}
			set
			{
				flags[FlagAbbreviated] = value;
			}
		}

		internal bool IsPadded
		{
			get
			{
				return flags[FlagPadded];
			}
			set
			{
				flags[FlagPadded] = value;
			}
		}

		internal bool IsNumeric
		{
			get
			{
				return flags[FlagNumeric];
			}
			set
			{
				flags[FlagNumeric] = value;
			}
		}

		internal bool IsLetterEntry
		{
			get
			{
				return flags[FlagLetterEntry];
			}
			set
			{
				flags[FlagLetterEntry] = value;
			}
		}

		internal bool IsFourDigit
		{
			get
			{
				return flags[FlagFourDigit];
			}
			set
			{
				flags[FlagFourDigit] = value;
			}
		}

		/// <summary>
		/// Entering marks the segment as typed, so Write shows the segment's own value rather than
		/// State's, and clears any edit or pending entry.
		/// </summary>
		internal virtual void Enter()
		{
			IsTyped = true;
			IsEdited = false;
			IsPendingEntry = false;
		}

		/// <summary>
		/// Leaving commits only when a is true, then returns to showing State's value.
		/// </summary>
		internal virtual void Exit(bool a)
		{
			if (a)
			{
				Commit(true);
			}

			IsTyped = false;
			IsEdited = false;
			IsPendingEntry = false;
		}

		internal void Reset()
		{
			IsTyped = false;
			IsEdited = false;
			IsPendingEntry = false;
		}

		/// <summary>
		/// Rebuilds a DateTime from State's components and stores it back through SetDate, which
		/// normalizes them. When the components are invalid, the previous State.Date is used
		/// instead. Example: month 4 with day 31 throws, so State falls back to its last valid
		/// date.
		/// </summary>
		internal virtual void Commit(bool a)
		{
			if (a)
			{
				IsEdited = false;
			}

			DateTime x;
			try
			{
				x = State.ToDateTime();
			}
			catch (ArgumentOutOfRangeException)
			{
				x = State.Date;
			}

			State.SetDate(x);
			IsPendingEntry = false;
		}

		internal virtual void Increment()
		{ }

		internal virtual void Decrement()
		{ }

		/// <summary>
		/// Default for segments that take no typed input. EditBox_KeyPress treats KeyPressResult.a
		/// as not consumed.
		/// </summary>
		internal virtual KeyPressResult HandleKeyPress(KeyPressEventArgs a)
		{
			return KeyPressResult.a;
		}

		internal virtual bool AcceptsChar(char a)
		{
			return false;
		}
	}

	// text literal
	private class LiteralSegment : DateSegment
	{
		private string text;

		internal LiteralSegment(string a)
		{
			text = a;
		}

		internal override void Write(StringBuilder a)
		{
			Start = a.Length;
			a.Append(text);
			Length = a.Length - Start;
		}

		/// <summary>
		/// Accepts a character equal, ignoring case, to the literal's first character, or, when the
		/// literal starts with whitespace, to its first non-whitespace character. Example: for " de
		/// ", both a space and "d" are accepted.
		/// </summary>
		internal override bool AcceptsChar(char a)
		{
			if (string.IsNullOrEmpty(text))
			{
				return false;
			}

			if (State.CharsEqualIgnoreCase(a, text[0]))
			{
				return true;
			}

			if (char.IsWhiteSpace(text, 0))
			{
				int i = 1;
				int count = text.Length;
				while (i < count && char.IsWhiteSpace(text, i))
				{
					i++;
				}

				if (i < count && State.CharsEqualIgnoreCase(a, text[i]))
				{
					return true;
				}
			}

			return false;
		}
	}

	/// <summary>
	/// Writes the culture's date separator and accepts its first character.
	/// </summary>
	private class DateSeparatorSegment : DateSegment
	{
		internal override void Write(StringBuilder a)
		{
			this.Start = a.Length;
			a.Append(State.DateTimeFormat.DateSeparator);
			this.Length = a.Length - this.Start;
		}

		internal override bool AcceptsChar(char a)
		{
			string separator = State.DateTimeFormat.DateSeparator;
			return !string.IsNullOrEmpty(separator) && State.CharsEqualIgnoreCase(a, separator[0]);
		}
	}

	/// <summary>
	/// Shows the name of State's day of week. It never sets IsEditable, so segment navigation
	/// passes over it.
	/// </summary>
	private class DayNameSegment : DateSegment
	{
		internal DayNameSegment(bool a)
		{
			this.IsAbbreviated = a;
		}

		internal override void Write(StringBuilder a)
		{
			this.Start = a.Length;
			a.Append(this.GetName());
			this.Length = a.Length - this.Start;
		}

		internal override bool AcceptsChar(char a)
		{
			string name = this.GetName();
			return !string.IsNullOrEmpty(name) && State.CharsEqualIgnoreCase(a, name[0]);
		}

		private string GetName()
		{
			if (!IsAbbreviated)
			{
				return State.DateTimeFormat.GetDayName(State.DayOfWeek);
			}
			else
			{
				return State.DateTimeFormat.GetAbbreviatedDayName(State.DayOfWeek);
			}
		}
	}

	/// <summary>
	/// Numeric day of the month. day holds the value being typed, and maxDays, set on Enter, is the
	/// largest day the typed value could still grow into; it decides when typing moves on.
	/// </summary>
	private class DaySegment : DateSegment
	{
		private int day;
		private int maxDays;

		internal DaySegment(bool a)
		{
			this.IsPadded = a;
			IsEditable = true;
		}

		internal override void Write(StringBuilder a)
		{
			this.Start = a.Length;
			if (!IsTyped)
			{
				this.day = State.Day;
			}

			// Padding is skipped while the day is being edited, so a typed 3 shows as "3" rather
			// than "03".
			if (!IsEdited && IsPadded && day < 10)
			{
				a.Append('0');
			}

			a.Append(this.day);
			this.Length = a.Length - this.Start;
		}

		/// <summary>
		/// maxDays is the largest month length found over up to four years starting at State.Year.
		/// Only State.Month is checked when HasDaySegment is false and every month when it is true;
		/// with HasYearSegment only the current year is checked. Example: with neither flag set and
		/// February, a span that includes a leap year gives maxDays 29.
		/// </summary>
		internal override void Enter()
		{
			base.Enter();

			this.day = State.Day;
			Calendar calendar = State.Calendar;
			maxDays = 1;
			int year = State.Year;
			while (year - State.Year < 4)
			{
				if (!State.HasDaySegment)
				{
					int n = calendar.GetDaysInMonth(year, State.Month);
					if (maxDays < n)
					{
						maxDays = n;
					}
				}
				else
				{
					int months = calendar.GetMonthsInYear(year);
					for (int monthNo = 1; monthNo <= months; monthNo++)
					{
						int n = calendar.GetDaysInMonth(year, monthNo);
						if (maxDays < n)
						{
							maxDays = n;
						}
					}
				}

				if (State.HasYearSegment)
				{
					break;
				}

				year++;
			}
		}

		/// <summary>
		/// Only an edited value is written. base.Commit may normalize it, so day is read back from
		/// State afterwards.
		/// </summary>
		internal override void Commit(bool a)
		{
			if (IsEdited)
			{
				State.Day = this.day;
				base.Commit(a);
				this.day = State.Day;
			}
		}

		/// <summary>
		/// Wraps past the month's last day back to 1, so 30 in a 30-day month becomes 1, then
		/// commits at once.
		/// </summary>
		internal override void Increment()
		{
			this.day++;
			if (this.day > State.Calendar.GetDaysInMonth(State.Year, State.Month))
			{
				this.day = 1;
			}

			IsEdited = true;
			State.IsDirty = true;
			this.Commit(true);
		}

		/// <summary>
		/// Wraps below 1 to the month's last day, and a value above the month's length also snaps
		/// to it.
		/// </summary>
		internal override void Decrement()
		{
			this.day--;
			int days = State.Calendar.GetDaysInMonth(State.Year, State.Month);
			if (this.day == 0 || this.day > days)
			{
				this.day = days;
			}

			IsEdited = true;
			State.IsDirty = true;
			this.Commit(true);
		}

		/// <summary>
		/// Digits build the day in place. Example in a 31-day month with maxDays 31: "3" gives 3
		/// and waits, since 30 does not exceed 31, then "1" gives 31 and returns c to move on. A
		/// first digit from 4 to 9 moves on at once. "0" sets a pending entry, so "05" yields 5 and
		/// moves on.
		/// </summary>
		internal override KeyPressResult HandleKeyPress(KeyPressEventArgs a)
		{
			if (a.KeyChar >= '0' && a.KeyChar <= '9')
			{
				int value = a.KeyChar - '0';
				int newDay = this.day * 10 + value;
				Calendar calendar = State.Calendar;
				int days = calendar.GetDaysInMonth(State.Year, State.Month);
				bool ok = false;

				if (this.IsEdited)
				{
					if (newDay <= days)
					{
						this.day = newDay;
						ok = true;
					}
					else
					{
						// When the combined number is too large for the current month, State is
						// changed to keep it. With HasDaySegment, the first month of the year long
						// enough for it is chosen; without a year segment, up to three later years
						// are also tried. Example: an edited 3 followed by "0" in a 28-day
						// February with HasDaySegment gives day 30 in the first month with at
						// least 30 days.
						int year = State.Year;

						if (State.HasDaySegment)
						{
							int months = calendar.GetMonthsInYear(year);
							for (int month = 1; month <= months; month++)
							{
								if (newDay <= calendar.GetDaysInMonth(year, month))
								{
									State.Month = month;
									this.day = newDay;
									ok = true;
									break;
								}
							}
						}

						if (!State.HasYearSegment)
						{
							while (!ok && year - State.Year < 3)
							{
								year++;
								if (!State.HasDaySegment)
								{
									if (newDay <= calendar.GetDaysInMonth(year, State.Month))
									{
										State.Year = year;
										this.day = newDay;
										ok = true;
									}
								}
								else
								{
									int months = calendar.GetMonthsInYear(year);
									for (int month = 1; month <= months; month++)
									{
										if (newDay <= calendar.GetDaysInMonth(year, month))
										{
											State.Month = month;
											State.Year = year;
											this.day = newDay;
											ok = true;
											break;
										}
									}
								}
							}
						}
					}
				}

				// Otherwise the digit starts a new value: 1 up to the month's length replaces the
				// day, 0 becomes a pending entry, and anything larger returns KeyPressResult.a.
				if (!ok)
				{
					if (value > 0 && value <= days)
					{
						this.day = value;
					}
					else if (value == 0)
					{
						this.IsPendingEntry = true;
						return KeyPressResult.b;
					}
					else
					{
						return KeyPressResult.a;
					}
				}

				this.IsEdited = true;
				if (IsPendingEntry || this.day * 10 > maxDays)
				{
					this.IsPendingEntry = false;
					return KeyPressResult.c;
				}
			}
			else if (a.KeyChar == 8 && this.IsEdited)
			{
				if (IsPendingEntry)
				{
					IsPendingEntry = false;
					this.IsEdited = false;
					return KeyPressResult.b;
				}

				if (this.day > 10)
				{
					this.day /= 10;
				}
				else
				{
					this.day = State.Day;
					this.IsEdited = false;
				}
			}
			else
			{
				return KeyPressResult.a;
			}

			return KeyPressResult.b;
		}
	}

	/// <summary>
	/// Month as a number or as a full or abbreviated name. month, day and year hold the typed month
	/// and the values captured on Enter, so Commit can restore the day when the new month allows
	/// it.
	/// </summary>
	private class MonthSegment : DateSegment
	{
		private string typedText;
		private string[] monthNames;
		private int month;
		private int day;
		private int year;

		internal MonthSegment(bool a, bool b, bool c)
		{
			IsNumeric = a;
			IsPadded = b;
			IsAbbreviated = c;
			IsEditable = true;
		}

		internal override void Write(StringBuilder a)
		{
			this.Start = a.Length;
			if (!this.IsTyped)
			{
				this.month = State.Month;
			}

			// Numeric months pad as DaySegment does; name months show the culture's name for the
			// current value.
			if (!IsEdited && IsNumeric && IsPadded && this.month < 10)
			{
				a.Append('0');
			}

			if (IsNumeric)
			{
				a.Append(this.month);
			}
			else
			{
				a.Append(IsAbbreviated ? State.DateTimeFormat.GetAbbreviatedMonthName(month) : State.DateTimeFormat.GetMonthName(month));
			}

			this.Length = a.Length - this.Start;
		}

		internal override void Enter()
		{
			base.Enter();

			this.month = State.Month;
			this.day = State.Day;
			this.year = State.Year;
			IsLetterEntry = false;

			// For name entry, the month names are upper-cased once here so typed letters, also
			// upper-cased, can be matched by prefix.
			if (!IsNumeric)
			{
				monthNames = IsAbbreviated ? State.DateTimeFormat.AbbreviatedMonthNames : State.DateTimeFormat.MonthNames;
				TextInfo ti = State.TextInfo;
				for (int i = 0; i < this.monthNames.Length; i++)
				{
					monthNames[i] = ti.ToUpper(monthNames[i]);
				}
			}
		}

		/// <summary>
		/// Writes the new month and the captured year into State, then adjusts the day. A day too
		/// large for the new month is clamped to the month's length, unless a day but no year comes
		/// before the month in the pattern and one of the next three years has a long enough month,
		/// in which case State.Year moves to that year. Example: day 31 stepped into a 28-day month
		/// becomes 28, and returns to 31 in the next 31-day month because the captured day fits
		/// again.
		/// </summary>
		internal override void Commit(bool a)
		{
			if (IsEdited)
			{
				State.Month = month;
				State.Year = year;
				int days = State.Calendar.GetDaysInMonth(State.Year, month);
				if (State.Day > days)
				{
					bool found = false;
					if (State.HasDaySegment && !State.HasYearSegment)
					{
						for (int year = State.Year + 1; year - State.Year < 4; year++)
						{
							days = State.Calendar.GetDaysInMonth(year, month);
							if (State.Day <= days)
							{
								State.Year = year;
								found = true;
							}
						}
					}

					if (!found)
					{
						State.Day = days;
					}
				}
				else if (day <= days)
				{
					State.Day = this.day;
				}

				base.Commit(a);
				this.month = State.Month;
				IsLetterEntry = false;
			}
		}

		/// <summary>
		/// Wraps after the year's last month back to 1 and commits at once.
		/// </summary>
		internal override void Increment()
		{
			this.month++;
			if (this.month > State.Calendar.GetMonthsInYear(State.Year))
			{
				this.month = 1;
			}

			IsEdited = true;
			State.IsDirty = true;
			this.Commit(true);
		}

		internal override void Decrement()
		{
			this.month--;
			if (this.month == 0)
			{
				this.month = State.Calendar.GetMonthsInYear(State.Year);
			}

			IsEdited = true;
			State.IsDirty = true;
			this.Commit(true);
		}

		internal override KeyPressResult HandleKeyPress(KeyPressEventArgs a)
		{
			// Digits work as in DaySegment, with the year's month count as the limit. Example with
			// 12 months: "1" gives 1 and waits because 10 fits, then "2" gives 12 and moves on.
			// "3" moves on at once, since 30 exceeds 12, and "0" then "5" gives 5 and moves on.
			if (a.KeyChar >= '0' && a.KeyChar <= '9')
			{
				IsLetterEntry = false;
				int value = a.KeyChar - '0';
				int month = this.month * 10 + value;
				int months = State.Calendar.GetMonthsInYear(State.Year);
				if (IsEdited && month <= months)
				{
					this.month = month;
				}
				else if (value >= 1 && value <= months)
				{
					this.month = value;
				}
				else
				{
					if (value == 0)
					{
						IsPendingEntry = true;
						return KeyPressResult.b;
					}
					else
					{
						return KeyPressResult.a;
					}
				}

				IsEdited = true;
				if (IsPendingEntry || this.month * 10 > months)
				{
					IsPendingEntry = false;
					return KeyPressResult.c;
				}
			}
			else if (!IsNumeric && char.IsLetter(a.KeyChar))
			{
				if (!IsLetterEntry)
				{
					IsLetterEntry = true;
					this.typedText = "";
				}

				this.typedText += State.TextInfo.ToUpper(a.KeyChar);
				int months = State.Calendar.GetMonthsInYear(State.Year);
				int nameMonth = 0;
				for (int i = 0; i < months; i++)
				{
					if (monthNames[i].StartsWith(typedText))
					{
						if (nameMonth == 0)
						{
							nameMonth = i + 1;
						}
						else
						{
							nameMonth = -1;
							break;
						}
					}
				}

				if (nameMonth > 0)
				{
					this.month = nameMonth;
					IsLetterEntry = false;
					IsEdited = true;
					return KeyPressResult.c;
				}
				else if (nameMonth == 0)
				{
					IsLetterEntry = false;
				}

				return KeyPressResult.b;
			}
			else if (a.KeyChar == 8)
			{
				if (IsLetterEntry)
				{
					IsLetterEntry = false;
				}
				else if (IsEdited)
				{
					if (this.IsPendingEntry)
					{
						this.IsPendingEntry = false;
						IsEdited = false;
						return KeyPressResult.b;
					}

					if (this.month > 10)
					{
						this.month /= 10;
					}
					else
					{
						this.month = State.Month;
						IsEdited = false;
					}
				}
				else
				{
					return KeyPressResult.a;
				}
			}
			else
			{
				return KeyPressResult.a;
			}

			return KeyPressResult.b;
		}
	}

	/// <summary>
	/// Year in two or four digits. text holds the typed digits, and day and month are captured on
	/// Enter so ClampDate can restore them when a year change allows it.
	/// </summary>
	private class YearSegment : DateSegment
	{
		private int day;
		private int month;
		private string text;

		internal YearSegment(bool a, bool b)
		{
			IsFourDigit = a;
			IsPadded = b;
			IsEditable = true;
		}

		private void FormatYear()
		{
			// Example: year 2005 gives "2005" for four digits, "05" padded and "5" unpadded.
			if (IsFourDigit)
			{
				this.text = State.Year.ToString("d4", CultureInfo.InvariantCulture);
			}
			else if (IsPadded)
			{
				this.text = (State.Year % 100).ToString("d2", CultureInfo.InvariantCulture);
			}
			else
			{
				this.text = (State.Year % 100).ToString(CultureInfo.InvariantCulture);
			}
		}

		/// <summary>
		/// Turns typed text into State.Year. Two-digit segments, and four-digit segments holding a
		/// value below 300 typed with fewer than four characters, go through the calendar's
		/// ToFourDigitYear: "24" becomes 2024 when the two-digit maximum is 2049, and a failed
		/// conversion gives 2000. A value above 99 typed with fewer than four characters is
		/// ignored, and zero never replaces the year. Example: "0024" in a four-digit segment sets
		/// year 24 with no conversion.
		/// </summary>
		private void ParseYear()
		{
			if (IsEdited)
			{
				int newValue = int.Parse(text, CultureInfo.InvariantCulture);
				int count = text.Length;
				if (!IsFourDigit || newValue < 300)
				{
					if (newValue < 0 || newValue > 99 && count < 4)
					{
						return;
					}

					if (count < 4)
					{
						try
						{
							newValue = State.Calendar.ToFourDigitYear(newValue);
						}
						catch
						{
							newValue = 2000;
						}
					}
				}

				if (newValue > 0)
				{
					State.Year = newValue;
				}
			}
		}

		/// <summary>
		/// Clamps State's month and day to the new year, or restores the month and day captured on
		/// Enter when they fit. Example: day 29 in February stepped to a non-leap year becomes 28,
		/// then returns to 29 at the next leap year. An ArgumentException from the calendar stops
		/// the adjustment where it is.
		/// </summary>
		private void ClampDate()
		{
			try
			{
				int months = State.Calendar.GetMonthsInYear(State.Year);
				if (State.Month > months)
				{
					State.Month = months;
				}
				else if (this.month <= months)
				{
					State.Month = this.month;
				}

				int days = State.Calendar.GetDaysInMonth(State.Year, State.Month);
				if (State.Day > days)
				{
					State.Day = days;
				}
				else if (this.day <= days)
				{
					State.Day = this.day;
				}
			}
			catch (ArgumentException)
			{}
		}

		internal override void Write(StringBuilder a)
		{
			this.Start = a.Length;
			// While typing, the raw digits are shown as entered.
			if (!IsTyped)
			{
				FormatYear();
			}

			a.Append(this.text);
			this.Length = a.Length - this.Start;
		}

		internal override void Enter()
		{
			base.Enter();
			this.day = State.Day;
			this.month = State.Month;
			FormatYear();
		}

		/// <summary>
		/// Commits typed digits: parse, clamp and normalize. When a is true, the text is then
		/// formatted again at the segment's width.
		/// </summary>
		internal override void Commit(bool a)
		{
			if (IsEdited)
			{
				this.ParseYear();
				ClampDate();
				base.Commit(a);
				if (a)
				{
					this.FormatYear();
				}
			}
		}

		/// <summary>
		/// Applies any typed digits, then steps the year up to at most 9999, clamps the month and
		/// day, and commits. Unlike Commit, it runs even when nothing was typed.
		/// </summary>
		internal override void Increment()
		{
			this.ParseYear();
			if (State.Year < 9998)
			{
				State.Year++;
				State.IsDirty = true;
			}

			ClampDate();
			base.Commit(true);
			this.FormatYear();
		}

		/// <summary>
		/// Steps the year down, to no less than 2; otherwise the same as Increment.
		/// </summary>
		internal override void Decrement()
		{
			ParseYear();
			if (State.Year > 2)
			{
				State.Year--;
				State.IsDirty = true;
			}

			ClampDate();
			base.Commit(true);
			FormatYear();
		}

		/// <summary>
		/// A digit is appended while an edit is in progress and the text is shorter than the
		/// segment width, 4 or 2; otherwise it starts the text again. Reaching full width returns c
		/// to move on. Example for four digits: "2", "0" and "2" wait, and "4" completes "2024".
		/// Backspace removes one digit, and removing the last one restores the formatted year.
		/// </summary>
		internal override KeyPressResult HandleKeyPress(KeyPressEventArgs a)
		{
			if (a.KeyChar >= '0' && a.KeyChar <= '9')
			{
				if (this.IsEdited && (IsFourDigit && this.text.Length < 4 ||
					!IsFourDigit && this.text.Length < 2))
				{
					this.text += a.KeyChar;
				}
				else
				{
					this.text = a.KeyChar.ToString(CultureInfo.InvariantCulture);
				}

				IsEdited = true;
				if (IsFourDigit && this.text.Length == 4 || !IsFourDigit && this.text.Length == 2)
				{
					return KeyPressResult.c;
				}
			}
			else if (a.KeyChar == 8 && this.IsEdited)
			{
				if (this.text.Length > 1)
				{
					this.text = this.text.Substring(0, this.text.Length - 1);
				}
				else
				{
					IsEdited = false;
					this.FormatYear();
				}
			}
			else
			{
				return KeyPressResult.a;
			}

			return KeyPressResult.b;
		}
	}
}
