/*
 * Keeps a ribbon's tab list and the element list that draws its tab headers in step. The owner is
 * either the ribbon, whose headers live in TabRowAccess.QatOverflow.Children, or a
 * RibbonContextualTabGroup, whose headers live in its ContextElement.Children. Each insert,
 * removal, replacement or clear attaches or detaches tabs through AddItemsTo and edits TabElements
 * at the same position, so the two lists must stay aligned. When the owner's IsVisible is false,
 * the hooks also remove outgoing tabs from the toolbar (unless SuppressQatRemoval is set), request
 * a refresh, and site new tabs in the ribbon's container.
 */
namespace C1.Win.C1Ribbon
{
    using C1.Framework;
    using C1.Win.C1Ribbon.Design;
    using C1.Win.C1Ribbon.Localization;
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Drawing.Design;

    [Editor("C1.Win.C1Ribbon.Design.RibbonTabCollectionEditor", typeof(UITypeEditor)), ListBindable(false)]
    public class RibbonTabCollection : CollectionBase
    {
        private IRibbonElement owner;
        private bool suppressQatRemoval;
        private bool ownerIsRibbon;

        internal RibbonTabCollection(IRibbonElement owner)
        {
            this.owner = owner;
            // Computed once, so the owner's kind is fixed for the life of the collection.
            this.ownerIsRibbon = owner as C1Ribbon != null;
        }

        internal C1Ribbon OwnerRibbon
        {
            get
            {
                // Casts the owner's Renderer, which throws if the renderer is not a ribbon.
                return (C1Ribbon) this.owner.Renderer;
            }
        }

        internal RibbonContextualTabGroup OwnerGroup
        {
            get
            {
                // The cast throws when the owner is the ribbon. OnInsertComplete reaches it only
                // after ownerIsRibbon has been found false.
                return (RibbonContextualTabGroup) this.owner;
            }
        }

        internal ElementList TabElements
        {
            get
            {
                if (this.ownerIsRibbon)
                {
                    return ((C1Ribbon) this.owner.Renderer).TabRowAccess.QatOverflow.Children;
                }
                // Any owner that is neither a ribbon nor a contextual group yields null.
                RibbonContextualTabGroup group = this.owner as RibbonContextualTabGroup;
                if (group != null)
                {
                    return group.Components.ContextElement.Children;
                }
                return null;
            }
        }

        /// <summary>
        /// When set, tabs leaving the list are not removed from the toolbar. Inserted headers also
        /// keep their Checked state and do not trigger fallback selection.
        /// </summary>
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

        internal void SetRibbon(RibbonHost ribbon)
        {
            ArrayList innerList = this.InnerList;
            for (int i = 0; i < innerList.Count; i++)
            {
                ((IRibbonElement) innerList[i]).Renderer = ribbon;
            }
        }

        internal void RefreshTabs()
        {
            ArrayList innerList = this.InnerList;
            for (int i = 0; i < innerList.Count; i++)
            {
                ((IRibbonElement) innerList[i]).Refresh();
            }
        }

        /// <summary>
        /// Returns the live inner list, not a copy. Edits made through it bypass every hook.
        /// </summary>
        internal ArrayList GetTabList()
        {
            return this.InnerList;
        }

        public RibbonTab this[int index]
        {
            get
            {
                return (RibbonTab) this.List[index];
            }
            set
            {
                this.List[index] = value;
            }
        }

        public RibbonTab this[string name]
        {
            get
            {
                // An unknown name gives index -1, which makes List throw
                // ArgumentOutOfRangeException.
                return (RibbonTab) this.List[this.IndexOf(name)];
            }
        }

        public bool Contains(string name)
        {
            return (this.IndexOf(name) > -1);
        }

        /// <summary>
        /// Linear scan using case-sensitive string equality. The first matching tab wins.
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

        public int Add(RibbonTab tab)
        {
            return this.List.Add(tab);
        }

        public RibbonTab Add(string text)
        {
            RibbonTab value = new RibbonTab(text);
            this.List.Add(value);
            return value;
        }

        public int IndexOf(RibbonTab tab)
        {
            return this.List.IndexOf(tab);
        }

        public void Insert(int index, RibbonTab tab)
        {
            this.List.Insert(index, tab);
        }

        public void Remove(RibbonTab tab)
        {
            this.List.Remove(tab);
        }

        public bool Contains(RibbonTab tab)
        {
            return this.List.Contains(tab);
        }

        /// <summary>
        /// The list is copied because Clear empties it. Groups are detached before the clear, and
        /// tabs are disposed only afterwards, so OnClearComplete still works on undisposed tabs.
        /// </summary>
        public void ClearAndDisposeTabs()
        {
            if (base.Count > 0)
            {
                ArrayList list = (ArrayList) base.InnerList.Clone();
                for (int i = 0; i < list.Count; i++)
                {
                    ((RibbonTab) list[i]).DetachAndClearGroups();
                }
                this.Clear();
                for (int j = 0; j < list.Count; j++)
                {
                    ((RibbonTab) list[j]).Dispose();
                }
            }
        }

