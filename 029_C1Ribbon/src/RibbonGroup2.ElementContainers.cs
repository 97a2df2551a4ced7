/*
 * Defines three ribbon container elements: a group of check items, a toolbar and a top toolbar.
 * Each one uses IsChildOf to decide which elements it accepts. When IsRibbonFlagged is set, each
 * hit-tests its children in local coordinates. Each picks its Style through two paths,
 * PropagateStyleRequest with a RibbonStyler and PropagateLayoutRequest with a RibbonThemeSet,
 * based on where it sits. Each calls UpdateHotState when its hot value changes.
 */
using C1.Framework;
using C1.Win.C1Ribbon;
using PointF = System.Drawing.PointF; // define ambiguity.
using System.Collections;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;

#region RibbonGroup2
internal class RibbonGroup2 : RibbonElement
{
	internal RibbonGroup2(IRibbonElement owner)
		: base(owner)
	{
		IsExpanded = true;
	}
	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			return AccessibleRole.Grouping;
		}
	}
	internal override bool IsChildOf(RibbonElement el)
	{
		// Accepts only CheckItemButton elements.
		return el is CheckItemButton;
	}

	public override Element HitTest(Point pt)
	{
		// When the element is not ribbon-flagged, it falls back to base hit testing.
		if (!IsRibbonFlagged())
			return base.HitTest(pt);

		if (!Visible)
			return null;

		// Converts to local coordinates. For example, Bounds at (10,5) and a point at (15,8) give
		// (5,3).
		pt.Offset(-Bounds.X, -Bounds.Y);
		// Children are tested last to first, so later children win overlaps. Children that are not
		// RibbonElement are skipped.
		for (int i = this.Children.Count - 1; i >= 0; i--)
		{
			Element el = this.Children[i];
			if (el is RibbonElement)
			{
				Element found = el.HitTest(pt);
				if (found != null)
					return found;
			}
		}
		return null;
	}

	internal override void PropagateStyleRequest(RibbonStyler styles)
	{
		base.PropagateStyleRequest(styles);

		// In a drop-down or app menu list, items stack vertically with the toggle-group style. In
		// a toolbar or customizable area, they use the spread style. Elsewhere, the style set by
		// base is kept.
		if (IsInDropDownMenu || IsInAppMenuList)
		{
			Orientation = Orientation.Vertical;
			Style = styles[XCommonStyles.DropDownToggleGroup];
		}
		else if (IsInToolBar || IsInCustomizableArea)
			Style = styles[XCommonStyles.SpreadContents];
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet styles)
	{
		base.PropagateLayoutRequest (styles);
		if (IsInDropDownMenu || IsInAppMenuList)
		{
			Orientation = Orientation.Vertical;
			Style = styles[DropDownStyles.ToggleGroup];
		}
		else if (IsInToolBar || IsInCustomizableArea)
			Style = styles[RibbonStyles.OuterElement];
	}

	protected override void OnStateChanged(ElementFlags flags)
	{
		base.OnStateChanged(flags);
		// UpdateHotState runs only when IsHot differs from the IsHot bit in flags.
		if (IsHot != ((flags & ElementFlags.IsHot) == ElementFlags.IsHot))
			UpdateHotState();
	}
}
#endregion

