/*
 * Implements two ribbon elements: a tab panel that shows its content in a TabPopup2 popup, and a
 * strip of four caption buttons (help, minimize, maximize, close) that stand in for a form's
 * window buttons. The panel lays out its children horizontally, and when its popup closes it
 * re-syncs the owning tab's checked state through the ribbon layout. For the caption strip, a host
 * first calls SetButtonStates and UpdateWindowState to store flags. PropagateStyleRequest or
 * PropagateLayoutRequest then turns those flags into each button's visibility, enabled state,
 * size, images and tooltips, while UpdateStyle recolors glyphs per hot or pressed state. Button
 * clicks release mouse capture and are forwarded to the host form.
 */
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon;
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using CF = C1.Framework;

internal partial class RibbonTabPanel : DropDownElementBase
{
	internal RibbonTabPanel(IRibbonElement owner)
		: base(owner)
	{
		// Because CreatePopupWindow is overridden below, the popup created here is a TabPopup2
		// bound to this panel.
		Popup = CreatePopupWindow();
	}
	protected override void CreateChildren()
	{
		base.CreateChildren();
		// CheckButton is appended after whatever children base.CreateChildren added, so it comes
		// last in the horizontal row.
		Elements.Orientation = System.Windows.Forms.Orientation.Horizontal;
		Children.Add(CheckButton);
	}
	internal override bool IsAlwaysInQat
	{
		get
		{
			return false;
		}
	}
	internal override bool UsesTooltip
	{
		get
		{
			return false;
		}
	}
	/// <summary>
	/// Always reports that visible items exist, whatever the panel currently contains.
	/// </summary>
	internal override bool HasNoVisibleItems
	{
		get
		{
			return false;
		}
	}
	/// <summary>
	/// These two factories supply the concrete group and popup types that the base class builds on.
	/// </summary>
	internal override RibbonPanelBase CreateElementGroup()
	{
		return new TabPopupPanel(this);
	}
	internal override PopupWindow CreatePopupWindow()
	{
		return new TabPopup2(this);
	}
	/// <summary>
	/// After the base work, only direct children of Elements that are RibbonGroupElement instances
	/// lose their hot state; other element types and deeper descendants are left unchanged.
	/// </summary>
	internal override void HideTooltips()
	{
		base.HideTooltips();
		CF.ElementList elements = Elements.Children;
		for (int i = 0; i < elements.Count; i++)
		{
			CF.Element element = elements[i];
			if (element is RibbonGroupElement)
			{
				element.IsHot = false;
			}
		}
	}
	/// <summary>
	/// Element2 must be a RibbonTab, or the cast throws. For an attached tab, the layout unchecks
	/// the tab element. If the layout is not hidden, the same element is then set checked again, so
	/// only a hidden layout leaves the tab unchecked after the popup closes.
	/// </summary>
	internal override void OnPopupClosed()
	{
		base.OnPopupClosed();
		RibbonTab tab = (RibbonTab)Element2;
		if (!tab.IsDetached)
		{
			RibbonLayout layout = tab.Ribbon.RootElementLazy;
			layout.UncheckTab(tab.TabElementInternal);
			if (!layout.IsHidden)
				tab.TabElementInternal.Checked = true;
		}
	}
}
internal class FormWindowButtons : RibbonElement
{
	/// <summary>
	/// Caption button that only fires Click when a left press starts and ends over it. It also
	/// exposes itself to accessibility clients as a push button.
	/// </summary>
	class FormWindowButton : CF.ButtonElement, IAccessibleElement
	{
		/// <summary>
		/// Chooses the glyph and enabled flag in FormWindowButtons.UpdateStyle, and supplies the
		/// accessible label.
		/// </summary>
		internal FormButtonStyle ButtonStyle;
		private TabAccessibleObject accessibleObject;
		/// <summary>
		/// True from a left-button press on an enabled, hot button until the left button is
		/// released or mouse capture is lost.
		/// </summary>
		private bool isTracking;
		internal FormWindowButton(FormButtonStyle buttonStyle)
			: base(null, null)
		{

			ButtonStyle = buttonStyle;
		}

