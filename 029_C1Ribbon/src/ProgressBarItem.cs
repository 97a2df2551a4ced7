/*
 * Wraps one ProgressBarElement child in a ribbon item and forwards the range, value and bar size
 * properties straight to it. Styling has two paths. PropagateStyleRequest picks the height and the
 * ShowInStatusBar flag, then assigns the outer, inner and progress styles; UpdateStyle later reads
 * that flag and IsEnabled to fill the brushes. PropagateLayoutRequest instead picks the theme
 * styles and their Disabled variants. OnStateChanged reruns that layout path whenever the enabled
 * flag changes.
 */
using System;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class ProgressBarItem : RibbonElement
{
	#region fields

	private ProgressBarElement _progressBar;

	#endregion

	#region ctor

	internal ProgressBarItem(IRibbonElement owner) : base(owner)
	{
	}

	#endregion ctor

	#region methods

	/// <summary>
	/// Builds the bar that every property below reads from, so the field stays null until this
	/// runs.
	/// </summary>
	protected override void CreateChildren()
	{
		base.CreateChildren();
		_progressBar = new ProgressBarElement();
		// The child is hit-testable even though the item itself refuses input through
		// CanRespondToInput.
		_progressBar.HitTestable = true;
		Children.Add(_progressBar);
	}

	internal override bool CanRespondToInput()
	{
		return false;
	}

	#endregion methods

	#region overrides

	protected override AccessibleRole AccessibilityRole => AccessibleRole.ProgressBar;

	protected override string AccessibleValueText
	{
		// The accessible value is the bar's current value as text; the setter ignores writes.
		get { return Value3.ToString(); }
		set { }
	}

	#endregion overrides

	#region public

	/// <summary>
	/// Reads and writes the bar's Minimum.
	/// </summary>
	public int HasVisibleChildren
	{
		get { return _progressBar.Minimum; }
		set { _progressBar.Minimum = value; }
	}

	/// <summary>
	/// Reads and writes the bar's Maximum.
	/// </summary>
	public int BottomMargin
	{
		get { return _progressBar.Maximum; }
		set { _progressBar.Maximum = value; }
	}

	public int Value3
	{
		get { return _progressBar.Value; }
		set { _progressBar.Value = value; }
	}

	internal int BarHeight
	{
		get { return _progressBar.Height; }
		set { _progressBar.Height = value; }
	}

	internal int BarWidth
	{
		get { return _progressBar.Width; }
		set { _progressBar.Width = value; }
	}

	/// <summary>
	/// Returns true only for the "ProgressBarInner" and "ProgressBarProgress" styles and false for
	/// any other name. Each is split four ways by ShowInStatusBar and IsEnabled.
	/// </summary>
	protected override bool UpdateStyle(DynamicStyle style, Element owner)
	{
		var s = ((RibbonStyler)style.Owner).AppliedStyle;
		var color = s.ColorSet;

		switch (style.Name)
		{
			case "ProgressBarInner":
				// Both placements get a one-unit border scaled to device DPI.
				style.Border = DpiHelper.ToDeviceThickness(1);
				if (ShowInStatusBar)
				{
					if (IsEnabled)
						style.BorderBrush = color.GetBrush(StyleColor.StatusProgressBorder);
					else
						style.BorderBrush = color.GetBrush(StyleColor.StatusProgressDisabledBorder);
				}
				else
				{
					if (IsEnabled)
					{
						style.BorderBrush = color.GetBrush(StyleColor.RibbonProgressBorder);
						// Only the ribbon placement sets a box background; the status-bar
						// placement leaves the back brush as it is.
						style.BackBrushProvider = color.GetBrushProvider(StyleColor.BoxBackground);
					}
					else
					{
						style.BorderBrush = color.GetBrush(StyleColor.RibbonProgressDisabledBorder);
						style.BackBrushProvider = color.GetBrushProvider(StyleColor.BoxDisabledBackground);
					}
				}
				break;
			case "ProgressBarProgress":
				if (ShowInStatusBar)
				{
					if (IsEnabled)
						style.BackBrushProvider = s.BrushSet.GetBrushProvider(StyleBrush.StatusProgress);
					else
						style.BackBrushProvider = s.BrushSet.GetBrushProvider(StyleBrush.StatusDisabledProgress);
				}
				else
				{
					if (IsEnabled)
						style.BackBrushProvider = s.BrushSet.GetBrushProvider(StyleBrush.RibbonProgress);
					else
						style.BackBrushProvider = s.BrushSet.GetBrushProvider(StyleBrush.RibbonDisabledProgress);
				}
				break;
			default:
				return false;
		}
		return true;
	}

	internal override void PropagateStyleRequest(RibbonStyler styles)
	{
		var style = styles.AppliedStyle;
		// Sets ShowInStatusBar here so that UpdateStyle can choose the status or ribbon brushes
		// from it.
		if (HasSeparatorChild)
		{
			Height = style.ConstSet[StyleConst.StatusBarHeight];
			ShowInStatusBar = true;
		}
		else
		{
			// Outside the status bar, items in the top or bottom toolbar use the large item height
			// and all others use the small one.
			Height = style.ConstSet[IsInTopOrBottomToolBar ? StyleConst.LargeItemHeight : StyleConst.SmallItemHeight];
			ShowInStatusBar = false;
		}

		Style = styles[XElementStyles.ProgressBarOuter];
		_progressBar.Style = styles[XElementStyles.ProgressBarInner];
		_progressBar.ProgressStyle = styles[XElementStyles.ProgressBarProgress];
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet styles)
	{
		// Height is reset to -1 here rather than taken from a style constant as in
		// PropagateStyleRequest.
		Height = -1;
		Style = styles[ProgressBarStyles.Element];
		var style = styles[ProgressBarStyles.ProgressBar];
		var progress = styles[ProgressBarStyles.Progress];
		if (IsEnabled)
		{
			_progressBar.Style = style;
			_progressBar.ProgressStyle = progress;
		}
		else
		{
			_progressBar.Style = style.Disabled;
			_progressBar.ProgressStyle = progress.Disabled;
		}
	}

	protected override void OnStateChanged(ElementFlags state)
	{
		// OnStateChanged can fire before CreateChildren has built the bar, so nothing runs while
		// it is null.
		if (_progressBar != null)
		{
			// Because == binds tighter than ^, this tests IsHot against whether the IsHot bit is
			// set in the passed flags.
			if (IsHot ^ (state & ElementFlags.IsHot) == ElementFlags.IsHot)
				UpdateHotState();

			if (Enabled ^ (state & ElementFlags.IsEnabled) == ElementFlags.IsEnabled)
			{
				RibbonHost container = Element2.Renderer;
				// Restyling is skipped while the host is sizing its content; it is also skipped
				// when there is no host.
				if (container != null && !container.IsSizingContent)
					PropagateLayoutRequest(container.ThemeSet);
			}
		}
	}

	#endregion overrides
}
