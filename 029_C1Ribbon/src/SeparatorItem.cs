/*
 * Styles and sizes a separator for whichever container holds it. Each propagate method tests the
 * contexts in a fixed order and the first match wins. PropagateStyleRequest uses style constants
 * for sizes, while PropagateLayoutRequest derives sizes from theme images and margins. In a
 * drop-down menu without sibling group items, the layout path builds a DockPanel with an
 * image-cell strip and a separator line. The other paths clear those children and reset
 * hasPanelElements. SetHidden collapses the width and triggers a relayout; mouse handling passes
 * right-button presses to the press and menu logic.
 */
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;
using Style = C1.Framework.Style;

/// <summary>
/// Represent a separator element of toolbar in an item group of  a tab.
/// </summary>
internal partial class SeparatorItem : RibbonElement
{
	#region fields

	private DockPanel DockPanel;

	private ValueElement LeftElement;
	private ValueElement RightElement;

	#endregion fields

	/// <summary>
	/// Creates an instance of the SeparatorItem class
	/// with the given item that owns the element.
	/// </summary>
	/// <param name="owner">The item that owns the element.</param>
	internal SeparatorItem(IRibbonElement owner) : base(owner)
	{
		// Starts out not hit-testable; only the group, QAT, top or bottom toolbar and toolbar
		// branches turn it back on.
		HitTestable = false;
	}

	internal override bool CanBeAddedToQat => true;

	internal override bool CanRespondToInput() => false;

	protected override AccessibleRole AccessibilityRole => AccessibleRole.Separator;

	internal void SetHidden(bool hidden)
	{
		// Relayout happens only on a real change, so repeated calls with the same value cost
		// nothing.
		if (_hidden != hidden)
		{
			_hidden = hidden;
			RefreshLayout();
		}
	}

