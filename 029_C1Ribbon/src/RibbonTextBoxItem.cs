/*
 * Hosts a Windows Forms TextBox inside a ribbon element, next to an optional image and label.
 * CreateChildren adds the image, the label and a row panel that holds the box, and it wires the
 * TextBox events. The handlers forward key events to the owning RibbonTextBox. They track focus, a
 * dirty flag and the text captured at focus, so Escape can revert while Return or leaving commits.
 * Two styling paths exist: PropagateStyleRequest/AcceptsStyleRequest take a RibbonStyler, and
 * PropagateLayoutRequest/AcceptsLayoutRequest take a RibbonThemeSet. Each path picks styles by
 * where the element sits (quick access or other toolbars, groups, status bar, menus). UpdateStyle
 * and UpdateHotTrackInt then switch colours between the disabled, hot or focused, and normal
 * states.
 */
using System;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;
using System.Collections;
using System.Drawing;
#pragma warning disable 109

/// <summary>
/// Display the text input box.
/// </summary>
internal partial class RibbonTextBoxItem : RibbonElement, IMnemonicElement, AccessibleChild, IFocusableItem
{
	internal RibbonTextBoxItem(IRibbonElement owner) : base(owner) {}
	#region ** properties

	internal override string ToolTip
	{
		get
		{
			return base.ToolTip;
		}
		set
		{
			// The new text is also registered on the embedded TextBox through the host view's
			// tooltip, after clearing it from a different view that held it. toolTipView is kept
			// only for a non-empty value, so clearing the tooltip leaves no view to clean later.
			if(base.ToolTip != value)
			{
				base.ToolTip = value;

				XView view = HostControl as XView;
				if(view != toolTipView && toolTipView != null) // elements show only one tooltip at a time
				{
					if(toolTipView.ShowToolTips)
						toolTipView.EffectiveTooltip.SetToolTipInt(TextBox, null);
					toolTipView = null;
				}
				if(view != null && view.ShowToolTips)
				{
					view.EffectiveTooltip.SetToolTipInt(TextBox, value);
					if(!string.IsNullOrEmpty(value))
						toolTipView = view;
					else
						toolTipView = null;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the text of the label part of the text element.
	/// </summary>
	internal string Label
	{
		get
		{
			return label.Text;
		}
		set
		{
			if(label.Text != value)
			{
				label.Text = value;
				// A null value would throw on Length; an empty label hides the label element.
				label.Visible = value.Length > 0;

				RefreshLayout();
			}
		}
	}

	/// <summary>
	/// Gets or sets the horizontal alignment.
	/// </summary>
	internal HorizontalAlignment LabelAlignment
	{
		get
		{
			return itemAlignment;
		}
		set
		{
			if(itemAlignment != value)
			{
				itemAlignment = value;
				RefreshLayout();
			}
		}
	}

	/// <summary>
	/// Gets or sets the width of the label part of the text element.
	/// </summary>
	/// <remarks>
	/// Returns -1 for 'auto width'.
	/// </remarks>
	internal int LabelWidth
	{
		get
		{
			if(label.AutoWidth)
				return -1;
			return label.Width;
		}
		set
		{
			// The comparison goes through the getter, so while the label auto-sizes, setting -1 is
			// a no-op.
			if(LabelWidth != value)
			{
				label.Width = value;

				ApplyLayoutChange();
			}
		}
	}

	/// <summary>
	/// Gets or sets the margin between the label and edit box in pixels for this element.
	/// </summary>
	internal int IndentWidth
	{
		get
		{
			return boxMargin;
		}
		set
		{
			if(boxMargin != value)
			{
				boxMargin = value;

				ApplyLayoutChange();
			}
		}
	}

	/// <summary>
	/// Gets or sets the width of the edit box in characters.
	/// </summary>
	internal int TextBoxSpacing
	{
		get
		{
			return box.WidthChars;
		}
		set
		{
			if(box.WidthChars != value)
			{
				box.WidthChars = value;
				ApplyLayoutChange();
			}
		}
	}

	/// <summary>
	/// Gets or sets the cue text of the edit box.
	/// </summary>
	internal string TextBoxName
	{
		get
		{
			return box.CueText;
		}
		set
		{
			box.CueText = value;
		}
	}

	/// <summary>
	/// Gets or sets whether this edit field is read-only.
	/// </summary>
	internal bool IsTextBoxLocked
	{
		get
		{
			return box.ReadOnly;
		}
		set
		{
			box.ReadOnly = value;
		}
	}
	#endregion

	private C1.Framework.ImageElement image;
	private RibbonLabel2 label;
	private RibbonTextBox2 box;
	private TextBoxRowPanel panel;
	private HorizontalAlignment itemAlignment;
	private XView toolTipView;
	/// <summary>
	/// Text captured when the box gains focus or a change is committed; End writes it back on
	/// Escape.
	/// </summary>
	private string originalText;
	/// <summary>
	/// Margin between label and box in logical pixels, scaled with DpiHelper.ToDevice when it is
	/// applied as the panel's left margin.
	/// </summary>
	private int boxMargin;
	/// <summary>
	/// Key tip text returned by GetKeyTipText and exposed as CustomText; starts empty.
	/// </summary>
	private string name = string.Empty;

	protected override void CreateChildren()
	{
		base.CreateChildren();

		image = new C1.Framework.ImageElement();
		label = new RibbonLabel2(null);
		box = new RibbonTextBox2(this);
		panel = new TextBoxRowPanel(this);

		// Children are laid out in this order: image, label, then the panel with the box. The
		// image and label stay hidden until an image loads or label text is set.
		Children.Add(image);
		Children.Add(label);
		Children.Add(panel);

		panel.Children.Add(box);
		image.Visible = false;
		label.Visible = false;

		TextBox tb = box.TextBox;
		tb.TextChanged += new System.EventHandler(Edit_TextChanged);
		tb.GotFocus += new System.EventHandler(Edit_GotFocus);
		tb.Leave += new System.EventHandler(Edit_Leave);
		// Leave and LostFocus share one handler; the HasFocus check in Edit_Leave keeps
		// RaiseLostFocus to a single call per focus loss.
		tb.LostFocus += new System.EventHandler(Edit_Leave);
		tb.KeyDown += new System.Windows.Forms.KeyEventHandler(Edit_KeyDown);
		tb.KeyPress += new System.Windows.Forms.KeyPressEventHandler(Edit_KeyPress);
		tb.KeyUp += new System.Windows.Forms.KeyEventHandler(Edit_KeyUp);
		tb.MouseDown += new System.Windows.Forms.MouseEventHandler(Edit_MouseDown);
		tb.MouseUp += new System.Windows.Forms.MouseEventHandler(Edit_MouseUp);
		tb.ParentChanged += new System.EventHandler(edit_ParentChanged);
	}

	internal override void Dispose()
	{
		// A large image is owned by this element, so it is disposed here before base cleanup.
		if(HasLargeImage)
		{
			image.Image.Dispose();
			HasLargeImage = false;
		}
		base.Dispose();
	}

	internal override bool HasDropDownContent() { return true; }

	#region ** IMnemonicElement
	bool IMnemonicElement.HandleMnemonic()
	{
		// Focusing the box and selecting all is the mnemonic action; returning true reports it as
		// handled.
		box.FocusAndSelectAll();
		return true;
	}
	#endregion

	#region ** AccessibleChild
	string AccessibleChild.GetDropDownToolTip()
	{
		return GetToolTipContent();
	}

	Point AccessibleChild.GetDropDownLocation(
		Size dropDownSize, Rectangle ownerItemBounds)
	{
		return ComputeOffset(dropDownSize, ownerItemBounds);
	}

	IKeyTipSource AccessibleChild.GetDropDownInfo()
	{
		// Focuses the box and returns no key tip source, so no further key tips follow.
		box.FocusAndSelectAll();
		return null;
	}
	#endregion

	#region ** AccessibleElement

	internal string CustomText
	{
		get { return name; }
		set { name = value; }
	}

	internal override string GetKeyTipText()
	{
		return name;
	}

	internal override string GetFallbackText()
	{
		return Label;
	}

	bool IFocusableItem.Focused
	{
		get
		{
			return base.Focused;
		}
	}
	C1.Win.C1Ribbon.RibbonItem IFocusableItem.Element2
	{
		get
		{
			return (C1.Win.C1Ribbon.RibbonItem)Element2;
		}
	}
	#endregion

	#region ** Accessibility
	protected override AccessibleRole AccessibilityRole
	{
		get { return AccessibleRole.Grouping; }
	}

	protected override string AccessibleNameText
	{
		get
		{
			// Access-key markers are stripped from the label; with an empty label the base name is
			// used.
			if(Label.Length > 0)
				return DpiHelper.RemoveAccessKeyMarkers(Label);
			return base.AccessibleNameText;
		}
	}

	protected override string AccessibleValueText
	{
		get
		{
			return RibbonTextBox.Text;
		}
		set
		{
			// Writes are ignored while disabled, or while neither visible nor hidden by the
			// ribbon.
			if(IsEnabled)
			{
				if(IsVisible || IsHiddenByRibbon)
				{
					RibbonTextBox.Text = value;
				}
			}
		}
	}

	protected override ArrayList AccessibilityChildren
	{
		get
		{
			ArrayList list = new ArrayList();
			list.Add(box);
			return list;
		}
	}
	#endregion

	#region ** internal
	internal TextBox TextBox
	{
		get
		{
			return box.TextBox;
		}
	}

	internal void SetTextSilently(string text)
	{
		// IsSettingText makes Edit_TextChanged skip its work, so this text change does not update
		// ItemState, set the dirty flag or raise TextChanged.
		IsSettingText = true;
		TextBox.Text = text;
		IsSettingText = false;
	}

	internal override void OnEnabledChanged(bool fullDirty)
	{
		// Returns while the children are not yet created.
		if(box == null)
			return;
		// With the ribbon collapsed, hot-track visuals are not recomputed; a full-dirty request
		// only repaints.
		if(!IsRibbonCollapsed)
			UpdateHotTrackInt(fullDirty);
		else if(fullDirty)
			Invalidate();
	}

	internal override bool AcceptsStyleRequest(LayoutFlags changes, RibbonStyler style)
	{
		// The label shows unless compact layout is requested with GroupSizingMode zero. When
		// hidden, its text moves into the tooltip. IsLabelShownAsToolTip marks that, so showing
		// the label again clears only a tooltip placed here, and an explicit non-empty tooltip is
		// never overwritten.
		bool visible = (changes & LayoutFlags.Compact) == 0 || (int)GroupSizingMode != 0;
		label.Visible = visible && Label.Length > 0;
		if(visible)
		{
			if(IsLabelShownAsToolTip)
			{
				ToolTip = "";
				IsLabelShownAsToolTip = false;
			}
		}
		else if(IsLabelShownAsToolTip || ToolTip.Length == 0)
		{
			ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
			IsLabelShownAsToolTip = true;
		}
		Style s = panel.Style;
		Thickness m = visible ? new Thickness(DpiHelper.ToDevice(boxMargin), 0, 0, 0) : Thickness.Empty;
		// Only the left margin is compared. The style is rewritten and the panel dirtied only on
		// change, so repeated requests cost nothing.
		if(s != null)
			if(s.Margins.Left != m.Left)
			{
				s.Margins = m;
				panel.SetDirty();
			}
		return true;
	}

	protected override bool UpdateStyle(DynamicStyle style, Element element)
	{
		StyleColorSet c = ((RibbonStyler)style.Owner).AppliedStyle.ColorSet;
		// Fills a dynamic style by name from the applied colour set and returns false for any
		// other name, leaving it unchanged. In the panel case, disabled wins over focus or hot.
		switch(style.Name)
		{
			case "TextBoxPanel":
				style.Border = DpiHelper.ToDeviceThickness(1);
				if(!IsEnabled)
				{
					style.BorderBrush = c.GetBrush(StyleColor.BoxDisabledBorder);
					style.BackBrushProvider = c.GetColor(StyleColor.BoxDisabledBackground);
				}
				else if(HasFocus || IsHot)
				{
					style.BorderBrush = c.GetBrush(StyleColor.BoxHotBorder);
					style.BackBrushProvider = c.GetColor(StyleColor.BoxBackground);
				}
				else
				{
					style.BorderBrush = c.GetBrush(StyleColor.BoxBorder);
					style.BackBrushProvider = c.GetColor(StyleColor.BoxBackground);
				}
				return true;

			case "BoxText":
				if(!IsEnabled)
				{
					style.ForeColor = c[StyleColor.BoxDisabledText];
					style.BackBrushProvider = c.GetColor(StyleColor.BoxDisabledBackground);
				}
				else
				{
					style.ForeColor = c[StyleColor.BoxText];
					style.BackBrushProvider = c.GetColor(StyleColor.BoxBackground);
				}
				return true;

			case "OuterText":
			case "OuterTextWithHotKey":
				if(!IsEnabled)
				{
					style.ForeColor = c[StyleColor.StatusBarDisabledText];
				}
				else
				{
					style.ForeColor = c[StyleColor.StatusBarText];
				}
				return true;

			case "NormalText":
				if(!IsEnabled)
				{
					style.ForeColor = c[StyleColor.DisabledText];
				}
				else
				{
					style.ForeColor = c[StyleColor.Text];
				}
				return true;

			case "ConfigText":
				if(!IsEnabled)
				{
					style.ForeColor = c[StyleColor.ToolBarDisabledText];
				}
				else
				{
					style.ForeColor = c[StyleColor.ToolBarText];
				}
				return true;

			case "QatText":
				if(!IsEnabled)
				{
					style.ForeColor = c[StyleColor.FormItemDisabledText];
				}
				else
				{
					style.ForeColor = c[StyleColor.FormItemText];
				}
				return true;
		}
		return false;
	}
	#endregion

	internal override bool CanMeasure()
	{
		// After the first measure this always allows measuring. Otherwise the small image is
		// reloaded, and the result is true only when its presence changed: no old image and a new
		// one loaded gives true, images both before and after give false.
		if(IsMeasuredOnce)
			return true;
		Image oldImage = image.Image;
		if(HasLargeImage)
		{
			HasLargeImage = false;
			// The large image is disposed, but oldImage is still read below only for the null
			// test.
			oldImage.Dispose();
		}
		image.Image = LoadSmallImage(null, SlotKind.Slot1);

		if((oldImage != null) ^ (image.Image != null))
			return true;

		return false;
	}

	void UpdateImage(RibbonStyle ribbonStyle, SlotKind iconSize = SlotKind.Slot1)
	{
		// A large image is disposed before being replaced; image visibility follows whether the
		// load returned an image.
		if(HasLargeImage)
		{
			HasLargeImage = false;
			image.Image.Dispose();
		}
		Image im = LoadSmallImage(ribbonStyle, iconSize);
		this.image.Image = im;
		this.image.Visible = (im != null);
	}

	internal override void PropagateStyleRequest(RibbonStyler style)
	{
		RibbonStyle ribbonStyle = style.AppliedStyle;
		label.UseVisualStyles = false;

		Style s = style[XComboEditStyles.BoxText];
		// The box style is cloned only for centre or right alignment, so the shared BoxText style
		// is never changed; left alignment uses it as is.
		if(itemAlignment == HorizontalAlignment.Center)
		{
			s = s.Clone();
			s.HorizontalAlignment = Alignment.Center;
		}
		else if(itemAlignment == HorizontalAlignment.Right)
		{
			s = s.Clone();
			s.HorizontalAlignment = Alignment.Far;
		}
		box.Style = s;

		bool inGroup = IsInGroup;
		s = null;

		// Quick access toolbars use Slot0 icons and the QAT item height. Groups and toolbars use
		// Slot0 in the config toolbar and Slot1 elsewhere, at the small item height. A status bar
		// (HasSeparatorChild) uses Slot4 at the status bar height. Anywhere else only the box
		// style is set.
		if(IsInTopOrBottomToolBar)
		{
			UpdateImage(ribbonStyle, SlotKind.Slot0);
			Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];

			label.Style = style[XQatStyles.QatText];
			label.Height = label.Style.InflateHeight(style.TextFontHeight);

			Style = style[XComboEditStyles.ComboEdit];
			image.Style = style[IsOverflowing ? XCommonStyles.LargeIconCheck : XCommonStyles.LargeIcon];
			int s2 = DpiHelper.ToDevice(16);
			image.Size = image.Style.Inflate(s2, s2);
			panel.Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];

			panel.Style = style[XComboEditStyles.TextBoxPanel];
		}
		else if(inGroup || IsInToolBarOrConfig)
		{
			if(IsInConfigToolBar)
			{
				UpdateImage(ribbonStyle, SlotKind.Slot0);
				label.Style = style[XCommonStyles.ConfigText];
			}
			else
			{
				UpdateImage(ribbonStyle);
				label.Style = style[XCommonStyles.NormalText];
			}
			Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];

			label.Height = label.Style.InflateHeight(style.TextFontHeight);
			Style = style[XComboEditStyles.ComboEdit];
			image.Style = style[IsOverflowing ? XCommonStyles.SmallIconCheck : XCommonStyles.SmallIcon];
			int s2 = DpiHelper.ToDevice(16);
			image.Size = image.Style.Inflate(s2, s2);
			panel.Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];

			s = style[XComboEditStyles.TextBoxPanel];
			// The panel style is cloned in a group because AcceptsStyleRequest then writes its
			// margin into it.
			if(inGroup)
				s = s.Clone();
			panel.Style = s;
			if(inGroup)
				AcceptsStyleRequest(ResolvedRenderer, style);
		}
		else if(HasSeparatorChild)
		{
			UpdateImage(ribbonStyle, SlotKind.Slot4);
			Height = ribbonStyle.ConstSet[StyleConst.StatusBarHeight];

			C1StatusBar p = Element2.Renderer as C1StatusBar;
			// A compact status bar uses the hot-key text style.
			if(p != null && p.CompactMode)
				label.Style = style[XCommonStyles.OuterTextWithHotKey];
			else
				label.Style = style[XCommonStyles.OuterText];

			label.Height = label.Style.InflateHeight(style.TextFontHeight);
			Style = style[XComboEditStyles.ComboEdit];
			image.Style = style[IsOverflowing ? XCommonStyles.LargeIconCheck : XCommonStyles.LargeIcon];
			int s2 = DpiHelper.ToDevice(16);
			image.Size = image.Style.Inflate(s2, s2);
			panel.Height = ribbonStyle.ConstSet[StyleConst.StatusBarHeight];

			panel.Style = style[XComboEditStyles.TextBoxPanel];
		}
	}

