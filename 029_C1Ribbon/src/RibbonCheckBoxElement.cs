/*
 * Check-box element for ribbon items, with two styling paths: a styler path (AcceptsStyleRequest,
 * PropagateStyleRequest, UpdateStyle) and a theme path (AcceptsLayoutRequest,
 * PropagateLayoutRequest). Both accept steps hide the label in compact layout when there is an
 * image, and fill an empty tooltip from the text, marked by IsToolTipGenerated so the next pass
 * can clear it. IsMeasuredOnce switches between the paths: the styler path sets it and un-presses
 * the button, and the theme path clears it, presses the button to match IsChecked and resets
 * Height to -1. Whenever HasLargeImage is set, the current Icon is disposed before it is replaced,
 * and on Dispose.
 */
using C1.Win.C1Ribbon;
internal partial class RibbonCheckBoxElement : CheckItemButton {
	internal RibbonCheckBoxElement(IRibbonElement owner) : base(owner) {
		this.CheckElement.CheckBoxIndex = 1;
	}

	/// <summary>
	/// The icon is disposed only when HasLargeImage marks it as held; the flag is cleared so it
	/// cannot be disposed twice.
	/// </summary>
	internal override void Dispose() {
		if (this.HasLargeImage) {
			this.Icon.Dispose();
			this.HasLargeImage = false;
		}
		base.Dispose();
	}

	internal override bool IsCollapsible() {
		return false;
	}

	protected override System.Windows.Forms.AccessibleRole AccessibilityRole {
		get {
			return System.Windows.Forms.AccessibleRole.CheckButton;
		}
	}

	/// <summary>
	/// The base Pressed state is removed; Checked or Mixed is added from the check state instead,
	/// and Unchecked adds nothing.
	/// </summary>
	protected override System.Windows.Forms.AccessibleStates AccessibilityStates {
		get {
			System.Windows.Forms.AccessibleStates states = base.AccessibilityStates;
			states &= ~System.Windows.Forms.AccessibleStates.Pressed;
			System.Windows.Forms.CheckState checkState = this.CheckElement.CheckState;
			if (checkState == System.Windows.Forms.CheckState.Checked) {
				states |= System.Windows.Forms.AccessibleStates.Checked;
			} else if (checkState == System.Windows.Forms.CheckState.Indeterminate) {
				states |= System.Windows.Forms.AccessibleStates.Mixed;
			}
			return states;
		}
	}

	/// <summary>
	/// Unchecked gives "Check", Checked gives "Uncheck", and any other state (Indeterminate) gives
	/// "Determinate".
	/// </summary>
	protected override string AccessibilityDescription {
		get {
			System.Windows.Forms.CheckState checkState = this.CheckElement.CheckState;
			if (checkState == System.Windows.Forms.CheckState.Unchecked) {
				return "Check";
			}
			if (checkState == System.Windows.Forms.CheckState.Checked) {
				return "Uncheck";
			}
			return "Determinate";
		}
	}

	/// <summary>
	/// Copies the element's Checked value back to the owning RibbonCheckBox component, when
	/// Element2 is one, after the base handling runs.
	/// </summary>
	internal override void OnCheckedChanged() {
		base.OnCheckedChanged();
		C1.Win.C1Ribbon.RibbonCheckBox item = this.Element2 as C1.Win.C1Ribbon.RibbonCheckBox;
		if (item != null) {
			item.Checked = this.CheckElement.Checked;
		}
	}

	/// <summary>
	/// Any tooltip generated on an earlier pass is cleared first, so it is rebuilt from the current
	/// text. The label hides only when Compact is set, a NormalImage exists and GroupSizingMode is
	/// 0; a hidden label with an empty tooltip gets one from Text.
	/// </summary>
	internal override bool AcceptsStyleRequest(LayoutFlags flags, RibbonStyler styler) {
		if (this.IsToolTipGenerated) {
			this.ToolTip = string.Empty;
			this.IsToolTipGenerated = false;
		}
		if ((flags & LayoutFlags.Compact) == 0 || this.NormalImage == null || this.GroupSizingMode != 0) {
			this.LabelText.Visible = true;
		} else {
			this.LabelText.Visible = false;
			if (this.ToolTip.Length == 0) {
				this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
				this.IsToolTipGenerated = true;
			}
		}
		return true;
	}

