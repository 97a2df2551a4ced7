/*
 * Supplies the design-time floating toolbar for the ribbon's top toolbar: it places the popup,
 * decides when it applies, and offers commands that add new items. Unlike the other toolbar
 * designers it derives from FloatieActions directly, names its host element itself, and turns off
 * copy, paste and delete for the top toolbar. CreateFloatie fills the actions drop-down with
 * eighteen add commands and puts a misc-settings button on the popup. Every add goes through
 * AddItem, which needs the Items descriptor that Attach looks up and wraps the insertion in a
 * designer transaction.
 */
using System;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;
using C1.Util.Design;
using C1.Util.Design.Floaties;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Win.C1Ribbon.Localization.DesignStrings;
using C1.Framework;

internal class TopToolBarDesigner : FloatieActions
{
	private RibbonTopToolBar _owner;
	private System.ComponentModel.PropertyDescriptor _itemsProperty;
	/// <summary>
	/// There is no owner argument to pass to a base constructor here, so _owner set below is the
	/// only link to the top toolbar. HostElement exposes that toolbar's element.
	/// </summary>
	internal TopToolBarDesigner(RibbonTopToolBar owner)
	{
		_owner = owner;
		((C1.Framework.Element)_owner.Elem).HitTestable = false;
	}

	#region Overrides
	internal override C1.Framework.Element HostElement
	{
		// Gives the base class the top toolbar's element as the element the popup belongs to.
		get { return _owner.Elem; }
	}

	protected override bool CanCopy()
	{
		// Returning false turns off copying of the top toolbar through the popup's actions.
		// CanPaste and CanDelete below do the same for pasting and deleting.
		return false;
	}

	protected override bool CanPaste()
	{
		return false;
	}

	protected override bool CanDelete()
	{
		return false;
	}

	internal override bool IsInsideOwner()
	{
		TopToolBarGlyph info = behavior.ContextGlyph;
		// The checks stop at the first false, so ActiveTopToolBar is read only when a context
		// glyph exists, and the object casts compare references. The result is true only for this
		// undisposed top toolbar while the behavior contains it and the cursor is over the glyph.
		return info != null && !_owner.disposed && (object)info.ActiveTopToolBar == (object)_owner && behavior.ContainsElement(_owner) && behavior.IsCursorOverGlyph(info);
	}

	internal override Point GetPosition()
	{
		Rectangle rect = behavior.GetTopToolBarGripBounds(_owner, false);
		// Anchors the popup below the grip. A grip at X=0, Y=8, Height=22 gives the client point
		// (0, 30) before conversion to screen coordinates.
		return behavior.View.PointToScreen(new Point(rect.X, rect.Y + rect.Height));
	}

	internal override void CreateFloatie()
	{
		floatie = new PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);

		// Used instead of a context-menu build, and no separator is added afterwards. The add
		// commands therefore follow whatever entries this call created.
		CreateActionsButton();

		// Add Buttons
		ToolStripMenuItem addButtonItem = new ToolStripMenuItem();
		// Each entry couples an image, a click handler and a localized label. The handler reuses
		// that label as the undo transaction name.
		addButtonItem.Image = ImageResources.RibbonButtonImage;
		addButtonItem.Click += new EventHandler(OnAddButtonClick);
		addButtonItem.Text = MiscStrings.AddButton;
		actionsButton.DropDown.Items.Add(addButtonItem);

		// Add checkbox
		ToolStripMenuItem addCheckBoxItem = new ToolStripMenuItem();
		addCheckBoxItem.Image = ImageResources.RibbonCheckBoxImage;
		addCheckBoxItem.Click += new EventHandler(OnAddCheckBoxClick);
		addCheckBoxItem.Text = MiscStrings.AddCheckBox;
		actionsButton.DropDown.Items.Add(addCheckBoxItem);

		// Add ColorPicker
		ToolStripMenuItem addColorPickerItem = new ToolStripMenuItem();
		addColorPickerItem.Image = ImageResources.RibbonColorPickerImage;
		addColorPickerItem.Click += new EventHandler(OnAddColorPickerClick);
		addColorPickerItem.Text = MiscStrings.AddColorPicker;
		actionsButton.DropDown.Items.Add(addColorPickerItem);