	internal override bool AcceptsLayoutRequest(LayoutFlags changes, RibbonThemeSet style)
	{
		bool visible = (changes & LayoutFlags.Compact) == 0 || (int)GroupSizingMode != 0;
		label.Visible = visible && Label.Length > 0;
		if(visible)
		{
			if(IsLabelShownAsToolTip)
			{
				ToolTip = "";
				IsLabelShownAsToolTip = false;
			}
		}
		else if(IsLabelShownAsToolTip || ToolTip.Length == 0)
		{
			ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
			IsLabelShownAsToolTip = true;
		}

		Style s = panel.Style;
		Thickness m = visible ? new Thickness(DpiHelper.ToDevice(boxMargin), 0, 0, 0) : Thickness.Empty;
		if(s != null)
			if(s.Margins.Left != m.Left)
			{
				s.Margins = m;
				s.Hot.Margins = m;
				s.Disabled.Margins = m;

				panel.SetDirty();
			}

		return true;
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet style)
	{
		// Height and image size go back to -1 before the layout is recomputed.
		Height = -1;
		image.Width = -1;
		image.Height = -1;

		UpdateImage(null);

		image.Style = style[IsOverflowing ? RibbonStyles.SmallImageChecked : RibbonStyles.SmallImage];

		Style s = RibbonUtilities.SelectContentStyle(style, this).Clone();

		// FontPadding is turned on only once the style has been resolved.
		if(IsStyleResolved)
			s.FontPadding = true;
		label.Style = s;
		label.Height = DpiHelper.ToDevice(20);
		label.UseVisualStyles = false;
		label.InsetEnabled = false;

		box.Style = GetDisabledStyle(style[ComboTextStyles.TextBoxInner]);

		if(HasSeparatorChild)
		{
			s = style[ComboTextStyles.ComboBoxInnerPanelQS].Clone();
			// Status bar panel: three logical pixels of horizontal padding, copied to the hot and
			// disabled states so the box does not shift with state.
			s.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
			s.Hot.Padding = s.Padding;
			s.Disabled.Padding = s.Padding;
			panel.Style = s;
			panel.Height = DpiHelper.ToDevice(20);
		}
		else
		{
			panel.Style = style[ComboTextStyles.TextBoxPanel].Clone();

			// Panel height is 20 logical pixels in a status bar, 22 in a customizable area and 24
			// elsewhere.
			if(IsInCustomizableArea)
			{
				panel.Height = DpiHelper.ToDevice(22);
				if(IsTopToolBarVisible)
				{
					label.Style.ForeBrush = style[RibbonStyles.ButtonInner].ForeBrush;
					label.UseVisualStyles = true;
					label.InsetEnabled = true;
				}
				else if(IsConfigToolBarStyled)
					label.UseVisualStyles = true;
			}
			else
				panel.Height = DpiHelper.ToDevice(24);
		}

		if(IsInGroup)
		{
			Style = GetNormalStyle(style[ComboTextStyles.ComboEditBox]);
			// In a group, the label and margin rule is applied at once through
			// AcceptsLayoutRequest. In menus, the margin is set just below, and only when
			// non-zero.
			AcceptsLayoutRequest(ResolvedRenderer, style);
		}
		else if(IsInDropDownMenu || IsInAppMenuList)
		{
			Style = GetSelectedStyle(style[ComboTextStyles.ComboEditBox]);

			if(boxMargin != 0)
			{
				s = panel.Style;
				s.Margins = new Thickness(DpiHelper.ToDevice(boxMargin), 0, 0, 0);
				s.Hot.Margins = s.Margins;
				s.Disabled.Margins = s.Margins;
			}
		}
		else
		{
			if(HasSeparatorChild)
				s = GetHotStyle(style[ComboTextStyles.ComboEditBoxOuter]);
			else if(IsInToolBar)
			{
				if(HasToolBarBorders)
					s = style[ComboTextStyles.ComboEditBox];
				else
				{
					bool hasPrevious, hasNext;
					// Neighbour flags pick the toolbar segment style: both neighbours give
					// ItemCenter, only previous gives ItemRight, only next gives ItemLeft, neither
					// gives Item.
					GetNeighbourFlags(out hasPrevious, out hasNext);
					if(hasPrevious)
					{
						if(hasNext)
							s = style[ToolBarStyles.ItemCenter];
						else s = style[ToolBarStyles.ItemRight];
					}
					else if(hasNext)
						s = style[ToolBarStyles.ItemLeft];
					else s = style[ToolBarStyles.Item];
				}
				s = GetNormalStyle(s);
			}
			else if(IsInCustomizableArea)
			{
				s = GetHotStyle(style[OuterStyles.Item]);
				box.IsHighlighted = true;
			}

			if(s != null)
			{
				// Three pixels of left padding separate the box from a visible image or label;
				// with neither shown, padding is zero.
				if(image.Visible || label.Visible)
					s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 0, 0);
				else
					s.Padding = DpiHelper.ToDeviceThickness(0);
				s.Disabled.Padding = s.Padding;

				Style = s;
			}
		}