	/// <summary>
	/// Returns true for style names it handles and false for others. "SmallButton" is claimed
	/// without changes. For "CheckBoxImage", pressed is checked before hot, so a pressed hot box
	/// has no border and uses the pressed brush. A disabled box uses the disabled colors whatever
	/// its pressed or hot state.
	/// </summary>
	protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element) {
		C1.Win.C1Ribbon.RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
		C1.Win.C1Ribbon.StyleColorSet colors = ribbonStyle.ColorSet;
		switch (style.Name) {
		case "CheckBoxImage":
			style.Border = DpiHelper.ToDeviceThickness(1);
			if (((C1.Framework.Element)this).IsEnabled) {
				if (this.IsPressed) {
					style.Border = C1.Framework.Thickness.Empty;
					style.BackBrushProvider = ribbonStyle.BrushSet.Synchronize(C1.Win.C1Ribbon.StyleBrush.Pressed);
					if (this.IsChecked) {
						style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.CheckMark, colors[C1.Win.C1Ribbon.StyleColor.CheckMarkPressed], false);
					}
				} else if (this.IsHot) {
					style.BorderBrush = colors.GetBrush(C1.Win.C1Ribbon.StyleColor.CheckBoxHotBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.Synchronize(C1.Win.C1Ribbon.StyleBrush.Hot);
					if (this.IsChecked) {
						style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.CheckMark, colors[C1.Win.C1Ribbon.StyleColor.CheckMarkHot], false);
					}
				} else {
					style.BorderBrush = colors.GetBrush(C1.Win.C1Ribbon.StyleColor.CheckBoxBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.Synchronize(C1.Win.C1Ribbon.StyleBrush.CheckBox);
					if (this.IsChecked) {
						style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.CheckMark, colors[C1.Win.C1Ribbon.StyleColor.CheckMark], false);
					}
				}
			} else {
				style.BorderBrush = colors.GetBrush(C1.Win.C1Ribbon.StyleColor.CheckBoxDisabledBorder);
				style.BackBrushProvider = ribbonStyle.BrushSet.Synchronize(C1.Win.C1Ribbon.StyleBrush.CheckBoxDisabled);
				if (this.IsChecked) {
					style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.CheckMark, colors[C1.Win.C1Ribbon.StyleColor.CheckMarkDisabled], false);
				}
			}
			break;
		case "SmallButton":
			return true;
		case "NormalText":
			style.ForeColor = (((C1.Framework.Element)this).IsEnabled ? colors[C1.Win.C1Ribbon.StyleColor.Text] : colors[C1.Win.C1Ribbon.StyleColor.DisabledText]);
			break;
		case "ConfigText":
			style.ForeColor = colors[(((C1.Framework.Element)this).IsEnabled ? C1.Win.C1Ribbon.StyleColor.ConfigText : C1.Win.C1Ribbon.StyleColor.ConfigDisabledText)];
			break;
		case "QatText":
			if (this.IsInQatContext) {
				style.ForeColor = colors[(((C1.Framework.Element)this).IsEnabled ? C1.Win.C1Ribbon.StyleColor.QatContextText : C1.Win.C1Ribbon.StyleColor.QatContextDisabledText)];
			} else {
				style.ForeColor = colors[(((C1.Framework.Element)this).IsEnabled ? C1.Win.C1Ribbon.StyleColor.QatText : C1.Win.C1Ribbon.StyleColor.QatDisabledText)];
			}
			break;
		default:
			return false;
		}
		return true;
	}

	/// <summary>
	/// Always true once IsMeasuredOnce is set. Otherwise it reloads the small image with no style
	/// and returns true only if the icon went from null to an image or the other way; with an image
	/// both before and after, it returns false.
	/// </summary>
	internal override bool CanMeasure() {
		if (this.IsMeasuredOnce) {
			return true;
		}
		System.Drawing.Image oldIcon = this.Icon;
		if (this.HasLargeImage) {
			this.HasLargeImage = false;
			oldIcon.Dispose();
		}
		this.Icon = this.LoadSmallImage(null, SlotKind.Slot1);
		if ((oldIcon != null) ^ (this.Icon != null)) {
			return true;
		}
		return false;
	}

	/// <summary>
	/// Replaces Icon with a freshly loaded small image from the given slot, disposing a held large
	/// image first.
	/// </summary>
	private void LoadIcon(C1.Win.C1Ribbon.RibbonStyle ribbonStyle, SlotKind kind = SlotKind.Slot1) {
		if (this.HasLargeImage) {
			this.HasLargeImage = false;
			this.Icon.Dispose();
		}
		this.Icon = this.LoadSmallImage(ribbonStyle, kind);
	}

	/// <summary>
	/// Sets IsMeasuredOnce and un-presses the button on the first styler pass. The check image is
	/// CheckBoxSize plus its margins, e.g. a size of 14 with horizontal margins of 2 gives a width
	/// of 16.
	/// </summary>
	internal override void PropagateStyleRequest(RibbonStyler styler) {
		C1.Win.C1Ribbon.RibbonStyle ribbonStyle = styler.AppliedStyle;
		base.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
		this.LabelText.Glow = (this.LabelText.GlowShadow = false);
		if (!this.IsMeasuredOnce) {
			this.IsMeasuredOnce = true;
			this.Button.IsPressed = false;
		}
		C1.Framework.Element checkImage = this.CheckElement.CheckboxImageElement;
		checkImage.Style = styler[C1.Win.C1Ribbon.XElementStyles.CheckBoxImage];
		checkImage.Width = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.CheckBoxSize] + checkImage.Style.Margins.Width;
		checkImage.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.CheckBoxSize] + checkImage.Style.Margins.Height;
		// Three placements get layouts: a top or bottom toolbar (Slot0 icon, QAT text), a group or
		// toolbar/config (Slot0 in config, default slot otherwise), and the QAT (icon hidden). Any
		// other placement keeps only the settings above.
		if (this.IsInTopOrBottomToolBar) {
			this.LoadIcon(ribbonStyle, SlotKind.Slot0);
			this.IconElement.Style = styler[(this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.QatInnerImageChecked : C1.Win.C1Ribbon.XCommonStyles.QatInnerImage)];
			// The icon is 16 logical pixels converted to device units, then grown by the style's
			// insets.
			int height = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(height, height);
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];
			((RibbonButtonElement)this).ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
		} else if (this.IsInGroup || this.IsInToolBarOrConfig) {
			if (this.IsInConfigToolBar) {
				this.LoadIcon(ribbonStyle, SlotKind.Slot0);
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.ConfigText];
			} else {
				this.LoadIcon(ribbonStyle);
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.NormalText];
			}
			this.IconElement.Style = styler[(this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.InnerImageChecked : C1.Win.C1Ribbon.XCommonStyles.InnerImage)];
			int height2 = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(height2, height2);
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.SmallItemHeight];
			((RibbonButtonElement)this).ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
		} else if (this.IsInQat) {
			this.IconElement.Visible = false;
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];
			((RibbonButtonElement)this).ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
		}
	}

	internal override bool AcceptsLayoutRequest(LayoutFlags flags, RibbonThemeSet theme) {
		if (this.IsToolTipGenerated) {
			this.ToolTip = string.Empty;
			this.IsToolTipGenerated = false;
		}
		if ((flags & LayoutFlags.Compact) == 0 || this.NormalImage == null || this.GroupSizingMode != 0) {
			this.LabelText.Visible = true;
		} else {
			this.LabelText.Visible = false;
			if (this.ToolTip.Length == 0) {
				this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
				this.IsToolTipGenerated = true;
			}
		}
		return true;
	}

	/// <summary>
	/// Undoes the styler pass: clears IsMeasuredOnce, sets the button's pressed state to IsChecked
	/// and resets Height to -1. The check image is fixed at 13 device units.
	/// </summary>
	internal override void PropagateLayoutRequest(RibbonThemeSet theme) {
		this.LoadIcon(null);
		this.IconElement.Style = theme[(this.IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.InnerImageChecked : C1.Win.C1Ribbon.RibbonStyles.InnerImage)];
		if (this.IsMeasuredOnce) {
			this.IsMeasuredOnce = false;
			this.Button.IsPressed = this.IsChecked;
			this.Height = -1;
		}
		C1.Framework.Element checkImage = this.CheckElement.CheckboxImageElement;
		checkImage.Style = theme[C1.Win.C1Ribbon.RibbonStyles.CheckBoxImage];
		checkImage.Width = DpiHelper.ToDevice(13);
		checkImage.Height = DpiHelper.ToDevice(13);
		base.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
		this.LabelText.Glow = (this.LabelText.GlowShadow = false);
		this.LabelText.Height = DpiHelper.ToDevice(20);
		this.LabelText.Style = RibbonUtilities.SelectContentStyle(theme, this).Clone();
		if (this.IsStyleResolved) {
			this.LabelText.Style.FontPadding = true;
		}
		this.SecondaryText.Height = DpiHelper.ToDevice(20);
		// The check element style depends on placement: group, list item, toolbar, or customizable
		// area, in that order.
		if (this.IsInGroup) {
			this.CheckElement.Style = this.GetNormalStyle(theme[C1.Win.C1Ribbon.RibbonStyles.CheckBox]);
		} else if (this.IsInListItem) {
			this.CheckElement.Style = this.GetSelectedStyle(theme[C1.Win.C1Ribbon.RibbonStyles.CheckBox]);
		} else if (this.IsInToolBar) {
			C1.Framework.Style style;
			if (this.HasToolBarBorders) {
				style = theme[C1.Win.C1Ribbon.RibbonStyles.CheckBox];
			} else {
				// Without toolbar borders, neighbours pick the shape: both neighbours give
				// ItemCenter, only a previous one ItemRight, only a next one ItemLeft, and none
				// gives Item.
				this.GetNeighbourFlags(out var hasPrevious, out var hasNext);
				if (hasPrevious) {
					style = (hasNext ? theme[C1.Win.C1Ribbon.ToolBarStyles.ItemCenter] : theme[C1.Win.C1Ribbon.ToolBarStyles.ItemRight]);
				} else if (hasNext) {
					style = theme[C1.Win.C1Ribbon.ToolBarStyles.ItemLeft];
				} else {
					style = theme[C1.Win.C1Ribbon.ToolBarStyles.Item];
				}
			}
			this.CheckElement.Style = this.GetNormalStyle(style);
		} else if (this.IsInCustomizableArea) {
			this.CheckElement.Style = this.GetHotStyle(theme[C1.Win.C1Ribbon.OuterStyles.Item]);
			// In the QAT, an item with an image hides its label; a text-only item below the ribbon
			// uses the inner button fore brush and glow. The tooltip is always regenerated from
			// the text unless a user tooltip is set.
			if (this.IsInQat) {
				if (this.NormalImage != null) {
					this.LabelText.Visible = false;
				} else if (this.IsQatBelowRibbon) {
					this.CheckElement.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
					this.CheckElement.Style = this.GetNormalStyle(this.CheckElement.Style);
					this.LabelText.Glow = (this.LabelText.GlowShadow = true);
				}
				if (this.IsToolTipGenerated || this.ToolTip.Length == 0) {
					this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
					this.IsToolTipGenerated = true;
				}
			} else {
				if (this.IsTopToolBarVisible) {
					this.CheckElement.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
					this.CheckElement.Style = this.GetNormalStyle(this.CheckElement.Style);
					this.LabelText.Glow = (this.LabelText.GlowShadow = true);
				} else if (this.IsConfigToolBarStyled) {
					this.LabelText.Glow = true;
				}
			}
		}
	}
}
