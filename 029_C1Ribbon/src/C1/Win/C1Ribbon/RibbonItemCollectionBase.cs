/*
 * Base for ribbon item lists. It keeps the owner's element list in step with the items, copies
 * each change to the other collections bound through the owner's MergeList, removes leaving items
 * from the Quick Access Toolbar, and refreshes layout. The IList members are re-implemented, so
 * Add, Insert and the setters route through them: they skip disposed items and duplicates, and
 * ResolveItem clones items that have a parent before the CollectionBase hooks run. The Silently
 * methods set _addingInternal around a call to skip validation, propagation, container siting and
 * refresh. That is how copies reach merged collections without echoing back. BeginUpdate and
 * EndUpdate defer refreshes.
 */
using System;
using System.ComponentModel;
using System.Collections;
using System.Collections.Generic;

using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	public abstract partial class RibbonItemCollectionBase : System.Collections.CollectionBase, System.Collections.IList, System.Collections.ICollection, System.Collections.IEnumerable
	{
		private IRibbonElement _owner;
		private ItemCollectionKind _usage;
		/// <summary>
		/// Counts nested BeginUpdate calls. Refreshes from the change hooks run only while it is
		/// zero.
		/// </summary>
		private int _ignoreUpdates;
		/// <summary>
		/// When true, RemoveFromQatItem does nothing. It is exposed as RibbonUpdateSuppressed.
		/// </summary>
		private bool _noRemovingFromQat;
		/// <summary>
		/// True only while a Silently method runs. The hooks then skip the owner's CanAccept check,
		/// propagation to merged collections, container siting and refresh.
		/// </summary>
		private bool _addingInternal;

		internal RibbonItemCollectionBase(IRibbonElement owner, ItemCollectionKind usage)
		{
			_owner = owner;
			_usage = usage;
		}

		internal virtual void SetRibbonOnItems(RibbonHost ribbon)
		{
			ArrayList list = InnerList;
			for (int i = 0; i < list.Count; i++)
			{
				((IRibbonElement)list[i]).Renderer = ribbon;
			}
		}

		internal void ReleaseAllItems()
		{
			ArrayList list = InnerList;
			for (int i = 0; i < list.Count; i++)
			{
				((IRibbonElement)list[i]).Refresh();
			}
		}

		/// <summary>
		/// Subclasses may return null, and the IList members then leave the list unchanged.
		/// </summary>
		internal virtual object ResolveItem(object value)
		{
			// Clone item if needed
			if (((IRibbonElement)value).Parent2 != null)
				return ((RibbonItem)value).Clone();
			return value;
		}

		/// <summary>
		/// Empty hooks that bracket each change hook; subclasses may override them.
		/// </summary>
		internal virtual void BeginChange()
		{
		}

		internal virtual void EndChange()
		{
		}

		/// <summary>
		/// Looks the item up only in the QAT of a C1Ribbon that renders it.
		/// </summary>
		internal virtual void RemoveFromQatItem(RibbonItem item)
		{
			if (!_noRemovingFromQat)
			{
				C1Ribbon ribbon = ((IRibbonElement)item).Renderer as C1Ribbon;
				if (ribbon != null)
					RibbonUtilities.RemoveItemFromQat(ribbon.Qat, item);
			}
		}

		internal virtual void OnItemInserting(int index, RibbonItem item)
		{ }

		internal virtual void OnItemRemoving(int index, RibbonItem item)
		{ }

		/// <summary>
		/// Sites the item in the owner's component container under a unique name built from its ID.
		/// This happens only when the item has no site and the owner is not visible.
		/// </summary>
		internal virtual void AddToContainer(RibbonItem item)
		{
			if (item.Site == null && !_owner.IsVisible)
			{
				IContainer container = _owner.Components;
				if (container != null)
				{
					container.Add(item, DpiHelper.MakeUniqueName(container, item.ID));
				}
			}
		}

		/// <summary>
		/// Closes the drop-down only when the owner is a RibbonComboBox.
		/// </summary>
		internal virtual void CloseDropDown()
		{
			RibbonDropDownBase dd = _owner as RibbonDropDownBase;
			if (dd != null && dd is RibbonComboBox)
				dd.DroppedDown = false;
		}

		/// <summary>
		/// Drop-down owners get no layout pass here. For the Main collection of a combo box with
		/// state, each merged element's _modifiedParent flag is reset. Other owners invalidate the
		/// host layout only when their surface is visible.
		/// </summary>
		internal virtual void RefreshContainer()
		{
			RibbonDropDownBase dd = _owner as RibbonDropDownBase;
			if (dd != null)
			{
				if (_usage == ItemCollectionKind.Main && dd is RibbonComboBox && dd.StateValue != null)
				{
					foreach (RibbonElement item in dd.StateValue.MergeList)
						item._modifiedParent = false;
				}
			}
			else
			{
				RibbonHost host = _owner.Renderer;
				C1.Framework.Element surface = _owner.Surface;
				if (host != null && surface != null && surface.IsVisible)
				{
					host.InvalidateMeasureArrange(true, true);
				}
			}
		}

		internal IRibbonElement Owner
		{
			get { return _owner; }
		}

		internal ItemCollectionKind Kind
		{
			get { return _usage; }
		}

		internal bool RibbonUpdateSuppressed
		{
			get { return _noRemovingFromQat; }
			set { _noRemovingFromQat = value; }
		}

		/// <summary>
		/// Searches depth-first, checking each item before its container's children. It returns the
		/// first match in order, or null.
		/// </summary>
		internal RibbonItem FindItemByName(string name)
		{
			foreach (RibbonItem groupItem in this)
			{
				if (groupItem.Name == name)
					return groupItem;
				RibbonItemContainer container = groupItem as RibbonItemContainer;
				if (container != null)
				{
					RibbonItem ret = container.Items.FindItemByName(name);
					if (ret != null)
						return ret;
				}
			}

			return null;
		}

		/// <summary>
		/// Calls OnAttached on each item's element, then recurses into its Main, Second and Popup
		/// collections.
		/// </summary>
		internal void ResetChildren()
		{
			ArrayList list = InnerList;

			for (int i = 0; i < list.Count; i++)
			{
				IRibbonElement item = (IRibbonElement)list[i];

				((RibbonItem)item).Elem.OnAttached();

				RibbonItemCollectionBase itemsCollection = item.GetItemCollection(ItemCollectionKind.Main);
				if (itemsCollection != null)
					itemsCollection.ResetChildren();
				itemsCollection = item.GetItemCollection(ItemCollectionKind.Second);
				if (itemsCollection != null)
					itemsCollection.ResetChildren();
				itemsCollection = item.GetItemCollection(ItemCollectionKind.Popup);
				if (itemsCollection != null)
					itemsCollection.ResetChildren();
			}
		}

		/// <summary>
		/// Also finds nested items, unlike Contains(RibbonItem), which checks this level only.
		/// </summary>
		public bool Contains(string name)
		{
			return FindItemByName(name) != null;
		}

		/// <summary>
		/// Start grouping modification of item's collection
		/// </summary>
		/// <remarks>
		/// During grouping modification layout of RibbonElement is updated at the end of last updating only
		/// </remarks>
		public void BeginUpdate()
		{
			_ignoreUpdates++;
		}

		/// <summary>
		/// End grouping modification of item's collection
		/// </summary>
		public void EndUpdate()
		{
			// Only the call that takes the count from 1 to 0 refreshes. For example, two
			// BeginUpdate calls followed by two EndUpdate calls give one refresh. An extra
			// EndUpdate at zero does nothing.
			if (_ignoreUpdates > 1)
				_ignoreUpdates--;
			else if (_ignoreUpdates == 1)
			{
				_ignoreUpdates = 0;
				RefreshContainer();
			}
		}

		public bool Contains(RibbonItem item)
		{
			return InnerList.Contains(item);
		}

		public int IndexOf(RibbonItem item)
		{
			return (InnerList.IndexOf(item));
		}

		/// <summary>
		/// Matches by reference. IndexOf goes through ArrayList.IndexOf, which uses Equals.
		/// </summary>
		internal int IndexOfItem(RibbonItem item)
		{
			ArrayList list = InnerList;
			for (int i = 0; i < list.Count; i++)
			{
				if (list[i] == item)
					return i;
			}

			return -1;
		}

		/// <summary>
		/// Each item goes through Add, so validation, cloning and a refresh happen per item unless
		/// BeginUpdate is active.
		/// </summary>
		public void AddRange(System.Collections.Generic.IEnumerable<RibbonItem> items)
		{
			foreach (RibbonItem item in items)
				this.Add(item);
		}

		public int Add(RibbonItem item)
		{
			return List.Add(item);
		}

		/// <summary>
		/// Skips the CanAccept check and every side effect beyond updating the owner's element
		/// list.
		/// </summary>
		internal void AddSilently(RibbonItem item)
		{
			_addingInternal = true;
			List.Add(item);
			_addingInternal = false;
		}

		public void Insert(int index, RibbonItem item)
		{
			List.Insert(index, item);
		}

		internal void InsertSilently(int index, RibbonItem item)
		{
			_addingInternal = true;
			List.Insert(index, item);
			_addingInternal = false;
		}

		internal void ReplaceSilently(int index, RibbonItem item)
		{
			_addingInternal = true;
			List[index] = item;
			_addingInternal = false;
		}

		public void Remove(RibbonItem item)
		{
			List.Remove(item);
		}

        internal void RemoveItemInstance(RibbonItem item)
        {
            int index = IndexOfItem(item);
            if (index >= 0)
                this.RemoveAt(index);
        }

		internal void RemoveAtSilently(int index)
		{
			_addingInternal = true;
			this.RemoveAt(index);
			_addingInternal = false;
		}

		/// <summary>
		/// Removes QAT entries first, while the items are still listed. The dispose loops do not
		/// skip the owner, so each collection in the merge list is disposed. Owners that are
		/// neither RibbonItem nor RibbonGroup dispose only this collection.
		/// </summary>
		public void ClearAndDisposeItems()
		{
			if (Count > 0)
			{
				if (_owner != null && _owner.Renderer is C1Ribbon)
				{
					ArrayList list = InnerList;
					for (int i = 0; i < list.Count; i++)
						this.RemoveFromQatItem((RibbonItem)list[i]);
				}

				if (_owner is RibbonItem)
				{
					foreach (RibbonElement binder in ((RibbonItem)_owner).state.MergeList)
						((RibbonItem)binder.Element2).GetItemCollection(this._usage).DisposeItems();
				}
				else if (_owner is RibbonGroup)
				{
					foreach (RibbonGroupElement binder in ((RibbonGroup)_owner).StateInternal.MergeList)
						((RibbonGroup)binder.Element2).Items.DisposeItems();
				}
				else
					this.DisposeItems();
					
				if (_ignoreUpdates == 0)
				{
                    RefreshContainer();
                    CloseDropDown();
				}
			}
		}

		/// <summary>
		/// Works on a copy so items can be detached while listed and disposed after a silent clear.
		/// The silent clear skips refresh and does not clear merged collections.
		/// </summary>
		internal void DisposeItems()
		{
			if (Count > 0)
			{
				ArrayList arr = (ArrayList)InnerList.Clone();

				for (int i = 0; i < arr.Count; i++)
					((RibbonItem)arr[i]).Detach();

				// Clear the items.
				ClearSilently();

				for (int i = 0; i < arr.Count; i++)
					((RibbonItem)arr[i]).Dispose();
			}
		}

		internal void ClearSilently()
		{
			_addingInternal = true;
			Clear();
			_addingInternal = false;
		}

		internal ArrayList GetInnerList()
		{
			return InnerList;
		}

		/// <summary>
		/// Null or a value that is not an element throws ArgumentNullException. Silent calls skip
		/// the owner's CanAccept check.
		/// </summary>
		protected override void OnValidate(object value)
		{
			IRibbonElement binder = value as IRibbonElement;
			if (binder == null)
				throw new ArgumentNullException("value");

			if (!_addingInternal && 
				!_owner.CanAccept(binder, _usage))
				throw new ArgumentException(string.Format(Strings.MiscStrings.CollectionCantContainType, value.GetType().ToString()), "value");
		}

		protected override void OnInsertComplete(int index, object value)
		{
			BeginChange();

			RibbonItem item = (RibbonItem)value;
			OnItemInserting(index, item);

			((IRibbonElement)item).AddItemsTo(_owner, this);

			// Keeps the owner's element list, when there is one, at the same index as this list.
			C1.Framework.ElementList elements = _owner.GetElements(_usage);
			if (elements != null)
			{
				elements.Insert(index, item.Elem);
			}

			if (!_addingInternal)
			{
				// Copies reach the merged collections before the item is sited and the layout
				// refreshed.
				UpdateOtherCollections(index, item);
				AddToContainer(item);

                if (_ignoreUpdates == 0)
                {
                    RefreshContainer();
                    CloseDropDown();
                }
            }

			EndChange();
		}

		protected override void OnRemoveComplete(int index, object value)
		{
			BeginChange();

			// Removes QAT entries before the item is detached from the owner. The element at the
			// same index is then removed.
			RibbonItem item = (RibbonItem)value;
			RemoveFromQatItem(item);
			OnItemRemoving(index, item);
			((IRibbonElement)item).AddItemsTo(null, null);

			C1.Framework.ElementList elements = _owner.GetElements(_usage);
			if (elements != null)
			{
				elements.RemoveAt(index);
			}

			if (!_addingInternal)
			{
				RemoveFromOtherCollections(item);

                if (_ignoreUpdates == 0)
                {
                    RefreshContainer();
                    CloseDropDown();
                }
            }

			EndChange();
		}

		protected override void OnSetComplete(int index, object oldValue, object newValue)
		{
			BeginChange();

			RibbonItem oldItem = (RibbonItem)oldValue;
			RemoveFromQatItem(oldItem);
			OnItemRemoving(index, oldItem);
			((IRibbonElement)oldItem).AddItemsTo(null, null);

			RibbonItem newItem = (RibbonItem)newValue;
			OnItemInserting(index, newItem);
			((IRibbonElement)newItem).AddItemsTo(_owner, this);

			C1.Framework.ElementList elements = _owner.GetElements(_usage);
			if (elements != null)
			{
				elements[index] = newItem.Elem;
			}

			// Unlike insert and remove, a replacement refreshes without closing the drop-down.
			if (!_addingInternal)
			{
				ReplaceItemInOtherCollections(oldItem, newItem);
				AddToContainer(newItem);

                if (_ignoreUpdates == 0) 
                    RefreshContainer();
			}

			EndChange();
		}

		/// <summary>
		/// Runs before the backing list is emptied, and walks it from the end.
		/// </summary>
		protected override void OnClear()
		{
			ArrayList list = InnerList;
			if (!_addingInternal)
				ClearInOtherCollections();

			for (int i = list.Count - 1; i >= 0; i--)
			{
				RibbonItem item = (RibbonItem)list[i];
				// A silent clear keeps the QAT entry of an item bound elsewhere if some bound copy
				// sits under a C1Ribbon outside the QAT. For example, with one copy in the QAT and
				// one in a group on a tab, the walk from the group reaches the C1Ribbon and the
				// entry stays. If every copy is in the QAT or has no parent, the entry is removed.
				bool removingFromQat = !_addingInternal || item.StateValue.MergeList.Count == 1;
				if (!removingFromQat)
				{
					foreach (RibbonElement binder in item.state.MergeList)
					{
						removingFromQat = true;
						IRibbonElement cont = binder.Element2.Parent2;
						if (cont != null)
						{
							if (cont is RibbonQat)
								continue;

							// A QAT met on the way up ends the walk as if no ribbon were found.
							while (cont != null && !(cont is C1Ribbon))
							{
								cont = cont.Parent2;
								if (cont is RibbonQat)
									cont = null;
							}

							if (cont != null)
							{
								removingFromQat = false;
								break;
							}
						}
					}
				}

				if (removingFromQat)
					RemoveFromQatItem(item);

				OnItemRemoving(i, item);
				((IRibbonElement)item).AddItemsTo(null, null);
			}
		}

		protected override void OnClearComplete()
		{
			BeginChange();

			// Runs after the backing list is empty, and clears the owner's element list to match.
			C1.Framework.ElementList elements = _owner.GetElements(_usage);
			if (elements != null)
			{
				elements.Clear();
			}

			if (!_addingInternal && _ignoreUpdates == 0)
			{
				RefreshContainer();
				CloseDropDown();
			}

			EndChange();
		}

		/// <summary>
		/// Inserts a fresh clone at the same index into every bound collection except the owner's
		/// own. InsertSilently stops those collections from passing the change back. Drop-down
		/// owners use the collection of the same kind; group owners use Items.
		/// </summary>
		private void UpdateOtherCollections(int index, RibbonItem item)
		{
			RibbonItem dropDown = _owner as RibbonItem;

			if (dropDown != null)
			{
				foreach (RibbonElement i in dropDown.state.MergeList)
				{
					RibbonItem binder = (RibbonItem)i.Element2;
					if ((object)binder == (object)dropDown)
						continue;

					RibbonItem newItem = item.Clone();
					if (newItem != null)
						binder.GetItemCollection(_usage).InsertSilently(index, newItem);
				}
			}
			else
			{
				RibbonGroup group = _owner as RibbonGroup;
				if (group != null)
				{
					foreach (RibbonGroupElement groupBinder in group.StateInternal.MergeList)
					{
						RibbonGroup binder = (RibbonGroup)groupBinder.Element2;
						if ((object)binder == (object)group)
							continue;

						RibbonItem newItem = item.Clone();
						if (newItem != null)
							binder.Items.InsertSilently(index, newItem);
					}
				}
			}
		}

		/// <summary>
		/// Looks the item up in each bound collection with IndexOf, which relies on Equals, and
		/// removes it silently when found.
		/// </summary>
		private void RemoveFromOtherCollections(RibbonItem item)
		{
			RibbonItem dropDown = _owner as RibbonItem;

			if (dropDown != null)
			{
				foreach (RibbonElement i in dropDown.state.MergeList)
				{
					RibbonItem binder = (RibbonItem)i.Element2;
					if ((object)binder == (object)dropDown)
						continue;

					RibbonItemCollectionBase coll = binder.GetItemCollection(_usage);
					int index = coll.IndexOf(item);
					if (index >= 0)
						coll.RemoveAtSilently(index);
				}
			}
			else
			{
				RibbonGroup group = _owner as RibbonGroup;
				if (group != null)
				{
					foreach (RibbonGroupElement groupBinder in group.StateInternal.MergeList)
					{
						RibbonGroup binder = (RibbonGroup)groupBinder.Element2;
						if ((object)binder == (object)group)
							continue;

						RibbonItemCollectionBase coll = binder.Items;
						int index = coll.IndexOf(item);
						if (index >= 0)
							coll.RemoveAtSilently(index);
					}
				}
			}
		}

		/// <summary>
		/// Replaces silently only where the old item is found and a clone of the new item was made.
		/// </summary>
		private void ReplaceItemInOtherCollections(RibbonItem oldItem, RibbonItem newItem)
		{
			RibbonItem dropDown = _owner as RibbonItem;

			if (dropDown != null)
			{
				foreach (RibbonElement binder in dropDown.state.MergeList)
				{
					RibbonItem dd = (RibbonItem)binder.Element2;
					if ((object)dd == (object)dropDown)
						continue;

					RibbonItem newItemBinder = newItem.Clone();
					RibbonItemCollectionBase coll = dd.GetItemCollection(_usage);
					int index = coll.IndexOf(oldItem);
					if (newItemBinder != null && index >= 0)
						coll.ReplaceSilently(index, newItemBinder);
				}
			}
			else
			{
				RibbonGroup group = _owner as RibbonGroup;
				if (group != null)
				{
					foreach (RibbonGroupElement groupBinder in group.StateInternal.MergeList)
					{
						RibbonGroup binder = (RibbonGroup)groupBinder.Element2;
						if ((object)binder == (object)group)
							continue;

						RibbonItem newItemBinder = newItem.Clone();
						RibbonItemCollectionBase coll = binder.Items;
						int index = coll.IndexOf(oldItem);
						if (newItemBinder != null && index >= 0)
							coll.ReplaceSilently(index, newItemBinder);
					}
				}
			}
		}

		/// <summary>
		/// Empties each other bound collection silently, so their OnClear does not call back here.
		/// </summary>
		private void ClearInOtherCollections()
		{
			RibbonItem dropDown = _owner as RibbonItem;

			if (dropDown != null)
			{
				foreach (RibbonElement binder in dropDown.state.MergeList)
				{
					RibbonItem dd = (RibbonItem)binder.Element2;
					if ((object)dd == (object)dropDown)
						continue;

					RibbonItemCollectionBase coll = dd.GetItemCollection(_usage);
					coll.ClearSilently();
				}
			}
			else
			{
				RibbonGroup group = _owner as RibbonGroup;
				if (group != null)
				{
					foreach (RibbonGroupElement binder in group.StateInternal.MergeList)
					{
						RibbonGroup dd = (RibbonGroup)binder.Element2;
						if ((object)dd == (object)group)
							continue;

						RibbonItemCollectionBase coll = dd.Items;
						coll.ClearSilently();
					}
				}
			}
		}

		#region IList implementation

		System.Object System.Collections.IList.this[System.Int32 index]
		{
			get
			{
				return InnerList[index];
			}
			set
			{
				OnValidate(value);
				// Disposed values and values already anywhere in the list are ignored. Moving an
				// item within the list through the setter therefore does nothing.
				if (((RibbonItem)value).disposed)
					return;
				
				if (InnerList.Contains(value))
					return;

				value = ResolveItem(value);
				if (value == null) 
					return;

				object oldValue = InnerList[index];
				OnSet(index, oldValue, value);
				InnerList[index] = value;
				OnSetComplete(index, oldValue, value);
			}
		}

		System.Int32 System.Collections.IList.Add(System.Object value)
		{
			OnValidate(value);
			if (((RibbonItem)value).disposed)
				return -1;

			// A duplicate returns its existing index instead of being added again.
			int index = InnerList.IndexOf(value);
			if (index >= 0)
				return index;

			value = ResolveItem(value);
			if (value == null)
				return -1;

			// OnInsert and OnInsertComplete are called by hand because these explicit members
			// replace the CollectionBase ones.
			OnInsert(InnerList.Count, value);
			index = InnerList.Add(value);
			OnInsertComplete(index, value);
			return index;
		}

		void System.Collections.IList.Insert(System.Int32 index, System.Object value)
		{
			OnValidate(value);
			if (((RibbonItem)value).disposed)
				return;

			if (InnerList.Contains(value))
				return;

			value = ResolveItem(value);
			if (value == null)
				return;

			OnInsert(index, value);
			InnerList.Insert(index, value);
			OnInsertComplete(index, value);
		}

		void System.Collections.IList.Remove(System.Object value)
		{
			OnValidate(value);
			int index = InnerList.IndexOf(value);
			if (index >= 0)
			{
				// Passes the listed instance to the hooks rather than the argument.
				value = InnerList[index];
				OnRemove(index, value);
				InnerList.RemoveAt(index);
				OnRemoveComplete(index, value);
			}
		}

		#endregion
	}
}