		CF.Element IAccessibleElement.Element
		{
			get
			{
				return this;
			}
		}
		/// <summary>
		/// Created on first request and cached, so every caller gets the same TabAccessibleObject
		/// instance.
		/// </summary>
		AccessibleObject IAccessibleElement.AccessibilityObject
		{
			get
			{
				if (accessibleObject == null)
				{
					accessibleObject = new TabAccessibleObject(this);
				}
				return accessibleObject;
			}
		}
		AccessibleRole IAccessibleElement.Role
		{
			get
			{
				return AccessibleRole.PushButton;
			}
		}
		/// <summary>
		/// The enum member name, for example "Minimize" or "Close", is the accessible label; it is
		/// not localized.
		/// </summary>
		string IAccessibleElement.Label2
		{
			get
			{
				return ButtonStyle.ToString();
			}
		}
		string IAccessibleElement.Value
		{
			get
			{
				return string.Empty;
			}
			set
			{
			}
		}
		/// <summary>
		/// The only state reported is Unavailable, and only when the button is disabled.
		/// </summary>
		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get
			{
				AccessibleStates states = AccessibleStates.None;
				if (!IsEnabled)
				{
					states |= AccessibleStates.Unavailable;
				}
				return states;
			}
		}
		ArrayList IAccessibleElement.AccessibleChildren
		{
			get
			{
				return null;
			}
		}
		string IAccessibleElement.Description
		{
			get
			{
				return "Click";
			}
		}
		/// <summary>
		/// An accessibility client can trigger the button through OnClick, the same path a
		/// completed mouse click uses, without the tracking checks.
		/// </summary>
		void IAccessibleElement.Activate()
		{
			OnClick();
		}
		void IAccessibleElement.Deactivate()
		{
		}

