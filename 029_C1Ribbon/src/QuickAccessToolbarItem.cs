/*
 * Implements the quick access toolbar as a ribbon element that starts hidden and has two modes,
 * chosen by IsSelectedInGroup. In normal mode it sizes and styles the left and right indent cells
 * held by the owning RibbonLayout. In the other mode it uses a bottom or padded style.
 * SetCompactMode switches the mode and, when Element2 is not visible, restores overflowed items
 * and refreshes the layout before RefreshQat raises the toolbar's position change. HitTest
 * searches only the RibbonElement children, starting from the last one.
 */
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;
using Style = C1.Framework.Style;

internal class QuickAccessToolbarItem : RibbonElement
{
	internal QuickAccessToolbarItem(IRibbonElement owner)
		: base(owner)
	{
		Visible = false;
	}

	#region RibbonElement Members

	internal override bool IsAlwaysInQat => false;

	protected override AccessibleRole AccessibilityRole => AccessibleRole.ToolBar;

	protected override string AccessibleNameText => "Quick Access Toolbar";

	protected override ArrayList AccessibilityChildren
	{
		get
		{
			// Gives assistive technology a fresh list of the visible children on each read.
			ArrayList childList = new ArrayList();
			RibbonUtilities.CollectVisibleElements(childList, Children);
			return childList;
		}
	}

	#endregion

	internal void SetCompactMode(bool value)
	{
		// Does nothing when the mode is unchanged. While Element2 is visible only the flag is
		// switched, with no overflow restore or refresh.
		if (IsSelectedInGroup == value)
			return;
		if (Element2.IsVisible)
		{
			IsSelectedInGroup = value;
			return;
		}

		RibbonLayout qatGroup = RibbonPanelOwner;
		// Items pushed to overflow are brought back before the mode changes, so the next content
		// update lays them out under the new mode.
		qatGroup.RestoreItemsFromOverflow();
		IsSelectedInGroup = value;
		if (qatGroup.IsContentVisible)
			qatGroup.UpdateContentMode(false, false);
		RefreshQat();
	}

	internal override bool IsChildOf(RibbonElement item) => false;

	#region overriden members

	#region work with mouse and pointer

	public override Element HitTest(Point point)
	{
		if (!IsRibbonFlagged())
			return base.HitTest(point);
		if (!Visible)
			return null;

		// Moves the point into this element's local coordinates before asking the children.
		point.Offset(-Bounds.X, -Bounds.Y);
		// Runs from the last child to the first, so a later child wins where children overlap;
		// children that are not RibbonElement are skipped.
		for (int i = Children.Count - 1; i >= 0; i--)
		{
			Element child = Children[i];
			if (!(child is RibbonElement))
				continue;
			Element child2 = child.HitTest(point);
			if (child2 != null)
				return child2;
		}
		return null;
	}

	#endregion

	#endregion

	#region methods to manupulate style

	internal override void PropagateStyleRequest(RibbonStyler styles)
	{
		RibbonStyle style = styles.AppliedStyle;
		RibbonLayout qatGroup = RibbonPanelOwner;
		Height = style.ConstSet[StyleConst.QatItemHeight];
		if (!IsSelectedInGroup)
		{
			Style = styles[XQatStyles.QatOuter];
			Style cell = styles[XQatStyles.QatLeftRightCell];
			// Height -1 is passed with the indent width. In compact app-menu mode the left cell
			// gets half that width, so an indent of 8 gives a left cell of 4.
			Size size = new Size(style.ConstSet[StyleConst.QatIndent], -1);
			RowPanel rp = qatGroup.QatIndentRight;
			rp.Size = size;
			rp.Style = cell;
			rp = qatGroup.QatIndentLeft;
			if (qatGroup.IsAppMenuCompact)
				size.Width = size.Width / 2;
			// The left cell is hidden unless the app menu is compact or the form icon area is
			// visible.
			if (!qatGroup.IsAppMenuCompact && !qatGroup.FormIconArea.Visible)
				rp.Visible = false;
			else
			{
				rp.Size = size;
				rp.Visible = true;
				rp.Style = cell;
			}
		}
		else
		{
			Style = styles[XQatStyles.BottomQat];
		}
		base.PropagateStyleRequest(styles);
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet styles)
	{
		if (!IsSelectedInGroup)
			ApplyQatStyles(styles);
		else
		{
			// Clones the theme style so the padding changes below stay on this item. Copying the
			// padding to Disabled keeps the spacing the same when the toolbar is disabled.
			Style = styles[RibbonStyles.QuickAccessToolbar].Clone();
			Style.Padding = DpiHelper.ToDeviceThicknessSides(1, 0, 4, 2);
			Style.Disabled.Padding = Style.Padding;
			// The height is 22 plus 2 converted separately to device units.
			Height = DpiHelper.ToDevice(22) + DpiHelper.ToDevice(2);
		}
		base.PropagateLayoutRequest(styles);
	}