#region RibbonToolBar2
internal class RibbonToolBar2 : RibbonElement
{
	/// <summary>
	/// These two values are the top and bottom margins in logical units. DpiHelper.ToDevice
	/// converts them whenever they are applied.
	/// </summary>
	private int mVerticalPadding = 5;
	private int mHorizontalMargin = 3;
	internal RibbonToolBar2(IRibbonElement owner)
		: base(owner)
	{
		IsLayoutDirty = true;
	}
	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			return AccessibleRole.ToolBar;
		}
	}
	/// <summary>
	/// The setter keeps the current left and right margins, rewrites top and bottom, and repaints.
	/// With no Style, the value is only stored until the next propagate call.
	/// </summary>
	internal int HasVisibleChildren
	{
		get
		{
			return mVerticalPadding;
		}
		set
		{
			mVerticalPadding = value;
			if (Style != null)
			{
				Thickness styleElementMargin = Style.Margins;
				Style.Margins = new Thickness(
					styleElementMargin.Left,
					DpiHelper.ToDevice(mVerticalPadding),
					styleElementMargin.Right,
					DpiHelper.ToDevice(mHorizontalMargin));
				RequestRepaint();
			}
		}
	}
	/// <summary>
	/// Same as above, but for the bottom margin.
	/// </summary>
	internal int BottomMargin
	{
		get
		{
			return mHorizontalMargin;
		}
		set
		{
			mHorizontalMargin = value;
			if (Style != null)
			{
				Thickness styleElementMargin = Style.Margins;
				Style.Margins = new Thickness(
					styleElementMargin.Left,
					DpiHelper.ToDevice(mVerticalPadding),
					styleElementMargin.Right,
					DpiHelper.ToDevice(mHorizontalMargin));
				RequestRepaint();
			}
		}
	}
	internal override bool IsChildOf(RibbonElement el)
	{
		// Accepts elements that report IsAlwaysInQat, except other RibbonToolBar2 instances.
		return el.IsAlwaysInQat && !(el is RibbonToolBar2);
	}

	public override Element HitTest(Point pt)
	{
		if (!IsRibbonFlagged())
			return base.HitTest(pt);

		if (!Visible)
			return null;

		pt.Offset(-Bounds.X, -Bounds.Y);
		for (int i = this.Children.Count - 1; i >= 0; i--)
		{
			Element el = this.Children[i];
			if (el is RibbonElement)
			{
				Element found = el.HitTest(pt);
				if (found != null)
					return found;
			}
		}
		return null;
	}
	internal override void PropagateStyleRequest(RibbonStyler styles)
	{
		// Margins are set on a clone, so the entry in styles is left as it was. The Style is
		// assigned before base runs.
		Style = styles[XCommonStyles.ToolBar].Clone();
		Style.Margins = new Thickness(
			0,
			DpiHelper.ToDevice(mVerticalPadding),
			0,
			DpiHelper.ToDevice(mHorizontalMargin));
		base.PropagateStyleRequest(styles);
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet styles)
	{
		Style = styles[RibbonStyles.ToolBar].Clone();
		Style.Margins = new Thickness(
			0,
			DpiHelper.ToDevice(mVerticalPadding),
			0,
			DpiHelper.ToDevice(mHorizontalMargin));
		base.PropagateLayoutRequest(styles);
	}

	protected override void OnStateChanged(ElementFlags flags)
	{
		base.OnStateChanged(flags);
		if (IsHot != ((flags & ElementFlags.IsHot) == ElementFlags.IsHot))
			UpdateHotState();
	}
}
#endregion

#region RibbonTopToolBar2
internal class RibbonTopToolBar2 : RibbonElement
{
	internal RibbonTopToolBar2(IRibbonElement owner)
		: base(owner)
	{
	}

	/// <summary>
	/// True whenever the toolbar is visible and has at least one child, whether or not those
	/// children are visible.
	/// </summary>
	internal bool HasVisibleChildren
	{
		get
		{
			return Visible && Children.Count > 0;
		}
	}
	internal override bool IsAlwaysInQat
	{
		get
		{
			// Because this returns false, the IsChildOf checks of both toolbar types reject a top
			// toolbar.
			return false;
		}
	}
	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			return AccessibleRole.ToolBar;
		}
	}

	protected override string AccessibleNameText
	{
		get
		{
			return "Top Toolbar";
		}
	}
	protected override ArrayList AccessibilityChildren
	{
		get
		{
			// Only visible children are exposed to accessibility clients.
			System.Collections.ArrayList ret = new ArrayList();
			RibbonUtilities.CollectVisibleElements(ret, Children);
			return ret;
		}
	}

	internal override bool IsChildOf(RibbonElement el)
	{
		return el.IsAlwaysInQat && !(el is RibbonToolBar2);
	}

	public override Element HitTest(Point pt)
	{
		if (!IsRibbonFlagged())
			return base.HitTest(pt);

		if (!Visible)
			return null;

		pt.Offset(-Bounds.X, -Bounds.Y);
		for (int i = this.Children.Count - 1; i >= 0; i--)
		{
			Element el = this.Children[i];
			if (el is RibbonElement)
			{
				Element found = el.HitTest(pt);
				if (found != null)
					return found;
			}
		}
		return null;
	}

	internal override void PropagateStyleRequest(RibbonStyler styles)
	{
		Style = styles[XRibbonStyles.TopToolBar];
		// The height comes from the theme's QatItemHeight constant.
		Height = styles.AppliedStyle.ConstSet[StyleConst.QatItemHeight];
		base.PropagateStyleRequest(styles);
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet styles)
	{
		Style clone = styles[RibbonStyles.TopToolBar].Clone();
		// The last side value is 3 for Office 2007 visual styles and 2 for all others.
		if (RibbonUtilities.IsOffice2007Style(styles.VisualStyle))
			clone.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 3);
		else
			clone.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 2);

		Style = clone;
		// With children, the height is 22 logical units converted to device units plus the
		// margins' height. Without children, SetFlags is called for Visible with true and false.
		if (HasVisibleChildren)
			Height = DpiHelper.ToDevice(22) + clone.Margins.Height;
		else
			SetFlags(ElementFlags.Visible, true, false);
		base.PropagateLayoutRequest (styles);
	}

	protected override void OnStateChanged(ElementFlags flags)
	{
		base.OnStateChanged(flags);
		if (IsHot != ((flags & ElementFlags.IsHot) == ElementFlags.IsHot))
			UpdateHotState();
	}
}
#endregion
