/*
 * Builds the popup list of a drop-down: an up button, a ScrollablePanel whose content is a
 * ColumnPanel of ListItemElement rows, and a down button, stacked top to bottom. The owning
 * DropDownListPanel fills the rows through ClearItems and AddItem, and reads the key stored in a
 * row with GetItemValue. Layout shows the arrow buttons only when the owner's ItemMap holds more
 * entries than MaxVisibleItems, and it sizes the viewport to that many rows. The arrow buttons
 * scroll by one row height. For accessibility, the visible buttons and rows are listed in their
 * on-screen order.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Framework.Accessibility;

namespace C1.Win.Calendar
{
	// Summary:
	// Represents the list of drop-down items.
	internal partial class ItemListPanel : C1.Framework.BasePanel, IAccessibleElementsHolder
	{
		private readonly DropDownListPanel owner;
		private readonly ButtonElement upButton;
        private readonly ButtonElement downButton;
		/// <summary>
		/// Shared template style; each instance is given defaultStyle.Clone() instead of the shared
		/// object itself.
		/// </summary>
		private static readonly Style defaultStyle;
		private readonly ColumnPanel itemsColumn;
		private readonly ScrollablePanel scrollPanel;

		// Summary:
		// Initializes the default style.
		static ItemListPanel()
		{
            ItemListPanel.defaultStyle = new Style();
            defaultStyle.Padding = new Thickness(0, 3);
            defaultStyle.ChildSpacing = new System.Drawing.Size(2, 2);
            defaultStyle.BackBrush = System.Drawing.SystemBrushes.Window;
            defaultStyle.HorizontalAlignment = Alignment.Stretch;
        }
		public ItemListPanel(DropDownListPanel owner) : base()
		{
			this.SetFlags(Element.ElementFlags.AcceptsMouse, true);
            base.Style = ItemListPanel.defaultStyle.Clone();
            this.owner = owner;
            this.downButton = new CalendarClearButton() { Name = "Button Down" };
            ScrollDownButton.Style = new Style();
            ScrollDownButton.Style.HorizontalAlignment = Alignment.Center;
            ScrollDownButton.Style.VerticalAlignment = Alignment.Center;
            ScrollDownButton.Click += new EventHandler(this.OnDownButtonClick);
            this.upButton = new CalendarClearButton() { Name = "Button Up" };
            ScrollUpButton.Style = new Style();
            ScrollUpButton.Style.HorizontalAlignment = Alignment.Center;
            ScrollUpButton.Style.VerticalAlignment = Alignment.Center;
            ScrollUpButton.Click += new EventHandler(this.OnUpButtonClick);
            this.itemsColumn = new ColumnPanel();
            this.itemsColumn.Style = new Style();
            this.itemsColumn.Style.HorizontalAlignment = Alignment.Stretch;
            this.scrollPanel = new ScrollablePanel();
            // AutoHeight is off so that Layout can set the viewport height explicitly, as row
            // height times MaxVisibleItems.
            this.scrollPanel.AutoHeight = false;
            this.scrollPanel.ContentElement = this.itemsColumn;
            this.Children.Add(this.ScrollUpButton);
            this.Children.Add(this.scrollPanel);
            this.Children.Add(this.ScrollDownButton);
        }

		// Summary:
		// Handles the down arrow click.
		private void OnDownButtonClick(object sender, System.EventArgs e)
		{
			// Moves by the height of the first row, so all rows are assumed to share that height;
			// the HasChildren check keeps Children[0] from being read on an empty list. Example:
			// with 18-pixel rows, ScrollPosition.Y goes from 0 to -18.
			if (this.itemsColumn.HasChildren)
				this.scrollPanel.ScrollPosition = new Point(0, this.scrollPanel.ScrollPosition.Y - this.itemsColumn.Children[0].Height);
		}

		// Summary:
		// Handles the up arrow click.
		private void OnUpButtonClick(object sender, System.EventArgs e)
		{
			// Same step in the other direction: with 18-pixel rows, Y goes from -18 back to 0.
			if (this.itemsColumn.HasChildren)
				this.scrollPanel.ScrollPosition = new Point(0, this.scrollPanel.ScrollPosition.Y + this.itemsColumn.Children[0].Height);
		}

		// Summary:
		// Layout elements.
		protected override void LayoutChildren(System.Drawing.Graphics g)
		{
			// Stacks the children downward from the content origin; a hidden arrow takes no space,
			// so the viewport moves up to the top.
			Rectangle r = this.ContentBounds;
			Point loc = r.Location;
			if (this.ScrollUpButton.Visible)
			{
				this.ScrollUpButton.Location = loc;
				loc.Y += this.ScrollUpButton.Height;
			}
			this.scrollPanel.Location = loc;
			loc.Y += this.scrollPanel.Height;
            if (this.ScrollDownButton.Visible)
                this.ScrollDownButton.Location = loc;
		}

        protected override void AlignChildren(System.Drawing.Graphics g)
        {
            // Each child is centered horizontally in the content bounds on its own.
            if (this.HasChildren)
            {
                Rectangle r = this.ContentBounds;

                for (int i = 0; i < this.Children.Count; i++)
                    this.AlignHorizontally(r, Alignment.Center, i, 1);
            }
        }

		// Summary:
		// Layout elements.
		public override void Layout(System.Drawing.Graphics g)
		{
			// Everything below reruns only while the panel is dirty.
			if (this.IsDirty)
			{
				// display arrows only if the item count exceeds the visible item count
				if (this.owner.ItemMap != null && this.owner.MaxVisibleItems < owner.ItemMap.Count)
				{
					this.ScrollDownButton.Visible = true;
					this.ScrollUpButton.Visible = true;
				}
				else
				{
					this.ScrollDownButton.Visible = false;
					this.ScrollUpButton.Visible = false;
				}

				// The first pass measures the rows so their height is known before the viewport is
				// sized; the second pass lays out again with the final sizes.
				foreach (Element el in this.Children)
				{
					if (el.Visible)
                        el.Layout(g);
				}

                // Example: 18-pixel rows and MaxVisibleItems 9 give a 162-pixel viewport; with no
                // rows the height is left unchanged.
                if (this.itemsColumn.Children.Count > 0)
                    this.scrollPanel.Height = this.itemsColumn.Children[0].Height * owner.MaxVisibleItems;

				// The arrow buttons are stretched to the viewport width so they span the whole
				// list.
				this.ScrollUpButton.Width = this.scrollPanel.Width;
				this.ScrollDownButton.Width = this.scrollPanel.Width;

				// Layout
				foreach (Element el in this.Children)
				{
					if (el.Visible)
                        el.Layout(g);
				}
				base.Layout(g);
			}
		}

		// Summary:
		// Gets up arrow button element.
		internal ButtonElement ScrollUpButton
		{
			get
			{
				return this.upButton;
			}
		}

		// Summary:
		// Gets down arrow button element.
		internal ButtonElement ScrollDownButton
		{
			get
			{
				return this.downButton;
			}
		}
		
		
		// Summary:
		// Shows item.
		internal void ScrollToSelected()
		{
			ElementList list = this.itemsColumn.Children;
            Element el = list[list.Count - this.owner.ItemSpacing - 1];
            this.scrollPanel.ScrollIntoView(el);
        }

		// Summary:
		// Gets elements.
		internal ElementList ItemElements
		{
			get
			{
				return this.itemsColumn.Children;
			}
		}

        /// <summary>
        /// Together with AddItem, rebuilds the list; rows keep insertion order, so a row's position
        /// is the index that GetItemValue expects.
        /// </summary>
        public void ClearItems()
        {
            itemsColumn.Children.Clear();
        }

        public void AddItem(ListItemElement item)
        {
            itemsColumn.Children.Add(item);
        }

        public int GetItemValue(int index)
        {
            // Converts a row position into the key stored in that row; e.g. rows built from keys 5
            // and 7 give GetItemValue(1) = 7. The cast fails if the child is not a
            // ListItemElement.
            return ((ListItemElement)itemsColumn.Children[index]).Index;
        }

        List<IAccessibleElement> IAccessibleElementsHolder.GetAccessibleElements()
        {
            // The order built here, up button then visible rows then down button, matches the
            // on-screen stacking.
            var accessible = new List<IAccessibleElement>();

            if (this.ScrollUpButton.Visible)
                accessible.Add(this.ScrollUpButton as IAccessibleElement);

            accessible.AddRange(ElementListExtensions.GetVisibleAccessibleElements(this.ItemElements));

            if (this.ScrollDownButton.Visible)
                accessible.Add(this.ScrollDownButton as IAccessibleElement);

            return accessible;
        }
    }
}
