/*
 * A ribbon button element with a checked state, which picks its styles, accessibility data and
 * images from that state and keeps a second pair of images to show while checked. The state lives
 * in the CheckButtonElement that CreateButtonElement supplies, and RaiseClick flips either that
 * state or the owning RibbonToggleButton's Pressed. ReloadImages fills checkedImage at 16 device
 * pixels and checkedLargeImage at 32 pixels, or at natural size for tall images. CanMeasure,
 * CanArrange, PrepareLayout and ResizeSmallImage then reload or rescale these and hand them to
 * Icon, falling back to base behaviour when unchecked or when no checked image exists.
 * PropagateStyleRequest (RibbonStyler) sets IsMeasuredOnce, and PropagateLayoutRequest
 * (RibbonThemeSet) clears it; while it is set, CanMeasure and CanArrange skip their checked-image
 * work.
 */
using C1.Win.C1Ribbon;
internal partial class CheckItemButton : RibbonButtonElement
{
	/// <summary>
	/// Image shown while checked, sized to 16 device pixels, and exposed through LargeImage2.
	/// IsTextWrapped is set when this class produced the image, through style.b returning true or
	/// ScaleImage, and only then may Dispose or a reload dispose it.
	/// </summary>
	private System.Drawing.Image checkedImage;

	/// <summary>
	/// Image shown while checked, either 32 device pixels square or kept at its natural size when
	/// tall, and exposed through SmallImage. IsImageScaled tells whether this class produced it and
	/// so must dispose it.
	/// </summary>
	private System.Drawing.Image checkedLargeImage;

	internal CheckItemButton(IRibbonElement element)
		: base(element)
	{
	}

	/// <summary>
	/// Disposes a checked image only when its flag is set, so images taken straight from an
	/// ImageList or from the button data are left to their owner. Each flag is cleared before
	/// disposal, so a second call disposes nothing again.
	/// </summary>
	internal override void Dispose()
	{
		if (this.IsTextWrapped)
		{
			this.IsTextWrapped = false;
			this.checkedImage.Dispose();
			this.checkedImage = null;
		}
		if (this.IsImageScaled)
		{
			this.IsImageScaled = false;
			this.checkedLargeImage.Dispose();
			this.checkedLargeImage = null;
		}
		base.Dispose();
	}

	/// <summary>
	/// In a drop-down menu or app menu list the element reports itself as a menu item. Everywhere
	/// else it reports a push button.
	/// </summary>
	protected override System.Windows.Forms.AccessibleRole AccessibilityRole
	{
		get
		{
			if (this.IsInDropDownMenu || this.IsInAppMenuList)
			{
				return System.Windows.Forms.AccessibleRole.MenuItem;
			}
			return System.Windows.Forms.AccessibleRole.PushButton;
		}
	}

	/// <summary>
	/// Adds Pressed to the base states while checked, so accessibility clients see the checked
	/// state as pressed.
	/// </summary>
	protected override System.Windows.Forms.AccessibleStates AccessibilityStates
	{
		get
		{
			System.Windows.Forms.AccessibleStates accessibleStates = base.AccessibilityStates;
			if (this.IsChecked)
			{
				accessibleStates |= System.Windows.Forms.AccessibleStates.Pressed;
			}
			return accessibleStates;
		}
	}

	/// <summary>
	/// In menus the description names the action a click will perform: "Check" when unchecked and
	/// "Uncheck" when checked. Outside menus it is always "Press".
	/// </summary>
	protected override string AccessibilityDescription
	{
		get
		{
			if (this.IsInDropDownMenu || this.IsInAppMenuList)
			{
				if (!this.IsChecked)
				{
					return "Check";
				}
				return "Uncheck";
			}
			return "Press";
		}
	}

	/// <summary>
	/// The cast assumes Button is a CheckButtonElement; CreateButtonElement supplies
	/// RibbonCheckButton2 for it.
	/// </summary>
	internal C1.Framework.CheckButtonElement CheckElement => (C1.Framework.CheckButtonElement)this.Button;

	/// <summary>
	/// Reads true only for CheckState.Checked, so an Indeterminate state counts as unchecked. The
	/// setter writes the Checked property directly.
	/// </summary>
	internal bool IsChecked
	{
		get
		{
			return this.CheckElement.CheckState == System.Windows.Forms.CheckState.Checked;
		}
		set
		{
			this.CheckElement.Checked = value;
		}
	}

	/// <summary>
	/// Returns checkedImage, the 16-device-pixel checked image.
	/// </summary>
	internal System.Drawing.Image LargeImage2 => this.checkedImage;

	/// <summary>
	/// Returns checkedLargeImage, the 32-pixel or natural-size checked image.
	/// </summary>
	internal System.Drawing.Image SmallImage => this.checkedLargeImage;

