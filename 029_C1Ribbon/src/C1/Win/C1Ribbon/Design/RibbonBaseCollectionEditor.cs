/*
 * Commits edits to ribbon item collections in the designer and customizes the collection editor
 * dialog. On commit, SetItems first drops from the Qat every item missing from the new list, then
 * applies the list with RibbonUpdateSuppressed set. When the edited collection belongs to a
 * designed RibbonItem, SetItemsInner wraps the commit in change notifications for each ancestor
 * that owns the item. CreateCollectionForm restores the last dialog size, which is shared through
 * a static field, and finds the PropertyGrid. It gives that grid a context menu whose checked and
 * enabled states are refreshed from _pg each time the menu opens.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;

using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon.Design
{
	#region RibbonBaseCollectionEditor

	/// <summary>
	/// Base editor for the ribbon collection editors; subclasses override creation and commit but
	/// reuse the dialog setup, Qat cleanup and parent notification.
	/// </summary>
	internal class RibbonBaseCollectionEditor : CollectionEditor
	{
		/// <summary>
		/// Created by CreateMenuStrip and read by the Opening and Click handlers, so they exist
		/// only after the dialog's PropertyGrid has been found.
		/// </summary>
		internal ToolStripMenuItem _resetMenuItem, _categorizedMenuItem, _alphabeticMenuItem, _descriptionMenuItem;
		/// <summary>
		/// Set by UpdateControls while the form is built; the menu handlers use it without a null
		/// check, which holds because the menu is attached only to this grid.
		/// </summary>
		internal PropertyGrid _pg;
		static readonly string CategorizedMenuItemText = Localization.DesignStrings.MiscStrings.AmpCategorized;
		static readonly string AlphabeticMenuItemText = Localization.DesignStrings.MiscStrings.AmpAlphabetic;
		static readonly string ResetValueMenuItemText = Localization.DesignStrings.MiscStrings.AmpReset;
		static readonly string DescriptionMenuItemText = Localization.DesignStrings.MiscStrings.AmpDescription;

		/// <summary>
		/// Static, so every editor instance opens its dialog at the size of the last one resized;
		/// it starts at 534 by 382.
		/// </summary>
		static Size _lastFormSize = new Size(534, 382);

		public RibbonBaseCollectionEditor(Type type)
			: base(type)
		{
		}

		protected override object SetItems(object editValue, object[] value)
		{
			RibbonItemCollectionBase col = editValue as RibbonItemCollectionBase;
			// A null collection or one already marked suppressed is committed directly, so a
			// nested commit on the same collection skips the Qat cleanup and notifications.
			if (col == null || col.RibbonUpdateSuppressed)
			{
				return base.SetItems(editValue, value);
			}
			// it was previous value check and remove
			foreach (RibbonItem item in col.GetInnerList())
			{
				// Membership is tested by reference against the whole new array, so the cost is
				// items times new length.
				bool bInclude = false;
				for (int i = 0; i < value.Length; i++)
				{
					if (value[i] == item)
					{
						bInclude = true;
						break;
					}
				}
				if (!bInclude)
				{
					col.RemoveFromQatItem(item);
				}
			}
			// add new list
			col.RibbonUpdateSuppressed = true;
			object res = SetItemsInner(editValue, value);
			col.RibbonUpdateSuppressed = false;
			return res;
		}
		/// <summary>
		/// Returns the base commit's result, notifying ancestors when possible and otherwise
		/// committing without notifications.
		/// </summary>
		private object SetItemsInner(object editValue, object[] value)
		{
			object res = null;
			// it is necessary to notify to the parent item about changing...
			if (Context != null)
			{
				RibbonItem item = Context.Instance as RibbonItem;
				if (item != null)
				{
					IComponentChangeService cs = null;
					ISite site = item.Site;
					if (site != null && site.DesignMode)
					{
						cs = (IComponentChangeService)site.GetService(typeof(IComponentChangeService));
					}
					if (cs != null)
					{
						// prepare objects list
						List<ObjPd> list = new List<ObjPd>();
						RibbonItem itemParent;
						// Climbs while the parent is a RibbonItem, recording each parent with its
						// Items or LeftPaneItems descriptor. For A inside B inside C, the list
						// gets B then C, and the climb stops at the first parent that does not
						// hold the child in its Items collection or has neither property.
						for (; item.Parent is RibbonItem; item = itemParent)
						{
							itemParent = (RibbonItem)item.Parent;
							RibbonItemCollectionBase col = itemParent.GetItemCollection(ItemCollectionKind.Items);
							PropertyDescriptor pd = null;
							if (col != null && col.Contains(item))
							{
								pd = TypeDescriptor.GetProperties(itemParent).Find("Items", false);
								if (pd == null)
								{
									pd = TypeDescriptor.GetProperties(itemParent).Find("LeftPaneItems", false);
								}
								if (pd != null)
								{
									list.Add(new ObjPd(itemParent, pd));
								}
							}
							if (pd == null)
							{
								break;
							}
						}

						// notify about to the parent
						if (list.Count > 0)
						{
							bool bCancel = false;
							// If any OnComponentChanging call throws, no Changed events are raised
							// and res stays null, so the commit still happens below without
							// notifications.
							try
							{
								foreach (ObjPd obj in list)
								{
									cs.OnComponentChanging(obj.Obj, obj.Descriptor);
								}
							}
							catch
							{
								bCancel = true;
							}
							if (!bCancel)
							{
								res = base.SetItems(editValue, value);

								foreach (ObjPd obj in list)
								{
									// Old and new values are passed as null; only the fact of the
									// change is reported.
									cs.OnComponentChanged(obj.Obj, obj.Descriptor, null, null);
								}
							}
						}
					}
				}
			}
			// Also reached when there is no context, no design-mode site, no change service or no
			// recorded ancestor.
			if (res == null)
			{
				res = base.SetItems(editValue, value);
			}
			return res;
		}

		struct ObjPd
		{
			internal object Obj;
			internal PropertyDescriptor Descriptor;

			public ObjPd(object obj, PropertyDescriptor pd)
			{
				Obj = obj;
				Descriptor = pd;
			}
		}

		/// <summary>
		/// Before the base destroys the item, its owner's designer object is told the floatie host
		/// changed, if both are present.
		/// </summary>
		protected override void DestroyInstance(object instance)
		{
			RibbonItem item = instance as RibbonItem;
			if (item != null && item.owner != null)
			{
				ChangeNotifier designer = item.owner.designerOI;
				if (designer != null)
				{
					item.OnFloatieHostChanged(designer);
				}
			}
			base.DestroyInstance(instance);
		}

		protected override CollectionForm CreateCollectionForm()
		{
			CollectionForm form = base.CreateCollectionForm();
			form.Size = _lastFormSize;
			// Keeps the current size and style and swaps only the font family for the system
			// dialog font.
			form.Font = new Font(SystemFonts.DialogFont.Name, form.Font.Size, form.Font.Style);
			form.SizeChanged += new EventHandler(Cf_SizeChanged);
			UpdateControls(form.Controls);
			return form;
		}

		void Cf_SizeChanged(object sender, EventArgs e)
		{
			Size sz = ((Form)sender).Size;
			// Empty sizes are skipped so a collapsed form does not become the remembered size.
			if (sz.Width > 0 && sz.Height > 0)
			{
				_lastFormSize = sz;
			}
		}

		/// <summary>
		/// Recurses only into TableLayoutPanel children; if several PropertyGrids were found, the
		/// last one would be kept in _pg.
		/// </summary>
		void UpdateControls(Control.ControlCollection controlCollection)
		{
			foreach (Control ctrl in controlCollection)
			{
				if (ctrl is TableLayoutPanel)
				{
					UpdateControls(((TableLayoutPanel)ctrl).Controls);
				}
				else if (ctrl is PropertyGrid)
				{
					_pg = ((PropertyGrid)ctrl);
					_pg.PropertySort = PropertySort.CategorizedAlphabetical;
					_pg.HelpVisible = true;
					_pg.ToolbarVisible = false;
					_pg.ContextMenuStrip = CreateMenuStrip();
				}
			}
		}

		ContextMenuStrip CreateMenuStrip()
		{
			ContextMenuStrip strip = new ContextMenuStrip();
			ToolStripSeparator ts1 = new ToolStripSeparator();
			ToolStripSeparator ts2 = new ToolStripSeparator();
			_resetMenuItem = new ToolStripMenuItem();
			_descriptionMenuItem = new ToolStripMenuItem();
			_categorizedMenuItem = new ToolStripMenuItem();
			_alphabeticMenuItem = new ToolStripMenuItem();
			// Separators split the items into reset, sort order and description groups.
			strip.Items.AddRange(new ToolStripItem[] { _resetMenuItem, ts1, _categorizedMenuItem, _alphabeticMenuItem, ts2, _descriptionMenuItem });
			_resetMenuItem.Text = ResetValueMenuItemText;
			_categorizedMenuItem.Text = CategorizedMenuItemText;
			_alphabeticMenuItem.Text = AlphabeticMenuItemText;
			_descriptionMenuItem.Text = DescriptionMenuItemText;
			strip.Opening += new CancelEventHandler(contextMenu_Opening);
			_resetMenuItem.Click += new EventHandler(resetMenuItem_Click);
			_categorizedMenuItem.Click += new EventHandler(categorizedMenuItem_Click);
			_alphabeticMenuItem.Click += new EventHandler(alphabeticMenuItem_Click);
			_descriptionMenuItem.Click += new EventHandler(descriptionMenuItem_Click);
			return strip;
		}

		/// <summary>
		/// Reset is enabled only for a property row. A top-level or categorized property is checked
		/// against the grid's selected object, and a nested one against its parent row's value.
		/// </summary>
		private void contextMenu_Opening(object sender, CancelEventArgs e)
		{
			bool reset = false;
			GridItem item = _pg.SelectedGridItem;
			if (item != null && item.GridItemType == GridItemType.Property)
			{
				GridItem parent = item.Parent;
				PropertyDescriptor pd = item.PropertyDescriptor;
				if (parent.GridItemType == GridItemType.Root || parent.GridItemType == GridItemType.Category)
				{
					reset = pd.CanResetValue(_pg.SelectedObject);
				}
				else if (parent.GridItemType == GridItemType.Property)
				{
					reset = pd.CanResetValue(parent.Value);
				}
			}

			_resetMenuItem.Enabled = reset;
			_descriptionMenuItem.Checked = _pg.HelpVisible;
			_categorizedMenuItem.Checked = _pg.PropertySort == PropertySort.CategorizedAlphabetical;
			_alphabeticMenuItem.Checked = _pg.PropertySort == PropertySort.Alphabetical;
		}

		/// <summary>
		/// Resolves the owning object as in contextMenu_Opening and resets the value between
		/// Changing and Changed calls carrying the old and new values. Without a change service
		/// nothing is reset, but the grid is still refreshed.
		/// </summary>
		void resetMenuItem_Click(object sender, EventArgs e)
		{
			GridItem item = _pg.SelectedGridItem;
			if (item != null && item.GridItemType == GridItemType.Property)
			{
				GridItem parent = item.Parent;
				PropertyDescriptor pd = item.PropertyDescriptor;
				object obj = null;
				if (parent.GridItemType == GridItemType.Root || parent.GridItemType == GridItemType.Category)
				{
					obj = _pg.SelectedObject;
				}
				else if (parent.GridItemType == GridItemType.Property)
				{
					obj = parent.Value;
				}

				if (obj != null)
				{
					IComponentChangeService changeService = GetService(typeof(IComponentChangeService)) as IComponentChangeService;
					if (changeService != null)
					{
						changeService.OnComponentChanging(obj, pd);
						object oldValue = pd.GetValue(obj);
						pd.ResetValue(obj);
						changeService.OnComponentChanged(obj, pd, oldValue, pd.GetValue(obj));
					}
				}
				_pg.Refresh();
			}
		}

		void descriptionMenuItem_Click(object sender, EventArgs e)
		{
			_pg.HelpVisible = !_pg.HelpVisible;
		}

		void categorizedMenuItem_Click(object sender, EventArgs e)
		{
			_pg.PropertySort = PropertySort.CategorizedAlphabetical;
		}

		void alphabeticMenuItem_Click(object sender, EventArgs e)
		{
			_pg.PropertySort = PropertySort.Alphabetical;
		}
		/// <summary>
		/// Restricts the dialog to one selected item at a time.
		/// </summary>
		protected override bool CanSelectMultipleInstances()
		{
			return false;
		}
	}

	#endregion
}
