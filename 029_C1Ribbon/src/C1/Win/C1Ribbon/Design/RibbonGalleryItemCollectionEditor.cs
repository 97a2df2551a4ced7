/*
 * Provides the collection editor for gallery item collections. It reads the edited collection
 * through the context's property descriptor and lets the collection's owner supply both the dialog
 * title and the item types that can be added for the collection's Kind. Each instance is shown as
 * a single object, and its list text comes from the item's own text or is built from its type name
 * and Name.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon.Design
{
	#region RibbonGalleryItemCollectionEditor

	internal class RibbonGalleryItemCollectionEditor : RibbonBaseCollectionEditor
	{
		public RibbonGalleryItemCollectionEditor(Type type) : base(type)
		{
		}

		/// <summary>
		/// Returns null when there is no context, instance or descriptor, or when the property
		/// value is not a RibbonGalleryItemCollection.
		/// </summary>
		RibbonGalleryItemCollection GetItemCollection()
		{
			RibbonGalleryItemCollection col = null;

			if (Context != null)
			{
				object instance = Context.Instance;
				PropertyDescriptor pd = Context.PropertyDescriptor;
				if (instance != null && pd != null)
				{
					col = pd.GetValue(instance) as RibbonGalleryItemCollection;
				}
			}
			return col;
		}

		protected override CollectionForm CreateCollectionForm()
		{
			CollectionForm form = base.CreateCollectionForm();

			RibbonGalleryItemCollection col = GetItemCollection();
			if (col != null)
			{
				// The owner names the dialog after the kind of collection being edited.
				form.Text = col.Owner.GetItemName(col.Kind);
			}

			return form;
		}

		protected override Type[] CreateNewItemTypes()
		{
			Type[] types = null;

			RibbonGalleryItemCollection col = GetItemCollection();
			if (col != null)
			{
				// Types come from the owner per collection kind, so a gallery can offer different
				// items for each of its collections.
				types = col.Owner.GetItemTypes(col.Kind);
			}

			return types;
		}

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

		/// <summary>
		/// Wraps the instance in a one-element list; a null instance yields null rather than an
		/// empty list.
		/// </summary>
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

		protected override string GetDisplayText(object value)
		{
			// Uses GetTextOverride when it is non-empty. Otherwise the text is derived from the
			// runtime type name and, if the item has a Name, is shown as "Name [type text]".
			RibbonGalleryBaseItem item = value as RibbonGalleryBaseItem;
			if (item != null)
			{
				string text = item.GetTextOverride();
				if (string.IsNullOrEmpty(text))
				{
					text = item.GetType().ToString();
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
