/*
 * Holds the items of a ribbon gallery. It adds lookups by text or by name, shortcuts that build
 * items or labels from text, and a refresh step that brings the gallery view back in line after a
 * change. All list changes go through the base collection, and its change hooks call
 * RefreshContainer once no BeginUpdate is pending.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;

using C1.Win.C1Ribbon.Localization;
using System.Collections.Generic;
using C1.Win.C1Ribbon.Design;

namespace C1.Win.C1Ribbon
{
	[ListBindable(false)]
	[Editor("C1.Win.C1Ribbon.Design.RibbonGalleryItemCollectionEditor", typeof(UITypeEditor))]
	public class RibbonGalleryItemCollection : RibbonItemCollectionBase
	{
		internal RibbonGalleryItemCollection(IRibbonElement owner, ItemCollectionKind usage) : base(owner, usage)
		{
		}

		public new RibbonGalleryBaseItem this[int index]
		{
			get
			{
				return ((RibbonGalleryBaseItem)InnerList[index]);
			}
			set
			{
				List[index] = value;
			}
		}

		/// <summary>
		/// The search recurses through FindItemByName. A match that is not a RibbonGalleryItem,
		/// such as a label, counts as no match and throws.
		/// </summary>
		public new RibbonGalleryItem this[string name]
		{
			get
			{
				RibbonGalleryItem item = FindItemByName(name) as RibbonGalleryItem;
				if (item == null)
					throw new ArgumentOutOfRangeException(string.Format(Strings.MiscStrings.GalleryItemNotFound, name));
				return item;
			}
		}

		/// <summary>
		/// Only RibbonGalleryItem entries at this level are compared, so labels are skipped. The
		/// first match wins, and -1 means none.
		/// </summary>
		public int IndexOf(string text)
		{
			for (int i = 0; i < InnerList.Count; i++)
			{
				RibbonGalleryItem itm = InnerList[i] as RibbonGalleryItem;
                if (itm != null && itm.Text == text)
					return i;
			}

			return -1;
		}

		public RibbonGalleryItem Add(string text)
		{
			RibbonGalleryItem item = new RibbonGalleryItem(text);
			List.Add(item);

			return item;
		}

		public RibbonGalleryLabel AddLabel(string text)
		{
            RibbonGalleryLabel item = new RibbonGalleryLabel(text);
            List.Add(item);

            return item;
        }

		/// <summary>
		/// Removes only the first entry whose text matches. Unknown text is ignored.
		/// </summary>
		public void Remove(string text)
		{
			int idx = IndexOf(text);
            if (idx >= 0)
                this.RemoveAt(idx);
		}

		/// <summary>
		/// Replaces the base refresh, and Owner must be a RibbonGallery for the cast. The selected
		/// element's position in the items panel is copied to the view. Layout is then invalidated
		/// once, and only if some item is expanded and visible.
		/// </summary>
		internal override void RefreshContainer()
		{
			RibbonHost host = Owner.Renderer;
			RibbonGallery rg = (RibbonGallery)Owner;
			RibbonGallery2 gallery = rg.GalleryView;
			if (host != null && gallery != null)
			{
				GalleryItemElement item = rg.ItemHandler.SelectedItem;
				if (item != null)
					gallery.SelectedIndex = rg.ItemHandler.ItemsPanel.Children.IndexOf(item);

				foreach (RibbonGalleryElement elem in gallery.Items)
				{
					if (elem.IsExpanded2 && elem.IsVisible)
					{
						host.InvalidateMeasureArrange(true);
						return;
					}
				}
			}
		}
	}
}
