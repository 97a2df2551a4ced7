/*
 * Holds the components that a quick access toolbar lists and mirrors each change into the
 * toolbar's item collection at the same index: Items for kind a, MenuItems for kind c. Every
 * stored value must pass the toolbar's CanAccept check. Mirroring runs with the item collection's
 * SuppressItemEvents set, so that collection does not write back here. RibbonQatItemCollection in
 * turn sets SuppressSync on this collection while it edits it. ClearLinks and Sort act on the
 * inner list directly, so neither validation nor mirroring runs for them.
 */
namespace C1.Win.C1Ribbon
{
    using System;
    using System.Collections;
    using System.ComponentModel;

    public class RibbonQatLinkCollection : CollectionBase
    {
        private RibbonQat qat;
        private ItemCollectionKind kind;
        /// <summary>
        /// When true, insert, remove, set and clear change only this list and leave the item
        /// collection as it is.
        /// </summary>
        private bool suppressSync;

        internal RibbonQatLinkCollection(RibbonQat qat, ItemCollectionKind kind)
        {
            this.qat = qat;
            this.kind = kind;
        }

        public Component this[int index]
        {
            get
            {
                return (Component) this.InnerList[index];
            }
            // Goes through List so that OnValidate and OnSetComplete run.
            set
            {
                this.List[index] = value;
            }
        }

        internal bool SuppressSync
        {
            get
            {
                return this.suppressSync;
            }
            set
            {
                this.suppressSync = value;
            }
        }

        /// <summary>
        /// Bypasses OnClear, so the item collection is not cleared.
        /// </summary>
        internal void ClearLinks()
        {
            this.InnerList.Clear();
        }

        public int Add(Component item)
        {
            return this.List.Add(item);
        }

        public void Insert(int index, Component item)
        {
            this.List.Insert(index, item);
        }

        /// <summary>
        /// Reorders only this list. The item collection keeps its own order.
        /// </summary>
        public void Sort(IComparer comparer)
        {
            this.InnerList.Sort(comparer);
        }

        protected override void OnValidate(object value)
        {
            // A null value and a value that is not an IRibbonElement both throw
            // ArgumentNullException. Values the toolbar rejects throw ArgumentException carrying
            // the type name.
            IRibbonElement element = value as IRibbonElement;
            if (element == null)
            {
                throw new ArgumentNullException("value");
            }
            if (!this.qat.CanAccept(element, this.kind))
            {
                throw new ArgumentException(string.Format(Localization.Strings.MiscStrings.CollectionCantContainType, value.GetType().ToString()), "value");
            }
        }

        protected override void OnInsertComplete(int index, object value)
        {
            if (!this.suppressSync)
            {
                RibbonQatItemCollection items = this.GetItems();
                bool suppress = items.SuppressItemEvents;
                items.SuppressItemEvents = true;
                // Groups are wrapped in a RibbonQatGroupButton before they reach the item
                // collection, which stores only ribbon items.
                if (value is RibbonGroup)
                {
                    value = new RibbonQatGroupButton((RibbonGroup) value);
                }
                ((IList) items).Insert(index, value);
                items.SuppressItemEvents = suppress;
            }
        }

        protected override void OnRemoveComplete(int index, object value)
        {
            if (!this.suppressSync)
            {
                RibbonQatItemCollection items = this.GetItems();
                bool suppress = items.SuppressItemEvents;
                items.SuppressItemEvents = true;
                ((IList) items).RemoveAt(index);
                items.SuppressItemEvents = suppress;
            }
        }

        protected override void OnSetComplete(int index, object oldValue, object newValue)
        {
            if (!this.suppressSync)
            {
                RibbonQatItemCollection items = this.GetItems();
                bool suppress = items.SuppressItemEvents;
                items.SuppressItemEvents = true;
                if (newValue is RibbonGroup)
                {
                    newValue = new RibbonQatGroupButton((RibbonGroup) newValue);
                }
                ((IList) items)[index] = newValue;
                items.SuppressItemEvents = suppress;
            }
        }

        protected override void OnClear()
        {
            if (!this.suppressSync)
            {
                RibbonQatItemCollection items = this.GetItems();
                bool suppress = items.SuppressItemEvents;
                // SkipHolderSync is also set, so clearing the items leaves QatItemsHolder
                // unchanged. Both flags are restored to their earlier values.
                bool skip = items.SkipHolderSync;
                items.SuppressItemEvents = true;
                items.SkipHolderSync = true;
                ((IList) items).Clear();
                items.SuppressItemEvents = suppress;
                items.SkipHolderSync = skip;
            }
        }

        /// <summary>
        /// Any kind other than a or c yields null.
        /// </summary>
        private RibbonQatItemCollection GetItems()
        {
            if (this.kind == ItemCollectionKind.a)
            {
                return this.qat.Items;
            }
            if (this.kind == ItemCollectionKind.c)
            {
                return this.qat.MenuItems;
            }
            return null;
        }
    }
}