        protected override void OnValidate(object value)
        {
            if (!(value is RibbonTab))
            {
                // Any value that is not a RibbonTab throws ArgumentException with parameter name
                // "tab".
                throw new ArgumentException(Strings.MiscStrings.TabNotDeriveFromRibbonTab, "tab");
            }
        }

        /// <summary>
        /// Attaches the tab and inserts its header at the same index. When the owner's IsVisible is
        /// false, it calls RootElementLazy.i(), requests a refresh and sites the tab. If no tab is
        /// selected and the new tab, and its group when there is one, are visible, a fallback tab
        /// is selected.
        /// </summary>
        protected override void OnInsertComplete(int index, object value)
        {
            RibbonTab tab = (RibbonTab) value;
            ((IRibbonElement) tab).AddItemsTo(this.owner, this);
            RibbonTabElement tabElement = tab.TabElementInternal;
            ((ArrayList) this.TabElements).Insert(index, tabElement);
            if (!this.SuppressQatRemoval)
            {
                ((CheckButtonElement) tabElement).Checked = false;
            }
            if (!this.owner.IsVisible)
            {
                C1Ribbon ribbon = this.OwnerRibbon;
                ribbon.RootElementLazy.i();
                ribbon.RequestRefresh(true, true);
                this.SiteTab(tab);
                if ((!this.SuppressQatRemoval && tab.Visible) && (this.ownerIsRibbon || this.OwnerGroup.Visible))
                {
                    if (ribbon.SelectedTab == null)
                    {
                        ribbon.SelectFallbackTab(null);
                    }
                }
            }
        }

        protected override void OnRemoveComplete(int index, object value)
        {
            RibbonTab tab = (RibbonTab) value;
            // The tab is taken off the toolbar before it is detached from the owner.
            if (!this.suppressQatRemoval && !this.owner.IsVisible)
            {
                RibbonUtilities.RemoveTabFromQat(this.OwnerRibbon.Qat, tab);
            }
            ((IRibbonElement) tab).AddItemsTo(null, null);
            ((ArrayList) this.TabElements).Remove(tab.TabElementInternal);
            if (!this.owner.IsVisible)
            {
                this.OwnerRibbon.RootElementLazy.i();
                this.OwnerRibbon.RequestRefresh(false, true);
            }
        }

        /// <summary>
        /// The old tab is detached and the new header replaces it by index. Unlike insert, this
        /// neither resets Checked nor selects a fallback tab.
        /// </summary>
        protected override void OnSetComplete(int index, object oldValue, object newValue)
        {
            RibbonTab tab = (RibbonTab) oldValue;
            if (!this.suppressQatRemoval && !this.owner.IsVisible)
            {
                RibbonUtilities.RemoveTabFromQat(this.OwnerRibbon.Qat, tab);
            }
            ((IRibbonElement) tab).AddItemsTo(null, null);
            tab = (RibbonTab) newValue;
            ((IRibbonElement) tab).AddItemsTo(this.owner, this);
            RibbonTabElement tabElement = tab.TabElementInternal;
            this.TabElements[index] = tabElement;
            if (!this.owner.IsVisible)
            {
                C1Ribbon ribbon = this.OwnerRibbon;
                ribbon.RootElementLazy.i();
                ribbon.RequestRefresh(true, true);
                this.SiteTab(tab);
            }
        }

        protected override void OnClearComplete()
        {
            // The tab list is already empty at this point, so the headers are walked instead, and
            // each header's Element2 supplies its tab.
            foreach (RibbonTabElement tabElement in ((ArrayList) this.TabElements))
            {
                if (!this.suppressQatRemoval && !this.owner.IsVisible)
                {
                    RibbonUtilities.RemoveTabFromQat(this.OwnerRibbon.Qat, (RibbonTab) tabElement.Element2);
                }
                tabElement.Element2.AddItemsTo(null, null);
            }
            ((ArrayList) this.TabElements).Clear();
            if (!this.owner.IsVisible)
            {
                this.OwnerRibbon.RootElementLazy.i();
                this.OwnerRibbon.RequestRefresh(false, true);
            }
        }

        /// <summary>
        /// Only unsited tabs are sited, and only when a container exists. The name is made unique
        /// within the container, starting from the tab's ID.
        /// </summary>
        private void SiteTab(RibbonTab tab)
        {
            if ((tab.Site == null) && !this.owner.IsVisible)
            {
                IContainer container = this.OwnerRibbon.Container;
                if (container != null)
                {
                    container.Add(tab, DpiHelper.MakeUniqueName(container, tab.ID));
                }
            }
        }
    }
}
