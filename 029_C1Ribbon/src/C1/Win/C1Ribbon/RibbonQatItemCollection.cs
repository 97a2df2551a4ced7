/*
 * Keeps a quick access toolbar's displayed items in step with the link collection that lists the
 * components they stand for. SetRibbonOnItems must run before any item is inserted or removed,
 * because it picks the link collection and its property descriptor: ItemLinks for kind a,
 * HotItemLinks for any other kind. Each insert or removal is mirrored into that link collection,
 * wrapped in the ChangeNotifier's Changing/Changed calls when one exists, and then reported
 * through RaiseItemsChanged. When an item is added while the toolbar's IsVisible is false and the
 * item has no parent, the item itself goes into the ribbon's QatItemsHolder and a clone is shown
 * instead. Removing the last clone removes that holder copy and disposes it. SuppressItemEvents
 * and SkipHolderSync let RibbonQatLinkCollection and ReleaseAllItems make changes without this
 * mirroring running a second time.
 */
namespace C1.Win.C1Ribbon
{
    using System;
    using System.Collections;
    using System.ComponentModel;

    [ListBindable(false)]
    public class RibbonQatItemCollection : RibbonItemCollection
    {
        private RibbonQat qat;
        /// <summary>
        /// Descriptor of the host's QatItemsHolder property, passed to the notifier whenever the
        /// holder is changed. It is only set by SetRibbonOnItems.
        /// </summary>
        private PropertyDescriptor holderProperty;
        private PropertyDescriptor linksProperty;
        /// <summary>
        /// The link collection mirrored by this one, kept index for index with it. It stays null
        /// until SetRibbonOnItems runs.
        /// </summary>
        private RibbonQatLinkCollection links;
        /// <summary>
        /// Snapshot of the items taken in OnClear so that OnClearComplete can dispose them after
        /// the base class has emptied the list.
        /// </summary>
        private ArrayList clearedItems;
        /// <summary>
        /// When true, OnItemInserting does nothing and OnItemRemoving skips the link and event
        /// part. The link collection sets this while it pushes its own change in here.
        /// </summary>
        private bool suppressItemEvents;
        /// <summary>
        /// When true, ResolveItem and OnItemRemoving leave QatItemsHolder untouched.
        /// </summary>
        private bool skipHolderSync;
        /// <summary>
        /// Records whether BeginChange actually called BeginUpdate, so that EndChange only ends an
        /// update it began.
        /// </summary>
        private bool updateStarted;

        /// <summary>
        /// The owner is cast to RibbonQat, so an owner of any other type throws
        /// InvalidCastException here.
        /// </summary>
        internal RibbonQatItemCollection(IRibbonElement owner, ItemCollectionKind kind) : base(owner, kind)
        {
            this.qat = (RibbonQat) Owner;
        }

        internal bool SuppressItemEvents
        {
            get
            {
                return this.suppressItemEvents;
            }
            set
            {
                this.suppressItemEvents = value;
            }
        }

        internal bool SkipHolderSync
        {
            get
            {
                return this.skipHolderSync;
            }
            set
            {
                this.skipHolderSync = value;
            }
        }

        public bool Contains(RibbonGroup group)
        {
            return (this.IndexOf(group) >= 0);
        }

        /// <summary>
        /// Matches by the wrapped group's StateInternal reference, not by button identity, so a
        /// different RibbonQatGroupButton over the same group state is found. Items that are not
        /// group buttons are skipped. For example, with [plain item, button over G], IndexOf(G)
        /// returns 1.
        /// </summary>
        public int IndexOf(RibbonGroup group)
        {
            ArrayList innerList = this.InnerList;
            for (int i = 0; i < innerList.Count; i++)
            {
                RibbonQatGroupButton button = innerList[i] as RibbonQatGroupButton;
                if (((button != null) && object.ReferenceEquals(button.InnerGroup.StateInternal, group.StateInternal)))
                {
                    return i;
                }
            }
            return -1;
        }

        /// <summary>
        /// Goes through List, so validation and the insert hooks (ResolveItem, OnItemInserting) run
        /// for the new wrapper.
        /// </summary>
        public RibbonQatGroupButton Add(RibbonGroup group)
        {
            RibbonQatGroupButton value = new RibbonQatGroupButton(group);
            this.List.Add(value);
            return value;
        }

