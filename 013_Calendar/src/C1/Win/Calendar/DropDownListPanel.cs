using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.Calendar
{
	// Summary:
	// Represents drop-down list element.
	internal class DropDownListPanel : StackPanel, IDisposable
	{
		private readonly DropDownToggleElement toggleButton;
		private DropDownForm dropDownForm;
		private int maxVisibleItems = 9;
		private Dictionary<int, string> itemMap;
		private bool updatesSuspended;
		private int itemSpacing = 4;
		private int selectedIndex;

		// Summary:
		// Initializes a new instance of the DropDownListPanel class.
		public DropDownListPanel() : base()
		{
			this.Orientation = System.Windows.Forms.Orientation.Horizontal;
			this.Focusable = true;
			this.ShowFocusRectangle = false;
			this.HitTestable = true;
			// The toggle is created before the items panel and is the only direct child; the items
			// list is shown in a separate drop-down form.
			this.toggleButton = new DropDownToggleElement(this);
			this.ItemsPanel = new ItemListPanel(this);
			this.Children.Add(this.ToggleButton);
		}

		// Summary:
		// Gets or sets selected index.
		public int SelectedIndex
		{
			get
			{
				return this.selectedIndex;
			}
			set
			{
				this.selectedIndex = value;
			}
		}

		// Summary:
		// Gets selected value.
		public virtual int SelectedKey
		{
			get
			{
				// SelectedIndex is a position in the items list, while SelectedKey is the ItemMap
				// key stored on the item at that position.
				return this.ItemsPanel.GetItemValue(this.SelectedIndex);
			}
		}

		// Summary:
		// Gets or sets visibled item count.
		public int MaxVisibleItems
		{
			get
			{
				return this.maxVisibleItems;
			}
			set
			{
				if (this.maxVisibleItems != value)
				{
					this.maxVisibleItems = value;
					this.Invalidate();
				}
			}
		}

		// Summary:
		// Gets or sets a number of shifted off items.
		public int ItemSpacing
		{
			get
			{
				return this.itemSpacing;
			}
			set
			{
				if (this.itemSpacing != value)
				{
					this.itemSpacing = value;
					this.Invalidate();
				}
			}
		}

		// Summary:
		// Gets or sets items to display.
		internal Dictionary<int, string> ItemMap
		{
			get
			{
				return this.itemMap;
			}
			set
			{
				if (!ReferenceEquals(value, this.itemMap))
				{
					this.itemMap = value;
					this.RefreshItems();
				}
			}
		}
		// Summary:
		// Gets the toggle element.
		protected DropDownToggleElement ToggleButton
		{
			get
			{
				return this.toggleButton;
			}
		}


		// Summary:
		// Updates caption.
		protected virtual void UpdateDisplayText()
		{
			// Requires ItemMap to be set and the item list already filled, since SelectedKey reads
			// the list item at SelectedIndex.
			this.ToggleButton.Text = this.ItemMap[this.SelectedKey];
		}

		// Summary:
		// Updates the list.
		protected virtual void RefreshItems()
		{
			// While suspended, ItemMap changes only store the map; ResumeUpdates rebuilds the list
			// once.
			if (this.updatesSuspended)
				return;

			this.ItemsPanel.ClearItems();
			foreach (int i in this.ItemMap.Keys)
				this.ItemsPanel.AddItem(new ListItemElement(this.ItemMap[i], i));

			// The caption is taken after the list is rebuilt, so it is read from the new item list.
			this.UpdateDisplayText();
		}

		// Summary:
		// Suppresses updating.
		internal void SuspendUpdates()
		{
			this.updatesSuspended = true;
		}

		// Summary:
		// Resumes updating.
		internal void ResumeUpdates()
		{
			this.updatesSuspended = false;

			this.RefreshItems();
		}

		// Summary:
		// Gets the items panel.
		internal ItemListPanel ItemsPanel { get;private set; }

		// Summary:
		// Gets or sets a value that determines whether the drop-down list is visible or
		// not.
		internal bool IsPopupOpen
		{
			get
			{
				return (this.dropDownForm != null && this.dropDownForm.Visible);
			}
			set
			{
				if (value != this.IsPopupOpen)
				{
					if (value)
					{
						if (this.dropDownForm == null)
						{
							// The drop-down form is created lazily on first open and reused on
							// later opens.
							this.dropDownForm = new DropDownForm(this);

							if (this.dropDownForm == null)
								return;
						}
						// A disposed form is not recreated, so the popup can no longer open after
						// that.
						if (this.dropDownForm.IsDisposed)
							return;

						// The toggle stays pressed until ReleaseToggle is called.
						this.ToggleButton.IsPressed = true;

						this.dropDownForm.Show();
					}
					else
					{
						if (this.dropDownForm != null)
							this.dropDownForm.DismissDropDown();
					}
				}
			}
		}

		// Summary:
		// Gets the header element.
		internal Element HeaderElement
		{
			get
			{
				return this.ToggleButton;
			}
		}

		// Summary:
		// Toggles drop-down visibility.
		internal virtual void TogglePopup()
		{
			this.IsPopupOpen = !this.IsPopupOpen;
			// Scrolls on both open and close.
			this.ItemsPanel.ScrollToSelected();
		}

		// Summary:
		// Occurs when selected item changed.
		internal event System.EventHandler SelectionChanged;

		// Summary:
		// Updates selected index and raises the E:SelectionChanged event.
		internal virtual void SetSelectedIndex(int index)
		{
			// The event fires even when the index did not change, and passes null event args.
			this.SelectedIndex = index;

			if (this.SelectionChanged != null)
				this.SelectionChanged(this, null);
		}

		// Summary:
		// Releases the toggle element.
		internal void ReleaseToggle()
		{
			this.ToggleButton.IsPressed = false;
		}
		
		// Summary:
		// Handles mouse event.
		internal virtual bool HandleMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			return false;
		}

		// Summary:
		// Handles key character.
		internal virtual bool ProcessKeyPress(char c)
		{
			return false;
		}

		// Summary:
		// Handles key character.
		internal virtual bool ProcessKeyRelease(char c)
		{
			return false;
		}
		
		// Summary:
		// Disposes resources.
		void System.IDisposable.Dispose()
		{
			this.Dispose();
		}

		// Summary:
		// Disposes resources.
		internal virtual void Dispose()
		{
			// Only the drop-down form is released; the items panel and toggle are left alone.
			if (this.dropDownForm != null)
			{
				this.dropDownForm.Dispose();
				this.dropDownForm = null;
			}
		}

	}
}