		// Add ComboBox
		ToolStripMenuItem addComboBoxItem = new ToolStripMenuItem();
		addComboBoxItem.Image = ImageResources.RibbonComboBoxImage;
		addComboBoxItem.Click += new EventHandler(OnAddComboBoxClick);
		addComboBoxItem.Text = MiscStrings.AddComboBox;
		actionsButton.DropDown.Items.Add(addComboBoxItem);

		// Add DatePicker
		ToolStripMenuItem addDatePickerItem = new ToolStripMenuItem();
		addDatePickerItem.Image = ImageResources.RibbonDatePickerImage;
		addDatePickerItem.Click += new EventHandler(OnAddDatePickerClicked);
		addDatePickerItem.Text = MiscStrings.AddDatePicker;
		actionsButton.DropDown.Items.Add(addDatePickerItem);

		// Add FontComboBox
		ToolStripMenuItem addFontComboItem = new ToolStripMenuItem();
		// This command shares its image with the plain combo box command. Only the text and the
		// handler differ.
		addFontComboItem.Image = ImageResources.RibbonComboBoxImage;
		addFontComboItem.Click += new EventHandler(OnAddFontComboClicked);
		addFontComboItem.Text = MiscStrings.AddFontComboBox;
		actionsButton.DropDown.Items.Add(addFontComboItem);

		// Add Gallery
		ToolStripMenuItem addGalleryItem = new ToolStripMenuItem();
		addGalleryItem.Image = ImageResources.RibbonGalleryImage;
		addGalleryItem.Click += new EventHandler(OnAddGalleryClick);
		addGalleryItem.Text = MiscStrings.AddGallery;
		actionsButton.DropDown.Items.Add(addGalleryItem);

		// Add Label
		ToolStripMenuItem addLabelItem = new ToolStripMenuItem();
		addLabelItem.Image = ImageResources.RibbonLabelImage;
		addLabelItem.Click += new EventHandler(OnAddLabelClick);
		addLabelItem.Text = MiscStrings.AddLabel;
		actionsButton.DropDown.Items.Add(addLabelItem);

		// Add Menus
		ToolStripMenuItem addMenuItem = new ToolStripMenuItem();
		addMenuItem.Image = ImageResources.RibbonMenuImage;
		addMenuItem.Click += new EventHandler(OnAddMenuClick);
		addMenuItem.Text = MiscStrings.AddMenu;
		actionsButton.DropDown.Items.Add(addMenuItem);

		// Add NumericBox
		ToolStripMenuItem addNumericBoxItem = new ToolStripMenuItem();
		addNumericBoxItem.Image = ImageResources.RibbonNumericBoxImage;
		addNumericBoxItem.Click += new EventHandler(OnAddNumericBoxClick);
		addNumericBoxItem.Text = MiscStrings.AddNumericBox;
		actionsButton.DropDown.Items.Add(addNumericBoxItem);

		// Add ProgressBar
		ToolStripMenuItem addProgressBarItem = new ToolStripMenuItem();
		addProgressBarItem.Image = ImageResources.RibbonProgressBarImage;
		addProgressBarItem.Click += new EventHandler(OnAddProgressBarClick);
		addProgressBarItem.Text = MiscStrings.AddProgressBar;
		actionsButton.DropDown.Items.Add(addProgressBarItem);

		// Add Separator
		ToolStripMenuItem addSeparatorItem = new ToolStripMenuItem();
		addSeparatorItem.Image = ImageResources.RibbonSeparatorImage;
		addSeparatorItem.Click += new EventHandler(OnAddSeparatorClick);
		addSeparatorItem.Text = MiscStrings.AddSeparator;
		actionsButton.DropDown.Items.Add(addSeparatorItem);

		// Add SplitButton
		ToolStripMenuItem addSplitButtonItem = new ToolStripMenuItem();
		addSplitButtonItem.Image = ImageResources.RibbonSplitButtonImage;
		addSplitButtonItem.Click += new EventHandler(OnAddSplitButtonClick);
		addSplitButtonItem.Text = MiscStrings.AddSplitButton;
		actionsButton.DropDown.Items.Add(addSplitButtonItem);

		// Add TextBox
		ToolStripMenuItem addTextBoxItem = new ToolStripMenuItem();
		addTextBoxItem.Image = ImageResources.RibbonTextBoxImage;
		addTextBoxItem.Click += new EventHandler(OnAddTextBoxClick);
		addTextBoxItem.Text = MiscStrings.AddTextBox;
		actionsButton.DropDown.Items.Add(addTextBoxItem);
	
