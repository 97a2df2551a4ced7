/*
 * Shows one text row of the drop-down list and carries an integer key (Index) that is separate
 * from the row's position among its siblings (ChildIndex). It presents itself to accessibility
 * clients as a read-only menu item named by its text. Its default accessible action passes the row
 * to the hosting DropDownView, when there is one.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Framework;
using C1.Framework.Accessibility;

namespace C1.Win.Calendar
{
	// Summary:
	// Represents drop-down item element.
	internal class ListItemElement : C1.Framework.TextElement, IAccessibleElement
	{
		private int index;

		internal ListItemElement(string text, int value) : base(text)
		{
			// Index holds the item key, not the position: a row for key 12 placed first has Index
			// 12 and ChildIndex 0.
			this.Index = value;

			this.HitTestable = true;

            this.AccessibleObject = new ElementAccessibleObject(this);
		}
        public System.Windows.Forms.AccessibleObject AccessibleObject { get; }


		// Summary:
		// Gets or sets value.
		public int Index
		{
			get
			{
				return this.index;
			}
			set
			{
				this.index = value;
			}
		}

		// Summary:
		// Gets index.
		public int ChildIndex
		{
			get
			{
				// A row with no parent reports -1.
				if (this.Parent != null)
					return this.Parent.Children.IndexOf(this);

				return -1;
			}
		}
		C1.Framework.Element IAccessibleElement.Element
		{
			get
			{
				return this;
			}
		}

		System.Windows.Forms.AccessibleRole IAccessibleElement.Role
		{
            get
			{
				return System.Windows.Forms.AccessibleRole.MenuItem;
			}
		}

		string IAccessibleElement.Name
		{
			get
			{
				return this.Text;
			}
		}

		string IAccessibleElement.Value
		{
			get
			{
				return this.Text;
			}
			// Assignments are discarded, in line with the ReadOnly state reported below.
			set
			{
			}
		}

		System.Windows.Forms.AccessibleStates IAccessibleElement.State
		{
			get
			{
				return System.Windows.Forms.AccessibleStates.Default | System.Windows.Forms.AccessibleStates.ReadOnly;
			}
		}

		System.Collections.Generic.List<IAccessibleElement> IAccessibleElement.Children
		{
			get
			{
				return null;
			}
		}

		string IAccessibleElement.DefaultAction
		{
			get
			{
				return "Click";
			}
		}

		void IAccessibleElement.DoDefaultAction()
		{
			DropDownForm.DropDownView dp = this.HostControl as DropDownForm.DropDownView;
			// When the host is not a DropDownView, the action does nothing.
			if (dp != null)
				dp.ApplyElement(this);
		}

		void IAccessibleElement.Focus()
		{
			this.Focus();
		}
	}
}