		/// <summary>
		/// While tracking, hot and pressed follow the pointer. Dragging off the button clears both,
		/// and dragging back sets them again.
		/// </summary>
		public override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (isTracking)
			{
				IsHot = IsPressed = RibbonUtilities.IsPointerOverElement(this);
			}
		}

		/// <summary>
		/// Presses on a disabled or non-hot button are swallowed, and the base handler is not
		/// called. Only the left button starts tracking; other buttons still reach the base
		/// handler.
		/// </summary>
		public override void OnMouseDown(MouseEventArgs e)
		{
			if (IsEnabled && IsHot)
			{
				if (e.Button == MouseButtons.Left)
				{
					isTracking = true;
				}
				base.OnMouseDown(e);
			}
		}

		/// <summary>
		/// A click needs all of these: enabled, still pressed, left button, a tracked press, and
		/// the pointer over the button at release. Releasing outside the button cancels the click.
		/// The base handler is never called here.
		/// </summary>
		public override void OnMouseUp(MouseEventArgs e)
		{
			if (IsEnabled && IsPressed && e.Button == MouseButtons.Left && isTracking && RibbonUtilities.IsPointerOverElement(this))
			{
				OnClick();
			}
			if (e.Button == MouseButtons.Left)
			{
				isTracking = false;
			}
		}
		/// <summary>
		/// Losing capture ends tracking, so a later mouse-up cannot complete a click.
		/// </summary>
		public override void OnMouseLostCapture(MouseEventArgs e)
		{
			isTracking = false;
		}
	}
	/// <summary>
	/// The show and can flags come from SetButtonStates, and the two window-state flags come from
	/// UpdateWindowState. They are read only when styles or layouts are propagated, or when
	/// UpdateStyle runs.
	/// </summary>
	private bool showHelp;
	private bool showMinimize;
	private bool canMinimize;
	private bool showMaximize;
	private bool canMaximize;
	private bool showClose;
	private bool canClose;
	private bool isMinimized;
	private bool isMaximized;
	/// <summary>
	/// Each flag is set when the matching button's style holds DPI-scaled bitmaps created by this
	/// class, so that ReleaseCustomizedImages disposes them.
	/// </summary>
	private bool helpImagesScaled;
	private bool minimizeImagesScaled;
	private bool maximizeImagesScaled;
	private bool closeImagesScaled;
	/// <summary>
	/// Children are added in a fixed order (Help, Minimize, Maximize, Close), which the indexed
	/// button properties below depend on. Help and Close get fixed tooltips here. The Minimize and
	/// Maximize tooltips depend on window state, so they are set during propagation.
	/// </summary>
	internal FormWindowButtons(IRibbonElement owner)
		: base(owner)
	{
		CF.ButtonElement button = new FormWindowButton(FormButtonStyle.Help);
		button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.Help;
		button.Click += (EventHandler)OnHelpClick;
		Children.Add(button);
		button = new FormWindowButton(FormButtonStyle.Minimize);
		button.Click += (EventHandler)OnMinimizeClick;
		Children.Add(button);
		button = new FormWindowButton(FormButtonStyle.Maximize);
		button.Click += (EventHandler)OnMaximizeClick;
		Children.Add(button);
		button = new FormWindowButton(FormButtonStyle.Close);
		button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.Close;
		button.Click += (EventHandler)OnCloseClick;
		Children.Add(button);
	}
	internal override bool IsAlwaysInQat
	{
		get
		{
			return false;
		}
	}
	/// <summary>
	/// Reads by position. Inserting or reordering children in the constructor would change which
	/// button each of these properties returns.
	/// </summary>
	internal CF.ButtonElement HelpButton
	{
		get
		{
			return (CF.ButtonElement)Children[0];
		}
	}
	internal CF.ButtonElement MinimizeButton
	{
		get
		{
			return (CF.ButtonElement)Children[1];
		}
	}

	internal CF.ButtonElement MaximizeButton
	{
		get
		{
			return (CF.ButtonElement)Children[2];
		}
	}
	internal CF.ButtonElement CloseButton
	{
		get
		{
			return (CF.ButtonElement)Children[3];
		}
	}
	/// <summary>
	/// True only when the maximize button is both shown and enabled.
	/// </summary>
	internal bool IsMaximizable
	{
		get
		{
			return showMaximize && canMaximize;
		}
	}
	/// <summary>
	/// Only stores the flags. Buttons do not change until the next PropagateStyleRequest or
	/// PropagateLayoutRequest.
	/// </summary>
	internal void SetButtonStates(bool hasHelpButton, bool hasMinimizeButton, bool canMinimize, bool hasMaximizeButton, bool canMaximize, bool hasCloseButton, bool canClose)
	{
		this.showHelp = hasHelpButton;
		this.showMinimize = hasMinimizeButton;
		this.canMinimize = canMinimize;
		this.showMaximize = hasMaximizeButton;
		this.canMaximize = canMaximize;
		this.showClose = hasCloseButton;
		this.canClose = canClose;
	}
	/// <summary>
	/// A Normal state clears both flags, and the glyphs and tooltips go back to plain minimize and
	/// maximize.
	/// </summary>
	internal void UpdateWindowState(FormWindowState state)
	{
		this.isMinimized = state == FormWindowState.Minimized;
		this.isMaximized = state == FormWindowState.Maximized;
	}

	/// <summary>
	/// An enabled ribbon draws the buttons normally. A disabled ribbon draws no children, and when
	/// at least one button is shown, the host form, if present, draws at the ribbon's top-left
	/// corner.
	/// </summary>
	public override void RenderChildren(Graphics g, Rectangle bounds)
	{
		C1Ribbon ribbon = (C1Ribbon)Element2.Renderer;
		if (ribbon.Enabled)
		{
			base.RenderChildren(g, bounds);
			return;
		}
		if (showHelp || showMaximize || showMinimize || showClose)
		{
			IRibbonPart form = ribbon.HostForm;
			if (form != null)
			{
				form.DrawAt(g, ribbon.Left, ribbon.Top);
			}
		}
	}

	/// <summary>
	/// Picks the glyph and enabled flag from the button kind. Help is always enabled, while the
	/// others use the can flags, not the element's own Enabled. Minimize and maximize switch to the
	/// Restore glyph when the window is in that state.
	/// </summary>
	protected override bool UpdateStyle(CF.DynamicStyle dynamicStyle, CF.Element element)
	{
		RibbonStyle style = ((RibbonStyler)dynamicStyle.Owner).AppliedStyle;
		StyleColorSet colors = style.ColorSet;
		StyleGlyph glyph = StyleGlyph.None;
		bool enabled = true;
		switch (((FormWindowButton)element).ButtonStyle)
		{
			case FormButtonStyle.Help:
				glyph = StyleGlyph.HelpButton;
				break;
			case FormButtonStyle.Close:
				glyph = StyleGlyph.CloseButton;
				enabled = canClose;
				break;
			case FormButtonStyle.Minimize:
				glyph = (isMinimized ? StyleGlyph.Restore : StyleGlyph.Minimize);
				enabled = canMinimize;
				break;
			case FormButtonStyle.Maximize:
				glyph = (isMaximized ? StyleGlyph.Restore : StyleGlyph.Maximize);
				enabled = canMaximize;
				break;
		}
		Color color;
		// Pressed takes priority over hot, and only these two states set a back brush. Each has a
		// separate color and brush in the app menu.
		if (element.IsPressed)
		{
			if (IsInAppMenu)
			{
				color = colors[StyleColor.FormAppMenuPressedGlyph];
				dynamicStyle.BackBrushProvider = style.BrushSet.b(StyleBrush.FormAppMenuPressedButton);
			}
			else
			{
				color = colors[StyleColor.FormPressedGlyph];
				dynamicStyle.BackBrushProvider = style.BrushSet.b(StyleBrush.FormPressedButton);
			}
		}
		else if (element.IsHot)
		{
			if (IsInAppMenu)
			{
				color = colors[StyleColor.FormAppMenuHotGlyph];
				dynamicStyle.BackBrushProvider = style.BrushSet.b(StyleBrush.FormAppMenuHotButton);
			}
			else
			{
				color = colors[StyleColor.FormHotGlyph];
				dynamicStyle.BackBrushProvider = style.BrushSet.b(StyleBrush.FormHotButton);
			}
		}
		else
		{
			// In the idle state, a disabled button gets the disabled color. An enabled one gets
			// caption-text color with light images and plain text or glyph color otherwise.
			RibbonLayout layout = ((C1Ribbon)Element2.Renderer).RootElementLazy;
			if (IsInAppMenu)
			{
				color = colors[enabled ? layout.UseLightImages ? StyleColor.FormAppMenuCaptionText : StyleColor.FormAppMenuGlyph : StyleColor.FormAppMenuDisGlyph];
			}
			else
			{
				color = colors[enabled ? layout.UseLightImages ? StyleColor.FormCaptionText : StyleColor.FormText : StyleColor.FormDisabledText];
			}
		}
		dynamicStyle.BackImage = style.GlyphSet.GetColored(glyph, color, dynamicStyle.RightToLeft);
		// The top border equals FormButtonOffsetY, matching the extra height added to buttonSize
		// in PropagateStyleRequest. For example, an offset of 2 and a button height of 20 give a
		// 22-pixel button that keeps 20 pixels below the border for the glyph.
		dynamicStyle.Border = new CF.Thickness(0, style.ConstSet[StyleConst.FormButtonOffsetY], 0, 0);
		return true;
	}

	internal override void PropagateStyleRequest(RibbonStyler styler)
	{
		// Must run before any button Style is replaced, because it finds the scaled bitmaps
		// through the current styles. This path scales nothing itself, so it only clears bitmaps
		// left by an earlier PropagateLayoutRequest.
		this.ReleaseCustomizedImages();
		RibbonStyle style = styler.AppliedStyle;
		this.Height = style.ConstSet[StyleConst.FormTitleHeight];
		this.Style = styler[XFormAreaStyles.WindowButtonArea];
		Size buttonSize = new Size(style.ConstSet[StyleConst.FormButtonWidth], style.ConstSet[StyleConst.FormButtonOffsetY] + style.ConstSet[StyleConst.FormButtonHeight]);
		CF.ButtonElement button = HelpButton;
		// Hidden buttons keep their old size and style; only visible ones are restyled.
		if (!showHelp)
		{
			button.Visible = false;
		}
		else
		{
			button.Size = buttonSize;
			button.Style = styler[XFormAreaStyles.WindowButton];
			button.Visible = true;
		}
		button = MinimizeButton;
		if (!showMinimize)
		{
			button.Visible = false;
		}
		else
		{
			button.Enabled = canMinimize;
			button.Size = buttonSize;
			button.Style = styler[XFormAreaStyles.WindowButton];
			button.Visible = true;
			// The tooltip follows window state: Minimize normally and RestoreUp when minimized.
			// The maximize button does the same with Maximize and RestoreDown.
			if (!isMinimized)
			{
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.Minimize;
			}
			else
			{
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.RestoreUp;
			}
		}
		button = MaximizeButton;
		if (!showMaximize)
		{
			button.Visible = false;
		}
		else
		{
			button.Enabled = canMaximize;
			button.Size = buttonSize;
			button.Style = styler[XFormAreaStyles.WindowButton];
			button.Visible = true;
			if (!isMaximized)
			{
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.Maximize;
			}
			else
			{
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.RestoreDown;
			}
		}
		button = CloseButton;
		if (!showClose)
		{
			button.Visible = false;
		}
		else
		{
			button.Enabled = canClose;
			button.Size = buttonSize;
			button.Style = styler[XFormAreaStyles.WindowButton];
			button.Visible = true;
		}
	}
	internal override void PropagateLayoutRequest(RibbonThemeSet themeSet)
	{
		RibbonLayout layout = RibbonPanelOwner;
		VisualStyle visualStyle = themeSet.VisualStyle;
		ThemeImages images = ThemeImages.l(visualStyle);
		this.ReleaseCustomizedImages();
		// Height is set to -1 here, not to a style constant as in PropagateStyleRequest.
		this.Height = -1;
		CF.Style areaStyle = themeSet[RibbonStyles.WindowButtonArea].Clone();
		// The area's back image is replaced only for non-Office-2010 visual styles. The style is
		// cloned first, so the theme set's shared style is not changed.
		if (!RibbonUtilities.IsOffice2010Style(visualStyle))
		{
			areaStyle.BackImage = images.n(layout.UseLightImages ? ElementKind.Part2 : ElementKind.Part3);
		}
		this.Style = areaStyle;
		Size buttonSize = DpiHelper.ToDeviceSize(RibbonThemeResources.GroupHeight, RibbonThemeResources.GroupCaptionHeight);
		CF.Style buttonStyle;
		CF.ButtonElement button = HelpButton;
		if (!showHelp)
		{
			button.Visible = false;
		}
		else
		{
			buttonStyle = new CF.Style();
			buttonStyle.Hot = new CF.Style();
			buttonStyle.Pressed = new CF.Style();
			if (layout.UseLightImages)
			{
				buttonStyle.BackImage = images.m(ElementKind.Part4, ElementKind.Part16);
			}
			else
			{
				buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part17);
			}
			buttonStyle.Hot.BackImage = images.m(ElementKind.Part5, ElementKind.Part18);
			buttonStyle.Pressed.BackImage = images.m(ElementKind.Part6, ElementKind.Part19);
			// At any nonzero DPI level, each of the three images is replaced with a scaled copy.
			// The flag records that these copies belong to this element and must be disposed on
			// the next propagation.
			if (DpiHelper.CurrentDpiLevel != 0)
			{
				Image image = buttonStyle.BackImage;
				buttonStyle.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Hot.BackImage;
				buttonStyle.Hot.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Pressed.BackImage;
				buttonStyle.Pressed.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				this.helpImagesScaled = true;
			}
			button.Style = buttonStyle;
			button.Size = buttonSize;
			button.Visible = true;
		}
		button = MinimizeButton;
		if (!showMinimize)
		{
			button.Visible = false;
		}
		else
		{
			button.Enabled = canMinimize;
			buttonStyle = new CF.Style();
			buttonStyle.Hot = new CF.Style();
			buttonStyle.Pressed = new CF.Style();
			// The normal image depends on three cases: can't minimize, dark images, or light
			// images. Hot and pressed images differ only by window state.
			if (!isMinimized)
			{
				if (!canMinimize)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part30);
				}
				else if (!layout.UseLightImages)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part27);
				}
				else
				{
					buttonStyle.BackImage = images.m(ElementKind.Part4, ElementKind.Part26);
				}
				buttonStyle.Hot.BackImage = images.m(ElementKind.Part5, ElementKind.Part28);
				buttonStyle.Pressed.BackImage = images.m(ElementKind.Part6, ElementKind.Part29);
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.Minimize;
			}
			else
			{
				if (!canMinimize)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part35);
				}
				else if (!layout.UseLightImages)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part32);
				}
				else
				{
					buttonStyle.BackImage = images.m(ElementKind.Part4, ElementKind.Part31);
				}
				buttonStyle.Hot.BackImage = images.m(ElementKind.Part5, ElementKind.Part33);
				buttonStyle.Pressed.BackImage = images.m(ElementKind.Part6, ElementKind.Part34);
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.RestoreUp;
			}
			if (DpiHelper.CurrentDpiLevel != 0)
			{
				Image image = buttonStyle.BackImage;
				buttonStyle.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Hot.BackImage;
				buttonStyle.Hot.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Pressed.BackImage;
				buttonStyle.Pressed.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				this.minimizeImagesScaled = true;
			}
			button.Style = buttonStyle;
			button.Size = buttonSize;
			button.Visible = true;
		}
		button = MaximizeButton;
		if (!showMaximize)
		{
			button.Visible = false;
		}
		else
		{
			button.Enabled = canMaximize;
			buttonStyle = new CF.Style();
			buttonStyle.Hot = new CF.Style();
			buttonStyle.Pressed = new CF.Style();
			if (!isMaximized)
			{
				if (!canMaximize)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part25);
				}
				else if (!layout.UseLightImages)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part22);
				}
				else
				{
					buttonStyle.BackImage = images.m(ElementKind.Part4, ElementKind.Part21);
				}
				buttonStyle.Hot.BackImage = images.m(ElementKind.Part5, ElementKind.Part23);
				buttonStyle.Pressed.BackImage = images.m(ElementKind.Part6, ElementKind.Part24);
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.Maximize;
			}
			else
			{
				// When maximized, this uses the same parts as the minimized restore glyph, so both
				// buttons show one shared restore image.
				if (!canMaximize)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part35);
				}
				else if (!layout.UseLightImages)
				{
					buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part32);
				}
				else
				{
					buttonStyle.BackImage = images.m(ElementKind.Part4, ElementKind.Part31);
				}
				buttonStyle.Hot.BackImage = images.m(ElementKind.Part5, ElementKind.Part33);
				buttonStyle.Pressed.BackImage = images.m(ElementKind.Part6, ElementKind.Part34);
				button.ToolTipText = C1.Win.C1Ribbon.Localization.Strings.WindowButtons.RestoreDown;
			}
			if (DpiHelper.CurrentDpiLevel != 0)
			{
				Image image = buttonStyle.BackImage;
				buttonStyle.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Hot.BackImage;
				buttonStyle.Hot.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Pressed.BackImage;
				buttonStyle.Pressed.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				this.maximizeImagesScaled = true;
			}
			button.Style = buttonStyle;
			button.Size = buttonSize;
			button.Visible = true;
		}
		button = CloseButton;
		if (!showClose)
		{
			button.Visible = false;
		}
		else
		{
			button.Enabled = canClose;
			buttonStyle = new CF.Style();
			buttonStyle.Hot = new CF.Style();
			buttonStyle.Pressed = new CF.Style();
			// Close has no window-state variant. Only the enabled flag and the light or dark
			// choice pick its normal image.
			if (!canClose)
			{
				buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part15);
			}
			else if (!layout.UseLightImages)
			{
				buttonStyle.BackImage = images.m(ElementKind.Part10, ElementKind.Part12);
			}
			else
			{
				buttonStyle.BackImage = images.m(ElementKind.Part7, ElementKind.Part11);
			}
			buttonStyle.Hot.BackImage = images.m(ElementKind.Part8, ElementKind.Part13);
			buttonStyle.Pressed.BackImage = images.m(ElementKind.Part9, ElementKind.Part14);
			if (DpiHelper.CurrentDpiLevel != 0)
			{
				Image image = buttonStyle.BackImage;
				buttonStyle.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Hot.BackImage;
				buttonStyle.Hot.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				image = buttonStyle.Pressed.BackImage;
				buttonStyle.Pressed.BackImage = new Bitmap(image, DpiHelper.ScaleSize(image.Size));
				this.closeImagesScaled = true;
			}
			button.Style = buttonStyle;
			button.Size = buttonSize;
			button.Visible = true;
		}
	}

	/// <summary>
	/// For each flagged button, disposes the normal, hot and pressed back images, then nulls them
	/// and clears the flag, so a second call does nothing.
	/// </summary>
	private void ReleaseCustomizedImages()
	{
		if (helpImagesScaled)
		{
			helpImagesScaled = false;
			CF.Style style = HelpButton.Style;
			style.BackImage.Dispose();
			style.Hot.BackImage.Dispose();
			style.Pressed.BackImage.Dispose();
			style.BackImage = null;
			style.Hot.BackImage = null;
			style.Pressed.BackImage = null;
		}
		if (minimizeImagesScaled)
		{
			minimizeImagesScaled = false;
			CF.Style style = MinimizeButton.Style;
			style.BackImage.Dispose();
			style.Hot.BackImage.Dispose();
			style.Pressed.BackImage.Dispose();
			style.BackImage = null;
			style.Hot.BackImage = null;
			style.Pressed.BackImage = null;
		}
		if (maximizeImagesScaled)
		{
			maximizeImagesScaled = false;
			CF.Style style = MaximizeButton.Style;
			style.BackImage.Dispose();
			style.Hot.BackImage.Dispose();
			style.Pressed.BackImage.Dispose();
			style.BackImage = null;
			style.Hot.BackImage = null;
			style.Pressed.BackImage = null;
		}
		if (closeImagesScaled)
		{
			closeImagesScaled = false;
			CF.Style style = CloseButton.Style;
			style.BackImage.Dispose();
			style.Hot.BackImage.Dispose();
			style.Pressed.BackImage.Dispose();
			style.BackImage = null;
			style.Hot.BackImage = null;
			style.Pressed.BackImage = null;
		}
	}
	/// <summary>
	/// True when any ancestor is an AppMenuPanel2. This selects the app-menu color and brush set in
	/// UpdateStyle.
	/// </summary>
	private bool IsInAppMenu
	{
		get
		{
			return GetParentOfType(typeof(AppMenuPanel2)) != null;
		}
	}

	/// <summary>
	/// Each click handler does nothing without a host form. Otherwise it releases mouse capture and
	/// clears pressed and hot, so the button is not left drawn in those states. It then calls one
	/// host-form method: Measure for help, Arrange for minimize, Press for maximize and Release for
	/// close.
	/// </summary>
	private void OnHelpClick(object sender, EventArgs e)
	{
		IRibbonPart form = ((C1Ribbon)Element2.Renderer).HostForm;
		if (form != null)
		{
			Win32.ReleaseCapture();
			HelpButton.IsPressed = false;
			HelpButton.IsHot = false;
			form.Measure();
		}
	}
	private void OnMinimizeClick(object sender, EventArgs e)
	{
		IRibbonPart form = ((C1Ribbon)Element2.Renderer).HostForm;
		if (form != null)
		{
			Win32.ReleaseCapture();
			MinimizeButton.IsPressed = false;
			MinimizeButton.IsHot = false;
			form.Arrange();
		}
	}
	private void OnMaximizeClick(object sender, EventArgs e)
	{
		IRibbonPart form = ((C1Ribbon)Element2.Renderer).HostForm;
		if (form != null)
		{
			Win32.ReleaseCapture();
			MaximizeButton.IsPressed = false;
			MaximizeButton.IsHot = false;
			form.Press();
		}
	}
	private void OnCloseClick(object sender, EventArgs e)
	{
		IRibbonPart form = ((C1Ribbon)Element2.Renderer).HostForm;
		if (form != null)
		{
			Win32.ReleaseCapture();
			CloseButton.IsPressed = false;
			CloseButton.IsHot = false;
			form.Release();
		}
	}
}