		// Add TimePicker
		ToolStripMenuItem addTimePickerItem = new ToolStripMenuItem();
		addTimePickerItem.Image = ImageResources.RibbonTimePickerImage;
		addTimePickerItem.Click += new EventHandler(OnAddTimePickerClick);
		addTimePickerItem.Text = MiscStrings.AddTimePicker;
		actionsButton.DropDown.Items.Add(addTimePickerItem);

		// Add ToggleButton
		ToolStripMenuItem addToggleButtonItem = new ToolStripMenuItem();
		addToggleButtonItem.Image = ImageResources.RibbonToggleButtonImage;
		addToggleButtonItem.Click += new EventHandler(OnAddToggleButtonClicked);
		addToggleButtonItem.Text = MiscStrings.AddToggleButton;
		actionsButton.DropDown.Items.Add(addToggleButtonItem);
	
		// TrackBar
		ToolStripMenuItem addTrackBarItem = new ToolStripMenuItem();
		addTrackBarItem.Image = ImageResources.RibbonTrackBarImage;
		addTrackBarItem.Click += new EventHandler(OnAddTrackBarClick);
		addTrackBarItem.Text = MiscStrings.AddTrackBar;
		actionsButton.DropDown.Items.Add(addTrackBarItem);
	
		// ControlHost
		ToolStripMenuItem addControlHostItem = new ToolStripMenuItem();
		// Last of the add commands. Its handler asks the user for a type before anything is
		// created.
		addControlHostItem.Image = ImageResources.RibbonControlHostImage;
		addControlHostItem.Click += new EventHandler(OnAddControlHostClick);
		addControlHostItem.Text = MiscStrings.AddControlHost;
		actionsButton.DropDown.Items.Add(addControlHostItem);

