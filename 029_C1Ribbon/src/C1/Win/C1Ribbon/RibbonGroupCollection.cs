/*
 * Keeps the groups of one ribbon tab and mirrors each change into the tab element's GroupItems
 * list at the same index, then asks the ribbon to refresh. The class re-implements IList, so the
 * public Add, Insert, Remove and indexer reach the explicit members at the end through List. Those
 * members reject disposed groups, ignore duplicates and clone a group that already has a parent,
 * then call the CollectionBase hooks. The hooks attach or detach groups, drop their items from the
 * Quick Access Toolbar unless that is suspended, and site new groups in the tab's container.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Collections;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;

using C1.Win.C1Ribbon.Localization;
using System.Collections.Generic;
using C1.Win.C1Ribbon.Design;

namespace C1.Win.C1Ribbon
{
	[ListBindable(false)]
	[Editor("C1.Win.C1Ribbon.Design.RibbonGroupCollectionEditor", typeof(UITypeEditor))]
	public class RibbonGroupCollection : System.Collections.CollectionBase, System.Collections.IList, System.Collections.ICollection, System.Collections.IEnumerable
	{
		private RibbonTab _owner;
		/// <summary>
		/// When true, RemoveFromQat does nothing. It is set through SuspendUpdates.
		/// </summary>
		private bool _noRemovingFromQat;

		internal RibbonGroupCollection(RibbonTab owner)
		{
			_owner = owner;
		}

		/// <summary>
		/// Passes the host to every group already in the list.
		/// </summary>
		internal void SetRibbon(RibbonHost ribbon)
		{
			ArrayList list = InnerList;
			for (int i = 0; i < list.Count; i++)
			{
				((IRibbonElement)list[i]).Renderer = ribbon;
			}
		}

		internal void ReleaseItems()
		{
			ArrayList list = InnerList;
			for (int i = 0; i < list.Count; i++)
			{
				((IRibbonElement)list[i]).Refresh();
			}
		}

		/// <summary>
		/// Returns the live backing list, not a copy.
		/// </summary>
		internal ArrayList GetItems()
		{
			return InnerList;
		}

		internal RibbonTab Tab
		{
			get { return _owner; }
		}

		internal bool SuspendUpdates
		{
			get { return _noRemovingFromQat; }
			set { _noRemovingFromQat = value; }
		}

		public new RibbonGroup this[int index]
		{
			get
			{
				return (RibbonGroup)InnerList[index];
			}
			set
			{
				List[index] = value;
			}
		}

		/// <summary>
		/// For an unknown name, IndexOf returns -1, and reading index -1 from the backing ArrayList
		/// throws ArgumentOutOfRangeException.
		/// </summary>
		public RibbonGroup this[string name]
		{
			get
			{
				return (RibbonGroup)List[IndexOf(name)];
			}
		}

		public bool Contains(string name)
		{
			return this.IndexOf(name) > -1;
		}

		/// <summary>
		/// Compares names of groups at this level only, and the first match wins.
		/// </summary>
		public int IndexOf(string name)
		{
			ArrayList list = InnerList;
			for (int i = 0; i < list.Count; i++)
			{
				if (((RibbonGroup)list[i]).Name == name)
					return i;
			}
			return -1;
		}

		public bool Contains(RibbonGroup group)
		{
			return InnerList.Contains(group);
		}

		public int IndexOf(RibbonGroup group)
		{
			return (InnerList.IndexOf(group));
		}

		/// <summary>
		/// Matches by reference. IndexOf(RibbonGroup) goes through ArrayList.IndexOf, which uses
		/// Equals.
		/// </summary>
		internal int IndexOfInstance(RibbonGroup group)
		{
			for (int i = 0; i < InnerList.Count; i++)
				if (InnerList[i] == group)
					return i;

			return -1;
		}

		public RibbonGroup Add(string text)
		{
			RibbonGroup group = new RibbonGroup(text);
			List.Add(group);

			return group;
		}

		/// <summary>
		/// Returns the existing index if the group is already present, or -1 if it is disposed. A
		/// group that already has a parent is cloned first, and the clone is the one added.
		/// </summary>
		public int Add(RibbonGroup group)
		{
			return List.Add(group);
		}

		public void Insert(int index, RibbonGroup group)
		{
			List.Insert(index, group);
		}

		public void Remove(RibbonGroup group)
		{
			List.Remove(group);
		}

		/// <summary>
		/// Does nothing when this instance is not in the list.
		/// </summary>
		internal void RemoveInternal(RibbonGroup group)
		{
			int index = IndexOfInstance(group);
			if (index >= 0)
                this.List.RemoveAt(index);
		}

		/// <summary>
		/// Works on a copy because Clear empties the backing list. Groups are detached while still
		/// listed, then cleared through the normal hooks, and disposed only after removal.
		/// </summary>
		public void ClearAndDisposeGroups()
		{
			if (Count > 0)
			{
				ArrayList arr = (ArrayList)InnerList.Clone();

				for (int i = 0; i < arr.Count; i++)
					((RibbonGroup)arr[i]).Detach();

				Clear();

				for (int i = 0; i < arr.Count; i++)
					((RibbonGroup)arr[i]).Dispose();
			}
		}


		/// <summary>
		/// Rejects any value that is not a RibbonGroup, null included.
		/// </summary>
		protected override void OnValidate(object value)
		{
			if (!(value is RibbonGroup))
				throw new ArgumentException(Strings.MiscStrings.GroupNotDeriveFromRibbonGroup, "group");
		}

		/// <summary>
		/// Runs once the group is in the backing list. Inserting its element at the same index
		/// keeps GroupItems parallel to this list.
		/// </summary>
		protected override void OnInsertComplete(int index, object value)
		{
			RibbonGroup group = (RibbonGroup)value;

			((IRibbonElement)group).AddItemsTo(_owner, this);
			_owner.TabElementInternal.GroupItems.Insert(index, group.GroupElementInternal);
			
			UpdateGroupsElement();

			this.InitContainer(group);
		}

		/// <summary>
		/// Undoes the insert steps: QAT entries first, then ownership, the element's parent, and
		/// the element at the same index.
		/// </summary>
		protected override void OnRemoveComplete(int index, object value)
		{
			RibbonGroup group = (RibbonGroup)value;
			RemoveFromQat(group);
			((IRibbonElement)group).AddItemsTo(null, null);
			group.GroupElementInternal.SetParent(null);
			_owner.TabElementInternal.GroupItems.RemoveAt(index);
			UpdateGroupsElement();
		}

		/// <summary>
		/// Handles a replacement as removing the old group and inserting the new one, with the
		/// element swapped in place.
		/// </summary>
		protected override void OnSetComplete(int index, object oldValue, object newValue)
		{
			RibbonGroup group = (RibbonGroup)oldValue;
			RemoveFromQat(group);
			((IRibbonElement)group).AddItemsTo(null, null);
			group.GroupElementInternal.SetParent(null);

			group = (RibbonGroup)newValue;
			((IRibbonElement)group).AddItemsTo(_owner, this);
			_owner.TabElementInternal.GroupItems[index] = group.GroupElementInternal;

			this.UpdateGroupsElement();
			this.InitContainer(group);
		}

		/// <summary>
		/// CollectionBase has already emptied the backing list by now, so the groups are reached
		/// through their elements in GroupItems.
		/// </summary>
		protected override void OnClearComplete()
		{
			foreach (RibbonGroupElement elem in _owner.TabElementInternal.GroupItems)
			{
				IRibbonElement group = elem.Element2;
				RemoveFromQat((RibbonGroup)group);
				group.AddItemsTo(null, null);
				elem.SetParent(null);
			}

			_owner.TabElementInternal.GroupItems.Clear();
			UpdateGroupsElement();
		}

        internal void RemoveFromQat(RibbonGroup group)
        {
			if (_noRemovingFromQat)
				return;

			C1Ribbon ribbon = _owner.Ribbon;

			// remove from QAT all items belonging to group
			if (ribbon != null)
				RibbonUtilities.RemoveGroupFromQat(ribbon.Qat, group);
        }

		/// <summary>
		/// Skips detached tabs. Otherwise it clears the host's children and requests a refresh.
		/// </summary>
		private void UpdateGroupsElement()
		{
			if (!_owner.IsDetached)
			{
				_owner.TabElementInternal.Host.Children.Clear();
				_owner.Ribbon.RequestRefresh(false, true);
			}
		}

		/// <summary>
		/// Adds only a group with no site on an attached tab. Its name is made unique within the
		/// tab's container, starting from the group ID.
		/// </summary>
		private void InitContainer(RibbonGroup group)
		{
			if (group.Site == null && !_owner.IsDetached)
			{
				IContainer container = _owner.Container;
				if (container != null)
				{
					container.Add(group, DpiHelper.MakeUniqueName(container, group.ID));
				}
			}
		}

		#region IList implementation

		/// <summary>
		/// The setter leaves the list unchanged for a disposed group or for one already in the list
		/// at any position.
		/// </summary>
		object System.Collections.IList.this[System.Int32 index]
		{
			get
			{
				return InnerList[index];
			}
			set
			{
				OnValidate(value);
				if (((RibbonGroup)value).IsDisposed)
					return;

				if (InnerList.Contains(value))
					return;

				// Clone item if needed
				if (((IRibbonElement)value).Parent2 != null)
					value = ((RibbonGroup)value).Clone();

				object oldValue = InnerList[index];
				OnSet(index, oldValue, value);
				InnerList[index] = value;
				OnSetComplete(index, oldValue, value);
			}
		}

		System.Int32 System.Collections.IList.Add(System.Object value)
		{
			OnValidate(value);
			if (((RibbonGroup)value).IsDisposed)
				return -1;

			int index = InnerList.IndexOf(value);
			if (index >= 0)
				return index;

			// Clone item if needed
			if (((IRibbonElement)value).Parent2 != null)
				value = ((RibbonGroup)value).Clone();

			// OnInsert and OnInsertComplete are called by hand because this explicit member
			// replaces the CollectionBase one.
			OnInsert(InnerList.Count, value);
			index = InnerList.Add(value);
			OnInsertComplete(index, value);
			return index;
		}

		void System.Collections.IList.Insert(System.Int32 index, System.Object value)
		{
			OnValidate(value);
			if (((RibbonGroup)value).IsDisposed)
				return;

			if (InnerList.Contains(value))
				return;

			// Clone item if needed
			if (((IRibbonElement)value).Parent2 != null)
				value = ((RibbonGroup)value).Clone();

			OnInsert(index, value);
			InnerList.Insert(index, value);
			OnInsertComplete(index, value);
		}

		/// <summary>
		/// Passes the stored instance found by IndexOf to the hooks, so they see the object that
		/// was listed.
		/// </summary>
		void System.Collections.IList.Remove(System.Object value)
		{
			OnValidate(value);
			int index = InnerList.IndexOf(value);
			if (index >= 0)
			{
				value = InnerList[index];
				OnRemove(index, value);
				InnerList.RemoveAt(index);
				OnRemoveComplete(index, value);
			}
		}

		#endregion
	}
}