	internal override void PropagateStyleRequest(RibbonStyler styles)
	{
		RibbonStyle style = styles.AppliedStyle;

		Style itemStyle;
		Size size = new Size();
		if (IsInGroup)
		{
			RibbonGroup group = Element2.Parent2 as RibbonGroup;
			// Matches the owning group's content height, or falls back to the large item height
			// when Parent2 is not a RibbonGroup.
			size.Height = group != null ? group.GroupElementInternal.ContentHeight : style.ConstSet[StyleConst.LargeItemHeight];
			if (!_hidden)
			{
				itemStyle = styles[XGroupStyles.GroupItemSeparator];
				size.Width = itemStyle.InflateWidth(style.ConstSet[StyleConst.ItemSeparatorWidth]);
			}
			else
			{
				itemStyle = styles[XGroupStyles.HiddenItemSeparator];
				// A hidden group separator keeps a width of 1, while the other hidden separators
				// in this method collapse to 0.
				size.Width = 1;
			}
			Style = itemStyle;
			Size = size;
			HitTestable = true;
			return;
		}
		if (IsInListItem)
		{
			Style = styles[XAppMenuStyles.ListItemSeparator];
			Height = Style.InflateHeight(1);
			return;
		}
		if (IsInQat || IsInTopOrBottomToolBar)
		{
			itemStyle = styles[XQatStyles.Separator];
			Style = itemStyle;
			size.Width = _hidden ? 0 : itemStyle.InflateWidth(style.ConstSet[StyleConst.ItemSeparatorWidth]);
			size.Height = style.ConstSet[StyleConst.QatItemHeight];
			Size = size;
			HitTestable = true;
			return;
		}
		if (IsInToolBarOrConfig)
		{
			itemStyle = styles[XCommonStyles.ToolBarSeparator];
			Style = itemStyle;
			size.Width = _hidden ? 0 : itemStyle.InflateWidth(style.ConstSet[StyleConst.ItemSeparatorWidth]);
			size.Height = style.ConstSet[StyleConst.SmallItemHeight];
			Size = size;
			HitTestable = true;
			return;
		}
		// The status-bar branch sizes the separator but never sets HitTestable.
		if (HasSeparatorChild)
		{
			itemStyle = styles[XStatusBarStyles.ItemSeparator];
			Style = itemStyle;
			size.Width = _hidden ? 0 : itemStyle.InflateWidth(style.ConstSet[StyleConst.StatusBarSeparatorWidth]);
			size.Height = style.ConstSet[StyleConst.StatusBarHeight];
			Size = size;
			return;
		}
		if (IsInAppMenuList)
		{
			Style = styles[XAppMenuStyles.AppMenuItemSeparator];
			Height = 1;
			return;
		}
		if (IsLargeMenuEntry)
		{
			Style = styles[XMenuStyles.LargeItemSeparator];
			Height = 3;
			return;
		}
		if (IsInDropDownMenu)
		{
			// Removes the dock-panel children that PropagateLayoutRequest may have built, because
			// this path draws the separator with a single style.
			if (hasPanelElements)
			{
				Children.Clear();
				hasPanelElements = false;
			}
			if (HasVisibleSiblingGroupItem)
				itemStyle = styles[XDropDownStyles.PanelSeparator];
			else
				itemStyle = styles[XMenuStyles.ItemSeparator];

			Style = itemStyle;
			Height = 3;
			return;
		}
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet styles)
	{
		Style barSeparatorStyle;
		Size s = new Size();
		if (IsInGroup)
		{
			barSeparatorStyle = styles[RibbonStyles.GroupItemSeparator];
			Style = barSeparatorStyle;
			// The width is the image width plus the horizontal margins, or 0 when hidden; the
			// height is 79 device units.
			s.Width = _hidden ? 0 : barSeparatorStyle.BackImage.Width + barSeparatorStyle.Margins.Width;
			s.Height = DpiHelper.ToDevice(79);
			Size = s;
			HitTestable = true;
			return;
		}
		if (IsInListItem)
		{
			barSeparatorStyle = styles[ListItemStyles.Separator];
			Style = barSeparatorStyle;
			Height = barSeparatorStyle.BackImage.Height;
			return;
		}
		if (IsInAppMenuList)
		{
			barSeparatorStyle = styles[AppMenuStyles.Separator];
			Height = barSeparatorStyle.BackImage.Height;
			Style = barSeparatorStyle;
			return;
		}
		if (IsLargeMenuEntry)
		{
			barSeparatorStyle = styles[AppSubMenuStyles.Separator];
			Height = barSeparatorStyle.BackImage.Height;
			Style = barSeparatorStyle;
			return;
		}
		if (IsInDropDownMenu)
		{
			if (HasVisibleSiblingGroupItem)
			{
				if (hasPanelElements)
				{
					Children.Clear();
					hasPanelElements = false;
				}
				barSeparatorStyle = styles[DropDownStyles.PopupPanelSeparator];
				Style = barSeparatorStyle;
				Height = barSeparatorStyle.BackImage.Height;
				return;
			}
			// Builds the image-cell strip and the line only once; the flag stops duplicate
			// children on later layout passes.
			if (hasPanelElements == false)
				InitChildElements();

			Style = styles[RibbonStyles.OuterElement];
			Height = 2;
			Style style = styles[DropDownStyles.ImageCell];
			// The left strip takes the width of the image column so that the line starts where the
			// item text begins.
			LeftElement.Width = DpiHelper.ToDevice(style.BackImage.Width);
			LeftElement.Style = style;
			RightElement.Style = styles[DropDownStyles.Separator];
			return;
		}
		if (IsInToolBar)
		{
			barSeparatorStyle = styles[ToolBarStyles.Separator];
			s = barSeparatorStyle.BackImage.Size;
			// With toolbar borders, a clone swaps in the group separator image and 1-unit side
			// margins, leaving the shared style unchanged.
			if (HasToolBarBorders)
			{
				barSeparatorStyle = barSeparatorStyle.Clone();
				barSeparatorStyle.BackImage = styles[RibbonStyles.GroupItemSeparator].BackImage;
				barSeparatorStyle.Margins = DpiHelper.ToDeviceThicknessSides(1, 0, 1, 0);
				s.Width = barSeparatorStyle.BackImage.Width;
			}

			// For example, an image 2 wide with margins totalling 2 gives a width of 4, and a
			// hidden separator gives 0.
			s.Width = _hidden ? 0 : s.Width + barSeparatorStyle.Margins.Width;
			Style = barSeparatorStyle;
			Size = s;
			HitTestable = true;
			return;
		}
		if (IsInCustomizableArea)
		{
			Style = styles[OuterStyles.Separator];
			s = Style.BackImage.Size;
			s.Width = _hidden ? 0 : s.Width + Style.Margins.Width;
			Size = s;
			HitTestable = true;
			return;
		}
		if (HasSeparatorChild)
		{
			Style = styles[StatusBarStyles.ItemSeparator];
			s = Style.BackImage.Size;
			s.Width = _hidden ? 0 : s.Width + Style.Margins.Width;
			Size = s;
		}
	}

	private void InitChildElements()
	{
		DockPanel = new DockPanel();
		LeftElement = new ValueElement();
		RightElement = new ValueElement();
		Children.Add(DockPanel);
		// The left element docks to the left and the right element fills the remaining width.
		DockPanel.AddChild(LeftElement, DockStyle.Left);
		DockPanel.AddChild(RightElement, DockStyle.Fill);
		hasPanelElements = true;
	}

	#region EventHandling work
	protected override void OnStateChanged(ElementFlags state)
	{
		base.OnStateChanged(state);

		if (IsHot ^ (state & ElementFlags.IsHot) == ElementFlags.IsHot)
			UpdateHotState();
	}

	public override void OnMouseDown(MouseEventArgs e)
	{
		// Base handling runs only for an enabled, hot separator. A right-button press starts a
		// press in every case.
		if (IsEnabled && IsHot)
			base.OnMouseDown(e);

		if (e.Button == MouseButtons.Right)
			BeginPress(e);
	}

	public override void OnMouseUp(MouseEventArgs e)
	{
		if (IsEnabled == false)
		{
			// A disabled separator passes hover to its nearest enabled ancestor, if there is one.
			Element owner = RibbonUtilities.FindEnabledAncestor(this);
			if (owner != null)
				owner.IsHot = true;
		}
		else if (!IsHot)
		{
			// The first release over a separator that is not hot only makes it hot; base handling
			// waits for a later release.
			IsHot = true;
		}
		else
		{
			base.OnMouseUp(e);
		}

		// Ends the press started in OnMouseDown and shows the menu.
		if (e.Button == MouseButtons.Right)
			EndPressAndShowMenu(e);
	}
	#endregion
}
