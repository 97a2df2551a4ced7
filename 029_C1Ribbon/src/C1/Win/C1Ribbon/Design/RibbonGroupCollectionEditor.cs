/*
 * Provides collection editors for ribbon groups, tabs and contextual tab groups, all built on the
 * same pattern. CreateInstance gives each new object its default or localized text.
 * DestroyInstance asks the ribbon's designer object to SmartClear the object before the base
 * destroys it. SetItems removes from the ribbon's Qat every object missing from the new list, then
 * commits through the base editor while a collection-specific suppress flag is set.
 */
using System;
using System.ComponentModel.Design;
using System.Windows.Forms;

using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon.Design
{
	#region RibbonGroupCollectionEditor

	internal class RibbonGroupCollectionEditor : RibbonBaseCollectionEditor
	{
		public RibbonGroupCollectionEditor(Type type) : base(type)
		{
		}

		protected override object CreateInstance(Type itemType)
		{
			// Default text is applied before the group appears in the dialog's list.
			RibbonGroup group = (RibbonGroup)base.CreateInstance(itemType);
			if (group != null)
			{
				group.SetDefaultText();
			}
			return group;
		}

		protected override void DestroyInstance(object instance)
		{
			RibbonGroup group = instance as RibbonGroup;
			if (group != null && group.Ribbon != null)
			{
				// The ribbon is cast to RibbonHost to reach its designer object; SmartClear runs
				// only when that object is present.
				ChangeNotifier designer = ((RibbonHost)group.Ribbon).designerOI;
				if (designer != null)
				{
					designer.SmartClear(group);
				}
			}
			base.DestroyInstance(instance);
		}

		protected override object SetItems(object editValue, object[] value)
		{
			RibbonGroupCollection col = editValue as RibbonGroupCollection;
			// Without a ribbon there is no Qat to clean, so the list is committed directly; a set
			// SuspendUpdates flag likewise marks a nested commit.
			if (col == null || col.SuspendUpdates || col.Tab.Ribbon == null)
			{
				return base.SetItems(editValue, value);
			}
			// it was previous value check and remove
			RibbonQat qat = col.Tab.Ribbon.Qat;
			// Each existing group is matched by reference against the new array; a group absent
			// from it has its Qat entries removed through the collection.
			foreach (RibbonGroup group in col.GetItems())
			{
				bool bInclude = false;
				for (int i = 0; i < value.Length; i++)
				{
					if (value[i] == group)
					{
						bInclude = true;
						break;
					}
				}
				if (!bInclude)
				{
					col.RemoveFromQat(group);
				}
			}
			// add new list
			col.SuspendUpdates = true;
			object res = base.SetItems(editValue, value);
			col.SuspendUpdates = false;
			return res;
		}
	}

	#endregion

	#region RibbonTabCollectionEditor

	internal class RibbonTabCollectionEditor : RibbonBaseCollectionEditor
	{
		public RibbonTabCollectionEditor(Type type): base(type)
		{
		}

		protected override object CreateInstance(Type itemType)
		{
			RibbonTab tab = (RibbonTab)base.CreateInstance(itemType);
			if (tab != null)
			{
				// New tabs receive their localized text before being listed.
				tab.ApplyLocalizedText();
			}
			return tab;
		}

		protected override void DestroyInstance(object instance)
		{
			RibbonTab tab = instance as RibbonTab;
			if (tab != null && tab.Ribbon != null)
			{
				ChangeNotifier designer = ((RibbonHost)tab.Ribbon).designerOI;
				if (designer != null)
				{
					designer.SmartClear(tab);
				}
			}
			base.DestroyInstance(instance);
		}

		protected override object SetItems(object editValue, object[] value)
		{
			RibbonTabCollection col = editValue as RibbonTabCollection;
			if (col == null || col.SuppressQatRemoval)
			{
				return base.SetItems(editValue, value);
			}
			// it was previous value check and remove
			RibbonQat qat = col.OwnerRibbon.Qat;
			// Tabs missing from the new list are removed from the owner ribbon's Qat through
			// RibbonUtilities.
			foreach (RibbonTab tab in col.GetTabList())
			{
				bool bInclude = false;
				for (int i = 0; i < value.Length; i++)
				{
					if (value[i] == tab)
					{
						bInclude = true;
						break;
					}
				}
				if (!bInclude)
				{
					RibbonUtilities.RemoveTabFromQat(qat, tab);
				}
			}
			// add new list
			col.SuppressQatRemoval = true;
			object res = base.SetItems(editValue, value);
			col.SuppressQatRemoval = false;
			return res;
		}
	}
	#endregion

	#region RibbonTabGroupCollectionEditor

	internal class RibbonTabGroupCollectionEditor : RibbonBaseCollectionEditor
	{
		public RibbonTabGroupCollectionEditor(Type type)
			: base(type)
		{
		}

		protected override object CreateInstance(Type itemType)
		{
			RibbonContextualTabGroup group = (RibbonContextualTabGroup)base.CreateInstance(itemType);
			if (group != null)
			{
				// A new contextual tab group starts from its reset text.
				group.ResetText();
			}
			return group;
		}

		protected override void DestroyInstance(object instance)
		{
			RibbonContextualTabGroup group = instance as RibbonContextualTabGroup;
			if (group != null && group.Ribbon != null)
			{
				ChangeNotifier designer = ((RibbonHost)group.Ribbon).designerOI;
				if (designer != null)
				{
					designer.SmartClear(group);
				}
			}
			base.DestroyInstance(instance);
		}

		protected override object SetItems(object editValue, object[] value)
		{
			RibbonTabGroupCollection col = editValue as RibbonTabGroupCollection;
			if (col == null || col.SuppressQatRemoval)
			{
				return base.SetItems(editValue, value);
			}
			// it was previous value check and remove
			RibbonQat qat = col.OwnerRibbon.Qat;
			// Groups missing from the new list are removed from the Qat with
			// RemoveContextualGroupFromQat before the list is replaced.
			foreach (RibbonContextualTabGroup group in col.GetGroupList())
			{
				bool bInclude = false;
				for (int i = 0; i < value.Length; i++)
				{
					if (value[i] == group)
					{
						bInclude = true;
						break;
					}
				}
				if (!bInclude)
				{
					RibbonUtilities.RemoveContextualGroupFromQat(qat, group);
				}
			}
			// add new list
			col.SuppressQatRemoval = true;
			object res = base.SetItems(editValue, value);
			col.SuppressQatRemoval = false;
			return res;
		}
	}

	#endregion
}
