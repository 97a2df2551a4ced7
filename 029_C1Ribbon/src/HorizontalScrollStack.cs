/*
 * Lays out a horizontal strip with two parts. First comes a scrollable row whose content is an
 * inner row panel of items, then a second row panel whose first child may be a customize item.
 * Moving the scroll position closes the owning ribbon's key tips and popups. Styles come from
 * ApplyStyle for a RibbonStyler or from ApplyRenderStyle for a RibbonThemeSet, and each sizes the
 * rows and passes styles to the customize item and every content item. Each also fits the scroll
 * buttons with arrow panels, whose glyphs UpdateStyle resolves by style name.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

/// <summary>
/// Defines a horizontal stack panel that uses a scrollable stack panel for displaying its children.
/// </summary>
internal class HorizontalScrollStack : RibbonPanelBase
{
	#region Fields (5)

	/// <summary>
	/// Arrow panels placed inside the previous and next scroll buttons; their styles carry the
	/// arrow glyphs.
	/// </summary>
	RowPanel _buttonPrevious;
	RowPanel _buttonNext;
	/// <summary>
	/// Holds the scrolled items exposed as ContentItems; the scrollable panel shows it as its
	/// content.
	/// </summary>
	RowPanel _innerPanel;
	/// <summary>
	/// Row after the scrollable panel whose first child, if a CustomizeQatItem, is styled and
	/// reported along with the content items.
	/// </summary>
	RowPanel _stackPanel;
	HorizontalScrollablePanel _scrollablePanel;
	#endregion Fields

	#region Constructors and Disposal (1)

	internal HorizontalScrollStack(DropDownElementBase owner) : base(owner)
	{
		Orientation = Orientation.Horizontal;
		// Scroll buttons are not forced, so the scroll panel decides when to show them; these
		// values set its step and timing.
		_scrollablePanel = new HorizontalScrollablePanel(owner);
		_scrollablePanel.ForceScrollButtons = false;
		_scrollablePanel.ScrollStep = 25;
		_scrollablePanel.ScrollDelay = 200;
		_scrollablePanel.ScrollInterval = 50;
		_scrollablePanel.ScrollDelayHover = 200;
		_scrollablePanel.ScrollablePanel.ScrollPositionChanged +=
			new EventHandler(OnScrollablePanelScrollPositionChanged);
		_innerPanel = new RowPanel();
		_stackPanel = new RowPanel();
		// arrow elements shown inside the scroll buttons
		_buttonPrevious = new RowPanel();
		// Each scroll button's existing children are removed so that its only child is the arrow
		// panel.
		_scrollablePanel.ButtonPrevious.Children.Clear();
		_scrollablePanel.ButtonPrevious.Children.Add (_buttonPrevious);
		_buttonNext = new RowPanel();
		_scrollablePanel.ButtonNext.Children.Clear();
		_scrollablePanel.ButtonNext.Children.Add (_buttonNext);
		// The scrollable panel is added before the spread row, and the inner panel becomes what it
		// scrolls.
		Children.Add (_scrollablePanel);
		_scrollablePanel.ContentElement = _innerPanel;
		Children.Add (_stackPanel);
	}
	#endregion

	#region Events (event handlers (1))

	private void OnScrollablePanelScrollPositionChanged(object sender, EventArgs e)
	{
		// Only acts when the owner control's renderer is a C1Ribbon; otherwise scrolling closes
		// nothing.
		C1Ribbon ribbon = OwnerControl.Element2.Renderer as C1Ribbon;
		if (ribbon != null) ribbon.CloseKeyTipsAndPopups(true, false);
	}
	#endregion Events (event handlers)

	#region Properties (4)

	internal HorizontalScrollablePanel ScrollPanel
	{
		get { return _scrollablePanel; }
	}
	internal ScrollablePanel Scroller
	{
		get { return _scrollablePanel.ScrollablePanel; }
	}
	internal ElementList ContentItems
	{
		get { return _innerPanel.Children; }
	}
	internal RowPanel SpreadRow
	{
		get { return _stackPanel; }
	}
	#endregion Properties

	#region Methods (5)

	// Internal Methods (2)

	internal override ArrayList GetChildElements()
	{
		// Visible content items come first. From the spread row, only its first child is added,
		// and only when it is a visible CustomizeQatItem.
		ArrayList list = new ArrayList();
		RibbonUtilities.CollectVisibleElements(list, ContentItems);
		if (_stackPanel.HasChildren)
		{
			CustomizeQatItem customizeItem = _stackPanel.Children[0] as CustomizeQatItem;
			if (customizeItem != null && customizeItem.Visible)
				list.Add(customizeItem);
		}
		return list;
	}

	internal override ElementList GetElementList(ItemCollectionKind kind)
	{
		// Any kind other than Primary or Secondary yields null, so callers must check for it.
		switch (kind)
		{
			case ItemCollectionKind.Primary:
				return ContentItems;
			case ItemCollectionKind.Secondary:
				return _stackPanel.Children;
			default:
				return null;
		}
	}

	// Protected Methods (1)

	protected override bool UpdateStyle(DynamicStyle ds, Element owner)
	{
		// Returns true for the three style names handled here and false for any other name.
		RibbonStyle ribbonStyle = ((RibbonStyler)ds.Owner).AppliedStyle;
		StyleColorSet colorSet = ribbonStyle.ColorSet;
		switch(ds.Name)
		{
			case "StackScrollButton":
				ds.Border = DpiHelper.ToDeviceThickness(1);
				// Only the hot state also sets the background; a button that is not hot keeps
				// whatever BackBrushProvider the style already has.
				if (owner.IsHot)
				{
					ds.BorderBrush = colorSet.GetBrush(StyleColor.ButtonBoxHotBorder);
					ds.BackBrushProvider = ribbonStyle.BrushSet.GetBrush(StyleBrush.Hot);
				}
				else
					ds.BorderBrush = colorSet.GetBrush(StyleColor.ButtonBoxBorder);
				break;
			case "StackScrollArrowHPrev":
				// The arrow colour follows the hot state of the scroll button that holds it, not
				// the state of the arrow element itself.
				ds.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowLeft, 
					colorSet[(_scrollablePanel.ButtonPrevious.IsHot ? StyleColor.ButtonBoxHotFore : StyleColor.ButtonBoxFore)],
					false);
				break;
			case "StackScrollArrowHNext":
				ds.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowRight, 
					colorSet[(_scrollablePanel.ButtonNext.IsHot ? StyleColor.ButtonBoxHotFore : StyleColor.ButtonBoxFore)],
					false);
				break;
			default:
				return false;
		}
		return true;
	}

	// Internal Methods (2)

	internal override void ApplyStyle(RibbonStyler manager)
	{
		RibbonStyle rs = manager.AppliedStyle;

		Style = manager[XQatStyles.ShevronPane];
		// horizontal panel
		_scrollablePanel.Style = manager[XQatStyles.ShevronScrollableStack];
		// The inner panel and the scrollable panel all get the item height from the style
		// constants, so the strip is one item tall.
		int quickH = rs.ConstSet[StyleConst.QatItemHeight];
		_innerPanel.Height = quickH;
		_scrollablePanel.Height = quickH;
		_scrollablePanel.ScrollablePanel.Height = quickH;
		_innerPanel.Style = manager[XQatStyles.QatOuter];
		_stackPanel.Style = manager[XCommonStyles.SpreadContents];
		// other children
		if (_stackPanel.HasChildren)
		{
			CustomizeQatItem stackElement = _stackPanel.Children[0] as CustomizeQatItem;
			if (stackElement != null)
			{
				stackElement.PropagateStyleRequest(manager);
			}
		}
		ElementList qats = ContentItems;
		for (int i = 0; i < qats.Count; i++)
		{
			RibbonElement item = qats[i] as RibbonElement;
			if (item != null) item.PropagateStyleRequest(manager);
		}
		//buttons
		Style scrollButtonStyle = manager[XMenuStyles.StackScrollButton];
		_scrollablePanel.ButtonPrevious.Style = scrollButtonStyle;
		_scrollablePanel.ButtonNext.Style = scrollButtonStyle;
		_scrollablePanel.ButtonSize = rs.ConstSet[StyleConst.StackScrollButtonHeight];
		_buttonPrevious.Style = manager[XMenuStyles.StackScrollArrowHPrev];
		// Each arrow panel is sized to its glyph size plus its style's insets.
		_buttonPrevious.Size = _buttonPrevious.Style.Inflate(rs.GlyphSet.GetSize(StyleGlyph.SmallArrowLeft));
		_buttonNext.Style = manager[XMenuStyles.StackScrollArrowHNext];
		_buttonNext.Size = _buttonNext.Style.Inflate(rs.GlyphSet.GetSize(StyleGlyph.SmallArrowRight));
	}
	internal override void ApplyRenderStyle(RibbonThemeSet manager)
	{
		// clone to make it easier to adjust, modify and use in normal state
		Style popupStyle = manager[DropDownStyles.Shevron].Clone();
		System.Windows.Forms.Control c = this.HostControl;

		XView v = c as XView;
		// The font is taken from the host only when the host is an XView; otherwise the theme's
		// font stays.
		if (v != null)
			popupStyle.Font = v.Font;
		Style = popupStyle;
		// horizontal panel
		_scrollablePanel.Style = manager[DropDownStyles.ScrollableStackH];
		// Height is a fixed 22 units scaled for DPI rather than a theme constant.
		int quickH = DpiHelper.ToDevice(22);
		_innerPanel.Height = quickH;
		_scrollablePanel.Height = quickH;
		_scrollablePanel.ScrollablePanel.Height = quickH;
		popupStyle = manager[RibbonStyles.QuickAccessToolbar].Clone();
		popupStyle.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 4, 0);
		// Disabled padding is copied from this panel's own Style, set above, not from the padding
		// assigned on the line before.
		popupStyle.Disabled.Padding = Style.Padding;
		_innerPanel.Style = popupStyle;
		_stackPanel.Style = manager[RibbonStyles.OuterElement];
		// other children
		if (_stackPanel.HasChildren)
		{
			CustomizeQatItem stackElement = _stackPanel.Children[0] as CustomizeQatItem;
			if (stackElement != null)
			{
				stackElement.PropagateLayoutRequest(manager);
			}
		}
		ElementList children = ContentItems;
		for (int i = 0; i < children.Count; i++)
		{
			RibbonElement item = children[i] as RibbonElement;
			if (item != null) item.PropagateLayoutRequest(manager);
		}
		//buttons
		popupStyle = manager[DropDownStyles.StackScrollButton];
		_scrollablePanel.ButtonPrevious.Style = popupStyle;
		_scrollablePanel.ButtonNext.Style = popupStyle;
		_scrollablePanel.ButtonSize = DpiHelper.ToDevice(12);
		popupStyle = manager[DropDownStyles.StackScrollArrowHPrev];
		_buttonPrevious.Style = popupStyle;
		// Arrow width is the back image width plus the horizontal margins, and height is the image
		// height, so both arrow styles must carry a BackImage.
		_buttonPrevious.Size = new Size(popupStyle.BackImage.Width + popupStyle.Margins.Width, popupStyle.BackImage.Height);
		popupStyle = manager[DropDownStyles.StackScrollArrowHNext];
		_buttonNext.Style = popupStyle;
		_buttonNext.Size = new Size(popupStyle.BackImage.Width + popupStyle.Margins.Width, popupStyle.BackImage.Height);
	}
	#endregion Methods
}