        public void Insert(int index, RibbonGroup group)
        {
            this.List.Insert(index, new RibbonQatGroupButton(group));
        }

        /// <summary>
        /// Does nothing when no button for the group is present.
        /// </summary>
        public void Remove(RibbonGroup group)
        {
            int index = this.IndexOf(group);
            if (index >= 0)
            {
                this.RemoveAt(index);
            }
        }

        /// <summary>
        /// Sets both flags so that disposing the items changes neither the link collection nor the
        /// holder. Afterwards it restores the earlier values rather than false, so a caller that
        /// had already set them keeps them.
        /// </summary>
        internal void ReleaseAllItems()
        {
            bool wasSuppressing = this.suppressItemEvents;
            bool wasSkipping = this.skipHolderSync;
            this.suppressItemEvents = true;
            this.skipHolderSync = true;
            this.DisposeItems();
            this.suppressItemEvents = wasSuppressing;
            this.skipHolderSync = wasSkipping;
        }

        internal override void RefreshContainer()
        {
            // Only kind a updates the toolbar's collapsed state before the base refresh.
            if (this.Kind == ItemCollectionKind.a)
            {
                this.qat.UpdateCollapsedState(false);
            }
            base.RefreshContainer();
        }

        internal override void SetRibbonOnItems(RibbonHost ribbon)
        {
            // Find does a case-sensitive lookup by name and returns null if the property is
            // absent.
            this.holderProperty = TypeDescriptor.GetProperties(ribbon).Find("QatItemsHolder", false);
            if (this.Kind == ItemCollectionKind.a)
            {
                this.linksProperty = TypeDescriptor.GetProperties(this.qat).Find("ItemLinks", false);
                this.links = this.qat.ItemLinks;
            }
            else
            {
                this.linksProperty = TypeDescriptor.GetProperties(this.qat).Find("HotItemLinks", false);
                this.links = this.qat.HotItemLinks;
            }
            base.SetRibbonOnItems(ribbon);
        }

        /// <summary>
        /// Decides which object is actually stored. Group buttons pass through unchanged. If the
        /// toolbar's IsVisible is true or the item already has a Parent2, a clone is stored.
        /// Otherwise, when holder sync is on and state.Elements has exactly one entry, the original
        /// goes into QatItemsHolder and a clone is stored. Null is returned when the notifier
        /// refuses the holder change. In any other case the item itself is stored.
        /// </summary>
        internal override object ResolveItem(object value)
        {
            if (value is RibbonQatGroupButton)
            {
                return value;
            }
            RibbonItem item = (RibbonItem) value;
            if (((IRibbonElement) this.qat).IsVisible || (((IRibbonElement) item).Parent2 != null))
            {
                return item.Clone();
            }
            if (!this.skipHolderSync && (item.state.Elements.Count == 1))
            {
                ChangeNotifier notifier = ((RibbonHost) this.qat.Ribbon).dt;
                if (notifier == null)
                {
                    this.qat.Ribbon.QatItemsHolder.Add(item);
                }
                else if (!notifier.UndoInProgress)
                {
                    if (!notifier.Changing(this.qat.Ribbon, this.holderProperty))
                    {
                        return null;
                    }
                    this.qat.Ribbon.QatItemsHolder.Add(item);
                    notifier.Changed(this.qat.Ribbon, this.holderProperty);
                }
                item = item.Clone();
            }
            return item;
        }

        /// <summary>
        /// Only kind a starts an update, and only when the ribbon exists, is not initializing and
        /// has a root element. RootElementLazy.m() is called before BeginUpdate.
        /// </summary>
        internal override void BeginChange()
        {
            if (this.Kind == ItemCollectionKind.a)
            {
                C1Ribbon ribbon = this.qat.Ribbon;
                if (((ribbon != null) && !ribbon.IsInitializingNow) && ribbon.HasRootElement())
                {
                    ribbon.RootElementLazy.m();
                    ribbon.BeginUpdate();
                    this.updateStarted = true;
                }
            }
        }

