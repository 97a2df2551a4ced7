/*
 * Keeps the ribbon's contextual tab groups in step with two element lists. Each group's element
 * sits at the group's own index in GroupElements, the tab header area's children. Its
 * ContextElement sits at index + 1 in TabElements, the tab row's children, whose first entry
 * belongs to no group and is kept by clear. Insert, remove, replace and clear attach or detach
 * groups with AddItemsTo and uncheck every tab header in the affected groups. Unless
 * SuppressQatRemoval is set, outgoing groups are also removed from the quick access toolbar.
 * Outside initialization, each change requests a refresh, and new groups are sited in the ribbon's
 * container.
 */
namespace C1.Win.C1Ribbon
{
    using C1.Framework;
    using C1.Win.C1Ribbon.Design;
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Drawing.Design;

    [Editor("C1.Win.C1Ribbon.Design.RibbonTabGroupCollectionEditor", typeof(UITypeEditor)), ListBindable(false)]
    public class RibbonTabGroupCollection : CollectionBase
    {
        private C1Ribbon ribbon;
        /// <summary>
        /// When set, groups leaving the list are not removed from the toolbar.
        /// </summary>
        private bool suppressQatRemoval;

        internal RibbonTabGroupCollection(C1Ribbon ribbon)
        {
            this.ribbon = ribbon;
        }

        internal C1Ribbon OwnerRibbon
        {
            get
            {
                return this.ribbon;
            }
        }

        internal ElementList GroupElements
        {
            get
            {
                return this.ribbon.TabHeaderAreaAccess.Children;
            }
        }

        internal ElementList TabElements
        {
            get
            {
                return this.ribbon.TabRowAccess.Children;
            }
        }

        internal bool SuppressQatRemoval
        {
            get
            {
                return this.suppressQatRemoval;
            }
            set
            {
                this.suppressQatRemoval = value;
            }
        }

        /// <summary>
        /// Returns the live inner list, not a copy. Edits made through it bypass every hook.
        /// </summary>
        internal ArrayList GetGroupList()
        {
            return this.InnerList;
        }

        public RibbonContextualTabGroup this[int index]
        {
            get
            {
                return (RibbonContextualTabGroup) this.List[index];
            }
            set
            {
                this.List[index] = value;
            }
        }

        public RibbonContextualTabGroup this[string name]
        {
            get
            {
                // An unknown name gives index -1, which makes List throw
                // ArgumentOutOfRangeException.
                return (RibbonContextualTabGroup) this.List[this.IndexOf(name)];
            }
        }

        public bool Contains(string name)
        {
            return (this.IndexOf(name) > -1);
        }

        /// <summary>
        /// Linear scan using case-sensitive string equality. The first matching group wins.
        /// </summary>
        public int IndexOf(string name)
        {
            for (int i = 0; i < this.Count; i++)
            {
                if (this[i].Name == name)
                {
                    return i;
                }
            }
            return -1;
        }

        public int Add(RibbonContextualTabGroup tabGroup)
        {
            return this.List.Add(tabGroup);
        }

        public RibbonContextualTabGroup Add(string text)
        {
            RibbonContextualTabGroup value = new RibbonContextualTabGroup(text);
            this.List.Add(value);
            return value;
        }

        public int IndexOf(RibbonContextualTabGroup tabGroup)
        {
            return this.List.IndexOf(tabGroup);
        }

        public void Insert(int index, RibbonContextualTabGroup tabGroup)
        {
            this.List.Insert(index, tabGroup);
        }

        public void Remove(RibbonContextualTabGroup tabGroup)
        {
            this.List.Remove(tabGroup);
        }

        public bool Contains(RibbonContextualTabGroup tabGroup)
        {
            return this.List.Contains(tabGroup);
        }

        /// <summary>
        /// The list is copied because Clear empties it. Groups are detached from the ribbon before
        /// the clear and disposed only after OnClearComplete has run.
        /// </summary>
        public void ClearAndDisposeTabGroups()
        {
            if (base.Count > 0)
            {
                ArrayList list = (ArrayList) base.InnerList.Clone();
                for (int i = 0; i < list.Count; i++)
                {
                    ((RibbonContextualTabGroup) list[i]).DetachFromRibbon();
                }
                this.Clear();
                for (int j = 0; j < list.Count; j++)
                {
                    ((RibbonContextualTabGroup) list[j]).Dispose();
                }
            }
        }

        protected override void OnValidate(object value)
        {
            // Any value that is not a RibbonContextualTabGroup throws ArgumentException with
            // parameter name "tabGroup".
            if (!(value is RibbonContextualTabGroup))
            {
                throw new ArgumentException("Contextual tab group does not derive from 'RibbonContextualTabGroup'.", "tabGroup");
            }
        }

