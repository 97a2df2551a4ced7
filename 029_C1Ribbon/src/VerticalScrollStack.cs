/*
 * Builds a drop-down panel whose items sit in a column inside a vertically scrolling panel, with a
 * resize grip below or above it. The constructor wires the scrollable panel, its inner column, the
 * arrow elements of both scroll buttons and the grip, and the order of the stack's children
 * decides where the grip sits. Styling comes through ApplyStyle, from a RibbonStyler, or
 * ApplyRenderStyle, from a RibbonThemeSet, and each passes the request on to the column's ribbon
 * items. UpdateStyle fills dynamic styles by name, and any scroll of the content closes the
 * ribbon's key tips and popups.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

/// <summary>
/// Defines a vertical stack panel that uses a scrollable stack panel for displaying its children.
/// </summary>
internal partial class VerticalScrollStack : RibbonPanelBase
{
	#region Fields (10)

	int _maxHeight;
	int _panelSize; 
	long _propUpdateNumber;
	
	VerticalScrollablePanel _scrollablePanel;
	RowPanel _buttonPrevious, _buttonNext;
	ColumnPanel _innerPanel;
	bool _resizeStackTop; // true if the grip panel is placed above the stack
	GripPanel2 _gripPanel;
	RowPanel _gripHandle; 
	#endregion

	#region Constructors and Disposal (1)

	/// <summary>
	/// Sets the repeat timing of the scroll buttons and subscribes to scroll changes. The
	/// scrollable panel is added before the grip, so the grip starts below, matching the false
	/// default of _resizeStackTop.
	/// </summary>
	internal VerticalScrollStack(DropDownElementBase owner) : base(owner)
	{
		_scrollablePanel = new VerticalScrollablePanel(owner);
		_scrollablePanel.ForceScrollButtons = false;
		_scrollablePanel.ScrollStep = 5;
		_scrollablePanel.ScrollDelay = 200;
		_scrollablePanel.ScrollInterval = 50;
		_scrollablePanel.ScrollDelayHover = 200;
		_scrollablePanel.ScrollablePanel.ScrollPositionChanged +=
			new EventHandler(OnScrollablePanelScrollPositionChanged);
		_innerPanel = new ColumnPanel();
		// grip panel is used for stack resizing
		_gripPanel = new GripPanel2(this);
		_gripHandle = new RowPanel();
		// arrow elements shown inside the scroll buttons
		_buttonPrevious = new RowPanel();
		_scrollablePanel.ButtonPrevious.Children.Clear();
		_scrollablePanel.ButtonPrevious.Children.Add (_buttonPrevious);
		_buttonNext = new RowPanel();
		_scrollablePanel.ButtonNext.Children.Clear();
		_scrollablePanel.ButtonNext.Children.Add (_buttonNext);
		Children.Add (_scrollablePanel);
		// The inner column is the scrolled content, and ColumnItems returns its children, so items
		// added there are what scrolls.
		_scrollablePanel.ContentElement = _innerPanel;
		Children.Add (_gripPanel);
		_gripPanel.Children.Add (_gripHandle);
	}
	#endregion

	#region Events (event handlers) (1)

	/// <summary>
	/// Does nothing when the renderer of the owner's element is not a C1Ribbon.
	/// </summary>
	private void OnScrollablePanelScrollPositionChanged(object sender, EventArgs e)
	{
		C1Ribbon ribbon = OwnerControl.Element2.Renderer as C1Ribbon;
		if (ribbon != null) ribbon.CloseKeyTipsAndPopups(true, false);
	}

	#endregion Events (event handlers)

	#region Properties (9)

	internal ElementList ColumnItems
	{
		get {return _innerPanel.Children;}
	}
	internal int MinGripHeight
	{
		get {return _maxHeight;}
		set {_maxHeight = value;}
	}
	internal int StackHeight
	{
		get {return _panelSize;}
		set {_panelSize = value;}
	}
	internal VerticalScrollablePanel ScrollPanel
	{
		get {return _scrollablePanel;}
	}
	internal ScrollablePanel Scroller
	{
		get {return _scrollablePanel.ScrollablePanel;}
	}
	internal ColumnPanel ContentColumn
	{
		get {return _innerPanel;}
	}
	internal GripPanel2 GripPanelElement
	{
		get { return _gripPanel; }
	}
	internal bool GripOnTop
	{
		get {return _resizeStackTop;}
		set
		{
			// Rebuilds the children only on a real change. The add order puts the grip above or
			// below the scrollable panel, and RefreshStyle follows because both styling paths pick
			// a different grip style for each position.
			if (_resizeStackTop != value)
			{
				Children.Clear();
				_resizeStackTop = value;
				if (value)
				{
					Children.Add(_gripPanel);
					Children.Add(_scrollablePanel);
				}
				else
				{ 
					Children.Add(_scrollablePanel);
					Children.Add(_gripPanel);
				}
				RefreshStyle();
			}
		}
	}

	internal long Timestamp
	{
		get { return _propUpdateNumber; }
		set { _propUpdateNumber = value; }
	}
	#endregion Properties

	#region Methods (4)

	// Internal Methods (1)

	internal override ElementList GetElementList(ItemCollectionKind kind)
	{			
		// Only the primary collection exists; any other kind yields null.
		if (kind == ItemCollectionKind.Primary)
			return ColumnItems; 
		else
			return null;
	}

	// Protected Methods (1)

	protected override bool UpdateStyle(DynamicStyle ds, Element owner)
	{
		// The cast assumes ds.Owner is a RibbonStyler; any other owner throws
		// InvalidCastException.
		RibbonStyle ribbonStyle = ((RibbonStyler)ds.Owner).AppliedStyle;
		StyleColorSet colorSet = ribbonStyle.ColorSet;
		switch(ds.Name)
		{
			// A hot button also gets the hot back brush, while a normal one gets only its border
			// brush here.
			case "StackScrollButton":
				ds.Border = DpiHelper.ToDeviceThickness(1);
				if (owner.IsHot)
				{
					ds.BorderBrush = colorSet.GetBrush(StyleColor.ButtonBoxHotBorder);
					ds.BackBrushProvider = ribbonStyle.BrushSet.GetBrush(StyleBrush.Hot);
				}
				else
					ds.BorderBrush = colorSet.GetBrush(StyleColor.ButtonBoxBorder);
				break;
			// The arrow colour follows the hot state of the button that holds the arrow, not of
			// the arrow element itself.
			case "StackScrollArrowVPrev":
				ds.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowUp, 
					colorSet[(_scrollablePanel.ButtonPrevious.IsHot ? StyleColor.ButtonBoxHotFore : StyleColor.ButtonBoxFore)],
					false);
				break;
			case "StackScrollArrowVNext":
				ds.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowDown, 
					colorSet[(_scrollablePanel.ButtonNext.IsHot ? StyleColor.ButtonBoxHotFore : StyleColor.ButtonBoxFore)],
					false);
				break;
			case "ComboGripHandle":
				ds.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.PopupResizeGripper, 
					ribbonStyle.ColorSet[StyleColor.MenuResizeGripper], ds.RightToLeft);
				return true;
			// Reports names this panel does not style as unhandled.
			default:
				return false;
		}
		return true;
	}

	// Internal Methods (2)

	internal override void ApplyStyle(RibbonStyler manager)
	{
		// Sizes here come from the style's constant and glyph sets, whereas ApplyRenderStyle
		// derives them from back images.
		RibbonStyle rs = manager.AppliedStyle;
		
		Style = manager[XDropDownStyles.Panel];
		// vertical panel
		_scrollablePanel.Style = manager[XMenuStyles.ScrollableStack];
		_innerPanel.Style = manager[XDropDownStyles.Panel];
		// other children
		foreach(Element child in ColumnItems)
		{
			RibbonElement item = child as RibbonElement;
			if (item != null)  item.PropagateStyleRequest(manager);
		}
		//buttons
		Style scrollButtonStyle = manager[XMenuStyles.StackScrollButton];
		_scrollablePanel.ButtonPrevious.Style = scrollButtonStyle;
		_scrollablePanel.ButtonNext.Style = scrollButtonStyle;
		_scrollablePanel.ButtonSize = rs.ConstSet[StyleConst.StackScrollButtonHeight];
		_buttonPrevious.Style = manager[XMenuStyles.StackScrollArrowVPrev];
		_buttonPrevious.Size = _buttonPrevious.Style.Inflate(rs.GlyphSet.GetSize(StyleGlyph.SmallArrowUp));
		_buttonNext.Style = manager[XMenuStyles.StackScrollArrowVNext];
		_buttonNext.Size = _buttonNext.Style.Inflate(rs.GlyphSet.GetSize(StyleGlyph.SmallArrowDown));

		// Resize grip
		if (!OwnerControl.ResizeGrip || OwnerControl.IsClassicMenu)
		{
			// With the grip off or in a classic menu, the grip is hidden and this pass leaves its
			// style and height untouched.
			_gripPanel.Visible = false;
			return;
		}
		
		_gripPanel.Style = (_resizeStackTop) ? manager[XDropDownStyles.ComboGripTopPanel] : manager[XDropDownStyles.ComboGripPanel];
		_gripPanel.Height = rs.ConstSet[StyleConst.GripPanelHeight];
		_gripHandle.Style = manager[XDropDownStyles.ComboGripHandle];
		_gripHandle.Size = rs.GlyphSet.GetSize(StyleGlyph.PopupResizeGripper);
		_gripPanel.Visible = true;
	}
	/// <summary>
	/// Mirrors ApplyStyle, but takes the sizes from the styles' back images scaled by DpiHelper and
	/// sets the scroll button size to a fixed DpiHelper.ToDevice(12).
	/// </summary>
	internal override void ApplyRenderStyle(RibbonThemeSet manager)
	{
		// clone to make it easier to adjust, modify and use in normal state
		Style popupStyle = manager[DropDownStyles.Menu].Clone();
		// The copied menu style takes the font of the hosting XView when the host is one.
		System.Windows.Forms.Control c = this.HostControl;

		XView v = c as XView;
		if (v != null)
			popupStyle.Font = v.Font;
		Style = popupStyle;
		// vertical panel
		_scrollablePanel.Style = manager[DropDownStyles.ScrollableStackV];
		_innerPanel.Style = manager[DropDownStyles.Menu];
		// other children
		foreach(Element child in ColumnItems)
		{
			RibbonElement item = child as RibbonElement;
			if (item != null)  item.PropagateLayoutRequest(manager);
		}
		//buttons
		popupStyle = manager[DropDownStyles.StackScrollButton];
		_scrollablePanel.ButtonPrevious.Style = popupStyle;
		_scrollablePanel.ButtonNext.Style = popupStyle;
		_scrollablePanel.ButtonSize = DpiHelper.ToDevice(12);
		popupStyle = manager[DropDownStyles.StackScrollArrowVPrev];
		_buttonPrevious.Style = popupStyle;
		// Width is the scaled image width and height adds the margin height. For example, if the
		// image scales to 8 by 4 and the margins are 6 high, the arrow element is 8 by 10.
		_buttonPrevious.Size = new Size(DpiHelper.ToDevice(popupStyle.BackImage.Width), DpiHelper.ToDevice(popupStyle.BackImage.Height) + popupStyle.Margins.Height);
		popupStyle = manager[DropDownStyles.StackScrollArrowVNext];
		_buttonNext.Style = popupStyle;
		_buttonNext.Size = new Size(DpiHelper.ToDevice(popupStyle.BackImage.Width), DpiHelper.ToDevice(popupStyle.BackImage.Height) + popupStyle.Margins.Height);
		
		// Resize grip
		if (!OwnerControl.ResizeGrip || OwnerControl.IsClassicMenu)
		{
			_gripPanel.Visible = false;
			return;
		}

		_gripPanel.Style = (_resizeStackTop) ? manager[DropDownStyles.MenuGripTopPanel] : manager[DropDownStyles.MenuGripPanel];
		// The grip's height and the handle's size are read from their styles' back images, so both
		// styles need one.
		_gripPanel.Height = DpiHelper.ToDevice(_gripPanel.Style.BackImage.Height);
		_gripHandle.Style = manager[DropDownStyles.MenuGripHandle];
		_gripHandle.Size = DpiHelper.ScaleSize(_gripHandle.Style.BackImage.Size);
		_gripPanel.Visible = true;
	}
	#endregion Methods
}