		// The box style is edited in place for the normal, hot and disabled states. The left
		// branch resets Near explicitly, so switching back from centre or right takes effect.
		s = box.Style;

		if(itemAlignment == HorizontalAlignment.Center)
		{
			s.HorizontalAlignment = Alignment.Center;
			s.Hot.HorizontalAlignment = Alignment.Center;
			s.Disabled.HorizontalAlignment = Alignment.Center;
		}
		else if(itemAlignment == HorizontalAlignment.Right)
		{
			s.HorizontalAlignment = Alignment.Far;
			s.Hot.HorizontalAlignment = Alignment.Far;
			s.Disabled.HorizontalAlignment = Alignment.Far;
		}
		else
		{
			s.HorizontalAlignment = Alignment.Near;
			s.Hot.HorizontalAlignment = Alignment.Near;
			s.Disabled.HorizontalAlignment = Alignment.Near;
		}
		// Refreshes the hot-track visuals without forcing a repaint.
		OnEnabledChanged(false);
	}

	void UpdateHotTrackInt(bool doInvalidate)
	{
		// A hot panel or focus selects the active back image, otherwise the normal one. The status
		// bar uses the TextAreaOuter pair and other places the NumericTextArea pair. Styles are
		// written and dirtied only when the back image differs, so repeat calls do not repaint.
		// The method returns early without a renderer or either style.
		Style s = box.Style;
		Style p = panel.Style;
		RibbonHost host = Element2.Renderer;
		if(host == null || s == null || p == null)
			return;

		RibbonThemeSet th = host.ThemeSet;
		bool dirty = false;
		if(panel.IsHot || HasFocus)
		{
			if(HasSeparatorChild)
			{
				if(p.BackImage != th.TextAreaOuterActive)
				{
					p.BackImage = th.TextAreaOuterActive;
					s.BackBrush = th.GetTextBrush(ThemeTextBrush.TextAreaHot);
					dirty = true;
				}
			}
			else
				if(p.BackImage != th.NumericTextAreaActive)
			{
				p.BackImage = th.NumericTextAreaActive;
				s.BackBrush = th.GetTextBrush(ThemeTextBrush.TextAreaHot);
				dirty = true;
			}
		}
		else
		{
			if(HasSeparatorChild)
			{
				if(p.BackImage != th.TextAreaOuterNormal)
				{
					p.BackImage = th.TextAreaOuterNormal;
					s.BackBrush = th.GetTextBrush(ThemeTextBrush.TextArea);
					dirty = true;
				}
			}
			else
				if(p.BackImage != th.NumericTextAreaNormal)
			{
				p.BackImage = th.NumericTextAreaNormal;
				s.BackBrush = th.GetTextBrush(ThemeTextBrush.TextArea);
				dirty = true;
			}
		}

		if(dirty && doInvalidate)
			Invalidate();
	}

	internal override Rectangle GetFullBounds(XView child)
	{
		// No label shown means empty full bounds.
		if(!label.Visible)
			return Rectangle.Empty;
		return child.GetBounds(label);
	}

	internal override Rectangle GetContentBounds(XView child)
	{
		return child.GetBounds(box);
	}

	protected override void OnStateChanged(ElementFlags oldFlags)
	{
		base.OnStateChanged(oldFlags);
		// The XOR is true only when the hot flag actually flipped, so hot-state updates run once
		// per transition.
		if(IsHot ^ ((oldFlags & ElementFlags.Hot) == ElementFlags.Hot))
			UpdateHotState();
	}

	internal override void OnDetached()
	{
		if(IsEnabled)
		{
			// Focus may raise Edit_GotFocus, which can set SelectAllOnMouseUp during a click.
			// Clearing it after the call and selecting all here keeps the following mouse-up from
			// reselecting.
			TextBox.Focus();
			SelectAllOnMouseUp = false;
			TextBox.SelectAll();
		}
	}

	void edit_ParentChanged(object sender, EventArgs e)
	{
		// When the TextBox is reparented, its tooltip moves from the old view to the current host
		// view.
		if(ToolTip.Length != 0)
		{
			if(toolTipView != null)
			{
				if(toolTipView.ShowToolTips)
					toolTipView.EffectiveTooltip.SetToolTipInt(TextBox, null);
				toolTipView = null;
			}
			XView view = HostControl as XView;
			if(view != null && view.ShowToolTips)
			{
				view.EffectiveTooltip.SetToolTipInt(TextBox, ToolTip);
				toolTipView = view;
			}
		}
	}

	#region ** editing

	private RibbonTextBox RibbonTextBox
	{
		get
		{
			return (RibbonTextBox)Element2;
		}
	}

	private void End()
	{
		// Escape path: if the text changed since focus, ItemState gets the original text and
		// TextChanged is raised. RaiseMouseEnter fires after any dirty edit, and focus then leaves
		// the box.
		if(IsTextDirty)
		{
			if(TextBox.Text != originalText)
			{
				RibbonTextBox.ItemState.Text = originalText;
				RibbonTextBox.RaiseTextChanged();
			}
			IsTextDirty = false;
			RibbonTextBox.RaiseMouseEnter();
		}
		MoveFocusAway(TextBox);
	}

	private void TextExit()
	{
		// Commit path: the current text becomes the new baseline and ChangeCommitted is raised
		// once per dirty period. A second call, such as from the second leave handler, does
		// nothing.
		if(IsTextDirty)
		{
			IsTextDirty = false;
			originalText = TextBox.Text;
			RibbonTextBox.RaiseChangeCommitted();
		}
	}
	#endregion

	#region ** EventHandlers

	private void Edit_TextChanged(object sender, EventArgs e)
	{
		if(!IsSettingText)
		{
			RibbonTextBox.ItemState.SetText(TextBox.Text, this);
			IsTextDirty = true;
			RibbonTextBox.RaiseTextChanged();
		}
	}

	private void Edit_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
	{
		RibbonTextBox.RaiseKeyDown(e);
		if(!e.Handled)
		{
			// Delete with no selection and the caret before the end selects one character. Handled
			// stays false, so the key still reaches the TextBox and removes that selection. At the
			// end of the text nothing is selected.
			if(e.KeyData == Keys.Delete)
			{
				TextBox tb = TextBox;
				if(tb.SelectionLength == 0)
					if(tb.SelectionStart < tb.Text.Length)
					{
						// Make the action visible.
						tb.Select(tb.SelectionStart, 1);
						return;
					}
			}
			else if(e.KeyData == Keys.Return)
			{
				// Return marks the key handled, then clicks, commits and moves focus away, in that
				// order.
				e.Handled = true;
				InvokeClicked();
				TextExit();
				MoveFocusAway(TextBox);
			}
			else if(e.KeyData == Keys.Escape)
			{
				// Escape reverts through End before the click is raised.
				e.Handled = true;
				End();
				InvokeClicked();
			}
		}
	}

	private void Edit_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
	{
		RibbonTextBox.RaiseKeyPress(e);
		if(!e.Handled)
		{
			int c = e.KeyChar;
			// Swallows the carriage-return and escape characters that follow the Return and Escape
			// keys handled in KeyDown.
			if(c == 13 || c == 27)
				e.Handled = true;
		}
	}

	private void Edit_KeyUp(object sender, System.Windows.Forms.KeyEventArgs e)
	{
		RibbonTextBox.RaiseKeyUp(e);
	}

	private void Edit_GotFocus(object sender, System.EventArgs e)
	{
		// IsHandlingFocus stops re-entry while this handler runs, and a TextBox without a parent
		// is ignored. A mouse press inside the box defers select-all to the mouse-up, so the click
		// does not collapse the selection.
		if(IsHandlingFocus || TextBox.Parent == null)
			return;
		IsHandlingFocus = true;
		HasFocus = true;
		originalText = TextBox.Text;
		OnEnabledChanged(true);
		RibbonTextBox.Detach();
		if(!DpiHelper.IsMouseDownInside(TextBox))
			TextBox.SelectAll();
		else
			SelectAllOnMouseUp = true;
		IsHandlingFocus = false;
	}

	private void Edit_Leave(object sender, System.EventArgs e)
	{
		TextExit();
		// The selection is collapsed whenever the box is left.
		TextBox.Select(0, 0);
		if(HasFocus)
		{
			HasFocus = false;
			OnEnabledChanged(true);
			RibbonTextBox.RaiseLostFocus();
		}
	}

	private void Edit_MouseDown(object sender, MouseEventArgs e)
	{
		// While select-all is pending, each left press reselects all; the mouse-up clears the
		// flag, so later clicks place the caret normally.
		if(e.Button == MouseButtons.Left && SelectAllOnMouseUp)
			TextBox.SelectAll();
	}

	private void Edit_MouseUp(object sender, MouseEventArgs e)
	{
		if(e.Button == MouseButtons.Left && SelectAllOnMouseUp)
		{
			SelectAllOnMouseUp = false;
			TextBox.SelectAll();
		}
	}
	#endregion

	#region ** TextBoxRowPanel

	/// <summary>
	/// Row panel holding the box. A left press on it focuses the box unless the ribbon is
	/// collapsed. A hot change triggers OnEnabledChanged(true) to restyle the border. The owner
	/// null check covers state changes before the constructor body has assigned it.
	/// </summary>
	internal class TextBoxRowPanel : RowPanel
	{
		internal TextBoxRowPanel(RibbonTextBoxItem owner)
		{
			this.owner = owner;
			HitTestable = true;
		}

		public override void OnMouseDown(MouseEventArgs e)
		{
			if(e.Button == MouseButtons.Left)
				if(!owner.IsRibbonCollapsed)
					owner.OnDetached();
		}

		protected override void OnStateChanged(ElementFlags oldFlags)
		{
			base.OnStateChanged(oldFlags);
			if(owner != null && !owner.IsRibbonCollapsed)
				if(IsHot ^ ((oldFlags & ElementFlags.Hot) == ElementFlags.Hot))
				{
					owner.OnEnabledChanged(true);
				}
		}
		private RibbonTextBoxItem owner;

	}
	#endregion
}