	internal void ApplyQatStyles(RibbonThemeSet styles)
	{
		RibbonLayout layout = RibbonPanelOwner;
		VisualStyle visualStyle = styles.VisualStyle;
		// A collapsed toolbar and any DPI level other than 0 both remove the background images and
		// switch to fixed thin cell widths.
		bool hasQatLeftSpace = ((RibbonQat)Element2).IsCollapsed;
		bool isBorderStyle = DpiHelper.CurrentDpiLevel != 0;
		if (RibbonUtilities.IsOffice2007Style(visualStyle))
		{
			QatStyle qatStyle = layout.QatStyle;
			Style qatInnerStyle = styles[RibbonStyles.QuickAccessToolbar].Clone();
			qatInnerStyle.BackImage = ThemeImages.GetQatImage(qatStyle, QatItem.QatBackground, layout.UseLightImages);
			// The height is taken from the background image before that image may be cleared, so
			// it applies in every case.
			Height = DpiHelper.ToDevice(qatInnerStyle.BackImage.Size.Height);
			if (hasQatLeftSpace || isBorderStyle)
				qatInnerStyle.BackImage = null;
			Style = qatInnerStyle;

			#region left cell

			RowPanel rp = layout.QatIndentLeft;
			qatInnerStyle = styles[RibbonStyles.QatLeftRightCell].Clone();
			bool visible = true;
			// When not in the application menu, the left cell always shows the QatLeft image.
			// Otherwise it shows QatLeftWin7 only with a compact app menu or a visible form icon,
			// and it is hidden in all other cases.
			if (IsInApplicationMenu == false)
			{
				qatInnerStyle.BackImage = ThemeImages.GetQatImage(qatStyle, QatItem.QatLeft, layout.UseLightImages);
			}
			else
			{
				if (layout.IsAppMenuCompact || layout.FormIconArea.Visible)
					qatInnerStyle.BackImage = ThemeImages.GetQatImage(qatStyle, QatItem.QatLeftWin7, layout.UseLightImages);
				else
					visible = false;
			}
			if (visible)
			{
				// The image size is read before the image is cleared. A cleared cell then gets
				// width 2 when collapsed, 4 when in the application menu, or 1 otherwise.
				Size size = qatInnerStyle.BackImage.Size;
				if (hasQatLeftSpace || isBorderStyle)
				{
					qatInnerStyle.BackImage = null;
					if (hasQatLeftSpace)
						size.Width = DpiHelper.ToDevice(2);
					else if (IsInApplicationMenu)
						size.Width = DpiHelper.ToDevice(4);
					else
						size.Width = DpiHelper.ToDevice(1);
				}
				rp.Size = DpiHelper.ScaleSize(size);
			}
			// When the cell is hidden its previous size is kept, but its visibility and style are
			// still updated.
			rp.Visible = visible;
			rp.Style = qatInnerStyle;
			rp = layout.QatIndentRight;
			qatInnerStyle = styles[RibbonStyles.QatLeftRightCell].Clone();
			qatInnerStyle.BackImage = ThemeImages.GetQatImage(qatStyle, QatItem.QatRight, layout.UseLightImages);
			Size qatNormalSize = qatInnerStyle.BackImage.Size;
			if (hasQatLeftSpace || isBorderStyle)
			{
				qatInnerStyle.BackImage = null;
				// The right cell becomes 2 wide at non-zero DPI levels and 1 wide when only
				// collapsed.
				qatNormalSize.Width = DpiHelper.ToDevice(isBorderStyle ? 2 : 1);
			}
			rp.Size = DpiHelper.ScaleSize(qatNormalSize);
			rp.Style = qatInnerStyle;
			#endregion
		}
		else
		{
			Style = styles[RibbonStyles.QatOuter2010];
			ThemeImages images = ThemeImages.GetImages(visualStyle);
			// Styles other than Office 2007 use a fixed height of 22 device units and the same
			// QatCellSize for both cells.
			Height = DpiHelper.ToDevice(22);

			#region left cell

			RowPanel rp = layout.QatIndentLeft;
			Style qatInnerStyle = styles[RibbonStyles.QatLeftRightCell2010].Clone();
			bool visible = true;
			if (layout.IsAppMenuCompact || layout.FormIconArea.Visible)
				qatInnerStyle.BackImage = images.GetLeftImage();
			else
				visible = false;
			if (visible)
				rp.Size = DpiHelper.ScaleSize(RibbonSizes.QatCellSize);
			rp.Visible = visible;
			rp.Style = qatInnerStyle;
			#endregion
			#region right cell
			rp = layout.QatIndentRight;
			qatInnerStyle = styles[RibbonStyles.QatLeftRightCell2010].Clone();
			qatInnerStyle.BackImage = images.GetRightImage();
			rp.Size = DpiHelper.ScaleSize(RibbonSizes.QatCellSize);
			rp.Style = qatInnerStyle;
			#endregion
		}
	}


	#endregion

	protected override void OnStateChanged(ElementFlags state)
	{
		base.OnStateChanged(state);
		if (IsHot ^ (state & ElementFlags.IsHot) == ElementFlags.IsHot)
			UpdateHotState();
	}

	internal void RefreshQat()
	{
		RibbonQat qat = Element2 as RibbonQat;
		// Only a RibbonQat owner is notified; any other owner is ignored.
		if (qat != null)
			qat.RaisePositionChanged();
	}
}
