/*
 * Draws and drives a track bar for a ribbon or status bar: a minus button, a plus button and a
 * slider panel holding a draggable thumb, all inside a dock panel. A style or layout request sizes
 * and styles these children and sets IsStatusBarStyle, which UpdateStyle and Render read to pick
 * colors. Render turns the track bar's Value into the slider's left padding and lays out again
 * from the root, so the thumb sits at the value, then draws tick marks. Button clicks step the
 * value, and slider or thumb mouse input sets it from the pointer; both raise Scroll.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Collections;
using C1.Win.C1Ribbon;
using C1.Framework;

internal partial class RibbonTrackBarElement : RibbonElement
{
	private DockPanel dockPanel;
	private RepeatPressButton minusButton;
	private RepeatPressButton plusButton;
	private SliderTrackPanel slider;
	private ThumbElement thumb;

	internal RibbonTrackBarElement(IRibbonElement a)
		: base(a)
	{
	}

	/// <summary>
	/// Builds the layout once: minus docked left, plus docked right, the slider filling the rest,
	/// and the thumb as the slider's only child. The buttons share one release handler so either
	/// button's release reaches the track bar.
	/// </summary>
	protected override void CreateChildren()
	{
		base.CreateChildren();
		dockPanel = new DockPanel();
		minusButton = new RepeatPressButton(this, "Minus");
		minusButton.Click += new EventHandler(OnMinusClick);
		minusButton.PressReleased += new MouseEventHandler(OnButtonPressReleased);
		minusButton.Delay = 500;
		minusButton.Interval = 150;
		plusButton = new RepeatPressButton(this, "Plus");
		plusButton.Click += new EventHandler(OnPlusClick);
		plusButton.PressReleased += new MouseEventHandler(OnButtonPressReleased);
		plusButton.Delay = 500;
		plusButton.Interval = 150;
		slider = new SliderTrackPanel(this);
		thumb = new ThumbElement(this);
		Children.Add(dockPanel);
		dockPanel.AddChild(minusButton, DockStyle.Left);
		dockPanel.AddChild(plusButton, DockStyle.Right);
		dockPanel.AddChild(slider, DockStyle.Fill);
		slider.Children.Add(thumb);
	}

	/// <summary>
	/// The element itself takes no input; its buttons, slider and thumb do.
	/// </summary>
	internal override bool CanRespondToInput()
	{
		return false;
	}

	protected override AccessibleRole AccessibilityRole
	{
		get { return AccessibleRole.Grouping; }
	}

	/// <summary>
	/// The setter ignores text when the element is disabled, when it is neither visible nor hidden
	/// by the ribbon, or when the text does not parse as an integer.
	/// </summary>
	protected override string AccessibleValueText
	{
		get { return TrackBar.Value.ToString(); }
		set
		{
			if (IsEnabled)
			{
				if ((IsVisible || IsHiddenByRibbon))
				{
					int var_3;
					if (int.TryParse(value, out var_3))
						TrackBar.Value = var_3;
				}
			}
		}
	}

	protected override ArrayList AccessibilityChildren
	{
		// Lists the parts in on-screen order; the thumb is not exposed as an accessible child.
		get { return new ArrayList(new Element[] { minusButton, slider, plusButton }); }
	}

	/// <summary>
	/// The getter reads the plus button only, because the setter always gives both buttons the same
	/// value.
	/// </summary>
	internal int Delay
	{
		get { return plusButton.Delay; }
		set
		{
			minusButton.Delay = value;
			plusButton.Delay = value;
		}
	}

	internal int Interval
	{
		get { return plusButton.Interval; }
		set
		{
			minusButton.Interval = value;
			plusButton.Interval = value;
		}
	}

	/// <summary>
	/// The dock panel width sets the track length. The button sizes depend on the ribbon state: a
	/// fixed DPI-scaled size normally, or glyph widths when collapsed. The glyph widths are applied
	/// only once a style is set, which happens in PropagateStyleRequest.
	/// </summary>
	internal int TrackWidth
	{
		get { return dockPanel.Width; }
		set
		{
			dockPanel.Width = value;
			if (!IsRibbonCollapsed)
			{
				minusButton.Size = DpiHelper.ScaleSize(RibbonSizes.TrackBarButton);
				plusButton.Size = DpiHelper.ScaleSize(RibbonSizes.TrackBarButton);
			}
			else
			{
				if (minusButton.Style != null)
				{
					RibbonStyle var_4 = RibbonStyleValue;
					Size var_5 = var_4.GlyphSet.GetSize(StyleGlyph.MinusButton);
					minusButton.Width = minusButton.Style.InflateWidth(var_5.Width);
					minusButton.SetFlags(ElementFlags.FixedWidth, true);
					var_5 = var_4.GlyphSet.GetSize(StyleGlyph.PlusButton);
					plusButton.Width = plusButton.Style.InflateWidth(var_5.Width);
					plusButton.SetFlags(ElementFlags.FixedWidth, true);
				}
			}
		}
	}

	private SliderTrackPanel Slider
	{
		get { return slider; }
	}

	private ThumbElement Thumb
	{
		get { return thumb; }
	}

	/// <summary>
	/// Styles the children from the current ribbon state. It returns true when it handled b and
	/// false for any element it does not recognise.
	/// </summary>
	protected override bool UpdateStyle(DynamicStyle a, Element b)
	{
		RibbonStyle var_3 = ((RibbonStyler)a.Owner).AppliedStyle;
		StyleGlyph var_4 = StyleGlyph.None;
		if (b == minusButton)
			var_4 = StyleGlyph.MinusButton;
		else if (b == plusButton)
			var_4 = StyleGlyph.PlusButton;
		// The buttons get a glyph colored by state, with checks in the order disabled, pressed,
		// hot, normal. The first one that matches wins.
		if (var_4 != StyleGlyph.None)
		{
			StyleColor var_5;
			if (IsStatusBarStyle)
			{
				if (!b.IsEnabled)
					var_5 = StyleColor.StatusTrackBarDisabledGlyph;
				else if (b.IsPressed)
					var_5 = StyleColor.StatusTrackBarPressedGlyph;
				else if (b.IsHot)
					var_5 = StyleColor.StatusTrackBarHotGlyph;
				else
					var_5 = StyleColor.StatusTrackBarGlyph;
			}
			else
			{
				if (!b.IsEnabled)
					var_5 = StyleColor.RibbonTrackBarDisabledGlyph;
				else if (b.IsPressed)
					var_5 = StyleColor.RibbonTrackBarPressedGlyph;
				else if (b.IsHot)
					var_5 = StyleColor.RibbonTrackBarHotGlyph;
				else
					var_5 = StyleColor.RibbonTrackBarGlyph;
			}
			a.BackImage = var_3.GlyphSet.GetColored(var_4, var_3.ColorSet[var_5], a.RightToLeft);
			return true;
		}

		if (b == thumb)
		{
			StyleColor var_5;
			if (IsStatusBarStyle)
			{
				// The thumb follows the whole track bar's enabled state and the slider's hot
				// state, not its own hot state. So hovering anywhere on the track highlights the
				// thumb.
				if (!IsEnabled)
					var_5 = StyleColor.StatusTrackBarDisabledGlyph;
				else if (thumb.IsPressed)
					var_5 = StyleColor.StatusTrackBarPressedGlyph;
				else if (slider.IsHot)
					var_5 = StyleColor.StatusTrackBarHotGlyph;
				else
					var_5 = StyleColor.StatusTrackBarGlyph;
			}
			else
			{
				if (!IsEnabled)
					var_5 = StyleColor.RibbonTrackBarDisabledGlyph;
				else if (thumb.IsPressed)
					var_5 = StyleColor.RibbonTrackBarPressedGlyph;
				else if (slider.IsHot)
					var_5 = StyleColor.RibbonTrackBarHotGlyph;
				else
					var_5 = StyleColor.RibbonTrackBarGlyph;
			}
			a.BackBrushProvider = var_3.ColorSet.GetBrushProvider(var_5);
			return true;
		}

		if (b == slider)
		{
			int var_6 = slider.Height;
			// The top and bottom insets add up to height minus one. For example, height 9 gives 4
			// and 4, and height 10 gives 4 and 5, which always leaves a one-pixel band for the
			// groove.
			a.Border = new Thickness(0, var_6 - (var_6 >> 1) - 1, 0, var_6 >> 1);
			StyleColor var_5;
			if (IsStatusBarStyle)
			{
				if (!slider.IsEnabled)
					var_5 = StyleColor.StatusTrackBarDisabled;
				else
					var_5 = StyleColor.StatusTrackBar;
			}
			else
			{
				if (!slider.IsEnabled)
					var_5 = StyleColor.RibbonTrackBarDisabled;
				else
					var_5 = StyleColor.RibbonTrackBar;
			}
			a.BackBrushProvider = var_3.ColorSet.GetBrushProvider(var_5);
			return true;
		}

		return false;
	}

	internal override void PropagateStyleRequest(RibbonStyler a)
	{
		RibbonStyle var_3 = a.AppliedStyle;
		// A separator child selects status-bar sizing. IsStatusBarStyle is set here and read later
		// by UpdateStyle and Render.
		if (HasSeparatorChild)
		{
			Height = var_3.ConstSet[StyleConst.StatusBarHeight];
			IsStatusBarStyle = true;
		}
		else
		{
			Height = var_3.ConstSet[IsInTopOrBottomToolBar ? StyleConst.DockableRibbonHeight : StyleConst.RibbonHeight];
			IsStatusBarStyle = false;
		}
		minusButton.Style = a[XElementStyles.TrackBarButton];
		Size var_4 = var_3.GlyphSet.GetSize(StyleGlyph.MinusButton);
		// The button width is the glyph width inflated by the button style, and it is then fixed
		// so the layout cannot stretch it.
		minusButton.Width = minusButton.Style.InflateWidth(var_4.Width);
		minusButton.SetFlags(ElementFlags.FixedWidth, true);
		plusButton.Style = a[XElementStyles.TrackBarButton];
		var_4 = var_3.GlyphSet.GetSize(StyleGlyph.PlusButton);
		plusButton.Width = plusButton.Style.InflateWidth(var_4.Width);
		plusButton.SetFlags(ElementFlags.FixedWidth, true);
		Style = a[XElementStyles.TrackBarOuter];
		dockPanel.Style = a[XElementStyles.TrackBarInner];
		// The style is cloned because Render writes this slider's Padding into it. Without the
		// clone, that write would change the style the styler hands out.
		slider.Style = a[XElementStyles.TrackBarSlider].Clone();
		thumb.Style = a[XElementStyles.TrackBarThumb];
		thumb.Size = new Size(var_3.ConstSet[StyleConst.TrackBarThumbWidth], var_3.ConstSet[StyleConst.TrackBarThumbHeight]);
	}

	/// <summary>
	/// Theme-set counterpart of PropagateStyleRequest; it leaves IsStatusBarStyle unchanged.
	/// </summary>
	internal override void PropagateLayoutRequest(RibbonThemeSet a)
	{
		SetFlags(ElementFlags.FixedWidth, true);
		minusButton.Style = a[TrackBarStyles.Minus];
		minusButton.Size = DpiHelper.ScaleSize(RibbonSizes.TrackBarButton);
		plusButton.Style = a[TrackBarStyles.Plus];
		plusButton.Size = DpiHelper.ScaleSize(RibbonSizes.TrackBarButton);
		Style = a[TrackBarStyles.TrackBar];
		dockPanel.Style = a[TrackBarStyles.DockPanel];
		slider.Style = a[TrackBarStyles.Slider].Clone();
		thumb.Style = a[TrackBarStyles.Thumb];
		// The thumb size comes from its theme image, scaled for DPI.
		thumb.Size = DpiHelper.ScaleSize(thumb.Style.BackImage.Size);
	}

	public override void Render(Graphics a, Rectangle b)
	{
		C1.Win.C1Ribbon.RibbonTrackBar var_5 = TrackBar;
		int var_6 = var_5.Maximum - var_5.Minimum;
		// The usable travel is the dock width minus margins, both buttons and the thumb. For
		// example, with range 0 to 100, Value 25 and travel 200, the thumb offset is 50.
		double var_7 = dockPanel.Width - dockPanel.Style.Margins.Width - minusButton.Width - plusButton.Width - thumb.Width;
		int var_8 = (int)((var_5.Value - var_5.Minimum) * var_7 / var_6);
		bool var_9 = IsRibbonRightToLeft;
		Style var_10 = slider.Style;
		if (var_10 != null)
		{
			// The layout is redone only when the offset actually changed. Layout starts at the
			// root so the new padding moves the thumb before base.Render paints it.
			if (var_10.Padding.Left != var_8)
			{
				var_10.Padding = new Thickness(var_8, 0, 0, 0);
				SetDirty();
				Element var_11 = this;
				while (var_11.Parent != null)
					var_11 = var_11.Parent;
				var_11.Layout(a);
			}
		}

		base.Render(a, b);
		// Ticks are drawn only for a positive frequency smaller than the range.
		if (var_5.TickFrequency > 0 && var_5.TickFrequency < var_5.Maximum - var_5.Minimum)
		{
			XView var_12 = Element2.Renderer as XView;
			if (var_12 == null)
				return;
			Rectangle var_13 = var_12.GetBounds(thumb);
			Rectangle var_14 = var_12.GetBounds(slider);
			int var_15 = var_13.Width / 2;
			int var_16 = var_13.Height / 2 + var_13.Y;
			// Pixels per value unit. For example, a slider 110 wide with a 10-wide thumb and range
			// 100 gives 1.0, so a frequency of 10 puts ticks every 10 pixels, starting 5 pixels
			// in.
			var_7 = (var_14.Width - var_15 - var_15) / (double)var_6;
			int var_17 = 0;
			if (IsRibbonCollapsed)
			{
				// In status-bar style the loop starts at the first tick and stops one tick early,
				// so no marks are drawn at either end.
				if (IsStatusBarStyle)
				{
					var_17 = var_5.TickFrequency;
					var_6 -= var_5.TickFrequency;
				}
				RibbonStyle var_18 = RibbonStyleValue;
				int var_19 = var_18.ConstSet[StyleConst.TrackBarTickWidth];
				int var_20 = var_18.ConstSet[StyleConst.TrackBarTickHeight];
				int var_21 = (var_14.Height - var_20) / 2 + var_14.Y;
				// If the tick spacing is not wider than one tick, all ticks are skipped rather
				// than drawn touching.
				if ((int)(var_7 * var_5.TickFrequency) > var_19)
				{
					while (var_6 >= var_17)
					{
						int var_22 = var_15 + (int)(var_7 * var_17);
						// In right-to-left layout the distance is measured from the slider's right
						// edge.
						var_22 = var_9 ? var_14.Right - var_22 : var_14.X + var_22;
						var_22 -= var_19 >> 1;
						// A tick is skipped when either of its edges falls inside the thumb at the
						// thumb's vertical center.
						if (!var_13.Contains(var_22, var_16) && !var_13.Contains(var_22 + var_19 + -1, var_16))
						{
							StyleColor var_23;
							if (IsStatusBarStyle)
							{
								if (!slider.IsEnabled)
									var_23 = StyleColor.StatusTrackBarDisabled;
								else
									var_23 = StyleColor.StatusTrackBar;
							}
							else
							{
								if (!slider.IsEnabled)
									var_23 = StyleColor.RibbonTrackBarDisabled;
								else
									var_23 = StyleColor.RibbonTrackBar;
							}
							Brush var_24 = var_18.ColorSet.GetBrush(var_23);
							a.FillRectangle(var_24, var_22, var_21, var_19, var_20);
						}
						var_17 += var_5.TickFrequency;
					}
				}
			}
			else
			{
				// When the ribbon is not collapsed, the theme's separator image serves as the tick
				// mark.
				Image var_25 = ((RibbonHost)var_12).ThemeSet.ThemeSeparatorImage;
				int var_26 = var_25.Width;
				int var_27 = var_25.Height;
				int var_21 = (var_14.Height - var_27) / 2 + var_14.Y;
				if ((int)(var_7 * var_5.TickFrequency) > var_26)
				{
					while (var_6 >= var_17)
					{
						int var_22 = var_15 + (int)(var_7 * var_17);
						var_22 = var_9 ? var_14.Right - var_22 : var_14.X + var_22;
						var_22 -= var_26 >> 1;
						if (!var_13.Contains(var_22, var_16) && !var_13.Contains(var_22 + var_26 + -1, var_16))
							a.DrawImage(var_25, var_22, var_21, var_26, var_27);
						var_17 += var_5.TickFrequency;
					}
				}
			}
		}
	}

	public override Element HitTest(Point a)
	{
		// When the element is neither hot nor flagged, it is found only if the application has
		// focus and no mouse button is down. Entering it with a button held therefore misses it.
		if (!IsHot && !IsRibbonFlagged())
		{
			if (!ApplicationHasFocus(false) || Control.MouseButtons != MouseButtons.None)
				return null;
		}

		return base.HitTest(a);
	}

	protected override void OnStateChanged(ElementFlags a)
	{
		base.OnStateChanged(a);
		// Refreshes the hot state when IsHot differs from whether a contains the IsHot flag.
		if (IsHot ^ (a & ElementFlags.IsHot) == ElementFlags.IsHot)
			UpdateHotState();
	}

	internal C1.Win.C1Ribbon.RibbonTrackBar TrackBar
	{
		get { return (C1.Win.C1Ribbon.RibbonTrackBar)Element2; }
	}

	private void OnButtonPressReleased(object a, MouseEventArgs b)
	{
		TrackBar.HandleMouseRelease(b);
	}

	private void OnPlusClick(object a, EventArgs b)
	{
		C1.Win.C1Ribbon.RibbonTrackBar var_3 = TrackBar;
		// A true result from CancelIncrement stops the step.
		if (var_3.CancelIncrement())
			return;
		// Moves to the next step multiple above the value, clamped to Maximum. For example, with
		// Minimum 0 and step 5, Value 12 gives 15 and Value 15 gives 20.
		int var_4 = ((var_3.Value - var_3.Minimum) / var_3.StepFrequency + 1) * var_3.StepFrequency + var_3.Minimum;
		if (var_4 > var_3.Maximum)
			var_4 = var_3.Maximum;
		if (var_3.Value != var_4)
		{
			var_3.Value = var_4;
			var_3.RaiseScroll();
		}
	}

	private void OnMinusClick(object a, EventArgs b)
	{
		C1.Win.C1Ribbon.RibbonTrackBar var_3 = TrackBar;
		if (var_3.CancelDecrement())
			return;
		// Moves to the step multiple below the value. For example, with step 5, Value 12 gives 10
		// and Value 15 gives 10; at Minimum the target falls below it, so nothing changes.
		int var_4 = (var_3.Value - var_3.Minimum) / var_3.StepFrequency;
		if (var_4 * var_3.StepFrequency + var_3.Minimum == var_3.Value)
			--var_4;
		var_4 = var_4 * var_3.StepFrequency + var_3.Minimum;
		if (var_4 >= var_3.Minimum && var_3.Value != var_4)
		{
			var_3.Value = var_4;
			var_3.RaiseScroll();
		}
	}

	private class ThumbElement : Element
	{
		private RibbonTrackBarElement owner;
		/// <summary>
		/// Set by the slider while the left button is held on it, so the thumb does not react to
		/// hover during a drag.
		/// </summary>
		private bool suppressHover;

		internal ThumbElement(RibbonTrackBarElement a)
		{
			owner = a;
			HitTestable = true;
		}

		internal void SetSuppressHover(bool a)
		{
			suppressHover = a;
		}

		public override void OnMouseEnterHover(EventArgs a)
		{
			if (!suppressHover)
				base.OnMouseEnterHover(a);
		}

		public override void OnMouseMove(MouseEventArgs a)
		{
			base.OnMouseMove(a);
			// Dragging the thumb with the left button hands the pointer position to the slider,
			// which turns it into a value.
			if (a.Button == MouseButtons.Left)
				owner.Slider.MoveThumbTo(a.X, a.Y);
		}

		public override void OnMouseUp(MouseEventArgs a)
		{
			base.OnMouseUp(a);
			if (a.Button == MouseButtons.Left)
				owner.TrackBar.HandleMouseRelease(a);
		}

		public override void OnMouseEnter(EventArgs a)
		{
			IsHot = true;
		}

		public override void OnMouseLeave(EventArgs a)
		{
			IsHot = false;
		}
	}

	/// <summary>
	/// Exposed to accessibility as a slider whose label, value and state all come from the owning
	/// track bar element.
	/// </summary>
	private class SliderTrackPanel : RowPanel, IAccessibleElement
	{
		private RibbonTrackBarElement owner;
		private TabAccessibleObject accessibleObject;

		internal SliderTrackPanel(RibbonTrackBarElement a)
		{
			owner = a;
			HitTestable = true;
		}

		Element IAccessibleElement.Element
		{
			get { return this; }
		}

		AccessibleObject IAccessibleElement.AccessibilityObject
		{
			get
			{
				if (accessibleObject == null)
					accessibleObject = new TabAccessibleObject(this);
				return accessibleObject;
			}
		}

		AccessibleRole IAccessibleElement.Role
		{
			get { return AccessibleRole.Slider; }
		}

		string IAccessibleElement.Label2
		{
			get { return ((IAccessibleElement)owner).Label2; }
		}

		string IAccessibleElement.Value
		{
			get { return ((IAccessibleElement)owner).Value; }
			set { ((IAccessibleElement)owner).Value = value; }
		}

		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get { return ((IAccessibleElement)owner).AccessibilityState; }
		}

		ArrayList IAccessibleElement.AccessibleChildren
		{
			get { return null; }
		}

		string IAccessibleElement.Description
		{
			get { return string.Empty; }
		}

		void IAccessibleElement.Activate()
		{
		}

		void IAccessibleElement.Deactivate()
		{
		}

		public override void OnMouseDown(MouseEventArgs a)
		{
			base.OnMouseDown(a);
			if (a.Button == MouseButtons.Left)
			{
				// A left press focuses the host and jumps the thumb straight to the pointer. It
				// also suppresses thumb hover until release or lost capture.
				owner.FocusHostControl();
				owner.Thumb.SetSuppressHover(true);
				MoveThumbTo(a.X, a.Y);
			}
		}

		public override void OnMouseUp(MouseEventArgs a)
		{
			// Hover suppression is lifted before the base handler runs, and it is lifted again on
			// lost capture, so it cannot stay on.
			if (a.Button == MouseButtons.Left)
				owner.Thumb.SetSuppressHover(false);
			base.OnMouseUp(a);
			if (a.Button == MouseButtons.Left)
			{
				owner.TrackBar.HandleMouseRelease(a);
			}
		}

		public override void OnMouseLostCapture(MouseEventArgs a)
		{
			owner.Thumb.SetSuppressHover(false);
			base.OnMouseLostCapture(a);
		}

		protected override void OnStateChanged(ElementFlags a)
		{
			// Copies the slider's hot state to the thumb, which UpdateStyle then uses for the
			// thumb's color.
			if (IsHot ^ (a & ElementFlags.IsHot) == ElementFlags.IsHot)
				owner.Thumb.IsHot = IsHot;
		}

		protected override void LayoutChildren(Graphics a)
		{
			// ResetChildrenInvalid is cleared only for the duration of the base layout and
			// restored afterwards.
			SetFlags(ElementFlags.ResetChildrenInvalid, false);
			base.LayoutChildren(a);
			SetFlags(ElementFlags.ResetChildrenInvalid, true);
		}

		internal void MoveThumbTo(int a, int b)
		{
			XView var_3 = owner.Element2.Renderer as XView;
			if (var_3 != null)
			{
				Rectangle var_4 = var_3.GetBounds(this);
				// Points outside the slider's bounds are ignored.
				if (var_4.Contains(a, b))
				{
					Rectangle var_5 = var_3.GetBounds(owner.Thumb);
					int var_6 = var_5.Width / 2;
					// Maps the pointer to a fraction of the travel between the thumb's
					// half-widths. For example, with bounds X 0, width 110 and a thumb 10 wide, a
					// pointer at x 60 gives (60-0-5)/100 = 0.55, which is 55 on a 0 to 100 range.
					double var_7 = var_4.Width - var_6 - var_6;
					if (var_7 > 0)
					{
						if (!owner.IsRibbonRightToLeft)
							var_7 = (double)(a - var_4.X - var_6) / var_7;
						else
							var_7 = (double)(var_4.Right - var_6 - a) / var_7;
					}
					C1.Win.C1Ribbon.RibbonTrackBar var_8 = owner.TrackBar;
					// The fraction is rounded and then clamped, so pointers near either end land
					// on Minimum or Maximum. When the travel is zero or less, the fraction is not
					// divided and the result clamps to Minimum.
					int var_9 = (int)Math.Round(var_7 * (var_8.Maximum - var_8.Minimum));
					var_9 += var_8.Minimum;
					if (var_9 < var_8.Minimum)
						var_9 = var_8.Minimum;
					if (var_9 > var_8.Maximum)
						var_9 = var_8.Maximum;
					if (var_8.Value != var_9)
					{
						var_8.Value = var_9;
						var_8.RaiseScroll();
					}
				}
			}
		}
	}
}
