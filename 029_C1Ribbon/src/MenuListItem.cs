/*
 * Models one entry in a RibbonListItem's menu; clicking it raises Clicked and then detaches the
 * owning RibbonListItem. As an AccessibleChild it supplies key-tip text, placement and activation.
 * Caption holds the key-tip text. When the first child is a MenuLabelElement, it provides the
 * fallback text and has its label fitted after layout. A SeparatorItem child makes the entry
 * non-hit-testable in both the style and layout passes, and the hot background is painted only for
 * hit-testable entries.
 */
using System;
using System.Collections;
using System.Collections.Generic;


using System.Drawing;
using System.Windows.Forms;

using C1.Framework;
using C1.Win.C1Ribbon;

// Represents an item of a RibbonListItem.
// Activation is delegated to the RibbonListItem.
internal partial class MenuListItem : RibbonElement, AccessibleChild
{
	private string m_sbHint = String.Empty;		
	internal MenuListItem(IRibbonElement owner) : base(owner)
	{
	}

#region Interface AccessibleChild implementation
	string AccessibleChild.GetProxyText ()
	{
		return GetToolTipContent ();
	}

	/// <summary>
	/// The hint sits 9 pixels in from the leading edge and a third of the box height above its top.
	/// For example, a box at X=100, Y=50 sized 200x30 with a 40-wide hint gives (109, 40), or
	/// x=300-40-9=251 when right-to-left.
	/// </summary>
	Point AccessibleChild.GetProxyHintPoint (Size size,Rectangle activationBox)
	{
		int nXToUse = !IsRibbonRightToLeft ?
			activationBox.X+9 
			: activationBox.Right-size.Width-9;

		int nYToUse = activationBox.Y-activationBox.Height/3;

		return new Point (nXToUse, nYToUse);
	}

	/// <summary>
	/// Activating the key tip clicks the item directly; returning null means no further key-tip
	/// level lies beneath it.
	/// </summary>
	IKeyTipSource AccessibleChild.GetProxyReference ()
	{
		RaiseClick ();
		return null;
	}
#endregion 

	internal string Caption
	{
		get {return m_sbHint;}
		set{m_sbHint = value;}
	}

	internal override string GetKeyTipText()
	{
		return m_sbHint;
	}

	/// <summary>
	/// Empty when there are no children or when the first child is not a MenuLabelElement.
	/// </summary>
	internal override string GetFallbackText()
	{
		string s = String.Empty;
		if (HasChildren)
		{
			MenuLabelElement ril = Children[0] as MenuLabelElement;
			if (ril != null)
			{
				s = ril.Text;
			}
		}
		return s;
	}

	/// <summary>
	/// Appends to the caller's list without clearing it, adding only visible RibbonButtonElement
	/// children that have QatEnabled set.
	/// </summary>
	internal void CollectVisibleItems (List<AccessibleChild> hints)
	{
		foreach (object elem in Children)
		{
			RibbonButtonElement button = elem as RibbonButtonElement;
			if (button != null && button.Visible)
			{
				if (button.GetFlags (ElementFlags.QatEnabled))
				{
					hints.Add ((AccessibleChild)button);
				}
			}
		}
	}

	#region Accessibility

	protected override AccessibleRole AccessibilityRole
	{
		get
		{		
			return AccessibleRole.Grouping;
		}
	}

	protected override String AccessibleNameText
	{
		get
		{
			String sTemp = "List Item ";
			Element el = Parent;
			if (el != null)
			{
				// The index is zero-based, so the third child is named "List Item 2"; with no
				// parent, or when not found, the name stays "List Item ".
				int nListItemIndex = el.Children.IndexOf (this);
				if (nListItemIndex >= 0)
				{
					sTemp += nListItemIndex.ToString();
				}
			}
			return sTemp;
		}
	}

	protected override ArrayList AccessibilityChildren
	{
		get
		{	
			ArrayList acc = new ArrayList();
			RibbonUtilities.CollectVisibleElements (acc, Children);
			return acc;
		}
	}
	#endregion Accessibility

	internal override void RaiseClick()
	{
		InvokeClicked();
		Activate ();
	}

	public override void OnClick(EventArgs e)
	{
		// Hot is cleared before activation and restored only if the pointer is still over the
		// element afterwards.
		IsHot = false;
		RaiseClick();
		if (RibbonUtilities.IsPointerOverElement (this))
			IsHot = true;
	}

	protected override bool UpdateStyle(DynamicStyle style, Element elem)
	{
		RibbonStyle rs = ((RibbonStyler)style.Owner).AppliedStyle;

		switch (style.Name)
		{
			case "ListItem":
				if (HitTestable && IsHot)
				{
					style.BackBrushProvider = rs.BrushSet.GetStyleBrush (StyleBrush.DropDownHotItem);
					style.Border = DpiHelper.ToDeviceThicknessHV (1,0);
				}
				// Returns true for the "ListItem" style even when it is not hot, marking it as
				// handled; any other style name returns false.
				return true;
			default:
				return false;
		}
	}

	internal override void PropagateStyleRequest(RibbonStyler ribbon)
	{
		Style = ribbon[XAppMenuStyles.ListItem];
		if (!HasChildren)
		{
			return;
		}
		foreach (object obj in Children)
		{
			if (obj is SeparatorItem)
			{
				HitTestable = false;
				break;
			}
		}
		
		foreach(object o in Children)
		{
			RibbonElement ctrl = o as RibbonElement;
			if (ctrl != null)
			{
				ctrl.PropagateStyleRequest (ribbon);
			}
		}
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet ribbon)
	{
		Style = ribbon[ListItemStyles.ListItem];
		if (!HasChildren)
		{
			return;
		}
		foreach (object obj in Children)
		{
			if (obj is SeparatorItem)
			{
				HitTestable = false;
				// Cloning first keeps the zero padding on this item's own copy rather than on the
				// style object returned by the theme set.
				Style = Style.Clone ();
				Style.Padding = DpiHelper.ToDeviceThickness(0);
				break;
			}
		}
		
		foreach(object o in Children)
		{
			RibbonElement ctrl = o as RibbonElement;
			if (ctrl != null)
			{
				ctrl.PropagateLayoutRequest (ribbon);
			}
		}
	}

	protected override void LayoutChildren (Graphics g)
	{
		// Base layout runs first so the label has its width before its text is fitted to it.
		base.LayoutChildren (g);

		if (HasChildren)
		{
			MenuLabelElement ril = Children[0] as MenuLabelElement;
			if (ril != null)
			{
				ril.LabelElement.FitTextToWidth (g);
			}
		}
	}

	protected override void OnStateChanged(ElementFlags fOldFlags)
	{
		base.OnStateChanged(fOldFlags);
		// UpdateHotState runs only when the hot bit actually differs from the previous flags.
		if (IsHot != ((fOldFlags & ElementFlags.Hot) == ElementFlags.Hot))
			UpdateHotState ();
	}

	private void Activate ()
	{
		RibbonListItem ci = this.Element2 as RibbonListItem;
		if (ci != null)
			ci.Detach ();
	}

}