        internal override void EndChange()
        {
            if (this.updateStarted)
            {
                // The flag is cleared before EndUpdate, so a later EndChange without a new
                // BeginChange does nothing.
                this.updateStarted = false;
                this.qat.Ribbon.EndUpdate();
            }
        }

        /// <summary>
        /// Overridden with an empty body, so the base handling does not run for this collection.
        /// </summary>
        internal override void RemoveFromQatItem(RibbonItem item)
        {
        }

        /// <summary>
        /// Finds the component the new item stands for. For a group button, this is the first
        /// element in InnerGroup.StateInternal.x whose parent is not a group button. For a plain
        /// item, it is the first element of state.Elements whose parent is not the toolbar. That
        /// component, which may be null, is inserted into the link collection at the same index.
        /// </summary>
        internal override void OnItemInserting(int index, RibbonItem item)
        {
            if (!this.suppressItemEvents)
            {
                Component linked;
                if (item is RibbonQatGroupButton)
                {
                    linked = null;
                    foreach (RibbonGroupElement groupElement in ((RibbonQatGroupButton) item).InnerGroup.StateInternal.x)
                    {
                        if (((groupElement.Element2.Parent2 != null) && !(groupElement.Element2.Parent2 is RibbonQatGroupButton)))
                        {
                            linked = (Component) groupElement.Element2;
                            break;
                        }
                    }
                }
                else
                {
                    linked = null;
                    foreach (RibbonElement element in item.state.Elements)
                    {
                        if (((element.Element2.Parent2 != null) && !(element.Element2.Parent2 is RibbonQat)))
                        {
                            linked = (Component) element.Element2;
                            break;
                        }
                    }
                }
                ChangeNotifier notifier = null;
                if (((RibbonItem) this.qat).owner != null)
                {
                    notifier = ((RibbonItem) this.qat).owner.dt;
                }
                // SuppressSync stops the link collection from pushing this insert back here. Its
                // earlier value is restored on every path.
                bool allowAdd = this.links.SuppressSync;
                this.links.SuppressSync = true;
                if (notifier == null)
                {
                    this.links.Insert(index, linked);
                }
                else
                {
                    // When the notifier refuses the change, the new item is disposed and nothing
                    // is added to the links or reported.
                    if (!notifier.Changing(this.qat, this.linksProperty))
                    {
                        item.Dispose();
                        this.links.SuppressSync = allowAdd;
                        return;
                    }
                    this.links.Insert(index, linked);
                    notifier.Changed(this.qat, this.linksProperty);
                }
                this.links.SuppressSync = allowAdd;
                this.qat.RaiseItemsChanged(new QatItemsChangedEventArgs(QatItemAction.ItemAdded, linked));
            }
        }

