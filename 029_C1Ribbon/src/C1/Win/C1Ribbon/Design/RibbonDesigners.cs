/*
 * Supplies design-time behavior for ribbon groups, items, tabs and contextual tab groups. Each
 * designer's AssociatedComponents gathers the sited children of its component, so the designer
 * host treats them as belonging to that parent. When no child is sited, it falls back to the base
 * result. The group and item designers also add design-only ShowInQat and ShowInQatMenu flags to
 * the property grid. The grid reads and writes these flags through the designer's own properties,
 * which add the component to, or take it out of, the ribbon's Qat.Items or Qat.MenuItems
 * collection.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;

using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon.Design
{
	#region RibbonGroupDesigner

	/// <summary>
	/// Every member except PreFilterProperties reads _group without a null check, so Initialize
	/// must have run with a RibbonGroup first.
	/// </summary>
	internal class RibbonGroupDesigner : ComponentDesigner
	{
		RibbonGroup _group;

		public override void Initialize(IComponent c)
		{
			// The "as" cast leaves _group null for any other component type, and
			// PreFilterProperties then adds no QAT properties.
			_group = c as RibbonGroup;
			base.Initialize(c);
		}

		public override ICollection AssociatedComponents
		{
			get
			{
				// The list is created only when the first sited item is found, so an empty group,
				// or one whose items are all unsited, returns base.AssociatedComponents instead of
				// an empty list.
				ArrayList arrComp = null;
				foreach (RibbonItem item in _group.Items)
				{
					// Only items with a Site are components known to the designer host, so unsited
					// items are left out.
					if (item.Site != null)
					{
						if (arrComp == null)
						{
							arrComp = new ArrayList();
						}
						arrComp.Add(item);
					}
				}
				if (arrComp == null)
				{
					return base.AssociatedComponents;
				}
				return arrComp;
			}
		}

		protected override void PreFilterProperties(IDictionary props)
		{
			base.PreFilterProperties(props);

			if (_group != null)
			{
				// Passing typeof(RibbonGroupDesigner) binds the property to this designer's
				// ShowInQat, not to a RibbonGroup member. Hidden serialization keeps it out of
				// generated code, because its state lives in the Qat collections.
				props["ShowInQat"] = TypeDescriptor.CreateProperty(typeof(RibbonGroupDesigner), "ShowInQat", typeof(bool),
					CategoryAttribute.Design, new C1DescriptionAttribute("RibbonGroup.ShowInQat", "Gets or sets whether the group should appear in the Quick Access Toolbar."), DesignOnlyAttribute.Yes,
					new DefaultValueAttribute(false), new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden));
				props["ShowInQatMenu"] = TypeDescriptor.CreateProperty(typeof(RibbonGroupDesigner), "ShowInQatMenu", typeof(bool),
					CategoryAttribute.Design, new C1DescriptionAttribute("RibbonGroup.ShowInQatMenu", "Gets or sets whether the group should appear in the \"Customize QAT\" menu."), DesignOnlyAttribute.Yes,
					new DefaultValueAttribute(false), new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden));
			}
		}

		public bool ShowInQat
		{
			get
			{
				// A group that is not on a ribbon reports false.
				C1Ribbon ribbon = _group.Ribbon;
				return ribbon != null && ribbon.Qat.Items.Contains(_group);
			}
			set
			{
				C1Ribbon ribbon = _group.Ribbon;
				if (ribbon != null)
				{
					RibbonQatItemCollection qatItems = ribbon.Qat.Items;
					int index = qatItems.IndexOf(_group);
					if (value)
					{
						// Adding only when IndexOf is negative keeps a second true from adding a
						// duplicate entry.
						if (index < 0)
						{
							qatItems.Add(_group);
						}
					}
					else if (index >= 0)
					{
						// The entry is deselected on the design surface before it is detached,
						// removed and disposed, so the surface does not keep selecting a disposed
						// entry.
						RibbonItem item = qatItems[index];
						ChangeNotifier designer = ((RibbonHost)ribbon).designerOI;
						// When the form is not on a design surface, designerOI may be null;
						// removal then goes ahead without deselecting.
						if (designer != null)
						{
							designer.DeselectQatItem(item);
						}
						item.Detach();
						qatItems.RemoveAt(index);
						item.Dispose();
					}
				}
			}
		}

		public bool ShowInQatMenu
		{
			get
			{
				C1Ribbon ribbon = _group.Ribbon;
				return ribbon != null && ribbon.Qat.MenuItems.Contains(_group);
			}
			set
			{
				// This works like ShowInQat but against Qat.MenuItems, and removal has no deselect
				// step.
				C1Ribbon ribbon = _group.Ribbon;
				if (ribbon != null)
				{
					RibbonQatItemCollection qatItems = ribbon.Qat.MenuItems;
					int index = qatItems.IndexOf(_group);
					if (value)
					{
						if (index < 0)
						{
							qatItems.Add(_group);
						}
					}
					else if (index >= 0)
					{
						RibbonItem item = qatItems[index];
						item.Detach();
						qatItems.RemoveAt(index);
						item.Dispose();
					}
				}
			}
		}
	}
	
	#endregion

	#region RibbonItemDesigner

	/// <summary>
	/// The hard cast in Initialize throws for any component that is not a RibbonItem.
	/// </summary>
	internal class RibbonItemDesigner : ComponentDesigner
	{
		RibbonItem _item;

		public override void Initialize(IComponent c)
		{
			_item = (RibbonItem)c;
			base.Initialize(c);
		}

		public override ICollection AssociatedComponents
		{
			get
			{
				ArrayList arrComp = null;
				RibbonItem item = _item;

				#region Association with owned collections.
				// Font combo boxes and color pickers skip their Items collection, but their
				// LeftPaneItems and Gallery collections are still searched.
				if (!(item is RibbonFontComboBox || item is RibbonColorPicker))
				{
					RibbonItemCollectionBase col = item.GetItemCollection(ItemCollectionKind.Items);
					if (col != null)
					{
						foreach (RibbonItem ri in col)
						{
							if (ri.Site != null)
							{
								if (arrComp == null)
								{
									arrComp = new ArrayList();
								}
								arrComp.Add(ri);
							}
						}
					}
				}
				
				// The associated list keeps collection order: Items first, then LeftPaneItems,
				// then Gallery.
				RibbonItemCollectionBase col2 = item.GetItemCollection(ItemCollectionKind.LeftPaneItems);
				if (col2 != null)
				{
					foreach (RibbonItem ri in col2)
					{
						if (ri.Site != null)
						{
							if (arrComp == null)
							{
								arrComp = new ArrayList();
							}
							arrComp.Add(ri);
						}
					}
				}
				RibbonItemCollectionBase col3 = item.GetItemCollection(ItemCollectionKind.Gallery);
				if (col3 != null)
				{
					foreach (RibbonItem ri in col3)
					{
						if (ri.Site != null)
						{
							if (arrComp == null)
							{
								arrComp = new ArrayList();
							}
							arrComp.Add(ri);
						}
					}
				}
				#endregion

				if (arrComp == null)
				{
					return base.AssociatedComponents;
				}
				return arrComp;
			}
		}

		protected override void PostFilterProperties(IDictionary props)
		{
			base.PostFilterProperties(props);

			// The properties are replaced only when the item already exposes ShowInQat. This runs
			// after base.PostFilterProperties, so the designer's versions overwrite the
			// component's.
			if (props["ShowInQat"] != null)
			{
				// CanBeAddedToQat is neither design-only nor hidden, and it forwards straight to
				// the item's own property.
				props["CanBeAddedToQat"] = TypeDescriptor.CreateProperty(typeof(RibbonItemDesigner), "CanBeAddedToQat", typeof(bool),
					CategoryAttribute.Behavior, new C1DescriptionAttribute("RibbonItem.CanBeAddedToQat", "Indicates whether the user can add this RibbonItem to the Quick Access Toolbar at runtime."), DesignOnlyAttribute.No,
					new System.ComponentModel.DefaultValueAttribute(true));
				props["ShowInQat"] = TypeDescriptor.CreateProperty(typeof(RibbonItemDesigner), "ShowInQat", typeof(bool),
					CategoryAttribute.Design, new C1DescriptionAttribute("RibbonItem.ShowInQat", "Gets or sets whether the item should appear in the Quick Access Toolbar."), DesignOnlyAttribute.Yes,
					new DefaultValueAttribute(false), new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden));
				// Separators get ShowInQat but never ShowInQatMenu.
				if (!(_item is RibbonSeparator))
				{
					props["ShowInQatMenu"] = TypeDescriptor.CreateProperty(typeof(RibbonItemDesigner), "ShowInQatMenu", typeof(bool),
						CategoryAttribute.Design, new C1DescriptionAttribute("RibbonItem.ShowInQatMenu", "Gets or sets whether the item should appear in the \"Customize QAT\" menu."), DesignOnlyAttribute.Yes,
						new DefaultValueAttribute(false), new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden));
				}
			}
		}

		public bool CanBeAddedToQat
		{
			get
			{
				return _item.CanBeAddedToQat;
			}
			set
			{
				_item.CanBeAddedToQat = value;
			}
		}

		public bool ShowInQat
		{
			get
			{
				// Only items whose owner is the C1Ribbon itself take part. For any other owner the
				// getter returns false and the setter does nothing.
				C1Ribbon ribbon = _item.owner as C1Ribbon;
				return ribbon != null && ribbon.Qat.Items.Contains(_item);
			}
			set
			{
				C1Ribbon ribbon = _item.owner as C1Ribbon;
				if (ribbon == null)
					return;
				RibbonQatItemCollection qatItems = ribbon.Qat.Items;
				int index = qatItems.IndexOf(_item);
				if (value)
				{
					if (index < 0)
					{
						qatItems.Add(_item);
					}
				}
				else if (index >= 0)
				{
					// The removal order matches RibbonGroupDesigner.ShowInQat: deselect, detach,
					// remove at the index, then dispose.
					RibbonItem item = qatItems[index];
					ChangeNotifier designer = ((RibbonHost)ribbon).designerOI;
					if (designer != null)
					{
						designer.DeselectQatItem(item);
					}
					item.Detach();
					qatItems.RemoveAt(index);
					item.Dispose();
				}
			}
		}

		public bool ShowInQatMenu
		{
			get
			{
				C1Ribbon ribbon = _item.owner as C1Ribbon;
				return ribbon != null && ribbon.Qat.MenuItems.Contains(_item);
			}
			set
			{
				// As with ShowInQat, the item must be owned directly by a C1Ribbon. Removal here
				// skips the designer deselect.
				C1Ribbon ribbon = _item.owner as C1Ribbon;
				if (ribbon != null)
				{
					RibbonQatItemCollection qatItems = ribbon.Qat.MenuItems;
					int index = qatItems.IndexOf(_item);
					if (value)
					{
						if (index < 0)
						{
							qatItems.Add(_item);
						}
					}
					else if (index >= 0)
					{
						RibbonItem item = qatItems[index];
						item.Detach();
						qatItems.RemoveAt(index);
						item.Dispose();
					}
				}
			}
		}
	}
	
	#endregion

	#region RibbonTabDesigner

	/// <summary>
	/// Associates each sited RibbonGroup in the tab's Groups, in order, and returns the base result
	/// when none is sited or the component is not a RibbonTab.
	/// </summary>
	internal class RibbonTabDesigner : ComponentDesigner
	{
		public override ICollection AssociatedComponents
		{
			get
			{
				ArrayList arrComp = null;
				RibbonTab tab = this.Component as RibbonTab;
				if (tab != null)
				{
					foreach (RibbonGroup group in tab.Groups)
					{
						if (group.Site != null)
						{
							if (arrComp == null)
							{
								arrComp = new ArrayList();
							}
							arrComp.Add(group);
						}
					}
				}
				if (arrComp == null)
				{
					return base.AssociatedComponents;
				}
				return arrComp;
			}
		}
	}
	#endregion

	#region RibbonTabGroupDesigner

	/// <summary>
	/// Associates each sited RibbonTab in a contextual tab group's Tabs, in order, with the same
	/// fallback to the base result.
	/// </summary>
	internal class RibbonTabGroupDesigner : ComponentDesigner
	{
		public override ICollection AssociatedComponents
		{
			get
			{
				ArrayList arrComp = null;
				RibbonContextualTabGroup tg = this.Component as RibbonContextualTabGroup;
				if (tg != null)
				{
					foreach (RibbonTab tab in tg.Tabs)
					{
						if (tab.Site != null)
						{
							if (arrComp == null)
							{
								arrComp = new ArrayList();
							}
							arrComp.Add(tab);
						}
					}
				}
				if (arrComp == null)
				{
					return base.AssociatedComponents;
				}
				return arrComp;
			}
		}
	}
	#endregion
}
