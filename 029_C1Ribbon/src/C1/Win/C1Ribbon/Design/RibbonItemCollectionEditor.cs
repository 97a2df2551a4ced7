/*
 * Finds the collection being edited by reading the context's property from the context's instance,
 * and uses that collection's owner and kind to set the dialog title and the item types that can be
 * created. New items are made through the designer host when there is one, so they are sited and
 * initialized by their designers. Each new item is then attached to the collection. The list shows
 * each instance as a single entry, labelled by its text or by its name and a short type label.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;

using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon.Design
{
	#region RibbonItemCollectionEditor

	/// <summary>
	/// Collection editor for ribbon items; mirrors the gallery editor and also attaches new items
	/// to the target collection.
	/// </summary>
	internal class RibbonItemCollectionEditor : RibbonBaseCollectionEditor
	{
		public RibbonItemCollectionEditor(Type type): base(type)
		{
		}

		/// <summary>
		/// Returns null when there is no context, instance or descriptor, or when the value is not
		/// a RibbonItemCollection; the dialog title is then left unchanged and no item types are
		/// supplied.
		/// </summary>
		RibbonItemCollection GetItemCollection()
		{
			RibbonItemCollection col = null;

			if (Context != null)
			{
				object instance = Context.Instance;
				PropertyDescriptor pd = Context.PropertyDescriptor;
				if (instance != null && pd != null)
				{
					col = pd.GetValue(instance) as RibbonItemCollection;
				}
			}
			return col;
		}

		protected override CollectionForm CreateCollectionForm()
		{
			CollectionForm form = base.CreateCollectionForm();

			RibbonItemCollection col = GetItemCollection();
			if (col != null)
			{
				form.Text = col.Owner.GetItemName(col.Kind);
			}

			return form;
		}

		protected override Type[] CreateNewItemTypes()
		{
			Type[] types = null;

			RibbonItemCollection col = GetItemCollection();
			if (col != null)
			{
				types = col.Owner.GetItemTypes(col.Kind);
			}

			return types;
		}

		/// <summary>
		/// A cancelled RibbonControlHost dialog yields null, which CreateInstance returns
		/// unattached; without a host, the base creation path is used and no designer initializer
		/// runs.
		/// </summary>
		private object CreateInstanceInternal(Type type)
		{ 
			object obj = null;
			IDesignerHost host = (IDesignerHost)GetService(typeof(IDesignerHost));
			if (host != null)
			{
				if (type.Equals(typeof(RibbonControlHost)))
				{
					AddControlHostForm dlg = new AddControlHostForm(host, false);
					if (dlg.ShowDialog() == DialogResult.OK)
					{
						obj = dlg.CreatedHost;
					}
					dlg.Dispose();
				}
				else
				{
					obj = host.CreateComponent(type, null);
				}
				if (obj != null)
				{
					// initialize created instance by InitializeNewComponent
					IComponentInitializer initializer = host.GetDesigner((IComponent)obj) as IComponentInitializer;
					if (initializer != null)
						initializer.InitializeNewComponent(null);
				}
			}
			else
			{
				obj = base.CreateInstance(type);
			}
			return obj;
		}
		protected override object CreateInstance(Type itemType)
		{
			RibbonItem item = (RibbonItem)CreateInstanceInternal(itemType);
			RibbonItemCollection col = GetItemCollection();
			if (item != null && col != null)
			{
				// Called before the item is actually inserted, so it already knows its collection
				// while being edited.
				item.OnAddedToCollection(col);
			}
			return item;
		}

		protected override IList GetObjectsFromInstance(object instance)
		{
			ArrayList res = null;
			if (instance != null)
			{
				res = new ArrayList();
				res.Add(instance);
			}
			return res;
		}

		/// <summary>
		/// A non-empty text override is used as is. For example, C1.Win.C1Ribbon.RibbonItem with
		/// Name "btn1" shows "btn1 [Item]", or "Item" when unnamed.
		/// </summary>
		protected override string GetDisplayText(object value)
		{
			RibbonItem item = value as RibbonItem;
			if (item != null)
			{
				string text = item.GetTextOverride();
				if (string.IsNullOrEmpty(text))
				{
					text = item.GetType().ToString();
					// Same label rule as the gallery editor: the segment after the last dot, less
					// its first six characters.
					text = text.Substring(text.LastIndexOf('.') + 7);
					if (!string.IsNullOrEmpty(item.Name))
					{
						text = string.Format("{0} [{1}]", item.Name, text);
					}
				}
				return text;
			}
			return base.GetDisplayText(value);
		}
	}

	#endregion
}
