/*
 * Holds the items of a ribbon element, typed as RibbonItem, with text shortcuts that create and
 * find buttons. All list changes run through RibbonItemCollectionBase.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;

using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using System.Collections.Generic;
using C1.Win.C1Ribbon.Design;

namespace C1.Win.C1Ribbon
{
	[ListBindable(false)]
	[Editor("C1.Win.C1Ribbon.Design.RibbonItemCollectionEditor", typeof(UITypeEditor))]
    public class RibbonItemCollection : RibbonItemCollectionBase
    {
        internal RibbonItemCollection(IRibbonElement owner, ItemCollectionKind usage) : base(owner, usage)
        {
        }

        public new RibbonItem this[int index]
        {
            get
            {
                return ((RibbonItem)InnerList[index]);
            }
            set
            {
                List[index] = value;
            }
        }

        /// <summary>
        /// Also searches nested containers. When nothing matches, it throws
        /// ArgumentOutOfRangeException with a formatted message.
        /// </summary>
        public new RibbonItem this[string name]
        {
            get
            {
				RibbonItem ret = FindItemByName(name);

				if (ret == null)
					throw new ArgumentOutOfRangeException(string.Format(Strings.MiscStrings.RibbonItemNotFound, name));

				return ret;
			}
        }

        /// <summary>
        /// Only RibbonButton entries at this level are compared, so other item kinds are never
        /// found by text. -1 means no match.
        /// </summary>
        public int IndexOf(string text)
        {
            for (int i = 0; i < InnerList.Count; i++)
            {
                RibbonButton btn = InnerList[i] as RibbonButton;
                if (btn != null && btn.Text == text)
                    return i;
            }

            return -1;
        }

        /// <summary>
        /// Always creates a RibbonButton. The owner's CanAccept check in OnValidate can still
        /// reject it.
        /// </summary>
        public RibbonItem Add(string text)
        {
            RibbonButton item = new RibbonButton(text);
            List.Add(item);

			return item;
        }

        /// <summary>
        /// Removes the first button with that text, if there is one.
        /// </summary>
        public void Remove(string text)
        {
            int idx = this.IndexOf(text);
            if (idx >= 0)
                this.RemoveAt(idx);
        }
    }
}
