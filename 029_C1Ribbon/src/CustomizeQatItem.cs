/*
 * Implements a customize drop-down: a check button holding an arrow image, whose popup is a
 * vertical scroll stack refilled on every TogglePopup. The menu lists each selected QAT menu item
 * as a check entry whose tick shows whether it is in Qat.Items. It can add a show-above/below
 * button and a minimize-ribbon check. Their HasVisibleChildren handlers toggle QAT membership,
 * compact mode or minimizing. CreateElementGroup must have run before TogglePopup, since only it
 * assigns _menuStack.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using System.Drawing;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class CustomizeQatItem : DropDownElementBase
{
	/// <summary>
	/// Flag set on the check button by PropagateStyleRequest the first time it runs after
	/// construction or after a layout request.
	/// </summary>
	private const Element.ElementFlags AdaptToScaleFlag = (Element.ElementFlags)4;

	private ImageElement _arrow;
	private VerticalScrollStack _menuStack;

	/// <summary>
	/// The arrow is nested inside CheckButton, and CheckButton is the child added here, so
	/// ElementSelf, pressed state and styling all go through CheckButton.
	/// </summary>
	internal CustomizeQatItem( IRibbonElement owner ) : base( owner )
	{
		_arrow = new ImageElement();
		CheckButton.Children.Add( _arrow );
		this.Children.Add( CheckButton );

		ToolTip = C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.CustomizeQat;
	}

	internal override string GetKeyTipText()
	{
		return "00";
	}

	protected override string AccessibleNameText
	{
		get
		{
			return "Customize Toolbar";
		}
	}

	internal override bool CanBeAddedToQat
	{
		get
		{
			return false;
		}
	}

	internal override bool IsAlwaysInQat
	{
		get
		{
			return false;
		}
	}

	internal override bool HasDropDownContent()
	{
		return false;
	}

	internal override bool IsCollapsible()
	{
		return false;
	}

	internal override Element ElementSelf
	{
		get
		{
			return CheckButton;
		}
	}

	internal override RibbonPanelBase CreateElementGroup()
	{
		_menuStack = new VerticalScrollStack( this );
		return _menuStack;
	}

	internal override PopupWindow CreatePopupWindow()
	{
		return new GalleryPopup2( this );
	}

	protected override bool UpdateStyle( DynamicStyle style, Element elmt )
	{
		RibbonStyle ribs = ( (RibbonStyler)style.Owner ).AppliedStyle;
		StyleColorSet cs = ribs.ColorSet;
		switch ( style.Name )
		{
			case "QatDropDown" :
				// An open popup takes precedence over hot; in neither state the back brush is left
				// as it was.
				if ( IsPopupOpen )
					style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Pressed );
				else if ( IsHot )
					style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Hot );
				break;
			case "QatDropDownArrow" :
				StyleColor scolor;
				// Arrow colour priority: popup open, then hot, then the black theme, then the
				// normal theme; disabled variants exist only for the last two.
				if ( IsPopupOpen )
					scolor = StyleColor.DropDownArrowPressed;
				else if ( IsHot )
					scolor = StyleColor.DropDownArrowHot;
				else if ( ((C1Ribbon)this.Element2.Renderer).RootElementLazy.OfficeStyle.IsBlack )
					scolor = ( this.IsEnabled ? StyleColor.FormDropDownArrowBlack : StyleColor.FormDropDownArrowDisabledBlack );
				else
					scolor = ( this.IsEnabled ? StyleColor.FormDropDownArrow : StyleColor.FormDropDownArrowDisabled );
				style.BackImage = ribs.GlyphSet.GetColored( StyleGlyph.CustomizeQatArrow, cs[scolor], false );
				break;
			default :
				return false;
		}
		return true;
	}

	internal override void PropagateStyleRequest( RibbonStyler officeStyle )
	{
		// IsMeasuredOnce limits the flag assignment to once per layout cycle;
		// PropagateLayoutRequest resets it to false.
		if ( !this.IsMeasuredOnce )
		{
			this.IsMeasuredOnce = true;
			CheckButton.SetFlags( AdaptToScaleFlag, true );
		}

		RibbonStyle ribs = officeStyle.AppliedStyle;

		this.Style = officeStyle[XQatStyles.QatDropDownOuter];
		CheckButton.Style = officeStyle[XQatStyles.QatDropDown];
		CheckButton.Height = ribs.ConstSet[StyleConst.QatItemHeight];
		_arrow.Style = officeStyle[XQatStyles.QatDropDownArrow];
		_arrow.Size = ribs.GlyphSet.GetSize( StyleGlyph.CustomizeQatArrow );
	}

	internal override void PropagateLayoutRequest( RibbonThemeSet defStyle )
	{
		this.IsMeasuredOnce = false;

		this.Style = defStyle[RibbonStyles.QatDropDownOuter];
		CheckButton.Style = defStyle[RibbonStyles.QatDropDown];
		_arrow.Style = defStyle[RibbonStyles.QatDropDownArrow];
		CheckButton.Size = DpiHelper.ScaleSize( RibbonSizes.QatItemSize );
		// The arrow's size comes from its style's back image, scaled for DPI.
		_arrow.Size = DpiHelper.ScaleSize( _arrow.Style.BackImage.Size );
	}

	protected override void OnPressedStateChanged()
	{
		_arrow.IsPressed = CheckButton.IsPressed;
	}

	internal override void TogglePopup()
	{
		// Clearing first keeps entries from earlier openings from stacking up.
		_menuStack.ColumnItems.Clear();
		bool bFirst = false;
		C1Ribbon re = (C1Ribbon)this.Element2.Renderer;
		RibbonQat qc = re.Qat;
		foreach ( RibbonItem item in qc.MenuItems )
		{
			// Null entries, separators and items that aren't selected are skipped.
			if ( item != null && ((IRibbonElement)item).IsSelected && !( item is RibbonSeparator ) )
			{
				CheckItemButton mi = new CheckItemButton( this.Element2 );
				RibbonQatGroupButton groupButton = item as RibbonQatGroupButton;
				string itemText = string.Empty;
				// A group button stands for its inner group, so both the tick and the text come
				// from InnerGroup.
				if ( groupButton != null )
				{
					mi.IsChecked = qc.Items.Contains( groupButton.InnerGroup );
					itemText = DpiHelper.RemoveAccessKeyMarkers( groupButton.InnerGroup.Text );
				}
				else
				{
					mi.IsChecked = qc.Items.Contains( item );
					// Text is read by reflection from a Label property, falling back to Text; an
					// empty result falls back to the tooltip.
					PropertyInfo pi = item.GetType().GetProperty( "Label" );
					if ( pi == null )
						pi = item.GetType().GetProperty( "Text" );
					itemText = (string)pi.GetValue( item, new object[]{} );
					itemText = DpiHelper.RemoveAccessKeyMarkers( itemText );
					if ( itemText.Length == 0 )
						itemText = DpiHelper.EscapeAccessKeyMarkers( item.ToolTip );
				}
				mi.Text = itemText;
				((RibbonElement)mi).HasVisibleChildren += new EventHandler( this.OnCustomizedMenuItem );
				// TagData keeps the source item so OnCustomizedMenuItem can find it again.
				mi.TagData = item;
				_menuStack.ColumnItems.Add( mi );
				bFirst = true;
			}
		}
		// bFirst becomes true once an item entry is added; only then are the title and separator
		// added. Example: two selected items, ShowBelowItem true, minimizing allowed and shown
		// gives title, item, item, separator, position button, separator, minimize check.
		if ( bFirst )
		{
			if ( qc.ShowBelowItem || qc.ShowMinimizeItem )
				_menuStack.ColumnItems.Add( new SeparatorItem( this.Element2 ) );
			MenuLabelElement tit = new MenuLabelElement( this.Element2 );
			tit.Text = C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.CustomizeQat + "   ";
			// Inserted at index 0 after the entries were added, so the title ends up above them.
			_menuStack.ColumnItems.Insert( 0, tit );
		}

		if ( qc.ShowBelowItem )
		{
			RibbonButtonElement mi = new RibbonButtonElement( this.Element2 );
			((RibbonElement)mi).HasVisibleChildren += new EventHandler( this.OnQatShowBelowRibbon );
			mi.Text = qc.BelowRibbon ? C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.ShowAboveRibbon : C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.ShowBelowRibbon;
			_menuStack.ColumnItems.Add( mi );
		}

		if ( re.AllowMinimize && qc.ShowMinimizeItem )
		{
			_menuStack.ColumnItems.Add( new SeparatorItem( this.Element2 ) );
			CheckItemButton cmi = new CheckItemButton( this.Element2 );
			((RibbonElement)cmi).HasVisibleChildren += new EventHandler( this.OnQatMinimizeRibbon );
			cmi.Text = C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.MinimizeRibbon;
			// The tick mirrors whether the owner's panel is hidden.
			cmi.IsChecked = RibbonPanelOwner.IsHidden;
			_menuStack.ColumnItems.Add( cmi );
		}

		base.TogglePopup();
	}

	private void OnCustomizedMenuItem( object sender, EventArgs e )
	{
		RibbonQatItemCollection items = ((C1Ribbon)this.Element2.Renderer).Qat.Items;

		RibbonItem item = (RibbonItem)((CheckItemButton)sender).TagData;
		RibbonQatGroupButton groupButton = item as RibbonQatGroupButton;
		int i;
		RibbonItem itemRemove;
		if ( groupButton != null )
		{
			// For a group button the inner group is toggled: if absent it is added, otherwise the
			// collection's own instance at that index is removed and disposed; the return skips
			// the plain-item path.
			i = items.IndexOf( groupButton.InnerGroup );
			if ( i < 0 )
				items.Add( groupButton.InnerGroup );
			else
			{
				itemRemove = items[i];
				items.RemoveItemInstance( itemRemove );
				itemRemove.Dispose();
			}
			return;
		}
		i = items.IndexOf( item );
		if ( i < 0 )
			items.Add( item );
		else
		{
			itemRemove = items[i];
			items.RemoveItemInstance( itemRemove );
			itemRemove.Dispose();
		}
	}

	private void OnQatMinimizeRibbon( object sender, EventArgs e )
	{
		C1Ribbon ribbon = (C1Ribbon)this.Element2.Renderer;
		if ( ribbon != null && ribbon.AllowMinimize )
		{
			// Any open popup is closed before the ribbon's minimize state is toggled.
			if ( PopupWindow.ActivePopup != null )
				PopupWindow.ActivePopup.CloseOnUiThread();
			ribbon.RootElementLazy.OnMinimizeToggle();
		}
	}

	private void OnQatShowBelowRibbon( object sender, EventArgs e )
	{
		QuickAccessToolbarItem qat = RibbonPanelOwner.QatElement;
		// Sets compact mode to the opposite of IsSelectedInGroup.
		qat.SetCompactMode( !qat.IsSelectedInGroup );
	}
}