		// Misc Settings
		ToolStripButton miscSettingsItem = new ToolStripButton();
		// Goes on the popup itself, not into the actions drop-down like the add commands.
		miscSettingsItem.Image = ImageResources.FloatieMiscImage;
		miscSettingsItem.Click += new EventHandler(OnMiscSettingsClicked);
		miscSettingsItem.ToolTipText = MiscStrings.MiscSettings;
		floatie.Items.Add(miscSettingsItem);
	}
	#endregion Overrides

	internal override void Attach(RibbonDesignBehavior designer)
	{
		base.Attach(designer);
		// behavior is used only after base.Attach has run. Before Attach, _itemsProperty is null,
		// and AddItem would send that null to the change notifications.
		_itemsProperty = behavior.FindProperty(_owner, "Items");
	}

	/// <summary>
	/// Every add command ends here: it opens a transaction named by itemDescription and announces
	/// the change to Items. Then it either adds the item, notifies and commits, or disposes the
	/// item and cancels, so each click yields at most one new item in its own undo unit.
	/// </summary>
	private void AddItem(RibbonItem item, string itemDescription)
	{
		DesignerTransaction transaction = behavior.DesignerHost.CreateTransaction(itemDescription);
		// Called before the change is announced, so it also runs for an item that is then disposed
		// because the change was refused.
		item.OnAddedToCollection(this._owner.Items);
		// Items is touched only after this returns true. The Changed notification is raised after
		// the Add so that it reflects the updated collection.
		if (behavior.NotifyComponentChanging(_owner, _itemsProperty))
		{
			_owner.Items.Add(item);
			behavior.NotifyComponentChanged(_owner, _itemsProperty);
			transaction.Commit();

			// Runs only on the committed path. The selection is left alone when the change is
			// refused.
			behavior.ClearSelection();
		}
		else
		{
			// The rejected item is released before the transaction is cancelled, so nothing of it
			// stays in the designer.
			item.Dispose();
			transaction.Cancel();
		}
	}

	// Adds a Button to the Items collection
	private void OnAddButtonClick(object sender, EventArgs e)
	{
		// A fresh button is built for each click, and each click produces its own transaction.
		this.AddItem(new RibbonButton(), MiscStrings.AddButton);
	}

	// Adds a CheckBox to the Items collection
	private void OnAddCheckBoxClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonCheckBox(), MiscStrings.AddCheckBox);
	}

	// Adds a ColorPicker to the Items collection
	private void OnAddColorPickerClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonColorPicker(), MiscStrings.AddColorPicker);
	}

	// Adds a ComboBox to the Items collection
	private void OnAddComboBoxClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonComboBox(), MiscStrings.AddComboBox);
	}

	// Adds a RibbonDatePicker to the Items collection
	private void OnAddDatePickerClicked(object sender, EventArgs e)
	{
		this.AddItem(new RibbonDatePicker(), MiscStrings.AddDatePicker);
	}

	// Adds a RibbonFontComboBox to the Items collection
	private void OnAddFontComboClicked(object sender, EventArgs e)
	{
		this.AddItem(new RibbonFontComboBox(), MiscStrings.AddFontComboBox);
	}

	// Adds a RibbonGallery to the Items collection
	private void OnAddGalleryClick(object sender, EventArgs e)
	{
		// The gallery is built with its default constructor and follows the same commit-or-cancel
		// path.
		this.AddItem(new RibbonGallery(), MiscStrings.AddGallery);
	}

	// Adds a RibbonLabel to the Items collection
	private void OnAddLabelClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonLabel(), MiscStrings.AddLabel);
	}

	// Adds a RibbonMenu to the Items collection
	private void OnAddMenuClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonMenu(), MiscStrings.AddMenu);
	}

	// Adds a RibbonNumericBox to Items collection
	private void OnAddNumericBoxClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonNumericBox(), MiscStrings.AddNumericBox);
	}

	// Adds a RibbonProgressBar to the Items collection
	private void OnAddProgressBarClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonProgressBar(), MiscStrings.AddProgressBar);
	}

	// Adds a RibbonSeparator to the Items collection
	private void OnAddSeparatorClick(object sender, EventArgs e)
	{
		// Separators are ordinary entries in Items and are added like any other item.
		this.AddItem(new RibbonSeparator(), MiscStrings.AddSeparator);
	}

	// Adds a RibbonSplitButton to the Items collection
	private void OnAddSplitButtonClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonSplitButton(), MiscStrings.AddSplitButton);
	}

	// Adds a RibbonTextBox to the Items collection
	private void OnAddTextBoxClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonTextBox(), MiscStrings.AddTextBox);
	}

	// Adds a RibbonTimePicker to the Items collection
	private void OnAddTimePickerClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonTimePicker(), MiscStrings.AddTimePicker);
	}

	// Adds a RibbonToggleButton to the Items collection
	private void OnAddToggleButtonClicked(object sender, EventArgs e)
	{
		// Uses AddItem like the other toolbar commands, so a refused change disposes the toggle
		// button.
		this.AddItem(new RibbonToggleButton(), MiscStrings.AddToggleButton);
	}

	// Adds a RibbonTrackBar to the Items collection
	private void OnAddTrackBarClick(object sender, EventArgs e)
	{
		this.AddItem(new RibbonTrackBar(), MiscStrings.AddTrackBar);
	}

	// Adds a hosted control item to the Items collection
	private void OnAddControlHostClick(object sender, EventArgs e)
	{
		// Modal dialog built with the designer host and true. Nothing is created until the user
		// closes it.
		AddControlHostForm selectionDialog = new AddControlHostForm(behavior.DesignerHost, true);
		RibbonItem itemToAdd = null;
		// Any result other than OK leaves itemToAdd null, so no transaction is started.
		if (selectionDialog.ShowDialog() == DialogResult.OK)
		{
			// The selected type is created through its parameterless constructor. The cast fails
			// with an exception if that type does not derive from RibbonItem.
			itemToAdd = (RibbonItem)selectionDialog.DefaultConstructor.Invoke(new object[0]);
		}
		// The dialog is disposed on both the OK and the other paths, after the constructor has
		// already been used, so AddItem does not depend on the dialog.
		selectionDialog.Dispose();

		if (itemToAdd != null)
		{
			this.AddItem(itemToAdd, MiscStrings.AddControlHost);
		}
	}

	private void OnMiscSettingsClicked(object sender, EventArgs e)
	{
		// Passes the popup and the clicked button, cast to ToolStripItem. A new EnabledEditor
		// bound to the top toolbar is created on each click.
		behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new EnabledEditor(_owner));
	}
}