        protected override void OnInsertComplete(int index, object value)
        {
            RibbonContextualTabGroup tabGroup = (RibbonContextualTabGroup) value;
            // The group's tab headers are unchecked before the group is attached.
            foreach (object tab in tabGroup.Tabs)
            {
                ((CheckButtonElement) ((RibbonTab) tab).TabElementInternal).Checked = false;
            }
            ((IRibbonElement) tabGroup).AddItemsTo(this.ribbon, this);
            ContextualTabGroupElement element = tabGroup.Components;
            ((ArrayList) this.GroupElements).Insert(index, element);
            ((ArrayList) this.TabElements).Insert(index + 1, element.ContextElement);
            if (!this.ribbon.IsInitializingNow)
            {
                this.ribbon.RootElementLazy.i();
                this.ribbon.RequestRefresh(true, true);
                this.SiteTabGroup(tabGroup);
            }
        }

        protected override void OnRemoveComplete(int index, object value)
        {
            RibbonContextualTabGroup tabGroup = (RibbonContextualTabGroup) value;
            if (!this.suppressQatRemoval)
            {
                // The group is taken off the toolbar before it is detached.
                RibbonUtilities.RemoveContextualGroupFromQat(this.ribbon.Qat, tabGroup);
            }
            ((IRibbonElement) tabGroup).AddItemsTo(null, null);
            ((ArrayList) this.GroupElements).RemoveAt(index);
            ((ArrayList) this.TabElements).RemoveAt(index + 1);
            // The removed group's tab headers are unchecked after it has left both element lists.
            IEnumerator enumerator = tabGroup.Tabs.GetEnumerator();
            while (enumerator.MoveNext())
            {
                ((CheckButtonElement) ((RibbonTab) enumerator.Current).TabElementInternal).Checked = false;
            }
            if (!this.ribbon.IsInitializingNow)
            {
                this.ribbon.RootElementLazy.i();
                this.ribbon.RequestRefresh(false, true);
            }
        }

        /// <summary>
        /// Unchecks the tabs of both the outgoing and the incoming group, then swaps both elements
        /// in place. The tab row entry is at index + 1.
        /// </summary>
        protected override void OnSetComplete(int index, object oldValue, object newValue)
        {
            RibbonContextualTabGroup tabGroup = (RibbonContextualTabGroup) oldValue;
            if (!this.suppressQatRemoval)
            {
                RibbonUtilities.RemoveContextualGroupFromQat(this.ribbon.Qat, tabGroup);
            }
            ((IRibbonElement) tabGroup).AddItemsTo(null, null);
            IEnumerator enumerator = tabGroup.Tabs.GetEnumerator();
            while (enumerator.MoveNext())
            {
                ((CheckButtonElement) ((RibbonTab) enumerator.Current).TabElementInternal).Checked = false;
            }
            tabGroup = (RibbonContextualTabGroup) newValue;
            enumerator = tabGroup.Tabs.GetEnumerator();
            while (enumerator.MoveNext())
            {
                ((CheckButtonElement) ((RibbonTab) enumerator.Current).TabElementInternal).Checked = false;
            }
            ((IRibbonElement) tabGroup).AddItemsTo(this.ribbon, this);
            ContextualTabGroupElement element = tabGroup.Components;
            this.GroupElements[index] = element;
            this.TabElements[index + 1] = element.ContextElement;
            if (!this.ribbon.IsInitializingNow)
            {
                this.ribbon.RootElementLazy.i();
                this.ribbon.RequestRefresh(true, true);
                this.SiteTabGroup(tabGroup);
            }
        }

        protected override void OnClearComplete()
        {
            // The group list is already empty here, so the header area elements are walked
            // instead, and each one's Element2 supplies its group.
            foreach (ContextualTabGroupElement element in (ArrayList) this.GroupElements)
            {
                RibbonContextualTabGroup tabGroup = (RibbonContextualTabGroup) element.Element2;
                if (!this.suppressQatRemoval)
                {
                    RibbonUtilities.RemoveContextualGroupFromQat(this.ribbon.Qat, tabGroup);
                }
                element.Element2.AddItemsTo(null, null);
                foreach (object tab in tabGroup.Tabs)
                {
                    ((CheckButtonElement) ((RibbonTab) tab).TabElementInternal).Checked = false;
                }
            }
            ((ArrayList) this.GroupElements).Clear();
            // Only the leading entry survives. For example, [first, G0, G1] becomes [first]. This
            // throws if the tab row is already empty.
            Element item = this.TabElements[0];
            ((ArrayList) this.TabElements).Clear();
            ((ArrayList) this.TabElements).Add(item);
            if (!this.ribbon.IsInitializingNow)
            {
                this.ribbon.RootElementLazy.i();
                this.ribbon.RequestRefresh(false, true);
            }
        }

        /// <summary>
        /// Only unsited groups are sited, and only outside initialization when a container exists.
        /// The name is made unique within the container, starting from the group's ID.
        /// </summary>
        private void SiteTabGroup(RibbonContextualTabGroup tabGroup)
        {
            if ((tabGroup.Site == null) && !this.ribbon.IsInitializingNow)
            {
                IContainer container = this.ribbon.Container;
                if (container != null)
                {
                    container.Add(tabGroup, DpiHelper.MakeUniqueName(container, tabGroup.ID));
                }
            }
        }
    }
}