	/// <summary>
	/// While unchecked, or once IsMeasuredOnce is set, this defers or returns true at once.
	/// Otherwise it reloads the small checked image without a style, returns true when no checked
	/// image existed before, and otherwise refreshes the layout for the current host and returns
	/// false.
	/// </summary>
	internal override bool CanMeasure()
	{
		if (!this.IsChecked)
		{
			return base.CanMeasure();
		}
		if (this.IsMeasuredOnce)
		{
			return true;
		}
		// The old reference is kept only for the null test further down; it may already be
		// disposed by then.
		System.Drawing.Image image = this.checkedImage;
		if (this.IsTextWrapped)
		{
			this.IsTextWrapped = false;
			image.Dispose();
			this.checkedImage = null;
		}
		// Passing no style skips style.b, so IsTextWrapped ends up set only if the loaded image
		// had to be rescaled.
		this.checkedImage = this.LoadCheckedImage(null);
		if (this.checkedImage == null)
		{
			return base.CanMeasure();
		}
		// checkedImage is non-null here, so this is true only when there was no earlier checked
		// image.
		if ((image != null) ^ (this.checkedImage != null))
		{
			return true;
		}
		if (this.IsInGroup)
		{
			// smallOnly comes from flag g of ResolvedRenderer. A LargeImageOnly group sizing mode
			// overrides it to false.
			bool smallOnly = (this.ResolvedRenderer & LayoutFlags.g) != 0;
			if (this.GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
			{
				smallOnly = false;
			}
			// The 16-pixel layout is rebuilt when no large checked image exists, or when the group
			// shows small images only.
			if (this.checkedLargeImage == null || (this.checkedImage != null && smallOnly))
			{
				this.PrepareLayout();
			}
		}
		else if (this.HasAppMenuLayout || this.HasLargeMenuLayout)
		{
			// App menu and large menu layouts fall back to the small checked image as Icon when no
			// large one was loaded.
			if (this.checkedLargeImage == null)
			{
				this.Icon = this.checkedImage;
			}
		}
		else
		{
			// Any other host rebuilds the small-image layout.
			this.PrepareLayout();
		}
		return false;
	}

	/// <summary>
	/// Mirrors CanMeasure for checkedLargeImage. In a group it resizes the large checked image, in
	/// menu layouts it sets Icon, and elsewhere it rebuilds an owned small checked image.
	/// </summary>
	internal override bool CanArrange()
	{
		if (!this.IsChecked)
		{
			return base.CanArrange();
		}
		if (this.IsMeasuredOnce)
		{
			return true;
		}
		System.Drawing.Image image = this.checkedLargeImage;
		if (this.IsImageScaled)
		{
			this.IsImageScaled = false;
			image.Dispose();
			this.checkedLargeImage = null;
		}
		// Loaded without a style, so IsImageScaled reflects only rescaling done inside
		// LoadCheckedLargeImage.
		this.checkedLargeImage = this.LoadCheckedLargeImage(null);
		if (this.checkedLargeImage == null)
		{
			return base.CanArrange();
		}
		// checkedLargeImage is non-null here, so this is true only when no large checked image
		// existed before.
		if ((image != null) ^ (this.checkedLargeImage != null))
		{
			return true;
		}
		if (this.IsInGroup)
		{
			bool smallOnly = (this.ResolvedRenderer & LayoutFlags.g) != 0;
			if (this.GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
			{
				smallOnly = false;
			}
			// The large image is used unless a small checked image exists and the group shows
			// small images only.
			if (this.checkedLargeImage != null && (this.checkedImage == null || !smallOnly))
			{
				// The image is kept at its own size when IsTextCompact is set or when IsImageAboveText is
				// set, which happens for images taller than about 0.34 inch. Only other images are
				// resized to 32 device pixels.
				if (this.IsTextCompact || this.IsImageAboveText)
				{
					return true;
				}
				// Rescales checkedLargeImage to 32 device pixels square and makes it the Icon.
				this.ResizeSmallImage();
			}
		}
		else if (this.HasAppMenuLayout || this.HasLargeMenuLayout)
		{
			if (this.checkedLargeImage != null)
			{
				this.Icon = this.checkedLargeImage;
			}
		}
		else if (this.IsTextWrapped)
		{
			this.IsTextWrapped = false;
			this.checkedImage.Dispose();
			this.checkedImage = null;
			this.checkedImage = this.LoadCheckedImage(null);
			this.PrepareLayout();
		}
		return false;
	}

	/// <summary>
	/// Supplies the check-capable inner button that CheckElement casts Button to.
	/// </summary>
	protected override C1.Framework.ButtonElement CreateButtonElement()
	{
		return new RibbonCheckButton2();
	}

	/// <summary>
	/// Fills a DynamicStyle for the style names this element handles and returns true. Any other
	/// name returns false and leaves the style untouched. Each text case applies the first state
	/// that matches, in the order its branches are written.
	/// </summary>
	protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
	{
		C1.Win.C1Ribbon.RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
		C1.Win.C1Ribbon.StyleColorSet colorSet = ribbonStyle.ColorSet;
		switch (style.Name)
		{
		case "LargeButton":
		case "SmallButton":
		case "VerticalButton":
			// Checked buttons go pressed, then hot with a 1-device-pixel HotToggledBorder, then
			// toggled. Unchecked buttons get only pressed or hot backgrounds, and otherwise keep
			// their default.
			if (this.IsChecked)
			{
				if (base.IsPressed)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Pressed);
				}
				else if (base.IsHot)
				{
					style.Border = DpiHelper.ToDeviceThickness(1);
					style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.HotToggledBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Hot);
				}
				else
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Toggled);
				}
			}
			else if (base.IsPressed)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Pressed);
			}
			else if (base.IsHot)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Hot);
			}
			return true;
		case "ToolBarButton":
			// Same precedence as the ribbon buttons, using the tool bar brushes and the
			// ToolBarHotToggledBorder colour.
			if (this.IsChecked)
			{
				if (base.IsPressed)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarPressed);
				}
				else if (base.IsHot)
				{
					style.Border = DpiHelper.ToDeviceThickness(1);
					style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.ToolBarHotToggledBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarHot);
				}
				else
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarToggled);
				}
			}
			else if (base.IsPressed)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarPressed);
			}
			else if (base.IsHot)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarHot);
			}
			return true;
		case "ListItemButton":
			// List item buttons change only when HotTracking is on. A checked item gets its border
			// only while hot.
			if (base.GetFlags(C1.Framework.Element.ElementFlags.HotTracking))
			{
				if (base.IsPressed)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownPressedItem);
				}
				else if (base.IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownHotItem);
					if (this.IsChecked)
					{
						style.Border = DpiHelper.ToDeviceThickness(1);
						style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.HotToggledBorder);
					}
				}
			}
			return true;
		case "MenuItem":
			// Whole-form app menu items use the app menu hot brush, other menu items use the
			// drop-down hot brush, and only the hot state is styled.
			if (this.IsInWholeFormAppMenu)
			{
				if (base.IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.AppMenuHotItem);
				}
				return true;
			}
			if (base.IsHot)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownHotItem);
			}
			return true;
		case "MenuToggleImageCell":
			// With no icon, the cell shows the coloured check mark glyph. The check box border and
			// background are then drawn only for a RibbonToggleButton that has a toggle group or a
			// non-empty ButtonStyle.d.
			if (this.IsChecked || base.IsPressed)
			{
				bool drawCheckBox = true;
				if (this.IconElement.Image == null)
				{
					style.BackImage = ribbonStyle.GlyphSet.GetColored(C1.Win.C1Ribbon.StyleGlyph.MenuCheckMark, colorSet[C1.Win.C1Ribbon.StyleColor.MenuCheckMark], false);
					if (!(this.Element2 is C1.Win.C1Ribbon.RibbonToggleButton ribbonToggleButton) || (ribbonToggleButton.GetToggleGroup() == null && ribbonToggleButton.ButtonStyle.d.Length == 0))
					{
						drawCheckBox = false;
					}
				}
				if (drawCheckBox)
				{
					style.Border = DpiHelper.ToDeviceThickness(1);
					style.BorderBrush = colorSet.GetBrush(C1.Win.C1Ribbon.StyleColor.MenuCheckBoxBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.MenuCheckBox);
				}
			}
			return true;
		case "StatusButton":
			// In the status bar, pressed and checked share one background brush, and hot gets its
			// own.
			if (base.IsPressed || this.IsChecked)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.StatusBarPressedItem);
			}
			else if (base.IsHot)
			{
				style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.StatusBarHotItem);
			}
			return true;
		case "BoldText":
			// Bold menu text goes disabled, then hot, then the bold text colour.
			if (!base.IsEnabled)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DropDownDisabledText];
			}
			else if (base.IsHot)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DropDownHotText];
			}
			else
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.MenuBoldText];
			}
			return true;
		case "MenuText":
		case "LabelText":
		case "DescriptionElement":
			// App menu text uses the AppMenuItem colours; every other menu uses the DropDown
			// colours. Both apply disabled, then hot, then normal.
			if (this.IsInWholeFormAppMenu)
			{
				if (!base.IsEnabled)
				{
					style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.AppMenuItemDisabledText];
				}
				else if (base.IsHot)
				{
					style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.AppMenuItemHotText];
				}
				else
				{
					style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.AppMenuItemText];
				}
			}
			else if (!base.IsEnabled)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DropDownDisabledText];
			}
			else if (base.IsHot)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DropDownHotText];
			}
			else
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DropDownText];
			}
			return true;
		case "CenteredText":
		case "NormalText":
			// Order is disabled, pressed, hot, checked, then normal. For example, a checked button
			// under the mouse shows HotText, not ToggledText.
			if (!base.IsEnabled)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.DisabledText];
			}
			else if (base.IsPressed)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.PressedText];
			}
			else if (base.IsHot)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.HotText];
			}
			else if (this.IsChecked)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToggledText];
			}
			else
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.Text];
			}
			return true;
		case "ConfigText":
			// Same order as NormalText, using the tool bar text colours.
			if (!base.IsEnabled)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarDisabledText];
			}
			else if (base.IsPressed)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarPressedText];
			}
			else if (base.IsHot)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarHotText];
			}
			else if (this.IsChecked)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarToggledText];
			}
			else
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToolBarText];
			}
			return true;
		case "QatText":
			// The disabled and plain colours depend on IsInQatContext, choosing the BelowTab
			// colours over the Button ones. Pressed, hot and checked use the common colours.
			if (!base.IsEnabled)
			{
				style.ForeColor = colorSet[this.IsInQatContext ? C1.Win.C1Ribbon.StyleColor.BelowTabDisabledText : C1.Win.C1Ribbon.StyleColor.ButtonDisabledText];
			}
			else if (base.IsPressed)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.PressedText];
			}
			else if (base.IsHot)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.HotText];
			}
			else if (this.IsChecked)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.ToggledText];
			}
			else
			{
				style.ForeColor = colorSet[this.IsInQatContext ? C1.Win.C1Ribbon.StyleColor.BelowTabText : C1.Win.C1Ribbon.StyleColor.ButtonText];
			}
			return true;
		case "OuterTextWithHotKey":
		case "OuterText":
			// Status bar text treats checked like pressed and puts both ahead of hot.
			if (!base.IsEnabled)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.StatusBarDisabledText];
			}
			else if (base.IsPressed || this.IsChecked)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.StatusBarPressedText];
			}
			else if (base.IsHot)
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.StatusBarHotText];
			}
			else
			{
				style.ForeColor = colorSet[C1.Win.C1Ribbon.StyleColor.StatusBarText];
			}
			return true;
		default:
			return false;
		}
	}

	/// <summary>
	/// Styles the element through a RibbonStyler. The branch is chosen by where the element sits:
	/// group, top or bottom tool bar, tool bar or config tool bar, app menu list, large menu entry,
	/// drop-down menu, QAT, status bar, or list item. Only the first matching branch runs, and each
	/// one reloads images for its slot and sets sizes from DpiHelper.
	/// </summary>
	internal override void PropagateStyleRequest(RibbonStyler styler)
	{
		C1.Win.C1Ribbon.RibbonStyle ribbonStyle = styler.AppliedStyle;
		// The first pass sets IsMeasuredOnce and clears Button.IsPressed. PropagateLayoutRequest
		// undoes both, so calling the two paths alternately toggles this state each time.
		if (!this.IsMeasuredOnce)
		{
			this.IsMeasuredOnce = true;
			this.Button.IsPressed = false;
		}
		this.LabelText.e = false;
		this.LabelText.f = false;
		base.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
		// IsTextCompact is cleared on every pass. Only the group path can set it again, and CanArrange reads
		// it.
		this.IsTextCompact = false;
		if (this.IsInGroup)
		{
			this.ReloadImages(ribbonStyle);
			this.SecondaryText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.CenteredText];
			this.SecondaryText.Height = this.SecondaryText.Style.InflateHeight(styler.TextFontHeight);
			this.AcceptsStyleRequest(this.ResolvedRenderer, styler);
		}
		else if (this.IsInTopOrBottomToolBar)
		{
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot0);
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];
			// In the customizable area the tool bar button and config text styles are used;
			// elsewhere the small button and QAT text styles.
			if (this.IsInCustomizableArea)
			{
				base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.ToolBarButton];
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.ConfigText];
			}
			else
			{
				base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];
			}
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			// Icons are 16 device pixels square, inflated by the icon style's own padding.
			int imageSize = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(imageSize, imageSize);
			this.PrepareLayout();
		}
		else if (this.IsInToolBarOrConfig)
		{
			if (this.IsInConfigToolBar)
			{
				this.ReloadImages(ribbonStyle, global::SlotKind.Slot0);
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.ConfigText];
				base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.ToolBarButton];
			}
			else
			{
				this.ReloadImages(ribbonStyle, global::SlotKind.Slot1);
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.NormalText];
				base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
			}
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.SmallItemHeight];
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.ToolBarImageHot : C1.Win.C1Ribbon.XCommonStyles.ToolBarImage];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			int toolBarImageSize = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(toolBarImageSize, toolBarImageSize);
			this.PrepareLayout();
		}
		else if (this.IsInAppMenuList)
		{
			// The app menu layout is built only once. Icon prefers GetSecondaryImage, which while
			// checked returns the large checked image, and falls back to GetMainImage. The image
			// cell and icon are both sized to 32 device pixels.
			if (!this.HasAppMenuLayout)
			{
				this.BuildAppMenuLayout();
			}
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot3);
			this.IconElement.SetFlags(C1.Framework.Element.ElementFlags.Hot, val: true);
			this.IconElement.SetFlags(C1.Framework.Element.ElementFlags.Pressed, val: true);
			this.Icon = ((this.GetSecondaryImage() != null) ? this.GetSecondaryImage() : this.GetMainImage());
			base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuItem];
			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
			this.ImageCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuToggleImageCell];
			int appMenuImageSize = DpiHelper.ToDevice(32);
			this.ImageCell.Size = this.ImageCell.Style.Inflate(appMenuImageSize, appMenuImageSize);
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			this.IconElement.Size = this.IconElement.Style.Inflate(appMenuImageSize, appMenuImageSize);
			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuLabelCell];
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.SubmenuArrowCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.SubmenuArrowCell];
			this.SubmenuArrowCell.Size = this.SubmenuArrowCell.Style.Inflate(ribbonStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow));
		}
		else if (this.IsLargeMenuEntry)
		{
			if (!this.HasLargeMenuLayout)
			{
				this.BuildLargeMenuLayout();
			}
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot3);
			this.IconElement.SetFlags(C1.Framework.Element.ElementFlags.Hot, val: true);
			this.IconElement.SetFlags(C1.Framework.Element.ElementFlags.Pressed, val: true);
			this.Icon = ((this.GetSecondaryImage() != null) ? this.GetSecondaryImage() : this.GetMainImage());
			// The description children are rebuilt only when TextValue differs from the cached
			// lastDescription, which avoids re-adding the same text on every pass.
			if (this.TextValue != this.lastDescription)
			{
				this.DescriptionElement.Children.Clear();
				this.DescriptionElement.AddText(this.TextValue);
				this.lastDescription = this.TextValue;
			}
			base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuItem];
			// Inside a ColumnPanel the click target is stretched to the panel's width.
			if (base.Parent is C1.Framework.ColumnPanel)
			{
				base.ClickTarget.Width = base.Parent.Width;
			}
			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
			this.LargeImagePanel.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LargeImagePanel];
			this.ImageCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuToggleImageCell];
			int largeImageSize = DpiHelper.ToDevice(32);
			this.ImageCell.Size = this.ImageCell.Style.Inflate(largeImageSize, largeImageSize);
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			this.IconElement.Size = this.IconElement.Style.Inflate(largeImageSize, largeImageSize);
			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LargeLabelCell];
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.BoldText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.MenuBoldFontHeight);
			this.DescriptionCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.DescriptionCell];
			this.DescriptionElement.Style = styler[C1.Win.C1Ribbon.XMenuStyles.DescriptionElement];
			this.SubmenuArrowCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.SubmenuArrowCell];
			this.SubmenuArrowCell.Size = this.SubmenuArrowCell.Style.Inflate(ribbonStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow));
		}
		else if (this.IsInDropDownMenu)
		{
			// The drop-down layout is built once, and PrepareLayout runs before the cells are
			// styled so that Icon already holds the current image.
			if (!this.HasDropDownMenuLayout)
			{
				this.BuildDropDownMenuLayout();
			}
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot3);
			this.PrepareLayout();
			base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuItem];
			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
			this.ShortcutPanel.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
			this.ImageCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuToggleImageCell];
			int menuImageSize = DpiHelper.ToDevice(16);
			this.ImageCell.Size = this.ImageCell.Style.Inflate(menuImageSize, menuImageSize);
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			this.IconElement.Size = this.IconElement.Style.Inflate(menuImageSize, menuImageSize);
			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuLabelCell];
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.ShortcutCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuShortcutCell];
			this.ShortcutText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuText];
			this.ShortcutText.Height = this.ShortcutText.Style.InflateHeight(styler.TextFontHeight);
			this.SubmenuArrowCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.SubmenuArrowCell];
			this.SubmenuArrowCell.Size = this.SubmenuArrowCell.Style.Inflate(ribbonStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow));
		}
		else if (this.IsInQat)
		{
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot0);
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];
			base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			int qatImageSize = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(qatImageSize, qatImageSize);
			this.PrepareLayout();
			// A QAT item with an icon hides its label. Without one, the label is styled and shown
			// again, since an earlier pass may have hidden it.
			if (this.Icon != null)
			{
				this.LabelText.Visible = false;
			}
			else
			{
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];
				this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
				this.LabelText.Visible = true;
			}
			// ToolTipFromLabel marks a tooltip generated here. It is refreshed from Text on every pass, but a
			// user-set tooltip is never overwritten.
			if (this.ToolTipFromLabel || this.ToolTip.Length == 0)
			{
				this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
				this.ToolTipFromLabel = true;
			}
		}
		else if (this.HasSeparatorChild)
		{
			// The status bar layout is built once. The label uses OuterTextWithHotKey when the
			// owning C1StatusBar has CompactMode set, and OuterText otherwise.
			if (!this.HasStatusBarLayout)
			{
				this.BuildStatusBarLayout();
			}
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot4);
			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.StatusBarHeight];
			base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XStatusBarStyles.StatusButton];
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			int statusImageSize = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(statusImageSize, statusImageSize);
			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
			if (this.Element2.Renderer is C1.Win.C1Ribbon.C1StatusBar { CompactMode: not false })
			{
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.OuterTextWithHotKey];
			}
			else
			{
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.OuterText];
			}
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.PrepareLayout();
		}
		else if (this.IsInListItem)
		{
			// List items reload slot 3 images and use the list item button and menu label styles.
			this.ReloadImages(ribbonStyle, global::SlotKind.Slot3);
			this.PrepareLayout();
			base.ClickTarget.Style = styler[C1.Win.C1Ribbon.XAppMenuStyles.ListItemButton];
			this.IconElement.Style = styler[this.IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.SmallImageHot : C1.Win.C1Ribbon.XCommonStyles.SmallImage];
			int listImageSize = DpiHelper.ToDevice(16);
			this.IconElement.Size = this.IconElement.Style.Inflate(listImageSize, listImageSize);
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
		}
	}

	/// <summary>
	/// Styles the element from a RibbonThemeSet. It reloads images without style.b, undoes the
	/// IsMeasuredOnce state set by PropagateStyleRequest, and then picks cell styles by placement.
	/// Group elements return early through AcceptsLayoutRequest.
	/// </summary>
	internal override void PropagateLayoutRequest(RibbonThemeSet theme)
	{
		this.ReloadImages(null);
		// The icon size is reset to -1 by -1 before any branch assigns a size.
		this.IconElement.Size = new System.Drawing.Size(-1, -1);
		if (this.IsMeasuredOnce)
		{
			this.IsMeasuredOnce = false;
			// Button.IsPressed is made to mirror the checked state, and Height is reset to -1,
			// when leaving the styler path.
			this.Button.IsPressed = this.IsChecked;
			this.Height = -1;
		}
		C1.Framework.Style style = global::RibbonUtilities.SelectContentStyle(theme, this).Clone();
		this.LabelText.Style = style;
		style = theme[C1.Win.C1Ribbon.RibbonStyles.Content2].Clone();
		this.SecondaryText.Style = style;
		// Every placement except large menu entries gets 20-device-pixel text heights. FontPadding
		// is turned on only when IsStyleResolved is set.
		if (!this.IsLargeMenuEntry)
		{
			this.LabelText.Height = DpiHelper.ToDevice(20);
			this.SecondaryText.Height = DpiHelper.ToDevice(20);
			if (this.IsStyleResolved)
			{
				this.LabelText.Style.FontPadding = true;
				this.SecondaryText.Style.FontPadding = true;
			}
		}
		this.LabelText.e = false;
		this.LabelText.f = false;
		base.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
		if (this.IsInGroup)
		{
			this.AcceptsLayoutRequest(this.ResolvedRenderer, theme);
			return;
		}
		if (this.HasSeparatorChild)
		{
			if (!this.HasStatusBarLayout)
			{
				this.BuildStatusBarLayout();
			}
			this.PrepareLayout();
			base.ClickTarget.Style = this.GetHotStyle(theme[C1.Win.C1Ribbon.StatusBarStyles.ButtonInner]);
			this.IconElement.Style = theme[this.IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.SmallImageHot : C1.Win.C1Ribbon.RibbonStyles.SmallImage];
			this.LabelCell.Style = theme[C1.Win.C1Ribbon.StatusBarStyles.TextCell];
		}
		else if (this.IsInAppMenuList)
		{
			if (!this.HasAppMenuLayout)
			{
				this.BuildAppMenuLayout();
			}
			this.ImageCell.SetFlags(C1.Framework.Element.ElementFlags.Hot, val: true);
			this.ImageCell.SetFlags(C1.Framework.Element.ElementFlags.Pressed, val: true);
			this.Icon = ((this.GetSecondaryImage() != null) ? this.GetSecondaryImage() : this.GetMainImage());
			base.ClickTarget.Style = this.GetSelectedStyle(theme[C1.Win.C1Ribbon.AppMenuStyles.ButtonInner]);
			// Pressed is nulled on the click target style here and in the other menu paths.
			base.ClickTarget.Style.Pressed = null;
			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
			// Image cell style choice: disabled and unchecked gets the plain ImageCell. Otherwise
			// an icon gets ToggleButtonImageCell, and no icon gets the left-to-right or
			// right-to-left NoImage variant.
			if (!this.ImageCell.IsEnabled && !this.IsChecked)
			{
				style = theme[C1.Win.C1Ribbon.AppMenuStyles.ImageCell];
			}
			else if (this.Icon != null)
			{
				style = theme[C1.Win.C1Ribbon.AppMenuStyles.ToggleButtonImageCell];
			}
			else if (!base.RightToLeft)
			{
				style = theme[C1.Win.C1Ribbon.AppMenuStyles.ToggleButtonNoImageCell];
			}
			else
			{
				style = theme[C1.Win.C1Ribbon.AppMenuStyles.ToggleButtonRtlNoImageCell];
			}
			this.ImageCell.Style = style;
			this.LabelCell.Style = theme[C1.Win.C1Ribbon.AppMenuStyles.LabelCell];
			this.IconElement.Style = theme[this.IsOverflowing ? C1.Win.C1Ribbon.AppMenuStyles.SmallImageHot : C1.Win.C1Ribbon.AppMenuStyles.SmallImage];
			this.IconElement.Size = DpiHelper.ScaleSize(RibbonSizes.LargeImageSize);
			// The arrow cell width is the scaled ArrowCellSize width plus the horizontal padding
			// of the ArrowCell style.
			System.Drawing.Size size = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);
			C1.Framework.Thickness padding = theme[C1.Win.C1Ribbon.AppMenuStyles.ArrowCell].Padding;
			size.Width += padding.Width;
			this.SubmenuArrowCell.Size = size;
		}
		else if (this.IsLargeMenuEntry)
		{
			if (!this.HasLargeMenuLayout)
			{
				this.BuildLargeMenuLayout();
			}
			this.ImageCell.SetFlags(C1.Framework.Element.ElementFlags.Hot, val: true);
			this.ImageCell.SetFlags(C1.Framework.Element.ElementFlags.Pressed, val: true);
			this.Icon = ((this.GetSecondaryImage() != null) ? this.GetSecondaryImage() : this.GetMainImage());
			if (this.TextValue != this.lastDescription)
			{
				this.DescriptionElement.Children.Clear();
				this.DescriptionElement.AddText(this.TextValue);
				this.lastDescription = this.TextValue;
			}
			base.ClickTarget.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ButtonInner].Clone();
			base.ClickTarget.Style.Pressed = null;
			if (base.Parent is C1.Framework.ColumnPanel)
			{
				base.ClickTarget.Width = base.Parent.Width;
			}
			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
			this.LargeImagePanel.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ImagePanel];
			if (!this.ImageCell.IsEnabled && !this.IsChecked)
			{
				style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ImageCell];
			}
			else if (this.Icon != null)
			{
				style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ToggleButtonImageCell];
			}
			else if (!base.RightToLeft)
			{
				style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ToggleButtonNoImageCell];
			}
			else
			{
				style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ToggleButtonRtlNoImageCell];
			}
			this.ImageCell.Style = style;
			// The label cell takes the checked variant of its style, and the description cell the
			// selected variant.
			this.LabelCell.Style = this.GetCheckedStyle(theme[C1.Win.C1Ribbon.AppSubMenuStyles.LabelCell]);
			this.DescriptionCell.Style = this.GetSelectedStyle(theme[C1.Win.C1Ribbon.AppSubMenuStyles.DescriptionCell]);
			this.DescriptionElement.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.DescriptionElement];
			this.IconElement.Style = theme[this.IsOverflowing ? C1.Win.C1Ribbon.AppSubMenuStyles.LargeImageHot : C1.Win.C1Ribbon.AppSubMenuStyles.LargeImage];
			this.IconElement.Size = DpiHelper.ScaleSize(RibbonSizes.LargeImageSize);
			int arrowWidth = DpiHelper.ToDevice(RibbonSizes.ArrowCellSize.Width);
			arrowWidth += theme[C1.Win.C1Ribbon.AppSubMenuStyles.ArrowCell].Padding.Width;
			this.SubmenuArrowCell.Width = arrowWidth;
		}
		else if (this.IsInDropDownMenu)
		{
			if (!this.HasDropDownMenuLayout)
			{
				this.BuildDropDownMenuLayout();
			}
			this.PrepareLayout();
			base.ClickTarget.Style = this.GetSelectedStyle(theme[C1.Win.C1Ribbon.DropDownStyles.ButtonInner]);
			base.ClickTarget.Style.Pressed = null;
			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
			this.ShortcutPanel.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
			if (!this.ImageCell.IsEnabled && !this.IsChecked)
			{
				style = theme[C1.Win.C1Ribbon.DropDownStyles.ImageCell];
			}
			else if (this.Icon != null)
			{
				style = theme[C1.Win.C1Ribbon.DropDownStyles.ToggleButtonImageCell];
			}
			else if (!base.RightToLeft)
			{
				style = theme[C1.Win.C1Ribbon.DropDownStyles.ToggleButtonNoImageCell];
			}
			else
			{
				style = theme[C1.Win.C1Ribbon.DropDownStyles.ToggleButtonRtlNoImageCell];
			}
			// The drop-down image cell is sized from RibbonSizes.cs, scaled by DpiHelper.
			this.ImageCell.Size = DpiHelper.ScaleSize(RibbonSizes.cs);
			this.ImageCell.Style = style;
			this.LabelCell.Style = theme[C1.Win.C1Ribbon.DropDownStyles.LabelCell];
			this.ShortcutCell.Style = theme[C1.Win.C1Ribbon.DropDownStyles.ShortcutCell];
			this.SubmenuArrowCell.Size = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);
			this.IconElement.Style = theme[this.IsOverflowing ? C1.Win.C1Ribbon.DropDownStyles.SmallImageHot : C1.Win.C1Ribbon.DropDownStyles.SmallImage];
		}
		else if (this.IsInListItem)
		{
			this.PrepareLayout();
			this.IconElement.Style = theme[this.IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.SmallImageHot : C1.Win.C1Ribbon.RibbonStyles.SmallImage];
			style = this.GetSelectedStyle(theme[C1.Win.C1Ribbon.ListItemStyles.Button]);
			// Without HotTracking the list item's Hot style is removed, so it shows no hover look.
			if (!base.GetFlags(C1.Framework.Element.ElementFlags.HotTracking))
			{
				style.Hot = null;
			}
			base.ClickTarget.Style = style;
		}
		else
		{
			this.PrepareLayout();
			this.IconElement.Style = theme[this.IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.SmallImageHot : C1.Win.C1Ribbon.RibbonStyles.SmallImage];
			if (this.IsInToolBar)
			{
				// With tool bar borders the plain ButtonInner style is used. Otherwise the
				// neighbour flags pick Left, Center or Right joined styles, or a standalone Button
				// when there are no neighbours.
				if (this.HasToolBarBorders)
				{
					style = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner];
				}
				else
				{
					this.GetNeighbourFlags(out var hasPrevious, out var hasNext);
					if (hasPrevious)
					{
						style = ((!hasNext) ? theme[C1.Win.C1Ribbon.ToolBarStyles.ButtonRight] : theme[C1.Win.C1Ribbon.ToolBarStyles.ButtonCenter]);
					}
					else if (hasNext)
					{
						style = theme[C1.Win.C1Ribbon.ToolBarStyles.ButtonLeft];
					}
					else
					{
						style = theme[C1.Win.C1Ribbon.ToolBarStyles.Button];
					}
				}
				base.ClickTarget.Style = this.GetNormalStyle(style);
			}
			else if (this.IsInCustomizableArea)
			{
				base.ClickTarget.Style = this.GetHotStyle(theme[C1.Win.C1Ribbon.OuterStyles.Button]);
				// In the QAT an icon hides the label. A text-only button below the ribbon takes
				// the ButtonInner fore brush and sets the label's e and f flags.
				if (this.IsInQat)
				{
					if (this.Icon != null)
					{
						this.LabelText.Visible = false;
					}
					else if (this.IsQatBelowRibbon)
					{
						base.ClickTarget.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
						base.ClickTarget.Style = this.GetNormalStyle(base.ClickTarget.Style);
						this.LabelText.e = true;
						this.LabelText.f = true;
					}
					// Same rule as the styler path: a tooltip taken from Text is refreshed on each
					// pass, and a user-set tooltip is left alone.
					if (this.ToolTipFromLabel || this.ToolTip.Length == 0)
					{
						this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
						this.ToolTipFromLabel = true;
					}
				}
				else if (this.IsTopToolBarVisible)
				{
					base.ClickTarget.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
					base.ClickTarget.Style = this.GetNormalStyle(base.ClickTarget.Style);
					this.LabelText.e = true;
					this.LabelText.f = true;
				}
				else if (this.IsConfigToolBarStyled)
				{
					this.LabelText.e = true;
				}
			}
		}
	}

	/// <summary>
	/// Raises the click before changing state. A plain element flips IsChecked. A
	/// RibbonToggleButton flips Pressed, except that one which is pressed and cannot depress stays
	/// pressed. ActivateLauncher runs in every case.
	/// </summary>
	internal override void RaiseClick()
	{
		this.InvokeClicked();
		if (!(this.Element2 is C1.Win.C1Ribbon.RibbonToggleButton ribbonToggleButton))
		{
			this.IsChecked = !this.IsChecked;
		}
		else if (!ribbonToggleButton.Pressed || ribbonToggleButton.CanDepress)
		{
			ribbonToggleButton.Pressed = !ribbonToggleButton.Pressed;
		}
		this.ActivateLauncher();
	}

	/// <summary>
	/// Only repaints; the new state is drawn on the next paint.
	/// </summary>
	internal virtual void OnCheckedChanged()
	{
		this.Invalidate();
	}

	/// <summary>
	/// Returns the 16-pixel checked image while checked and one is loaded; otherwise returns
	/// NormalImage.
	/// </summary>
	protected override System.Drawing.Image GetMainImage()
	{
		if (!this.IsChecked || this.LargeImage2 == null)
		{
			return this.NormalImage;
		}
		return this.LargeImage2;
	}

	/// <summary>
	/// Returns the large checked image while checked and one is loaded; otherwise returns
	/// LargeImage.
	/// </summary>
	protected override System.Drawing.Image GetSecondaryImage()
	{
		if (!this.IsChecked || this.SmallImage == null)
		{
			return this.LargeImage;
		}
		return this.SmallImage;
	}

	/// <summary>
	/// Base images load first. Each checked image this class owns is disposed before its
	/// replacement loads, so repeated reloads don't pile up undisposed copies.
	/// </summary>
	internal override void ReloadImages(C1.Win.C1Ribbon.RibbonStyle style, SlotKind slot = SlotKind.Slot1)
	{
		base.ReloadImages(style, slot);
		if (this.IsTextWrapped)
		{
			this.IsTextWrapped = false;
			this.checkedImage.Dispose();
			this.checkedImage = null;
		}
		this.checkedImage = this.LoadCheckedImage(style, slot);
		if (this.IsImageScaled)
		{
			this.IsImageScaled = false;
			this.checkedLargeImage.Dispose();
			this.checkedLargeImage = null;
		}
		this.checkedLargeImage = this.LoadCheckedLargeImage(style, slot);
	}

	/// <summary>
	/// Builds the 16-pixel checked image, and only for a RibbonToggleButton whose StateValue is a
	/// RibbonToggleButton2. It tries the host's LargeImages list by key, then by an in-range index.
	/// It then falls back to ImageIndex, and after that to the LargeImage of the RibbonItemGroup.
	/// Returns null when none of these yields an image.
	/// </summary>
	private System.Drawing.Image LoadCheckedImage(C1.Win.C1Ribbon.RibbonStyle style, SlotKind slot = SlotKind.Slot1)
	{
		System.Drawing.Image image = null;
		RibbonToggleButton2 buttonData = null;
		if (this.Element2 is C1.Win.C1Ribbon.RibbonToggleButton)
		{
			buttonData = (RibbonToggleButton2)(object)((C1.Win.C1Ribbon.RibbonToggleButton)this.Element2).StateValue;
		}
		if (buttonData != null)
		{
			int index = buttonData.ImageIndex2;
			string key = buttonData.SmallImage;
			// A key takes priority over an index. An index outside the list, for example 5 in a
			// three-image list, yields no image and moves on to the fallback.
			if (index >= 0 || key.Length > 0)
			{
				System.Windows.Forms.ImageList imageList = null;
				RibbonHost host = this.Element2.Renderer;
				if (host != null)
				{
					imageList = host.LargeImages;
				}
				if (imageList != null)
				{
					if (key.Length > 0)
					{
						image = imageList.Images[key];
					}
					else if (index >= 0 && index < imageList.Images.Count)
					{
						image = imageList.Images[index];
					}
				}
			}
			if (image == null)
			{
				image = buttonData.ImageIndex ?? ((RibbonItemGroup)buttonData).LargeImage;
			}
			if (image != null)
			{
				int height = image.Height;
				int width = image.Width;
				if (style != null)
				{
					// With a style, style.b may replace the image, and its result says whether the
					// new image belongs to this class.
					this.IsTextWrapped = style.b(ref image, slot, width, height);
				}
				int targetSize = DpiHelper.ToDevice(16);
				// For example, a 24 by 24 image with a 16-pixel target is rescaled. The
				// intermediate is disposed only if style.b produced it, and an ImageList original
				// is kept. The flag is then set, because the result always comes from ScaleImage.
				if (width != targetSize || height != targetSize)
				{
					System.Drawing.Image source = image;
					image = this.ScaleImage(image, width, height, targetSize, targetSize);
					if (this.IsTextWrapped)
					{
						source.Dispose();
					}
					this.IsTextWrapped = true;
				}
			}
		}
		return image;
	}

	/// <summary>
	/// Builds the large checked image from SmallImages by LargeImageIndex key or LargeImage index,
	/// then falls back to Width and after that to the group's SmallImage. IsImageAboveText is reset
	/// first, so it stays false whenever no image is found.
	/// </summary>
	private System.Drawing.Image LoadCheckedLargeImage(C1.Win.C1Ribbon.RibbonStyle style, SlotKind slot = SlotKind.Slot1)
	{
		System.Drawing.Image image = null;
		RibbonToggleButton2 buttonData = null;
		if (this.Element2 is C1.Win.C1Ribbon.RibbonToggleButton)
		{
			buttonData = (RibbonToggleButton2)(object)((C1.Win.C1Ribbon.RibbonToggleButton)this.Element2).StateValue;
		}
		this.IsImageAboveText = false;
		if (buttonData != null)
		{
			int index = buttonData.LargeImage;
			string key = buttonData.LargeImageIndex;
			if (index >= 0 || key.Length > 0)
			{
				System.Windows.Forms.ImageList imageList = null;
				RibbonHost host = this.Element2.Renderer;
				if (host != null)
				{
					imageList = host.SmallImages;
				}
				if (imageList != null)
				{
					if (key.Length > 0)
					{
						image = imageList.Images[key];
					}
					else if (index >= 0 && index < imageList.Images.Count)
					{
						image = imageList.Images[index];
					}
				}
			}
			if (image == null)
			{
				image = buttonData.Width ?? ((RibbonItemGroup)buttonData).SmallImage;
			}
			if (image != null)
			{
				int height = image.Height;
				int width = image.Width;
				// A bitmap below about 96 dpi is set to 96 dpi. For example, a 32-pixel icon at 72
				// dpi would measure 32/72 = 0.44 inch and take the tall path. At 96 dpi it
				// measures 0.33 inch and is scaled to the square size.
				float resolution = (image.HorizontalResolution + image.VerticalResolution) * 0.5f;
				if (resolution < 95.99f && image is System.Drawing.Bitmap)
				{
					((System.Drawing.Bitmap)image).SetResolution(96f, 96f);
					resolution = 96f;
				}
				if (style != null)
				{
					this.IsImageScaled = style.b(ref image, slot, width, height);
				}
				System.Drawing.Image source = image;
				// Example: a 48-pixel-high image at 96 dpi measures 0.5 inch, so it keeps its
				// proportions and is only converted to device pixels. A 32-pixel one measures 0.33
				// inch and goes to the 32-device-pixel square.
				if ((float)height / resolution > 0.34)
				{
					this.IsImageAboveText = true;
					int scaledWidth = DpiHelper.ToDeviceFloat(96f * (float)width / resolution);
					int scaledHeight = DpiHelper.ToDeviceFloat(96f * (float)height / resolution);
					if (width != scaledWidth || height != scaledHeight)
					{
						image = this.ScaleImage(image, width, height, scaledWidth, scaledHeight);
						if (this.IsImageScaled)
						{
							source.Dispose();
						}
						this.IsImageScaled = true;
					}
				}
				else
				{
					int targetSize = DpiHelper.ToDevice(32);
					if (width != targetSize || height != targetSize)
					{
						image = this.ScaleImage(image, width, height, targetSize, targetSize);
						if (this.IsImageScaled)
						{
							source.Dispose();
						}
						this.IsImageScaled = true;
					}
				}
			}
		}
		return image;
	}

	/// <summary>
	/// While checked, the small checked image is made 16 device pixels and shown as Icon. If there
	/// is none, it is derived from the large checked image. With neither image, or while unchecked,
	/// the base layout runs.
	/// </summary>
	internal override void PrepareLayout()
	{
		if (!this.IsChecked)
		{
			base.PrepareLayout();
			return;
		}
		int targetSize = DpiHelper.ToDevice(16);
		if (this.checkedImage != null)
		{
			int width = this.checkedImage.Width;
			int height = this.checkedImage.Height;
			if (width != targetSize || height != targetSize)
			{
				System.Drawing.Image source = this.checkedImage;
				this.checkedImage = this.ScaleImage(source, width, height, targetSize, targetSize);
				// The replaced image is disposed only when this class owned it; the new scaled
				// copy is always owned.
				if (this.IsTextWrapped)
				{
					source.Dispose();
				}
				this.IsTextWrapped = true;
			}
		}
		else if (this.checkedLargeImage != null)
		{
			int largeWidth = this.checkedLargeImage.Width;
			int largeHeight = this.checkedLargeImage.Height;
			if (largeWidth != targetSize || largeHeight != targetSize)
			{
				this.checkedImage = this.ScaleImage(this.checkedLargeImage, largeWidth, largeHeight, targetSize, targetSize);
				this.IsTextWrapped = true;
			}
			else
			{
				// When the large checked image is already 16 pixels, both fields hold the same
				// object and no ownership flag is set for checkedImage.
				this.checkedImage = this.checkedLargeImage;
			}
		}
		if (this.checkedImage == null)
		{
			base.PrepareLayout();
		}
		else
		{
			this.Icon = this.checkedImage;
		}
	}

	/// <summary>
	/// The large-image counterpart of PrepareLayout. While checked, it rescales checkedLargeImage
	/// to 32 device pixels square and shows it as Icon, falling back to the base when there is no
	/// large checked image.
	/// </summary>
	internal override void ResizeSmallImage()
	{
		if (!this.IsChecked)
		{
			base.ResizeSmallImage();
			return;
		}
		int targetSize = DpiHelper.ToDevice(32);
		if (this.checkedLargeImage != null)
		{
			int width = this.checkedLargeImage.Width;
			int height = this.checkedLargeImage.Height;
			if (width != targetSize || height != targetSize)
			{
				System.Drawing.Image source = this.checkedLargeImage;
				this.checkedLargeImage = this.ScaleImage(source, width, height, targetSize, targetSize);
				// The old large image is disposed only if owned, and the scaled replacement is
				// marked as owned.
				if (this.IsImageScaled)
				{
					source.Dispose();
				}
				this.IsImageScaled = true;
			}
		}
		if (this.checkedLargeImage == null)
		{
			base.ResizeSmallImage();
		}
		else
		{
			this.Icon = this.checkedLargeImage;
		}
	}
}
