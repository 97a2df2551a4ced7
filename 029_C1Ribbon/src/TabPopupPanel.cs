using C1.Framework;
using C1.Win.C1Ribbon;

/// <summary>
/// Defines the panel of the popup that shows the groups of a tab.
/// </summary>
internal class TabPopupPanel : RibbonPanelBase
{
	#region Constructors and Disposal (1)

	/// <summary>
	/// The owner must be a tab panel whose Element2 is a RibbonTab; ApplyRenderStyle casts it
	/// without a check.
	/// </summary>
	internal TabPopupPanel(RibbonTabPanel owner) : base(owner)
	{
	}
	#endregion

	#region Methods (3)

	// Internal Methods (3)

	internal override ElementList GetElementList(ItemCollectionKind kind)
	{			
		if (kind == ItemCollectionKind.Primary)
			return Children; 
		else
			return null;
	}

	internal override void ApplyStyle(RibbonStyler manager)
	{
		Style = manager[XRibbonStyles.TabPopup];
		ElementList children = Children;
		if (children != null)
		{
			for (int i = 0; i < children.Count; i++)
			{
				// Collapsed groups are shown as group buttons and styled through their own path;
				// full groups get ApplyStyle directly.
				GroupButtonElement item = children[i] as GroupButtonElement;
				if (item != null) item.PropagateStyleRequest(manager);
				else
				{
					RibbonGroupElement group = children[i] as RibbonGroupElement;
					if (group != null)
						group.ApplyStyle(manager);
				}
			}
		}
	}
	internal override void ApplyRenderStyle(RibbonThemeSet manager)
	{
		// clone to make it easier to adjust, modify and use in normal state
		Style tabsStyle = manager[DropDownStyles.TabPopup].Clone();
		IRibbonElement element = OwnerControl.Element2;
		RibbonTabColor tabColor = ((RibbonTab)element).Color;
		// A Default tab color falls back to its contextual group's color; if neither has a color,
		// the theme image stays.
		if (tabColor == RibbonTabColor.Default)
		{
			// a tab in a contextual group takes the color of the group
			RibbonContextualTabGroup group = element.Parent2 as RibbonContextualTabGroup;
			if (group != null) tabColor = group.Components.TabColor;
		}
		if (tabColor != RibbonTabColor.Default)
		{
			// Theme images are taken from a per-visual-style cache instead of being built per
			// popup.
			ThemeImages images = ThemeImages.Cache(manager.VisualStyle);
			tabsStyle.BackImage = images.GetPopupTop(tabColor);
		}
		XView v = this.HostControl as XView;
		if (v != null)
			tabsStyle.Font = v.Font;
		Style = tabsStyle;

		// Called last so the base class sees the final style.
		base.ApplyRenderStyle(manager);
	}
	#endregion Methods
}
