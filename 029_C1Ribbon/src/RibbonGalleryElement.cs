/*
 * Draws a ribbon gallery in one of two forms. Expanded, it is a scrollable grid of items beside a
 * column of up, down and drop-down buttons; collapsed, it is one button with image, label and
 * arrow. SetExpanded rebuilds the child tree for the chosen form, and the single gallery_panel of
 * items moves into the popup's scroll container while the drop-down is open. Styles arrive through
 * a styler path or a theme path, and each path branches on where the element sits. Images are
 * reloaded and scaled to 16 or 32 device pixels, and scroll ranges come from the laid-out rows.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

using C1.Framework;

using C1.Win.C1Ribbon;

using TextImageRelation = C1.Win.C1Ribbon.TextImageRelation;

/// <summary>
/// Implements the ribbon gallery element.
/// </summary>
internal partial class RibbonGalleryElement : DropDownElementBase
{
	/// <summary>
	/// Element flag values passed to SetFlags; OnStateChanged compares HotFlag to detect a change
	/// of hot state.
	/// </summary>
	const Element.ElementFlags	AutoWidthFlag	= (Element.ElementFlags)4;
	const Element.ElementFlags	AutoHeightFlag	= (Element.ElementFlags)8;
	const Element.ElementFlags	HotFlag			= (Element.ElementFlags)512;

	// gallery

	DockPanel			dock_panel;
	/// <summary>
	/// In the expanded tree, dock_panel puts button_column on the right and scroll_around_panel in
	/// the rest. scroll_around_panel pads scroll_panel, which shows gallery_panel.
	/// </summary>
	ColumnPanel			scroll_around_panel;
	ColumnPanel			button_column;
	/// <summary>
	/// Only its line buttons are shown. Its Value is kept as the negated vertical scroll position
	/// of scroll_panel.
	/// </summary>
	ScrollBarElement	scroll_bar_right;
	ScrollablePanel		scroll_panel;
	FlowPanel			gallery_panel;

	// cells

	DockPanel			dock_panel_for_horizonal_orientation;
	/// <summary>
	/// Menu and status bar cells stay null until BuildMenuLayout, BuildLargeMenuLayout or
	/// BuildStatusBarLayout creates them, which is why ClearLayoutPanels tests them for null.
	/// </summary>
	RowPanel			image_menu_cell;
	RowPanel			label_menu_cell;
	RowPanel			item_description_cell;
	ParagraphElement	description_element;
	RowPanel			arrow_menu_cell;
	ImageElement		image_element;
	/// <summary>
	/// label_element carries the caption, or its first line when split. text_element carries the
	/// second line, or the whole caption in TextOnSecondLine mode.
	/// </summary>
	RibbonLabel2		label_element;
	TextElement			text_element;
	ImageElement		arrow_element;
	RowPanel			text_arrow_cell;

	// images

	Image	default_image, default_large_image;

	// misc

	TextImageRelation	text_image_relation;
	/// <summary>
	/// Backing value of IsSelectable, which in this class marks the large-button layout.
	/// </summary>
	bool				large_image;
	/// <summary>
	/// Created by CreateElementGroup. CollectEntries and GetElements read it, and the popup
	/// listeners move gallery_panel into its container.
	/// </summary>
	GalleryScrollPanel	drop_down_panel;
	GalleryItemElement	selected_item;
	/// <summary>
	/// The item last reported through NotifyHighlightChanged, so the same hot item is not reported
	/// twice in a row.
	/// </summary>
	RibbonGalleryItem	hot_item;
	/// <summary>
	/// Accessibility wrappers for the line buttons, created on the first AccessibilityChildren
	/// request and reused after that.
	/// </summary>
	ScrollButtonAccessor	scroll_up;
	ScrollButtonAccessor	scroll_down;
	/// <summary>
	/// AddPopupListeners saves this item together with scroll_position. OnItemClicked compares the
	/// clicked item with it to decide whether to restore that position.
	/// </summary>
	GalleryItemElement	saved_selected_item;

	/// <summary>
	/// Unscaled item size and spacing; every use converts them with DpiHelper.
	/// </summary>
	Size	button_size		= RibbonSizes.GalleryItemSize;
	Size	item_spacing	= RibbonSizes.GalleryItemSpacing;
	int		columns			= 3;

	string	description_text	= string.Empty;
	string	text				= string.Empty;

	Point	scroll_position	 = Point.Empty;

	/// <summary>
	/// Starts true so that the first expanded Layout scrolls the selected item into view.
	/// </summary>
	bool	pending_scroll	= true;
	bool	allow_expand	= true;
	/// <summary>
	/// Starts true, but CreateChildren calls SetExpanded(false), so a new element is collapsed
	/// until a style or layout request expands it.
	/// </summary>
	bool	expanded		= true;

	internal RibbonGalleryElement( IRibbonElement owner ) : base( owner )
	{
	}

	// element

	/// <summary>
	/// Creates the element tree.
	/// </summary>

	protected override void CreateChildren()
	{
		// gallery_panel is created before base.CreateChildren runs.
		gallery_panel	= new GalleryItemsPanel( this );

		base.CreateChildren();

		// scrolling panel

		dock_panel		= new DockPanel();
		button_column	= new ColumnPanel();

		// Thumb and page buttons are hidden, which leaves only the line-up and line-down buttons.
		// A change of Value moves scroll_panel through OnScrollValueChanged.
		scroll_bar_right						= new ScrollBarElement();
		scroll_bar_right.Orientation			= Orientation.Vertical;
		scroll_bar_right.Thumb.Visible			= false;
		scroll_bar_right.PageDownButton.Visible	= false;
		scroll_bar_right.PageUpButton.Visible	= false;
		scroll_bar_right.ButtonSize				= DpiHelper.ToDevice( 21 );
		scroll_bar_right.ValueChanged			+= new EventHandler( OnScrollValueChanged );

		dock_panel.AddChild( button_column, DockStyle.Right );

		// This panel ignores the mouse wheel, so the wheel does not scroll the in-ribbon grid.
		scroll_panel					= new NoWheelScrollablePanel();
		scroll_panel.ContentElement		= gallery_panel;
		scroll_panel.SmoothScrolling	= true;
		scroll_panel.Height				= DpiHelper.ToDevice( 60 );

		scroll_around_panel					= new ColumnPanel();
		scroll_around_panel.Style			= new Style();
		scroll_around_panel.Style.Padding	= new Thickness( 2, 2, 1, 0 );
		scroll_around_panel.Children.Add( scroll_panel );

		dock_panel.AddChild( scroll_around_panel, DockStyle.Fill );

		image_element			= new ImageElement();
		// Stays hidden until DisplayImage sets an image, or until the element is placed in a
		// drop-down menu.
		image_element.Visible	= false;
		label_element			= new RibbonLabel2( null );
		arrow_element			= new ImageElement();
		text_element			= new TextElement();

		// Row with the second caption line and the drop-down arrow; the collapsed button and the
		// status bar layout both reuse it.
		text_arrow_cell	= new RowPanel();
		text_arrow_cell.Children.Add( text_element );
		text_arrow_cell.Children.Add( arrow_element );

		SetExpanded( false );
	}

	/// <summary>
	/// Disposes the element and all of its owned resources.
	/// </summary>

	internal override void Dispose()
	{
		// Only images flagged as copies scaled by this element are disposed. HasLargeImage covers
		// default_image and HasScaledImage covers default_large_image, so images kept as loaded
		// are not disposed here.
		if ( HasLargeImage )
		{
			HasLargeImage	= false;
			default_image.Dispose();
			default_image	= null;
		}

		if ( HasScaledImage )
		{
			HasScaledImage	= false;
			default_large_image.Dispose();
			default_large_image	= null;
		}

		base.Dispose();
	}

	// ribbon gallery item properties

	/// <summary>
	/// Gets a value indicating if this instance can ever be use on the quick access toolbar.
	/// </summary>

	internal override bool CanBeAddedToQat
	{
		get { return( true ); }
	}

	/// <summary>
	/// Returns true if one of the menu layouts is active.
	/// </summary>

	internal override bool IsFocusPending
	{
		get { return( MenuLayout || LargeMenuLayout ); }
	}

	internal override bool HasDropDownContent()
	{
		return( true );
	}

	internal override bool IsCollapsible()
	{
		return( true );
	}

	/// <summary>
	/// Returns the location of the floating gallery.
	/// </summary>

	internal override Point ComputeOffset( Size gallerySize, Rectangle screenBounds )
	{
		// Collapsed galleries use the base placement. Expanded, the popup starts 8 pixels right of
		// the bounds' left edge and half its own height above their bottom. For example, X 100,
		// Bottom 200 and a gallery 300 high give (108, 50).
		if ( !expanded )
		{
			return( base.ComputeOffset( gallerySize, screenBounds ) );
		}

		int	x	= screenBounds.X + 8;
		int y	= screenBounds.Bottom - gallerySize.Height/2;

		return( new Point( x, y ) );
	}

	/// <summary>
	/// Collects the visible entries of the drop-down panel.
	/// </summary>

	internal override void CollectEntries( List<AccessibleChild> arr )
	{
		// Needs drop_down_panel, which exists only after CreateElementGroup. Only entries visible
		// in its viewport are collected.
		RibbonUtilities.CollectVisibleInViewport( arr, drop_down_panel.GetElementList( ItemCollectionKind.Accessible ) );
	}

	/// <summary>
	/// Gets the accessible role of the element.
	/// </summary>

	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			// Collapsed, the element reads as a drop-down grid button; expanded, it reads as a
			// group with its children in place.
			if ( !expanded )
			{
				return( AccessibleRole.ButtonDropDownGrid );
			}

			return( AccessibleRole.Grouping );
		}
	}

	/// <summary>
	/// Gets the default accessible name of the element.
	/// </summary>

	protected override string AccessibleNameText
	{
		get
		{
			string	name	= Text;
			// Access-key markers are removed from a non-empty caption; an empty caption falls back
			// to the base name.
			name	= (name.Length > 0) ? DpiHelper.RemoveAccessKeyMarkers( name ) : base.AccessibleNameText;
			return( name );
		}
	}

	/// <summary>
	/// Gets or sets the accessible value of the element.
	/// </summary>

	protected override string AccessibleValueText
	{
		// Returns the owning RibbonGallery's SelectedIndex as text; the setter writes a parsed
		// number back to that same property.
		get { return( ((RibbonGallery)Element2).SelectedIndex.ToString() ); }
		set
		{
			// Writes only while the element is enabled and is either visible or hidden by the
			// ribbon. "3" selects index 3 in the owning gallery; text that is not a whole number
			// is ignored.
			if ( ((Element)this).IsEnabled && (IsVisible || IsHiddenByRibbon) )
			{
				int	index;
				if ( int.TryParse( value, out index ) )
				{
					((RibbonGallery)Element2).SelectedIndex	= index;
				}
			}
		}
	}

	/// <summary>
	/// Gets the accessible state of the element.
	/// </summary>

	protected override AccessibleStates AccessibilityStates
	{
		get
		{
			AccessibleStates	state	= base.AccessibilityStates;
			
			if ( expanded )
			{
				// Expanded, the grid is shown in place, so HasPopup is cleared from the base
				// state.
				state	&= ~AccessibleStates.HasPopup;
			}
			
			return( state );
		}
	}

	/// <summary>
	/// Gets the children for accessibility.
	/// </summary>

	protected override ArrayList AccessibilityChildren
	{
		get
		{
			if ( expanded )
			{
				// Expanded, the children are the item list, the row-up and row-down accessors and
				// the drop-down button, in that order.
				ArrayList	arr	= new ArrayList{ gallery_panel };
				if ( scroll_up == null )
				{
					scroll_up	= new ScrollButtonAccessor( scroll_bar_right.LineUpButton, "Row Up" );
					scroll_down	= new ScrollButtonAccessor( scroll_bar_right.LineDownButton, "Row Down" );
				}
				arr.Add( scroll_up );
				arr.Add( scroll_down );
				arr.Add( CheckButton );
				return( arr );
			}
			return( base.AccessibilityChildren );
		}
	}

	/// <summary>
	/// Gets the default-action name.
	/// </summary>

	protected override string AccessibilityDescription
	{
		get
		{
			if ( expanded )
			{
				// Expanded, there is no default action. Collapsed, the action is Open, which
				// NotifyAccessibilityChanged performs.
				return( String.Empty );
			}

			return( "Open" );
		}
	}

	/// <summary>
	/// Performs the default accessible action.
	/// </summary>

	protected override void NotifyAccessibilityChanged()
	{
		// The popup toggles only for an element that is collapsed, enabled and visible; for an
		// expanded one nothing happens.
		if ( !expanded && ((Element)this).IsEnabled && IsVisible )
		{
			TogglePopup();
		}
	}

	/// <summary>
	/// Gets a value indicating whether the gallery is shown expanded in the ribbon.
	/// </summary>

	internal bool IsExpanded2
	{
		get { return( expanded ); }
	}

	// properties

	/// <summary>
	/// Gets or sets a value that determines whether the gallery may be shown expanded.
	/// </summary>

	internal bool CanExpand
	{
		get { return( allow_expand ); }
		set
		{
			// Only stored and repainted here. The switch happens at the next AcceptsStyleRequest
			// or AcceptsLayoutRequest, which expand only when CanExpand is true and the flags are
			// not exactly LayoutFlags.Collapsed.
			if ( allow_expand != value )
			{
				allow_expand	= value;
				RequestRepaint();
			}
		}
	}

	/// <summary>
	/// Gets or sets the caption.
	/// </summary>

	internal string Text
	{
		get { return( text ); }
		set
		{
			if ( text != value )
			{
				text	= value;
				
				// In TextOnSecondLine mode the whole caption goes to text_element. Otherwise it
				// goes to label_element, the second line is cleared, and RequestRelayout schedules
				// a split if the large layout is active.
				if ( TextOnSecondLine )
				{
					text_element.Text	= value;
				}
				else
				{
					label_element.Text	= value;
					text_element.Text	= string.Empty;
					RequestRelayout();
				}

				// schedule layout

				if ( !expanded )
				{
					// Only the collapsed tree contains the caption elements, so an expanded
					// gallery is not repainted for a caption change.
					RequestRepaint();
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the image that is displayed on the button.
	/// </summary>

	internal Image DisplayImage
	{
		get { return( image_element.Image ); }
		set
		{
			image_element.Image		= value;
			// The image element is visible when an image is set. Inside a drop-down menu it stays
			// visible even when the image is null.
			image_element.Visible	= ( value != null ) || IsInDropDownMenu;
		}
	}

	/// <summary>
	/// Gets the menu image cell.
	/// </summary>

	internal RowPanel ImageCellPanel { get { return( image_menu_cell ); } }

	/// <summary>
	/// Gets the small image.
	/// </summary>

	internal Image SmallImage { get { return( default_image ); } }

	/// <summary>
	/// Gets the large image.
	/// </summary>

	internal Image LargeImage { get { return( default_large_image ); } }

	/// <summary>
	/// Gets or sets the relation of the text and the image.
	/// </summary>

	internal override TextImageRelation TextImageRelation
	{
		get { return( text_image_relation ); }
		set
		{
			if ( text_image_relation != value )
			{
				text_image_relation	= value;

				// Only a collapsed element in a group uses the relation, so only then is the
				// renderer re-applied and a repaint requested.
				if ( !expanded && IsInGroup )
				{
					TryRenderFromOwner( ResolvedRenderer );
					RequestRepaint();
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets a value that determines whether the large button layout is used.
	/// </summary>

	internal override bool IsSelectable
	{
		// Returns large_image, which tells whether the collapsed button uses the large, vertical
		// layout.
		get { return( large_image ); }
		set
		{
			if ( IsSelectable != value )
			{
				// Turning it off restores the unsplit caption and, when collapsed, lays the button
				// out horizontally.
				if ( !value )
				{
					RestoreText();
					if ( !expanded )
					{
						CheckButton.Orientation	= Orientation.Horizontal;
					}
					large_image	= false;
					return;
				}

				// Turning it on takes effect only when the owning item is not visible and the
				// element is in a group. Then a caption split is scheduled for the next Layout or
				// Render, and a collapsed button turns vertical; in any other case large_image
				// stays false.
				if ( !Element2.IsVisible && IsInGroup )
				{
					TextSplitPending	= true;
					if ( !expanded )
					{
						CheckButton.Orientation	= Orientation.Vertical;
					}
					large_image	= true;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the item size of the gallery.
	/// </summary>

	internal Size ItemSize
	{
		get { return( button_size ); }
		set
		{
			// Stored even when unchanged. Expanded, the scroll range is recomputed: by
			// UpdateScrollRange while the ribbon is collapsed, otherwise from the host theme. The
			// selected item is then scrolled into view again.
			button_size	= value;

			if ( expanded )
			{
				if ( IsRibbonCollapsed )
				{
					UpdateScrollRange();
				}
				else
				{
					UpdateScrollRangeFor( null );
				}
				ActivateDropDown();
				RequestRepaint();
			}
		}
	}

	/// <summary>
	/// Gets or sets the spacing between the gallery items.
	/// </summary>

	internal Size ItemSpacing
	{
		get { return( item_spacing ); }
		set
		{
			if ( item_spacing != value )
			{
				item_spacing	= value;

				if ( expanded )
				{
					// Only an expanded gallery refreshes now. A collapsed one picks up the spacing
					// at its next style or layout request, which sets gallery_panel's ChildSpacing
					// from it.
					RefreshLayout();
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the number of columns in the gallery.
	/// </summary>

	internal int ColumnCount
	{
		get { return( columns ); }
		set
		{
			if ( columns != value )
			{
				columns	= value;

				// Same refresh as ItemSize, but only on a real change. The column count also sets
				// the panel width in HideWithMemory and LayoutItemsFor.
				if ( expanded )
				{
					if ( IsRibbonCollapsed )
					{
						UpdateScrollRange();
					}
					else
					{
						UpdateScrollRangeFor( null );
					}
					ActivateDropDown();
					RequestRepaint();
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the selected gallery item.
	/// </summary>

	internal GalleryItemElement SelectedItem
	{
		get { return( selected_item ); }
		set
		{
			if ( selected_item != value )
			{
				// With no host or a styler-based host, items are marked through SetSelected. A
				// theme-based host instead re-applies the item image from its ThemeSet with the
				// selected flag.
				RibbonHost	host	= Element2.Renderer;
				if ( host == null || host.IsStylerBased )
				{
					// Only items currently parented to gallery_panel are updated. The old item is
					// cleared before the field changes and the new one is marked afterwards.
					if ( selected_item != null && selected_item.Parent == gallery_panel )
					{
						selected_item.SetSelected( false );
					}

					selected_item	= value;

					if ( selected_item != null && selected_item.Parent == gallery_panel )
					{
						selected_item.SetSelected( true );
					}
				}
				else
				{
					if ( selected_item != null && selected_item.Parent == gallery_panel )
					{
						selected_item.ApplyImage( host.ThemeSet, false, false );
					}

					selected_item	= value;

					if ( selected_item != null && selected_item.Parent == gallery_panel )
					{
						selected_item.ApplyImage( host.ThemeSet, true, false );
					}
				}
			}
		}
	}

	/// <summary>
	/// Selects the item with the specified index.
	/// </summary>

	internal void SelectItem( int index )
	{
		// -1 clears the selection. Any other index must fall within the panel's children: with 5
		// children, 4 selects the last one and 5 raises ArgumentOutOfRangeException.
		if ( index == -1 )
		{
			SelectedItem	= null;
		}
		else if ( index < 0 || index >= gallery_panel.Children.Count )
		{
			throw new ArgumentOutOfRangeException();
		}
		else
		{
			// The as cast gives null for a child of another type, and null clears the selection.
			SelectedItem	= gallery_panel.Children[index] as GalleryItemElement;
		}

		// Expanded: the scroll happens now when the host control is visible; otherwise
		// NeedsScrollRefresh is set so the next Layout does it.
		if ( expanded )
		{
			Control	host_control = HostControl;
			if ( host_control != null && host_control.Visible )
			{
				ActivateDropDown();
			}
			else
			{
				NeedsScrollRefresh	= true;
			}
		}
	}

	/// <summary>
	/// Gets the internal gallery panel.
	/// </summary>

	internal FlowPanel ItemsPanel
	{
		get { return( gallery_panel ); }
	}

	/// <summary>
	/// Returns the elements of the drop-down panel.
	/// </summary>

	internal ElementList GetElements( ItemCollectionKind kind )
	{
		return( drop_down_panel.GetElementList( kind ) );
	}

	/// <summary>
	/// Scrolls the selected item into view.
	/// </summary>

	internal void ActivateDropDown()
	{
		// A selected item that is still dirty has no final position yet. The scroll is deferred to
		// Layout, which lays out first and then calls back here.
		if ( selected_item != null && selected_item.IsDirty )
		{
			pending_scroll	= true;
			return;
		}

		// The jump happens with smooth scrolling off, and the scroll bar is then synchronised from
		// the resulting position.
		scroll_panel.SmoothScrolling	= false;

		if ( selected_item != null )
		{
			scroll_panel.ScrollIntoView( selected_item );
		}
		else
		{
			// With no selection, the panel scrolls back to the first row.
			scroll_panel.ScrollPosition	= Point.Empty;
		}

		// The scroll bar holds the negated offset: a panel position Y of -120 gives Value 120.
		scroll_bar_right.Value			= -scroll_panel.ScrollPosition.Y;
		scroll_panel.SmoothScrolling	= true;

		UpdateScrollButtons();
	}

	/// <summary>
	/// Gets or sets a value indicating whether a scroll operation needs to be performed.
	/// </summary>

	internal bool NeedsScrollRefresh
	{
		get { return( pending_scroll ); }
		set { pending_scroll = value; }
	}

	/// <summary>
	/// Notifies the gallery about the hovered item.
	/// </summary>

	internal void SetHoveredItem( RibbonGalleryItem item )
	{
		RibbonGallery	gallery	= Element2 as RibbonGallery;
		if ( gallery != null )
		{
			// item must not be null, because its State is read. When it stops being hot, the
			// highlight is kept if the mouse is over another item or item button of this same
			// gallery, so moving between items sends no null notification.
			if ( !item.State.IsHot )
			{
				bool	still_hot	= false;
				XView	view		= HostControl as XView;
				
				if ( view != null )
				{
					if ( view.HoveredElement is GalleryItemElement || view.HoveredElement is GalleryItemElement.ItemButtonElement )
					{
						if ( view.HoveredElement.GetParentOfType( typeof( RibbonGalleryElement ) ) == this )
						{
							still_hot	= true;
						}
					}
				}

				if ( !still_hot )
				{
					hot_item	= null;
					// Leaving the items entirely clears hot_item and reports null.
					gallery.NotifyHighlightChanged( null );
				}
			}
			else if ( hot_item != item )
			{
				// A hot item that differs from the last one reported is recorded and reported
				// once.
				hot_item	= item;
				gallery.NotifyHighlightChanged( item );
			}
		}
	}

	/// <summary>
	/// Gets the accessible text of the item.
	/// </summary>

	internal override string GetFallbackText()
	{
		return( Text );
	}

	/// <summary>
	/// Creates the drop-down panel.
	/// </summary>

	internal override RibbonPanelBase CreateElementGroup()
	{
		// drop_down_panel is assigned only here.
		drop_down_panel	= new GalleryScrollPanel( this );
		return( drop_down_panel );
	}

	/// <summary>
	/// Moves the gallery items to the drop-down.
	/// </summary>

	protected override void AddPopupListeners()
	{
		// gallery_panel leaves the in-ribbon scroll_panel and becomes the content of the popup's
		// scroll container. The in-ribbon scroll position and selection are saved first, so
		// OnItemClicked and OnPopupOpening can restore them.
		scroll_panel.Children.Clear();
		drop_down_panel.ScrollPanelContainer.ContentElement	= gallery_panel;
		scroll_position			= scroll_panel.ScrollPosition;
		saved_selected_item		= SelectedItem;

		// The popup starts on the saved item or, when there is none, with its selection reset.
		GalleryPopup	popup	= (GalleryPopup)Popup;
		if ( saved_selected_item != null )
		{
			popup.SelectedItem	= saved_selected_item;
		}
		else
		{
			popup.ResetSelection();
		}

		// The base listeners are added last, after the content has moved.
		base.AddPopupListeners();
	}

	/// <summary>
	/// Moves the gallery items back from the drop-down.
	/// </summary>

	protected override void RemovePopupListeners()
	{
		// The base listeners are removed first. Then the popup's panel is emptied and
		// gallery_panel goes back into scroll_panel.
		base.RemovePopupListeners();

		drop_down_panel.ScrollPanelContainer.ScrollablePanel.Children.Clear();
		scroll_panel.ContentElement	= gallery_panel;

		// An expanded gallery recomputes its scroll range. When it has a host control, it also
		// lays scroll_panel out again with the items back in place.
		if ( expanded )
		{
			if ( IsRibbonCollapsed )
			{
				UpdateScrollRange();
			}
			else
			{
				UpdateScrollRangeFor( null );
			}

			if ( HostControl != null )
			{
				scroll_panel.Layout();
			}
		}
	}

	/// <summary>
	/// Creates the popup window of the gallery.
	/// </summary>

	internal override PopupWindow CreatePopupWindow()
	{
		return( new GalleryPopup( this ) );
	}

	/// <summary>
	/// Reloads the small image; returns true if the layout must be rebuilt.
	/// </summary>

	internal override bool CanMeasure()
	{
		// An element that has already been measured returns true without reloading.
		if ( IsMeasuredOnce )
		{
			return( true );
		}

		// old_image keeps its reference even if it is disposed below, so the XOR compares presence
		// only. No image before and one now, or the reverse, returns true; an image before and
		// after falls through.
		Image	old_image	= default_image;
		if ( HasLargeImage )
		{
			HasLargeImage	= false;
			old_image.Dispose();
			default_image	= null;
		}

		default_image	= LoadSmallImage( null, SlotKind.Slot1 );
		if ( old_image != null ^ default_image != null )
		{
			return( true );
		}

		if ( IsInGroup )
		{
			if ( !expanded )
			{
				// LargeImageOnly turns allow_large off, as in the other methods that compute
				// allow_large.
				bool	allow_large	= (ResolvedRenderer & LayoutFlags.AllowLarge) != 0;
				if ( GroupSizingMode == SupportedGroupSizing.LargeImageOnly )
				{
					allow_large	= false;
				}

				// && binds tighter than ||. The small image is prepared when there is no large
				// image, or when a small one exists and large is allowed.
				if ( default_large_image == null || default_image != null && allow_large )
				{
					PrepareLayout();
				}
			}
		}
		else if ( LargeMenuLayout )
		{
			// In the large menu layout, the small image is shown only when there is no large one.
			if ( default_large_image == null )
			{
				DisplayImage	= default_image;
			}
		}
		else
		{
			// In any other placement the small image is prepared unconditionally.
			PrepareLayout();
		}

		return( false );
	}

	/// <summary>
	/// Reloads the large image; returns true if the layout must be rebuilt.
	/// </summary>

	internal override bool CanArrange()
	{
		if ( IsMeasuredOnce )
		{
			return( true );
		}

		// Mirrors CanMeasure for the large image: a scaled copy is disposed, Slot1 is reloaded,
		// and a change in presence returns true.
		Image	old_image	= default_large_image;
		if ( HasScaledImage )
		{
			HasScaledImage	= false;
			old_image.Dispose();
			default_large_image	= null;
		}

		default_large_image	= LoadLargeImage( null, SlotKind.Slot1, false );
		if ( old_image != null ^ default_large_image != null )
		{
			return( true );
		}

		if ( IsInGroup )
		{
			if ( !expanded )
			{
				bool	allow_large	= (ResolvedRenderer & LayoutFlags.AllowLarge) != 0;
				if ( GroupSizingMode == SupportedGroupSizing.LargeImageOnly )
				{
					allow_large	= false;
				}

				// The large image applies when present and either no small image exists or large
				// is not allowed. Text on the second line or a small image returns true instead of
				// scaling here.
				if ( default_large_image != null && (default_image == null || !allow_large) )
				{
					if ( TextOnSecondLine || HasSmallImage )
					{
						return( true );
					}
					ScaleLargeImage();
				}
			}
		}
		else if ( LargeMenuLayout )
		{
			if ( default_large_image != null )
			{
				DisplayImage	= default_large_image;
			}
		}
		else if ( HasLargeImage )
		{
			// Outside a group and the large menu, a scaled small copy is replaced by a fresh Slot1
			// load and prepared again.
			HasLargeImage	= false;
			default_image.Dispose();
			default_image	= null;
			default_image	= LoadSmallImage( null, SlotKind.Slot1 );
			PrepareLayout();
		}

		return( false );
	}

	/// <summary>
	/// Brings the small image to its device size and shows it.
	/// </summary>

	internal override void PrepareLayout()
	{
		// Target edge of the small image in device pixels. An image that is already square at that
		// size is kept unchanged.
		int	size	= DpiHelper.ToDevice( 16 );

		if ( default_image != null )
		{
			int	width	= default_image.Width;
			int	height	= default_image.Height;
			if ( width != size || height != size )
			{
				// The original is disposed only if it was itself a copy made here; a loaded image
				// is not disposed.
				Image	original	= default_image;
				default_image	= ScaleImage( original, width, height, size, size );
				if ( HasLargeImage )
				{
					original.Dispose();
				}
				// From here on, default_image is a copy owned by this element, which Dispose and
				// the reload paths release.
				HasLargeImage	= true;
			}
		}
		else if ( default_large_image != null )
		{
			int	width	= default_large_image.Width;
			int	height	= default_large_image.Height;
			if ( width != size || height != size )
			{
				// Without a small image, one is scaled down from the large image. For example, a
				// 32x32 large image and a 16-pixel target give a new 16x16 copy.
				default_image	= ScaleImage( default_large_image, width, height, size, size );
				HasLargeImage	= true;
			}
			else
			{
				// A large image already at the small size is shared, not copied.
				default_image	= default_large_image;
			}
		}

		// Also runs when there is no image; DisplayImage then becomes null and hides the image
		// unless the element is in a drop-down menu.
		DisplayImage	= default_image;
	}

	/// <summary>
	/// Brings the large image to its device size and shows it.
	/// </summary>

	internal void ScaleLargeImage()
	{
		// Same scheme as PrepareLayout at 32 device pixels, with HasScaledImage marking an owned
		// copy.
		int	size	= DpiHelper.ToDevice( 32 );

		if ( default_large_image != null )
		{
			int	width	= default_large_image.Width;
			int	height	= default_large_image.Height;
			if ( width != size || height != size )
			{
				Image	original	= default_large_image;
				default_large_image	= ScaleImage( original, width, height, size, size );
				if ( HasScaledImage )
				{
					original.Dispose();
				}
				HasScaledImage	= true;
			}
		}

		DisplayImage	= default_large_image;
	}

	/// <summary>
	/// Switches between the expanded gallery and the button layout.
	/// </summary>

	internal void SetExpanded( bool expand )
	{
		// Collapsed: the check button holds image, label and the text-and-arrow cell in a row, and
		// the element's height is automatic.
		if ( !expand )
		{
			expanded	= false;
			// All three child lists are cleared first, so after the switch each shared element
			// sits in exactly one of them.
			Children.Clear();
			button_column.Children.Clear();
			CheckButton.Children.Clear();
			CheckButton.Children.Add( image_element );
			CheckButton.Children.Add( label_element );
			CheckButton.Children.Add( text_arrow_cell );
			CheckButton.Orientation	= Orientation.Horizontal;
			Children.Add( CheckButton );
			SetFlags( AutoHeightFlag, true );
			return;
		}

		expanded	= true;
		Children.Clear();
		button_column.Children.Clear();
		CheckButton.Children.Clear();
		// Expanded: the right column stacks the scroll bar above the check button, which acts as
		// the drop-down button, and dock_panel becomes the only child.
		button_column.Children.Add( scroll_bar_right );
		button_column.Children.Add( CheckButton );
		CheckButton.Orientation	= Orientation.Vertical;
		Children.Add( dock_panel );
	}

	/// <summary>
	/// Applies the styles of the styler for the given layout.
	/// </summary>

	internal override bool AcceptsStyleRequest( LayoutFlags flags, RibbonStyler styler )
	{
		// Styler path. LargeImageOnly disables the large layout here as well.
		bool	allow_large	= (flags & LayoutFlags.AllowLarge) != 0;
		if ( GroupSizingMode == SupportedGroupSizing.LargeImageOnly )
		{
			allow_large	= false;
		}

		// A tooltip generated earlier from the caption is dropped, so it comes back only if the
		// label is hidden again. A tooltip set by the user, with AutoToolTip false, is kept.
		if ( AutoToolTip )
		{
			ToolTip		= string.Empty;
			AutoToolTip	= false;
		}

		RibbonStyle	ribbon_style	= styler.AppliedStyle;
		// Expansion needs CanExpand and flags that are not equal to LayoutFlags.Collapsed. This is
		// an equality test, so Collapsed combined with other bits still expands.
		bool		expand			= CanExpand && !(flags == LayoutFlags.Collapsed);

		if ( expand != expanded )
		{
			SetExpanded( expand );
		}

		// Hidden first; the relation branch and the large-image branch show it again.
		text_element.Visible	= false;

		if ( expanded )
		{
			// Extra border at higher scaling. If ToDevice(2) returns 2 this is 0; if it returns 4
			// it is (4 - 2) * 2 = 4, which is taken off the gallery and button heights.
			int	border	= (DpiHelper.ToDevice( 2 ) - 2) * 2;
			
			StyleConstSet	consts	= styler.AppliedStyle.ConstSet;
			int	gallery_height		= consts[ StyleConst.ExpandedGalleryHeight ] - border;
			// Total height is the gallery height plus the padding on both sides.
			Height	= gallery_height + consts[ StyleConst.ExpandedGalleryPadding ] * 2;
			Style	= styler[ XGalleryStyles.OuterPanel ];

			int	button_width			= ribbon_style.ConstSet[ StyleConst.GalleryButtonWidth ];
			int	button_height			= ribbon_style.ConstSet[ StyleConst.ExpandedGalleryHeight ] - border;
			// Each scroll button gets a third of the column height and the drop-down button gets
			// the rest. A height of 66 gives 22, 22 and 22, while 65 gives 21, 21 and 23.
			int scroll_button_height	= button_height / 3;

			scroll_bar_right.LineUpButton.Style		= styler[ XGalleryStyles.UpScrollButton ];
			scroll_bar_right.LineUpButton.Width		= button_width;
			scroll_bar_right.LineUpButton.Height	= scroll_button_height;

			scroll_bar_right.LineDownButton.Style	= styler[ XGalleryStyles.DownScrollButton ];
			scroll_bar_right.LineDownButton.Width	= button_width;
			scroll_bar_right.LineDownButton.Height	= scroll_button_height;

			scroll_bar_right.Height		= scroll_button_height + scroll_button_height;
			scroll_bar_right.Width		= button_width;

			CheckButton.Style	= styler[ XGalleryStyles.DropDownButton ];
			CheckButton.Width	= button_width;
			CheckButton.Height	= button_height - scroll_button_height - scroll_button_height;

			label_element.Style		= styler[ XCommonStyles.NormalText ];
			label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
			
			button_column.Height	= button_height;
			
			// All sizes are set before the scroll range is derived from the laid-out items.
			UpdateScrollRange();
			UpdateScrollButtons();
		}
		else
		{
			Style	= styler[ XCommonStyles.SpreadContents ];
			CheckButton.SetFlags( AutoWidthFlag, true );
			CheckButton.SetFlags( AutoHeightFlag, true );

			// The relation layout applies when the relation is not Automatic and at least one
			// image exists. It is skipped only when the caption is to be hidden for a small image
			// under sizing mode Any.
			if ( TextImageRelation != TextImageRelation.Automatic
				&& (LargeImage != null || SmallImage != null)
				&& (SmallImage == null || (flags & LayoutFlags.HideText) == 0 || GroupSizingMode != SupportedGroupSizing.Any) )
			{
				// Not the large layout: the height becomes automatic and the element is marked
				// dirty for a new layout.
				IsSelectable	= false;
				SetFlags( AutoHeightFlag, true, false );
				SetDirty( true, true );

				if ( TextImageRelation == TextImageRelation.ImageBeforeText )
				{
					// text to the right of the image

					CheckButton.Orientation	= Orientation.Horizontal;
					CheckButton.Style		= styler[ XElementStyles.SmallButton ];
				}
				else
				{
					// text below the image

					CheckButton.Orientation	= Orientation.Vertical;
					CheckButton.Style		= styler[ XElementStyles.VerticalButton ];
				}

				text_element.Text		= text;
				text_element.Style		= styler[ XCommonStyles.NormalText ];
				text_element.Height		= text_element.Style.InflateHeight( styler.TextFontHeight );
				text_element.Visible	= true;
				label_element.Visible	= false;
				image_element.Style		= styler[ IsOverflowing ? XCommonStyles.ItemImageOverflow : XCommonStyles.ItemImage ];

				// The large image is used when there is one and either no small image exists or
				// large is not allowed.
				if ( LargeImage != null && (SmallImage == null || !allow_large) )
				{
					// large image

					int	size	= DpiHelper.ToDevice( 32 );
					image_element.Size	= image_element.Style.Inflate( size, size );
					ScaleLargeImage();
				}
				else
				{
					// small image

					int	size	= DpiHelper.ToDevice( 16 );
					image_element.Size	= image_element.Style.Inflate( size, size );
					PrepareLayout();
				}
			}
			else if ( default_large_image != null && (default_image == null || !allow_large) )
			{
				// large image

				IsSelectable	= true;
				// Large layout: fixed large item height, with both caption lines centred under a
				// 32-pixel image.
				Height			= ribbon_style.ConstSet[ StyleConst.LargeItemHeight ];

				CheckButton.Style		= styler[ XElementStyles.LargeButton ];
				label_element.Style		= styler[ XCommonStyles.CenteredText ];
				label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
				text_element.Style		= styler[ XCommonStyles.CenteredText ];
				text_element.Height		= text_element.Style.InflateHeight( styler.TextFontHeight );
				label_element.Visible	= true;
				text_element.Visible	= true;
				image_element.Style		= styler[ IsOverflowing ? XCommonStyles.ImageOverflow : XCommonStyles.Image ];

				int	size	= DpiHelper.ToDevice( 32 );
				image_element.Size	= image_element.Style.Inflate( size, size );
				ScaleLargeImage();
			}
			else
			{
				// small image

				IsSelectable	= false;
				// Small layout at the small item height.
				Height			= ribbon_style.ConstSet[ StyleConst.SmallItemHeight ];

				CheckButton.Style		= styler[ XElementStyles.SmallButton ];
				label_element.Style		= styler[ XCommonStyles.NormalText ];
				label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );

				// The label shows unless HideText is requested for an element with a small image
				// under sizing mode Any. In that case, if no tooltip is set, the caption moves
				// into an automatic tooltip.
				if ( (flags & LayoutFlags.HideText) == 0 || SmallImage == null || GroupSizingMode != SupportedGroupSizing.Any )
				{
					label_element.Visible	= true;
				}
				else
				{
					label_element.Visible	= false;

					if ( ToolTip.Length == 0 )
					{
						// show text in the tooltip as there is no room

						ToolTip		= DpiHelper.RemoveAccessKeyMarkers( Text );
						AutoToolTip	= true;
					}
				}

				text_element.Visible	= false;
				image_element.Style		= styler[ IsOverflowing ? XCommonStyles.ImageOverflow : XCommonStyles.Image ];

				int	size	= DpiHelper.ToDevice( 16 );
				image_element.Size	= image_element.Style.Inflate( size, size );
				PrepareLayout();
			}
		}

		return( true );
	}

	/// <summary>
	/// Updates a dynamic style for the current state of the element.
	/// </summary>

	protected override bool UpdateStyle( DynamicStyle style, Element element )
	{
		RibbonStyle		ribbon_style	= ((RibbonStyler)style.Owner).AppliedStyle;
		StyleColorSet	colors			= ribbon_style.ColorSet;
		StyleColor		color;

		// The dynamic style is chosen by name. Names not listed return false and leave the style
		// untouched.
		switch ( style.Name )
		{
			// The up and down buttons can look pressed. The drop-down button never shows a pressed
			// look and uses the customize-QAT arrow glyph.
			case "UpScrollButton":
				ApplyArrowButtonStyle( style, element, ribbon_style, DpiHelper.ToDeviceThicknessSides( 1, 0, 0, 0 ), true, StyleGlyph.SmallArrowUp );
				return( true );

			case "DownScrollButton":
				ApplyArrowButtonStyle( style, element, ribbon_style, DpiHelper.ToDeviceThicknessSides( 1, 1, 0, 0 ), true, StyleGlyph.SmallArrowDown );
				return( true );

			case "DropDownButton":
				ApplyArrowButtonStyle( style, element, ribbon_style, DpiHelper.ToDeviceThicknessSides( 1, 1, 0, 0 ), false, StyleGlyph.CustomizeQatArrow );
				return( true );

			// Button styles get a back brush only while the popup is open or the element is hot.
			case "VerticalButton":
			case "LargeButton":
			case "SmallButton":
				SetStateBrush( style, ribbon_style, StyleBrush.Pressed, StyleBrush.Hot );
				return( true );

			case "ToolBarButton":
				SetStateBrush( style, ribbon_style, StyleBrush.ToolBarPressed, StyleBrush.ToolBarHot );
				return( true );

			// Items of the whole-form application menu use the application menu brushes; other
			// menus use the drop-down brushes.
			case "MenuItem":
				if ( IsInWholeFormAppMenu )
				{
					SetStateBrush( style, ribbon_style, StyleBrush.AppMenuPressedItem, StyleBrush.AppMenuHotItem );
				}
				else
				{
					SetStateBrush( style, ribbon_style, StyleBrush.DropDownPressedItem, StyleBrush.DropDownHotItem );
				}
				return( true );

			case "SubmenuArrowElement":
				if ( IsInWholeFormAppMenu )
				{
					color	= GetStateColor( StyleColor.AppMenuDisabledSubmenuArrow, StyleColor.AppMenuPressedSubmenuArrow, StyleColor.AppMenuHotSubmenuArrow, StyleColor.AppMenuSubmenuArrow );
				}
				else
				{
					color	= GetStateColor( StyleColor.DisabledSubmenuArrow, StyleColor.PressedSubmenuArrow, StyleColor.HotSubmenuArrow, StyleColor.SubmenuArrow );
				}
				// The submenu arrow glyph is coloured for the current state and also receives the
				// style's RightToLeft setting.
				style.BackImage	= ribbon_style.GlyphSet.GetColored( StyleGlyph.SubmenuArrow, colors[ color ], style.RightToLeft );
				return( true );

			case "StatusButton":
				SetStateBrush( style, ribbon_style, StyleBrush.StatusBarPressedItem, StyleBrush.StatusBarHotItem );
				return( true );

			case "BoldText":
				style.ForeColor	= colors[ GetStateColor( StyleColor.DropDownDisabledText, StyleColor.DropDownPressedText, StyleColor.DropDownHotText, StyleColor.MenuBoldText ) ];
				return( true );

			case "LabelText":
			case "DescriptionElement":
				if ( IsInWholeFormAppMenu )
				{
					style.ForeColor	= colors[ GetStateColor( StyleColor.AppMenuItemDisabledText, StyleColor.AppMenuItemPressedText, StyleColor.AppMenuItemHotText, StyleColor.AppMenuItemText ) ];
				}
				else
				{
					style.ForeColor	= colors[ GetStateColor( StyleColor.DropDownDisabledText, StyleColor.DropDownPressedText, StyleColor.DropDownHotText, StyleColor.DropDownText ) ];
				}
				return( true );

			case "CenteredText":
			case "NormalText":
				style.ForeColor	= colors[ GetStateColor( StyleColor.DisabledText, StyleColor.PressedText, StyleColor.HotText, StyleColor.Text ) ];
				return( true );

			case "ConfigText":
				style.ForeColor	= colors[ GetStateColor( StyleColor.ToolBarDisabledText, StyleColor.ToolBarPressedText, StyleColor.ToolBarHotText, StyleColor.ToolBarText ) ];
				return( true );

			// Disabled and normal colours depend on the QAT context; pressed and hot use the
			// general text colours.
			case "QatText":
				style.ForeColor	= colors[ GetStateColor(
					IsInQatContext ? StyleColor.QatContextDisabledText : StyleColor.QatDisabledText,
					StyleColor.PressedText,
					StyleColor.HotText,
					IsInQatContext ? StyleColor.QatContextText : StyleColor.QatText ) ];
				return( true );

			case "OuterTextWithHotKey":
			case "OuterText":
				style.ForeColor	= colors[ GetStateColor( StyleColor.StatusBarDisabledText, StyleColor.StatusBarPressedText, StyleColor.StatusBarHotText, StyleColor.StatusBarText ) ];
				return( true );

			// The order differs from GetStateColor. An open popup wins first, then hot, then QAT
			// context, then quick access, then the plain arrow; enabled only picks the disabled
			// variant in the last three.
			case "DropDownArrow":
				if ( IsPopupOpen )
				{
					color	= StyleColor.DropDownArrowPressed;
				}
				else if ( IsHot )
				{
					color	= StyleColor.DropDownArrowHot;
				}
				else if ( IsInQatContext )
				{
					color	= ((Element)this).IsEnabled ? StyleColor.QatContextDropDownArrow : StyleColor.QatContextDropDownArrowDisabled;
				}
				else if ( IsInQuickAccess )
				{
					color	= ((Element)this).IsEnabled ? StyleColor.QuickAccessDropDownArrow : StyleColor.QuickAccessDropDownArrowDisabled;
				}
				else
				{
					color	= ((Element)this).IsEnabled ? StyleColor.DropDownArrow : StyleColor.DropDownArrowDisabled;
				}
				style.BackImage	= ribbon_style.GlyphSet.GetColored( StyleGlyph.SmallArrowDown, colors[ color ], false );
				return( true );

			case "ToolBarArrow":
				if ( IsPopupOpen )
				{
					color	= StyleColor.ToolBarArrowPressed;
				}
				else if ( IsHot )
				{
					color	= StyleColor.ToolBarArrowHot;
				}
				else
				{
					color	= ((Element)this).IsEnabled ? StyleColor.ToolBarArrow : StyleColor.ToolBarArrowDisabled;
				}
				style.BackImage	= ribbon_style.GlyphSet.GetColored( StyleGlyph.SmallArrowDown, colors[ color ], false );
				return( true );

			case "OuterDropDownArrow":
				color	= GetStateColor( StyleColor.StatusDropDownArrowDisabled, StyleColor.StatusDropDownArrowPressed, StyleColor.StatusDropDownArrowHot, StyleColor.StatusDropDownArrow );
				style.BackImage	= ribbon_style.GlyphSet.GetColored( StyleGlyph.SmallArrowDown, colors[ color ], false );
				return( true );

			default:
				return( false );
		}
	}

	/// <summary>
	/// Applies border, background and arrow glyph of a gallery arrow button.
	/// </summary>

	static void ApplyArrowButtonStyle( DynamicStyle style, Element element, RibbonStyle ribbon_style, Thickness border, bool pressable, StyleGlyph glyph )
	{
		StyleColorSet	colors	= ribbon_style.ColorSet;
		StyleColor		arrow;

		// The border thickness is always applied. Brush and arrow colour follow disabled, then
		// pressed (only when pressable), then hot, then normal, and only pressed and hot set a
		// background brush.
		style.Border	= border;

		if ( !element.IsEnabled )
		{
			style.BorderBrush	= colors.GetBrush( StyleColor.BoxDisabledBorder );
			arrow	= StyleColor.DropDownArrowDisabled;
		}
		else if ( pressable && element.IsPressed )
		{
			style.BorderBrush		= colors.GetBrush( StyleColor.BoxHotBorder );
			style.BackBrushProvider	= ribbon_style.BrushSet.GetBrushProvider( StyleBrush.Pressed );
			arrow	= StyleColor.DropDownArrowPressed;
		}
		else if ( element.IsHot )
		{
			style.BorderBrush		= colors.GetBrush( StyleColor.BoxHotBorder );
			style.BackBrushProvider	= ribbon_style.BrushSet.GetBrushProvider( StyleBrush.Hot );
			arrow	= StyleColor.DropDownArrowHot;
		}
		else
		{
			style.BorderBrush	= colors.GetBrush( StyleColor.BoxBorder );
			arrow	= StyleColor.DropDownArrow;
		}

		style.BackImage	= ribbon_style.GlyphSet.GetColored( glyph, colors[ arrow ], style.RightToLeft );
	}

	/// <summary>
	/// Sets the background brush for the pressed or hot state.
	/// </summary>

	void SetStateBrush( DynamicStyle style, RibbonStyle ribbon_style, StyleBrush pressed, StyleBrush hot )
	{
		// An open popup takes priority over hot. In neither state the back brush is left
		// unchanged.
		if ( IsPopupOpen )
		{
			style.BackBrushProvider	= ribbon_style.BrushSet.GetBrushProvider( pressed );
		}
		else if ( IsHot )
		{
			style.BackBrushProvider	= ribbon_style.BrushSet.GetBrushProvider( hot );
		}
	}

	/// <summary>
	/// Picks the color for the current state of the element.
	/// </summary>

	StyleColor GetStateColor( StyleColor disabled, StyleColor pressed, StyleColor hot, StyleColor normal )
	{
		// Priority is disabled, then popup open (pressed), then hot, then normal, so a disabled
		// element never shows hot colours.
		if ( !((Element)this).IsEnabled )
		{
			return( disabled );
		}

		if ( IsPopupOpen )
		{
			return( pressed );
		}

		if ( IsHot )
		{
			return( hot );
		}

		return( normal );
	}

	/// <summary>
	/// Loads the small and the large image.
	/// </summary>

	void LoadImages( RibbonStyle style, SlotKind slot = SlotKind.Slot1 )
	{
		// Each image is released first if it is a scaled copy owned here, then reloaded from the
		// given slot. Both flags are false afterwards, so later scaling starts from the fresh
		// loads.
		if ( HasLargeImage )
		{
			HasLargeImage	= false;
			default_image.Dispose();
			default_image	= null;
		}

		default_image	= LoadSmallImage( style, slot );

		if ( HasScaledImage )
		{
			HasScaledImage	= false;
			default_large_image.Dispose();
			default_large_image	= null;
		}

		default_large_image	= LoadLargeImage( style, slot, false );
	}

	/// <summary>
	/// Applies the styler to the element and its items.
	/// </summary>

	internal override void PropagateStyleRequest( RibbonStyler styler )
	{
		RibbonStyle	ribbon_style	= styler.AppliedStyle;

		// The gallery style is cloned before ChildSpacing is set, so the scaled item spacing goes
		// onto this copy.
		gallery_panel.Style					= styler[ XGalleryStyles.Gallery ].Clone();
		gallery_panel.Style.ChildSpacing	= DpiHelper.ScaleSize( item_spacing );
		gallery_panel.Orientation			= Orientation.Horizontal;

		label_element.UseVisualStyles	= false;
		label_element.InsetEnabled		= false;
		arrow_element.Image				= null;
		// The styler path starts each request with TextOnSecondLine off.
		TextOnSecondLine				= false;

		// In a group: images come from Slot1, items are restyled one by one, and then
		// AcceptsStyleRequest chooses the expanded or collapsed form.
		if ( IsInGroup )
		{
			LoadImages( ribbon_style, SlotKind.Slot1 );

			text_arrow_cell.Style	= styler[ XElementStyles.Text2ArrowCell ];
			arrow_element.Style		= styler[ XCommonStyles.DropDownArrow ];
			arrow_element.Width		= arrow_element.Style.InflateWidth( ribbon_style.GlyphSet.GetSize( StyleGlyph.SmallArrowDown ).Width );

			foreach ( object child in gallery_panel.Children )
			{
				RibbonElement	item	= child as RibbonElement;
				if ( item != null )
				{
					item.PropagateStyleRequest( styler );
				}
			}

			AcceptsStyleRequest( ResolvedRenderer, styler );

			// The arrow takes the height of whichever caption line is visible.
			if ( text_element.Visible )
			{
				arrow_element.Height	= text_element.Height;
			}
			else
			{
				arrow_element.Height	= label_element.Height;
			}
			return;
		}

		Style					= styler[ XCommonStyles.SpreadContents ];
		text_element.Visible	= false;

		// Top or bottom toolbar: Slot0 images and the QAT item height. Customizable areas use the
		// toolbar button and arrow styles.
		if ( IsInTopOrBottomToolBar )
		{
			LoadImages( ribbon_style, SlotKind.Slot0 );
			Height	= ribbon_style.ConstSet[ StyleConst.QatItemHeight ];

			if ( IsInCustomizableArea )
			{
				label_element.Style	= styler[ XCommonStyles.ConfigText ];
				CheckButton.Style	= styler[ XElementStyles.ToolBarButton ];
				arrow_element.Style	= styler[ XCommonStyles.ToolBarArrow ];
			}
			else
			{
				label_element.Style	= styler[ XQatStyles.QatText ];
				CheckButton.Style	= styler[ XElementStyles.SmallButton ];
				arrow_element.Style	= styler[ XCommonStyles.DropDownArrow ];
			}

			image_element.Style	= styler[ IsOverflowing ? XCommonStyles.ItemImageOverflow : XCommonStyles.ItemImage ];
			int	size	= DpiHelper.ToDevice( 16 );
			image_element.Size	= image_element.Style.Inflate( size, size );

			text_arrow_cell.Style	= styler[ XElementStyles.Text2ArrowCell ];
			label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
			arrow_element.Width		= arrow_element.Style.InflateWidth( ribbon_style.GlyphSet.GetSize( StyleGlyph.SmallArrowDown ).Width );
			arrow_element.Height	= label_element.Height;
			PrepareLayout();
			return;
		}

		// Config toolbars load Slot0 with toolbar styles and other toolbars load Slot1 with normal
		// styles, both at the small item height.
		if ( IsInToolBarOrConfig )
		{
			if ( IsInConfigToolBar )
			{
				LoadImages( ribbon_style, SlotKind.Slot0 );
				label_element.Style	= styler[ XCommonStyles.ConfigText ];
				CheckButton.Style	= styler[ XElementStyles.ToolBarButton ];
				arrow_element.Style	= styler[ XCommonStyles.ToolBarArrow ];
			}
			else
			{
				LoadImages( ribbon_style, SlotKind.Slot1 );
				label_element.Style	= styler[ XCommonStyles.NormalText ];
				CheckButton.Style	= styler[ XElementStyles.SmallButton ];
				arrow_element.Style	= styler[ XCommonStyles.DropDownArrow ];
			}

			Height	= ribbon_style.ConstSet[ StyleConst.SmallItemHeight ];

			image_element.Style	= styler[ IsOverflowing ? XCommonStyles.ImageOverflow : XCommonStyles.Image ];
			int	size	= DpiHelper.ToDevice( 16 );
			image_element.Size	= image_element.Style.Inflate( size, size );

			text_arrow_cell.Style	= styler[ XElementStyles.Text2ArrowCell ];
			label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
			arrow_element.Width		= arrow_element.Style.InflateWidth( ribbon_style.GlyphSet.GetSize( StyleGlyph.SmallArrowDown ).Width );
			arrow_element.Height	= label_element.Height;
			PrepareLayout();
			return;
		}

		// Large menu entry: the layout is built once, images come from Slot3, and the large image
		// is preferred.
		if ( IsLargeMenuEntry )
		{
			if ( !LargeMenuLayout )
			{
				BuildLargeMenuLayout();
			}

			LoadImages( ribbon_style, SlotKind.Slot3 );
			image_element.SetFlags( AutoWidthFlag, true, false );
			image_element.SetFlags( AutoHeightFlag, true, false );
			DisplayImage	= default_large_image != null ? default_large_image : default_image;

			// The description paragraph is rebuilt only when TextValue differs from the cached
			// description_text.
			if ( TextValue != description_text )
			{
				description_element.Children.Clear();
				description_element.AddText( TextValue );
				description_text	= TextValue;
			}

			CheckButton.Style	= styler[ XMenuStyles.MenuItem ];
			// Inside a ColumnPanel the button spans the parent's width.
			if ( Parent is ColumnPanel )
			{
				CheckButton.Width	= Parent.Width;
			}

			dock_panel_for_horizonal_orientation.Style	= styler[ XCommonStyles.SpreadContents ];

			image_menu_cell.Style	= styler[ XMenuStyles.MenuImageCell ];
			int	size	= DpiHelper.ToDevice( 32 );
			image_menu_cell.Size	= image_menu_cell.Style.Inflate( size, size );
			image_element.Style		= styler[ IsOverflowing ? XCommonStyles.ItemImageOverflow : XCommonStyles.ItemImage ];
			image_element.Size		= image_element.Style.Inflate( size, size );

			label_menu_cell.Style		= styler[ XMenuStyles.LargeLabelCell ];
			label_element.Style			= styler[ XMenuStyles.BoldText ];
			label_element.Height		= label_element.Style.InflateHeight( styler.MenuBoldFontHeight );
			item_description_cell.Style	= styler[ XMenuStyles.DescriptionCell ];
			description_element.Style	= styler[ XMenuStyles.DescriptionElement ];
			arrow_menu_cell.Style		= styler[ XMenuStyles.SubmenuArrowCell ];
			arrow_element.Style			= styler[ XMenuStyles.SubmenuArrowElement ];
			arrow_element.Size			= ribbon_style.GlyphSet.GetSize( StyleGlyph.SubmenuArrow );
			return;
		}

		// Drop-down menu entry: the menu layout is built once and Slot3 images are used at the
		// small size.
		if ( IsInDropDownMenu )
		{
			if ( !MenuLayout )
			{
				BuildMenuLayout();
			}

			LoadImages( ribbon_style, SlotKind.Slot3 );
			PrepareLayout();

			CheckButton.Style	= styler[ XMenuStyles.MenuItem ];
			dock_panel_for_horizonal_orientation.Style	= styler[ XCommonStyles.SpreadContents ];

			image_menu_cell.Style	= styler[ XMenuStyles.MenuImageCell ];
			int	size	= DpiHelper.ToDevice( 16 );
			image_menu_cell.Size	= image_menu_cell.Style.Inflate( size, size );
			image_element.Style		= styler[ IsOverflowing ? XCommonStyles.ItemImageOverflow : XCommonStyles.ItemImage ];
			image_element.Size		= image_element.Style.Inflate( size, size );

			label_menu_cell.Style	= styler[ XMenuStyles.MenuLabelCell ];
			label_element.Style		= styler[ XMenuStyles.LabelText ];
			label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
			arrow_menu_cell.Style	= styler[ XMenuStyles.SubmenuArrowCell ];
			arrow_element.Style		= styler[ XMenuStyles.SubmenuArrowElement ];
			arrow_element.Size		= ribbon_style.GlyphSet.GetSize( StyleGlyph.SubmenuArrow );
			return;
		}

		// QAT: Slot0 images. The label shows only when there is no image, and the tooltip is
		// filled from the caption when it is empty or was generated earlier.
		if ( IsInQat )
		{
			LoadImages( ribbon_style, SlotKind.Slot0 );
			Height	= ribbon_style.ConstSet[ StyleConst.QatItemHeight ];

			CheckButton.Style	= styler[ XElementStyles.SmallButton ];
			image_element.Style	= styler[ IsOverflowing ? XCommonStyles.ItemImageOverflow : XCommonStyles.ItemImage ];
			int	size	= DpiHelper.ToDevice( 16 );
			image_element.Size	= image_element.Style.Inflate( size, size );
			text_arrow_cell.Style	= styler[ XElementStyles.Text2ArrowCell ];
			PrepareLayout();

			label_element.Style		= styler[ XQatStyles.QatText ];
			label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
			label_element.Visible	= DisplayImage == null;
			arrow_element.Style		= styler[ XCommonStyles.DropDownArrow ];
			arrow_element.Width		= arrow_element.Style.InflateWidth( ribbon_style.GlyphSet.GetSize( StyleGlyph.SmallArrowDown ).Width );
			arrow_element.Height	= label_element.Height;

			if ( AutoToolTip || ToolTip.Length == 0 )
			{
				ToolTip		= DpiHelper.RemoveAccessKeyMarkers( Text );
				AutoToolTip	= true;
			}
			return;
		}

		// Status bar: Slot4 images and the status bar height. A C1StatusBar in compact mode
		// switches the label to the hot-key text style.
		if ( HasSeparatorChild )
		{
			if ( !StatusLayout )
			{
				BuildStatusBarLayout();
			}

			LoadImages( ribbon_style, SlotKind.Slot4 );
			Height	= ribbon_style.ConstSet[ StyleConst.StatusBarHeight ];

			CheckButton.Style	= styler[ XStatusBarStyles.StatusButton ];
			image_element.Style	= styler[ IsOverflowing ? XCommonStyles.ItemImageOverflow : XCommonStyles.ItemImage ];
			int	size	= DpiHelper.ToDevice( 16 );
			image_element.Size	= image_element.Style.Inflate( size, size );

			label_menu_cell.Style	= styler[ XCommonStyles.SpreadContents ];
			text_arrow_cell.Style	= styler[ XCommonStyles.SpreadContents ];

			C1StatusBar	status_bar	= Element2.Renderer as C1StatusBar;
			if ( status_bar != null && status_bar.CompactMode )
			{
				label_element.Style	= styler[ XCommonStyles.OuterTextWithHotKey ];
			}
			else
			{
				label_element.Style	= styler[ XCommonStyles.OuterText ];
			}

			label_element.Height	= label_element.Style.InflateHeight( styler.TextFontHeight );
			arrow_element.Style		= styler[ XCommonStyles.OuterDropDownArrow ];
			arrow_element.Width		= arrow_element.Style.InflateWidth( ribbon_style.GlyphSet.GetSize( StyleGlyph.SmallArrowDown ).Width );
			arrow_element.Height	= label_element.Height;
			PrepareLayout();
			return;
		}
	}

	/// <summary>
	/// Applies the theme styles for the given layout.
	/// </summary>

	internal override bool AcceptsLayoutRequest( LayoutFlags flags, RibbonThemeSet theme )
	{
		// Theme path: the same allow_large rule, tooltip reset and expand decision as
		// AcceptsStyleRequest.
		bool	allow_large	= (flags & LayoutFlags.AllowLarge) != 0;
		if ( GroupSizingMode == SupportedGroupSizing.LargeImageOnly )
		{
			allow_large	= false;
		}

		if ( AutoToolTip )
		{
			ToolTip		= string.Empty;
			AutoToolTip	= false;
		}

		bool	expand	= CanExpand && !(flags == LayoutFlags.Collapsed);

		if ( expanded != expand )
		{
			SetExpanded( expand );
		}

		if ( expanded )
		{
			// Expanded sizes are fixed device values: buttons 15 wide, two scroll buttons 21 high
			// and a drop-down button 22 high. If ToDevice leaves values unchanged, the column is
			// 21 * 2 + 22 = 64 high, the same as the element height.
			Height	= DpiHelper.ToDevice( 64 );
			Style	= theme[ GalleryStyles.GalleryOuterPanel ];

			scroll_bar_right.LineUpButton.Style		= theme[ GalleryStyles.UpScrollButton ];
			scroll_bar_right.LineUpButton.Width		= DpiHelper.ToDevice( 15 );
			scroll_bar_right.LineUpButton.Height	= DpiHelper.ToDevice( 21 );

			scroll_bar_right.LineDownButton.Style	= theme[ GalleryStyles.DownScrollButton ];
			scroll_bar_right.LineDownButton.Width	= DpiHelper.ToDevice( 15 );
			scroll_bar_right.LineDownButton.Height	= DpiHelper.ToDevice( 21 );

			scroll_bar_right.Height	= DpiHelper.ToDevice( 21 ) * 2;
			scroll_bar_right.Width	= DpiHelper.ToDevice( 15 );

			// Cloned, so later edits made through CheckButton.Style change only this copy.
			CheckButton.Style	= theme[ GalleryStyles.DropDownButton ].Clone();
			CheckButton.Width	= DpiHelper.ToDevice( 15 );
			CheckButton.Height	= DpiHelper.ToDevice( 22 );

			button_column.Height	= scroll_bar_right.Height + CheckButton.Height;

			UpdateScrollRangeFor( theme );
			UpdateScrollButtons();
		}
		else
		{
			CheckButton.Width	= -1;
			CheckButton.Height	= -1;
			
			if ( TextImageRelation != TextImageRelation.Automatic
				&& (LargeImage != null || SmallImage != null)
				&& (SmallImage == null || (flags & LayoutFlags.HideText) == 0 || GroupSizingMode != SupportedGroupSizing.Any) )
			{
				IsSelectable	= false;
				// The relation layout puts the whole caption on text_element and hides the label.
				SetTextOnSecondLine( true, false );

				Style	= theme[ RibbonStyles.OuterElement ];
				Style	inner_style	= GetNormalStyle( theme[ RibbonStyles.ButtonInner ] );
				CheckButton.Style	= inner_style;

				if ( TextImageRelation == TextImageRelation.ImageBeforeText )
				{
					// text to the right of the image

					CheckButton.Orientation	= Orientation.Horizontal;
				}
				else
				{
					// text below the image

					CheckButton.Orientation	= Orientation.Vertical;

					// With the text below the image, the same padding is used in the normal, hot,
					// pressed and disabled states.
					inner_style.Padding				= DpiHelper.ToDeviceThicknessSides( 3, 1, 3, 0 );
					inner_style.Hot.Padding			= inner_style.Padding;
					inner_style.Pressed.Padding		= inner_style.Padding;
					inner_style.Disabled.Padding	= inner_style.Padding;
				}

				image_element.Style	= theme[ IsOverflowing ? RibbonStyles.SmallImageOverflow : RibbonStyles.SmallImage ];
				// text_element takes the label's style when the label has one.
				if ( label_element.Style != null )
				{
					text_element.Style	= label_element.Style;
				}

				if ( LargeImage != null && (SmallImage == null || !allow_large) )
				{
					DisplayImage	= LargeImage;
				}
				else
				{
					DisplayImage	= SmallImage;
				}
			}
			else if ( LargeImage != null && (SmallImage == null || !allow_large) )
			{
				// large image

				IsSelectable	= true;
				CheckButton.Orientation	= Orientation.Vertical;

				Style				= theme[ RibbonStyles.LargeButtonOuter ];
				CheckButton.Style	= GetNormalStyle( theme[ RibbonStyles.LargeButtonInner ] );
				image_element.Style	= theme[ IsOverflowing ? RibbonStyles.LargeImageOverflow : RibbonStyles.LargeImage ];

				// Large layout: the caption goes to the second line only when a small image also
				// exists.
				SetTextOnSecondLine( HasSmallImage, true );
				DisplayImage	= LargeImage;
			}
			else
			{
				// small image

				IsSelectable	= false;
				CheckButton.Orientation	= Orientation.Horizontal;

				Style				= theme[ RibbonStyles.OuterElement ];
				CheckButton.Style	= GetNormalStyle( theme[ RibbonStyles.ButtonInner ] );
				image_element.Style	= theme[ IsOverflowing ? RibbonStyles.SmallImageOverflow : RibbonStyles.SmallImage ];

				// The label shows unless HideText is requested for a small-image element under
				// sizing mode Any. When the label is hidden, an empty tooltip is filled from the
				// caption.
				SetTextOnSecondLine( false, (flags & LayoutFlags.HideText) == 0 || SmallImage == null || GroupSizingMode != SupportedGroupSizing.Any );

				if ( !label_element.Visible && ToolTip.Length == 0 )
				{
					// show text in the tooltip as there is no room

					ToolTip		= DpiHelper.RemoveAccessKeyMarkers( Text );
					AutoToolTip	= true;
				}

				DisplayImage	= SmallImage;
			}
		}

		return( true );
	}

	/// <summary>
	/// Applies the theme to the element and its cells.
	/// </summary>

	internal override void PropagateLayoutRequest( RibbonThemeSet theme )
	{
		// The theme path always reloads Slot1 images. Outside a group the large image is shown
		// when present, otherwise the small one.
		LoadImages( null, SlotKind.Slot1 );
		if ( !IsInGroup )
		{
			DisplayImage	= default_large_image != null ? default_large_image : default_image;
		}

		image_element.Size	= new Size( -1, -1 );
		if ( !expanded )
		{
			Height	= -1;
		}

		// Content styles are cloned, so FontPadding can be set on this element's copies.
		Style	style	= RibbonUtilities.SelectContentStyle( theme, this ).Clone();
		label_element.Style	= style;
		style	= theme[ RibbonStyles.Content2 ].Clone();
		text_element.Style	= style;

		// Caption lines are a fixed 20 pixels high, except in the large menu entry.
		if ( !IsLargeMenuEntry )
		{
			label_element.Height	= DpiHelper.ToDevice( 20 );
			text_element.Height		= DpiHelper.ToDevice( 20 );
			if ( IsStyleResolved )
			{
				label_element.Style.FontPadding	= true;
				text_element.Style.FontPadding	= true;
			}
		}

		gallery_panel.Style					= theme[ GalleryStyles.Gallery ].Clone();
		gallery_panel.Style.ChildSpacing	= DpiHelper.ScaleSize( item_spacing );
		gallery_panel.Orientation			= Orientation.Horizontal;

		label_element.UseVisualStyles	= false;
		label_element.InsetEnabled		= false;
		Style	= theme[ RibbonStyles.OuterElement ];

		// In a group, AcceptsLayoutRequest makes the layout decision with the resolved renderer
		// flags, and then the arrow is styled.
		if ( IsInGroup )
		{
			AcceptsLayoutRequest( ResolvedRenderer, theme );
			text_arrow_cell.Style	= theme[ RibbonStyles.Text2ArrowCell ];
			arrow_element.Style		= theme[ RibbonStyles.DropDown ];
			arrow_element.Size		= DpiHelper.ScaleSizeWithMargin( RibbonSizes.DropDownArrowSize, 1 );
			arrow_element.Image		= theme.DropDownArrow;
			return;
		}

		// Status bar: the layout is built once, with the small image, a hot-style button and the
		// split-hot arrow image.
		if ( HasSeparatorChild )
		{
			if ( !StatusLayout )
			{
				BuildStatusBarLayout();
			}

			PrepareLayout();
			CheckButton.Style		= GetHotStyle( theme[ StatusBarStyles.ButtonInner ] );
			image_element.Style		= theme[ IsOverflowing ? RibbonStyles.SmallImageOverflow : RibbonStyles.SmallImage ];
			label_menu_cell.Style	= theme[ StatusBarStyles.TextCell ];
			text_arrow_cell.Style	= theme[ RibbonStyles.Text2ArrowCell ];
			arrow_element.Style		= theme[ RibbonStyles.DropDown ];
			arrow_element.Size		= DpiHelper.ScaleSizeWithMargin( RibbonSizes.DropDownArrowSize, 1 );
			arrow_element.Image		= theme.DropDownArrowSplitHotOnQat;
			return;
		}

		// Large menu entry: built once, with an auto-sized image cell and the description cached
		// as in the styler path.
		if ( IsLargeMenuEntry )
		{
			if ( !LargeMenuLayout )
			{
				BuildLargeMenuLayout();
			}

			image_menu_cell.SetFlags( AutoWidthFlag, true, false );
			image_menu_cell.SetFlags( AutoHeightFlag, true, false );

			if ( TextValue != description_text )
			{
				description_element.Children.Clear();
				description_element.AddText( TextValue );
				description_text	= TextValue;
			}

			CheckButton.Style	= theme[ AppSubMenuStyles.ButtonInner ];
			if ( Parent is ColumnPanel )
			{
				CheckButton.Width	= Parent.Width;
			}

			dock_panel_for_horizonal_orientation.Style	= theme[ RibbonStyles.OuterElement ];
			image_menu_cell.Style		= theme[ AppSubMenuStyles.ImageCell ];
			image_element.Style			= theme[ IsOverflowing ? AppSubMenuStyles.ImageOverflow : AppSubMenuStyles.Image ];
			label_menu_cell.Style		= GetCheckedStyle( theme[ AppSubMenuStyles.LabelCell ] );
			item_description_cell.Style	= GetSelectedStyle( theme[ AppSubMenuStyles.DescriptionCell ] );
			description_element.Style	= theme[ AppSubMenuStyles.DescriptionElement ];
			arrow_menu_cell.Style		= theme[ AppSubMenuStyles.ArrowCell ];
			image_element.Size			= DpiHelper.ScaleSize( RibbonSizes.LargeMenuImageSize );
			arrow_element.Style			= theme[ AppSubMenuStyles.ArrowElement ];
			arrow_element.Size			= DpiHelper.ScaleSize( RibbonSizes.SubmenuArrowSize );
			return;
		}

		if ( IsInDropDownMenu )
		{
			if ( !MenuLayout )
			{
				BuildMenuLayout();
			}

			PrepareLayout();
			CheckButton.Style	= GetSelectedStyle( theme[ DropDownStyles.ButtonInner ] );
			dock_panel_for_horizonal_orientation.Style	= theme[ RibbonStyles.OuterElement ];

			// The image cell takes the size of the style's back image.
			style	= theme[ DropDownStyles.ImageCell ];
			image_menu_cell.Size	= style.BackImage.Size;
			image_menu_cell.Style	= style;

			image_element.Style		= theme[ IsOverflowing ? DropDownStyles.ImageOverflow : DropDownStyles.Image ];
			label_menu_cell.Style	= theme[ DropDownStyles.LabelCell ];
			arrow_menu_cell.Style	= theme[ DropDownStyles.ArrowCell ];
			arrow_element.Style		= theme[ DropDownStyles.ArrowElement ];
			arrow_element.Size		= DpiHelper.ScaleSize( RibbonSizes.SubmenuArrowSize );
			return;
		}

		// Toolbars and customizable areas share the arrow and cell styles that are set after the
		// branch.
		if ( IsInToolBar || IsInCustomizableArea )
		{
			PrepareLayout();
			image_element.Style	= theme[ IsOverflowing ? RibbonStyles.SmallImageOverflow : RibbonStyles.SmallImage ];

			if ( IsInToolBar )
			{
				if ( HasToolBarBorders )
				{
					style	= theme[ RibbonStyles.ButtonInner ];
				}
				else
				{
					// Without borders, the toolbar style depends on the neighbours. Both sides
					// give the centre style, only a previous one the right style, only a next one
					// the left style, and none the single-button style.
					bool	has_previous, has_next;
					GetNeighbourFlags( out has_previous, out has_next );

					if ( has_previous )
					{
						if ( has_next )
						{
							style	= theme[ ToolBarStyles.ButtonCenter ];
						}
						else
						{
							style	= theme[ ToolBarStyles.ButtonRight ];
						}
					}
					else if ( has_next )
					{
						style	= theme[ ToolBarStyles.ButtonLeft ];
					}
					else
					{
						style	= theme[ ToolBarStyles.Button ];
					}
				}

				CheckButton.Style	= GetNormalStyle( style );
				arrow_element.Image	= theme.DropDownArrow;
			}
			else
			{
				CheckButton.Style	= GetHotStyle( theme[ OuterStyles.Button ] );
				arrow_element.Image	= theme.DropDownArrowSplitHotOnQat;

				// In the QAT an image hides the label. Without an image and with the QAT below the
				// ribbon, the label uses the ribbon button's fore brush and visual styles.
				if ( IsInQat )
				{
					if ( DisplayImage != null )
					{
						label_element.Visible	= false;
					}
					else if ( IsQatBelowRibbon )
					{
						CheckButton.Style.ForeBrush		= theme[ RibbonStyles.ButtonInner ].ForeBrush;
						CheckButton.Style				= GetNormalStyle( CheckButton.Style );
						label_element.UseVisualStyles	= true;
						label_element.InsetEnabled		= true;
					}

					// The QAT tooltip is refreshed from the caption when it is empty or was
					// generated earlier.
					if ( AutoToolTip || ToolTip.Length == 0 )
					{
						ToolTip		= DpiHelper.RemoveAccessKeyMarkers( Text );
						AutoToolTip	= true;
					}
				}
				else if ( IsTopToolBarVisible )
				{
					CheckButton.Style.ForeBrush		= theme[ RibbonStyles.ButtonInner ].ForeBrush;
					CheckButton.Style				= GetNormalStyle( CheckButton.Style );
					label_element.UseVisualStyles	= true;
					label_element.InsetEnabled		= true;
				}
				else if ( IsConfigToolBarStyled )
				{
					label_element.UseVisualStyles	= true;
				}
			}

			arrow_element.Style		= theme[ RibbonStyles.DropDown ];
			arrow_element.Size		= DpiHelper.ScaleSizeWithMargin( RibbonSizes.DropDownArrowSize, 1 );
			text_arrow_cell.Style	= theme[ RibbonStyles.Text2ArrowCell ];
		}
	}

	/// <summary>
	/// Keeps the hot state of the expanded gallery in sync.
	/// </summary>

	protected override void OnStateChanged( Element.ElementFlags flags )
	{
		base.OnStateChanged( flags );

		// Only expanded galleries react, and only when IsHot disagrees with the HotFlag bit in
		// flags.
		if ( expanded && (IsHot ^ ((flags & HotFlag) == HotFlag)) )
		{
			UpdateHotState();
		}
	}

	/// <summary>
	/// Updates the state after the drop-down was closed.
	/// </summary>

	internal override void OnPopupClosed()
	{
		// The hot state is refreshed before the base handling, and mouse-leave polling runs after
		// it.
		if ( expanded )
		{
			UpdateHotState();
		}

		base.OnPopupClosed();
		PollMouseLeft();
	}

	/// <summary>
	/// Restores the scroll position when the selection did not change.
	/// </summary>

	internal override void OnItemClicked( Element element )
	{
		GalleryItemElement	item	= element as GalleryItemElement;

		if ( expanded )
		{
			// Clicking a non-item, or the item that was selected when the popup opened, restores
			// the in-ribbon scroll position saved at that time. Any other item leaves the position
			// as it is here.
			if ( item == null || item == saved_selected_item )
			{
				scroll_panel.SmoothScrolling	= false;
				scroll_panel.ScrollPosition		= scroll_position;
				scroll_panel.SmoothScrolling	= true;
				UpdateScrollButtons();
			}
		}

		base.OnItemClicked( element );
	}

	/// <summary>
	/// Restores the scroll position before the drop-down opens.
	/// </summary>

	internal override void OnPopupOpening()
	{
		if ( expanded )
		{
			// Re-applies the last saved in-ribbon scroll position before the base opening logic
			// runs.
			scroll_panel.SmoothScrolling	= false;
			scroll_panel.ScrollPosition		= scroll_position;
			scroll_panel.SmoothScrolling	= true;
			UpdateScrollButtons();
		}

		base.OnPopupOpening();
	}

	/// <summary>
	/// Relayout the element.
	/// </summary>

	public override void Layout( Graphics g )
	{
		// Expanded: the base layout runs first so a dirty selected item gets its position, and
		// then a pending scroll runs once.
		if ( expanded )
		{
			// scroll selected item into view
			
			base.Layout( g );
			if ( pending_scroll )
			{
				pending_scroll	= false;
				ActivateDropDown();
			}
			return;
		}

		// Collapsed: a scheduled caption split is done once, with this Graphics.
		if ( TextSplitPending )
		{
			TextSplitPending	= false;
			DpiHelper.SplitTextAcrossElements( g, text, label_element, text_element );
		}

		if ( !LargeMenuLayout )
		{
			base.Layout( g );
			return;
		}

		// Large menu entry: a description that already had a width and was resized by the layout
		// is marked dirty. For example, 200 to 180 marks it, but 0 to 180 does not.
		int	description_width	= description_element.Width;

		base.Layout( g );

		if ( description_width != 0 && description_width != description_element.Width )
		{
			description_element.SetDirty();
		}
	}

	/// <summary>
	/// Renders the element at the current location.
	/// </summary>

	public override void Render( Graphics g, Rectangle clippingRect )
	{
		// A split still pending at render time is done here with the render Graphics, and the flag
		// is cleared so it runs once.
		if ( !expanded && TextSplitPending )
		{
			TextSplitPending	= false;
			DpiHelper.SplitTextAcrossElements( g, text, label_element, text_element );
		}

		base.Render( g, clippingRect );
	}

	/// <summary>
	/// Gets the bounds of the text.
	/// </summary>

	internal override Rectangle GetContentBounds( XView view )
	{
		Rectangle	bounds	= Rectangle.Empty;

		// Expanded galleries report empty bounds. Collapsed ones report the second line in
		// second-line mode, otherwise the label if it is visible.
		if ( !expanded )
		{
			if ( TextOnSecondLine )
			{
				bounds	= view.GetBounds( text_element );
			}
			else if ( label_element.Visible )
			{
				bounds	= view.GetBounds( label_element );
			}
		}

		return( bounds );
	}

	/// <summary>
	/// Gets the child element to attach a tooltip on.
	/// </summary>

	internal override Element GetOwnerElement()
	{
		// Collapsed, tooltips attach to the arrow; expanded, there is no owner element.
		if ( !expanded )
		{
			return( arrow_element );
		}

		return( null );
	}

	protected override void OnStateRefresh()
	{
		// In the menu layout the image cell copies the element's hot state.
		if ( MenuLayout )
		{
			image_menu_cell.IsHot	= IsHot;
		}
	}

	protected override void OnPressedStateChanged()
	{
		// In the menu layout the image cell copies the element's pressed state.
		if ( MenuLayout )
		{
			image_menu_cell.IsPressed	= IsPressed;
		}
	}

	/// <summary>
	/// Updates the scroll range after the items were laid out.
	/// </summary>

	void UpdateScrollRange()
	{
		// A host control is needed for a Graphics; without one the range stays as it was.
		Control	host_control	= HostControl;
		if ( host_control != null )
		{
			// HideWithMemory sets the item sizes and panel widths, so the layout below wraps the
			// items into the right rows.
			HideWithMemory();

			using ( Graphics g = host_control.CreateGraphics() )
			{
				gallery_panel.Layout( g );
			}

			scroll_bar_right.Minimum	= 0;
			int		spacing		= DpiHelper.ToDevice( item_spacing.Height );
			int		item_height	= DpiHelper.ToDevice( button_size.Height );
			// The height is cut to whole rows. A panel height of 200, items of 50 and spacing of
			// 10 give (210 / 60) * 60 - 10 = 170, so a partial row adds nothing.
			int		height		= (gallery_panel.Height + spacing) / (item_height + spacing) * (item_height + spacing) - spacing;

			// Maximum is the top of the last row, 170 - 50 = 120, and each line-button step is one
			// row pitch, 60.
			scroll_bar_right.Maximum		= height - item_height;
			scroll_bar_right.SmallChange	= item_height + spacing;
		}
	}

	/// <summary>
	/// Sets the size of the items and the width of the panels.
	/// </summary>

	internal void HideWithMemory()
	{
		// Item sizes are set without laying the panel out; the caller does the layout.
		foreach ( object child in gallery_panel.Children )
		{
			GalleryItemElement	item	= child as GalleryItemElement;
			if ( item != null )
			{
				item.Size	= DpiHelper.ScaleSize( button_size );
			}
		}

		// The width is all columns plus the gaps between them. Three columns of 40 with spacing 4
		// give 3 * 40 + 4 * 2 = 128 when ToDevice leaves values unchanged.
		int	width	= DpiHelper.ToDevice( button_size.Width ) * columns + DpiHelper.ToDevice( item_spacing.Width ) * (columns - 1);
		scroll_panel.Width	= width;
		gallery_panel.Width	= width;
	}

	/// <summary>
	/// Updates the scroll range for the theme of the host.
	/// </summary>

	void UpdateScrollRangeFor( RibbonThemeSet theme )
	{
		// A null theme falls back to the host's ThemeSet. With no host or no theme, nothing is
		// recalculated.
		if ( theme == null )
		{
			RibbonHost	host	= Element2.Renderer;
			theme	= host != null ? host.ThemeSet : null;
			if ( theme == null )
			{
				return;
			}
		}

		Control	host_control	= HostControl;
		if ( host_control != null )
		{
			using ( Graphics g = host_control.CreateGraphics() )
			{
				// Uses the same row arithmetic as UpdateScrollRange, after a theme-aware layout of
				// the items.
				LayoutItemsFor( theme, g );
			}

			scroll_bar_right.Minimum	= 0;
			int		item_height	= DpiHelper.ToDevice( button_size.Height );
			int		spacing		= DpiHelper.ToDevice( item_spacing.Height );
			int		height		= (gallery_panel.Height + spacing) / (item_height + spacing) * (item_height + spacing) - spacing;

			scroll_bar_right.Maximum		= height - item_height;
			scroll_bar_right.SmallChange	= item_height + spacing;
		}
	}

	/// <summary>
	/// Sizes and styles the items and lays out the gallery panel.
	/// </summary>

	internal void LayoutItemsFor( RibbonThemeSet theme, Graphics g )
	{
		foreach ( object child in gallery_panel.Children )
		{
			GalleryItemBase	item	= child as GalleryItemBase;
			if ( item != null )
			{
				item.Size	= DpiHelper.ScaleSize( button_size );
				// Each item gets its scaled size and its theme image, marked selected only when it
				// is the same object as selected_item.
				item.ApplyImage( theme, (object)item == selected_item, true );
			}
		}

		// Same width formula as HideWithMemory, followed by a layout of the panel.
		int	width	= columns * DpiHelper.ToDevice( button_size.Width ) + (columns - 1) * DpiHelper.ToDevice( item_spacing.Width );
		scroll_panel.Width	= width;
		gallery_panel.Width	= width;
		gallery_panel.Layout( g );
	}

	/// <summary>
	/// Scrolls the panel to the position of the scroll bar.
	/// </summary>

	void OnScrollValueChanged( object sender, EventArgs e )
	{
		// A Value of 60 moves the content up to Y -60.
		scroll_panel.ScrollPosition	= new Point( 0, -scroll_bar_right.Value );
		UpdateScrollButtons();
	}

	/// <summary>
	/// Enables the scroll buttons according to the scroll position.
	/// </summary>

	void UpdateScrollButtons()
	{
		int	top	= scroll_panel.ScrollPosition.Y;

		// Up is enabled below the top and down until the last row. With Maximum 120, Y 0 enables
		// only down and Y -120 enables only up.
		scroll_bar_right.LineUpButton.Enabled	= top < 0;
		scroll_bar_right.LineDownButton.Enabled	= top > -scroll_bar_right.Maximum;
	}

	/// <summary>
	/// Schedules the text to be split across the two lines.
	/// </summary>

	internal void RequestRelayout()
	{
		// A split is needed only in the large layout with the caption on the label line; it runs
		// at the next Layout or Render.
		if ( IsSelectable && !TextOnSecondLine )
		{
			TextSplitPending	= true;
		}
	}

	/// <summary>
	/// Puts the whole text back into the label.
	/// </summary>

	internal void RestoreText()
	{
		// A pending split is cancelled and the texts are left as they are. Otherwise, in the large
		// layout with the caption on the label line, the full caption returns to the label and the
		// second line is cleared.
		if ( TextSplitPending )
		{
			TextSplitPending	= false;
			return;
		}

		if ( IsSelectable && !TextOnSecondLine )
		{
			label_element.Text	= text;
			text_element.Text	= string.Empty;
		}
	}

	/// <summary>
	/// Moves the text between the label and the line beside the arrow.
	/// </summary>

	void SetTextOnSecondLine( bool on, bool show_label )
	{
		// In the same mode, only the label's visibility is refreshed: it is visible when the
		// caption is not on the second line and show_label is true.
		if ( TextOnSecondLine == on )
		{
			label_element.Visible	= !on & show_label;
			return;
		}

		if ( on )
		{
			// Entering second-line mode first undoes any split, then moves the label's text to
			// text_element and hides the label.
			RestoreText();

			label_element.Visible	= false;
			text_element.Text		= label_element.Text;
			TextOnSecondLine		= true;
			return;
		}

		// Leaving it moves the text back, shows the label according to show_label, and schedules a
		// split for the large layout.
		label_element.Text		= text_element.Text;
		text_element.Text		= string.Empty;
		label_element.Visible	= show_label;
		TextOnSecondLine		= false;

		RequestRelayout();
	}

	/// <summary>
	/// Clears the children in the panels.
	/// </summary>

	void ClearLayoutPanels()
	{
		// Cells that are created lazily are checked for null. The three layout flags are reset, so
		// the builder that follows sets exactly one of them.
		CheckButton.Children.Clear();
		text_arrow_cell.Children.Clear();

		if ( label_menu_cell != null )
		{
			label_menu_cell.Children.Clear();
		}

		if ( dock_panel_for_horizonal_orientation != null )
		{
			dock_panel_for_horizonal_orientation.Children.Clear();
		}

		if ( image_menu_cell != null )
		{
			image_menu_cell.Children.Clear();
		}

		if ( item_description_cell != null )
		{
			item_description_cell.Children.Clear();
		}

		if ( arrow_menu_cell != null )
		{
			arrow_menu_cell.Children.Clear();
		}

		StatusLayout		= false;
		LargeMenuLayout		= false;
		MenuLayout			= false;
	}

	/// <summary>
	/// Sets the panels for a status bar gallery.
	/// </summary>

	void BuildStatusBarLayout()
	{
		// Status layout: image, label cell and text-arrow cell in one row. The image stays hidden
		// until DisplayImage sets one.
		ClearLayoutPanels();

		label_menu_cell	= new RowPanel();

		CheckButton.Children.Add( image_element );
		CheckButton.Children.Add( label_menu_cell );
		CheckButton.Children.Add( text_arrow_cell );

		label_menu_cell.Children.Add( label_element );
		text_arrow_cell.Children.Add( text_element );
		text_arrow_cell.Children.Add( arrow_element );

		image_element.Visible	= false;
		StatusLayout			= true;
	}

	/// <summary>
	/// Sets the panels for a large menu gallery.
	/// </summary>

	void BuildLargeMenuLayout()
	{
		ClearLayoutPanels();

		// Large menu: image docked left, arrow right, label on top and the description filling the
		// rest. Each build creates new cells.
		dock_panel_for_horizonal_orientation	= new DockPanel();
		image_menu_cell							= new RowPanel();
		label_menu_cell							= new RowPanel();
		arrow_menu_cell							= new RowPanel();
		item_description_cell					= new RowPanel();
		description_element						= new ParagraphElement();

		CheckButton.Children.Add( dock_panel_for_horizonal_orientation );
		image_menu_cell.Children.Add( image_element );
		label_menu_cell.Children.Add( label_element );
		item_description_cell.Children.Add( description_element );
		arrow_menu_cell.Children.Add( arrow_element );

		dock_panel_for_horizonal_orientation.AddChild( image_menu_cell, DockStyle.Left );
		dock_panel_for_horizonal_orientation.AddChild( arrow_menu_cell, DockStyle.Right );
		dock_panel_for_horizonal_orientation.AddChild( label_menu_cell, DockStyle.Top );
		dock_panel_for_horizonal_orientation.AddChild( item_description_cell, DockStyle.Fill );

		image_element.Visible	= true;
		LargeMenuLayout			= true;
	}

	/// <summary>
	/// Sets the panels for a dropdown menu gallery.
	/// </summary>

	void BuildMenuLayout()
	{
		ClearLayoutPanels();

		// Menu: image docked left, arrow right, and the label filling the middle.
		dock_panel_for_horizonal_orientation	= new DockPanel();
		image_menu_cell							= new RowPanel();
		label_menu_cell							= new RowPanel();
		arrow_menu_cell							= new RowPanel();

		CheckButton.Children.Add( dock_panel_for_horizonal_orientation );
		image_menu_cell.Children.Add( image_element );
		label_menu_cell.Children.Add( label_element );
		arrow_menu_cell.Children.Add( arrow_element );
		
		dock_panel_for_horizonal_orientation.AddChild( image_menu_cell, DockStyle.Left );
		dock_panel_for_horizonal_orientation.AddChild( arrow_menu_cell, DockStyle.Right );
		dock_panel_for_horizonal_orientation.AddChild( label_menu_cell, DockStyle.Fill );

		image_element.Visible	= true;
		MenuLayout				= true;
	}

	/// <summary>
	/// Represents the flow panel that contains the gallery items.
	/// </summary>

	private class GalleryItemsPanel : FlowPanel, IAccessibleElement
	{
		/// <summary>
		/// The list takes its accessible label and state from the owning gallery.
		/// </summary>
		RibbonGalleryElement	owner;
		TabAccessibleObject		accessible;

		internal GalleryItemsPanel( RibbonGalleryElement owner )
		{
			this.owner	= owner;
		}

		Element	IAccessibleElement.Element
		{
			get { return this; }
		}

		AccessibleObject	IAccessibleElement.AccessibilityObject
		{
			get
			{
				if ( accessible == null )
				{
					// The accessible object is created on first request and reused after that.
					accessible	= new TabAccessibleObject( this );
				}
				return accessible;
			}
		}

		AccessibleRole	IAccessibleElement.Role
		{
			get { return AccessibleRole.List; }
		}

		string	IAccessibleElement.Label2
		{
			get { return ((IAccessibleElement)owner).Label2; }
		}

		string	IAccessibleElement.Value
		{
			get { return string.Empty; }
			// The value cannot be set; writes are ignored.
			set
			{
			}
		}

		AccessibleStates	IAccessibleElement.AccessibilityState
		{
			get { return ((IAccessibleElement)owner).AccessibilityState; }
		}

		ArrayList	IAccessibleElement.AccessibleChildren
		{
			get
			{
				ArrayList	list	= new ArrayList();
				// Only visible items are exposed.
				RibbonUtilities.CollectVisibleElements( list, Children );
				return list;
			}
		}

		string	IAccessibleElement.Description
		{
			get { return( string.Empty ); }
		}

		void	IAccessibleElement.Activate()
		{
		}

		void	IAccessibleElement.Deactivate()
		{
		}

		/// <summary>
		/// Arranges the items in the panel.
		/// </summary>

		protected override void LayoutChildren( Graphics g )
		{
			// Positions are recomputed only while the panel is dirty.
			if ( IsDirty )
			{
				Rectangle	bounds		= ContentBounds;
				Point		next		= bounds.Location;
				Style		style		= RenderStyle;
				int			hspacing	= style.ChildSpacing.Width;
				int			vspacing	= style.ChildSpacing.Height;
				bool		rtl			= RightToLeft;
				int			row_height	= 0;
				bool		first		= true;

				if ( rtl )
				{
					// Right-to-left rows start at the right edge and grow leftwards.
					next.X	+= bounds.Width;
				}

				foreach ( Element child in Children )
				{
					if ( child is GalleryHeaderElement )
					{
						RibbonGalleryLabel	label	= (RibbonGalleryLabel)((RibbonElement)child).Element2;
						// Headers show only while the popup is open and their label is visible, so
						// the in-ribbon grid shows no headers.
						child.Visible	= owner.IsPopupOpen && label.Visible;
					}

					if ( !child.Visible )
					{
						continue;
					}

					if ( child.IsDirty )
					{
						if ( child is GalleryHeaderElement )
						{
							// A dirty header takes the full row width, with automatic height,
							// before its layout.
							child.Width		= bounds.Width;
							child.Height	= -1;
						}
						child.Layout( g );
					}

					if ( !rtl )
					{
						// A row wraps when the next item would cross the right edge, but the first
						// item of a row is always placed. With width 130, items of 40 and spacing
						// 5, items sit at 0, 45 and 90, and then 135 + 40 > 130 wraps the fourth.
						if ( !first && (next.X + child.Width) > bounds.Right )
						{
							first		= true;
							next.Y		+= row_height + vspacing;
							next.X		= bounds.X;
							row_height	= 0;
						}

						child.Location	= next;

						// Zero-width children are positioned but do not advance the row or end the
						// first-item state.
						if ( child.Width > 0 )
						{
							first		= false;
							row_height	= Math.Max( row_height, child.Height );
							next.X		+= child.Width + hspacing;
						}
					}
					else
					{
						// Mirror image of the left-to-right wrap, measured against the left edge.
						if ( !first && (next.X - child.Width) < bounds.X )
						{
							first		= true;
							next.Y		+= row_height + vspacing;
							next.X		= bounds.Right;
							row_height	= 0;
						}

						child.Location	= new Point( next.X - child.Width, next.Y );

						if ( child.Width > 0 )
						{
							first		= false;
							row_height	= Math.Max( row_height, child.Height );
							next.X		-= child.Width + hspacing;
						}
					}
				}
			}
		}
	}

	/// <summary>
	/// Implements accessibility for a scroll button.
	/// </summary>

	private partial class ScrollButtonAccessor : IAccessibleElement
	{
		ButtonElement		button;
		TabAccessibleObject	accessible;
		string				name;

		internal ScrollButtonAccessor( ButtonElement button, string name )
		{
			this.button	= button;
			this.name	= name;
		}

		Element	IAccessibleElement.Element
		{
			get { return button; }
		}

		AccessibleObject	IAccessibleElement.AccessibilityObject
		{
			get
			{
				if ( accessible == null )
				{
					accessible	= new TabAccessibleObject( this );
				}
				return accessible;
			}
		}

		AccessibleRole	IAccessibleElement.Role
		{
			get { return AccessibleRole.PushButton; }
		}

		string	IAccessibleElement.Label2
		{
			get { return name; }
		}

		string	IAccessibleElement.Value
		{
			get { return string.Empty; }
			set
			{
			}
		}

		AccessibleStates	IAccessibleElement.AccessibilityState
		{
			get
			{
				// Reported as unavailable while the button is disabled; otherwise no state flags
				// are set.
				AccessibleStates	state	= AccessibleStates.None;
				
				if ( !button.IsEnabled )
				{
					state	|= AccessibleStates.Unavailable;
				}

				return( state );
			}
		}

		ArrayList	IAccessibleElement.AccessibleChildren
		{
			get { return( null ); }
		}

		string	IAccessibleElement.Description
		{
			get { return "Press"; }
		}

		void	IAccessibleElement.Activate()
		{
			// Clicks the button only when it is enabled and visible.
			if ( button.IsEnabled && button.IsVisible )
			{
				button.PerformClick();
			}
		}

		void	IAccessibleElement.Deactivate()
		{
		}
	}

	/// <summary>
	/// Scrollable panel that ignores the mouse wheel.
	/// </summary>

	private class NoWheelScrollablePanel : ScrollablePanel
	{
		internal NoWheelScrollablePanel() : base( new Style() )
		{
		}

		/// <summary>
		/// Returns false without calling the base handler, so the wheel does not scroll this panel.
		/// </summary>
		public override bool OnMouseWheel( MouseEventArgs e )
		{
			return( false );
		}
	}
}
