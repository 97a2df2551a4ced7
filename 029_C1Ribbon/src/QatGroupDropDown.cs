/*
 * Shows a ribbon group in the Quick Access Toolbar as a drop-down whose CheckButton holds the
 * group's icon, with a RibbonDropDownPopup over a RibbonGroupPanel that contains the group element
 * itself. SetButton must run before styling, layout, accessibility or tooltip hiding, since those
 * read the group without a null check. SetButton also copies the group's visibility and sets the
 * tooltip. Hot and pressed states of the drop-down are mirrored onto the icon.
 */
using System.Collections.Generic;
using System.Windows.Forms;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class QatGroupDropDown : DropDownElementBase
{
	private ImageElement _image;
	private RibbonGroupElement _qatGroupButton;

	internal override bool IsAlwaysInQat
	{
		get
		{
			return false;
		}
	}

	internal override bool CanRespondToInput()
	{
		return false;
	}

	internal QatGroupDropDown( IRibbonElement owner ) : base( owner )
	{
	}

	protected override void CreateChildren()
	{
		// The image is placed inside CheckButton, which is then added as this element's child.
		base.CreateChildren();
		_image = new ImageElement();
		CheckButton.Children.Add( _image );
		this.Children.Add( CheckButton );
	}

	internal void SetButton( RibbonGroupElement group )
	{
		_qatGroupButton = group;
		Elements.Children.Add( group );
		this.NotifyPressedChanged();
		this.Visible = group.Visible;
	}

	internal override void CollectEntries( List<AccessibleChild> entries )
	{
		_qatGroupButton.CollectChildren( entries );
	}

	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			return AccessibleRole.ButtonDropDownGrid;
		}
	}

	protected override string AccessibleNameText
	{
		get
		{
			return DpiHelper.RemoveAccessKeyMarkers( _qatGroupButton.Text );
		}
	}

	internal RibbonGroupElement ButtonItem
	{
		get
		{
			return _qatGroupButton;
		}
	}

	internal void NotifyPressedChanged()
	{
		string tip = _qatGroupButton.Description2;
		// Falls back to the group text, with access-key markers removed, when Description2 is
		// empty.
		if ( tip.Length == 0 )
			tip = DpiHelper.RemoveAccessKeyMarkers( _qatGroupButton.Text );
		ToolTip = tip;
	}

	internal override RibbonPanelBase CreateElementGroup()
	{
		return new RibbonGroupPanel( this );
	}

	internal override PopupWindow CreatePopupWindow()
	{
		return new RibbonDropDownPopup( this );
	}

	internal override void OnAttached()
	{
		// Runs only once a group has been set; its RibbonGroup items are reset on attach.
		if ( _qatGroupButton != null )
			_qatGroupButton.RibbonGroup.Items.ResetChildren();
	}

	internal override void HideTooltips()
	{
		base.HideTooltips();
		_qatGroupButton.IsHot = false;
	}

	protected override bool UpdateStyle( DynamicStyle style, Element elmt )
	{
		RibbonStyle ribs = ( (RibbonStyler)style.Owner ).AppliedStyle;
		if ( style.Name == "SmallButton" )
		{
			// An open popup takes precedence over hot, so the pressed tile shows while the menu is
			// open even under the pointer.
			if ( IsPopupOpen )
				style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Pressed );
			else if ( IsHot )
				style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Hot );
			return true;
		}
		return false;
	}

	internal override void PropagateStyleRequest( RibbonStyler officeStyle )
	{
		RibbonStyle ribs = officeStyle.AppliedStyle;
		this.Height = ribs.ConstSet[StyleConst.QatItemHeight];
		this.Style = officeStyle[XCommonStyles.SpreadContents];
		CheckButton.Style = officeStyle[XElementStyles.SmallButton];
		_image.Image = _qatGroupButton.GroupIcon;
		_image.Style = officeStyle[XCommonStyles.ButtonImage];
		// The 16-pixel icon is scaled for device DPI and then grown by the image style through
		// Inflate.
		int imgSize = DpiHelper.ToDevice( 16 );
		_image.Size = _image.Style.Inflate( imgSize, imgSize );
	}

	internal override void PropagateLayoutRequest( RibbonThemeSet defStyle )
	{
		this.Height = -1;
		this.Style = defStyle[RibbonStyles.OuterElement];
		CheckButton.Style = defStyle[RibbonStyles.OuterElement];
		// Groups without an icon show the theme's default image.
		_image.Image = _qatGroupButton.GroupIcon != null ? _qatGroupButton.GroupIcon : defStyle.ThemeDefaultImage;
		_image.Style = defStyle[RibbonStyles.QatGroupButtonImage];
		_image.Width = DpiHelper.ToDevice( 22 );
		_image.Height = DpiHelper.ToDevice( 22 );
	}

	protected override void OnStateRefresh()
	{
		_image.IsHot = this.IsHot;
	}

	protected override void OnPressedStateChanged()
	{
		_image.IsPressed = this.IsPressed;
	}
}