        /// <summary>
        /// Has two parts. Unless events are suppressed, it removes the link at the same index and
        /// raises ItemRemoved for the component found (only when one is found). Then, for plain
        /// items with holder sync on, it releases the holder copy if nothing else uses it. A
        /// refused link change returns early and skips the holder part as well.
        /// </summary>
        internal override void OnItemRemoving(int index, RibbonItem item)
        {
            ChangeNotifier parentUndoHelper = null;
            if (((RibbonItem) this.qat).owner != null)
            {
                parentUndoHelper = ((RibbonItem) this.qat).owner.dt;
            }
            if (!this.suppressItemEvents)
            {
                bool allowAdd = this.links.SuppressSync;
                this.links.SuppressSync = true;
                if (parentUndoHelper == null)
                {
                    this.links.RemoveAt(index);
                }
                else
                {
                    if (!parentUndoHelper.Changing(this.qat, this.linksProperty))
                    {
                        this.links.SuppressSync = allowAdd;
                        return;
                    }
                    this.links.RemoveAt(index);
                    parentUndoHelper.Changed(this.qat, this.linksProperty);
                }
                this.links.SuppressSync = allowAdd;
                Component removed = null;
                if (item is RibbonQatGroupButton)
                {
                    foreach (RibbonGroupElement groupElement in ((RibbonQatGroupButton) item).InnerGroup.StateInternal.x)
                    {
                        if (((groupElement.Element2.Parent2 != null) && !(groupElement.Element2.Parent2 is RibbonQatGroupButton)))
                        {
                            removed = (Component) groupElement.Element2;
                            break;
                        }
                    }
                }
                else
                {
                    foreach (RibbonElement element in item.state.Elements)
                    {
                        if (((element.Element2.Parent2 != null) && !(element.Element2.Parent2 is RibbonQat)))
                        {
                            removed = (Component) element.Element2;
                            break;
                        }
                    }
                }
                if (removed != null)
                {
                    this.qat.RaiseItemsChanged(new QatItemsChangedEventArgs(QatItemAction.ItemRemoved, removed));
                }
            }
            if ((!this.skipHolderSync && !(item is RibbonQatGroupButton)))
            {
                bool usedElsewhere = false;
                RibbonItem holderItem = null;
                // Elements other than the item itself are examined. One whose Parent2 is the
                // toolbar's owner is taken as the holder copy, and any other element marks the
                // item as used elsewhere. For example, [item, holderCopy] frees holderCopy, while
                // [item, otherButton, holderCopy] keeps it.
                foreach (RibbonElement element in item.state.Elements)
                {
                    IRibbonElement linked = element.Element2;
                    if (!object.ReferenceEquals(linked, item))
                    {
                        if (object.ReferenceEquals(linked.Parent2, ((RibbonItem) this.qat).owner))
                        {
                            holderItem = (RibbonItem) linked;
                            continue;
                        }
                        usedElsewhere = true;
                        break;
                    }
                }
                if (!usedElsewhere && (holderItem != null))
                {
                    RibbonItemCollection itemsHolder = this.qat.Ribbon.QatItemsHolder;
                    if (parentUndoHelper == null)
                    {
                        // RibbonUpdateSuppressed is held around the removal and reset to false
                        // afterwards, not to its earlier value.
                        itemsHolder.RibbonUpdateSuppressed = true;
                        itemsHolder.Remove(holderItem);
                        itemsHolder.RibbonUpdateSuppressed = false;
                    }
                    else
                    {
                        if (!parentUndoHelper.Changing(this.qat.Ribbon, this.holderProperty))
                        {
                            return;
                        }
                        itemsHolder.RibbonUpdateSuppressed = true;
                        itemsHolder.Remove(holderItem);
                        itemsHolder.RibbonUpdateSuppressed = false;
                        parentUndoHelper.Changed(this.qat.Ribbon, this.holderProperty);
                    }
                    // The holder copy is disposed only after it has left the holder.
                    holderItem.Dispose();
                }
            }
        }

        protected override void OnRemoveComplete(int index, object value)
        {
            // The removed item is disposed after the base handling, so the base still sees a live
            // object.
            base.OnRemoveComplete(index, value);
            ((RibbonItem) value).Dispose();
        }

        protected override void OnSetComplete(int index, object oldValue, object newValue)
        {
            base.OnSetComplete(index, oldValue, newValue);
            // Replacing an item with the same reference does not dispose it.
            if (oldValue != newValue)
            {
                ((RibbonItem) oldValue).Dispose();
            }
        }

        /// <summary>
        /// Takes a copy because the base class empties the list before OnClearComplete. While
        /// events are suppressed, each item is detached first. Disposal is deferred until the clear
        /// has completed.
        /// </summary>
        protected override void OnClear()
        {
            if (this.InnerList.Count > 0)
            {
                this.clearedItems = (ArrayList) this.InnerList.Clone();
                if (this.suppressItemEvents)
                {
                    for (int i = 0; i < this.clearedItems.Count; i++)
                    {
                        ((RibbonItem) this.clearedItems[i]).Detach();
                    }
                }
            }
            base.OnClear();
        }

        protected override void OnClearComplete()
        {
            base.OnClearComplete();
            if (this.clearedItems != null)
            {
                ArrayList items = this.clearedItems;
                // The field is nulled before disposing, so each snapshot is used at most once.
                this.clearedItems = null;
                for (int i = 0; i < items.Count; i++)
                {
                    ((RibbonItem) items[i]).Dispose();
                }
            }
        }

        /// <summary>
        /// Overridden with an empty body, so the base handling does not run for this collection.
        /// </summary>
        internal override void AddToContainer(RibbonItem item)
        {
        }
    }
}
