/*
 * Provides the design-time floatie for a ribbon group. It shows a popup toolbar and an actions
 * drop-down that add new items, switch the launcher button on or off, and put the group in or take
 * it out of the Quick Access Toolbar's items and menu items. It also pastes tabs, groups and items
 * from XML and deletes the group, each inside a designer transaction that is cancelled when a
 * change notification is refused. The abstract base holds the shared logic, and two subclasses
 * decide where the floatie opens and where a new item lands: DropDownGroupBehavior appends it,
 * while CursorGroupBehavior inserts it near the cursor position captured by GetPosition. Attach
 * must run before an insert, because it caches ItemsProperty. CreateFloatie must run before
 * HideMainFloatie, which toggles the buttons it creates.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;
using System.Xml;
using C1.Framework;
using C1.Util.Design.Floaties;
using C1.Win.C1Ribbon;
using static C1.Win.C1Ribbon.Localization.DesignStrings;

/// <summary>
/// Shared floatie actions for one RibbonGroup; subclasses supply IsInsideOwner, GetPosition and
/// TryInsertItem, and inherit the behavior field that links to the designer.
/// </summary>
internal abstract class RibbonGroupBehavior : FloatieActions
{
	internal RibbonGroup Group;
	/// <summary>
	/// Cached "Items" descriptor of Group, set in Attach and passed to the change notifications in
	/// both TryInsertItem implementations.
	/// </summary>
	internal PropertyDescriptor ItemsProperty;
	/// <summary>
	/// Add/remove pairs: all six are placed on the floatie, and the Get...Action methods keep
	/// exactly one button of each pair visible to match the group's current state.
	/// </summary>
	private ToolStripButton _addLauncherButton;
	private ToolStripButton _removeLauncherButton;
	private ToolStripButton _addToQAT;
	private ToolStripButton _removeFromQat;
	private ToolStripButton _addToHot;
	private ToolStripButton _removeFromHot;

	/// <summary>
	/// Places an already-created item into Group and returns false when the component-change
	/// notification is refused; the caller then disposes the item and cancels its transaction.
	/// </summary>
	internal abstract bool TryInsertItem(RibbonItem item);

	#region Ctor
	internal RibbonGroupBehavior(RibbonGroup group)
	{
		Group = group;
	}
	#endregion //Ctor

	#region FloatieActions
	internal override C1.Framework.Element Element
	{
		get
		{
			return Group.GroupElementInternal;
		}
	}

	/// <summary>
	/// Re-syncs all three toggle pairs whenever the main floatie hides, so the next time it shows
	/// it reflects changes made elsewhere, such as in the property grid.
	/// </summary>
	protected override void HideMainFloatie()
	{
		base.HideMainFloatie();
		GetLauncherButtonAction();
		GetQATAction();
		GetQATAddButtonAction();
	}

	private void GetLauncherButtonAction()
	{
		if (Group.HasLauncherButton)
		{
			_addLauncherButton.Visible = false;
			_removeLauncherButton.Visible = true;
		}
		else
		{
			_removeLauncherButton.Visible = false;
			_addLauncherButton.Visible = true;
		}
	}

	private void GetQATAction()
	{
		// Tests whether the group itself is an entry in the toolbar's Items collection, the same
		// collection OnAddToQAT adds to.
		if (((C1Ribbon)(object)behavior.View).Qat.Items.Contains(Group))
		{
			_addToQAT.Visible = false;
			_removeFromQat.Visible = true;
		}
		else
		{
			_removeFromQat.Visible = false;
			_addToQAT.Visible = true;
		}
	}

	private void GetQATAddButtonAction()
	{
		// Same check as GetQATAction, but against Qat.MenuItems, the collection used by OnAddToHot
		// and OnRemoveFromHot.
		if (((C1Ribbon)(object)behavior.View).Qat.MenuItems.Contains(Group))
		{
			_addToHot.Visible = false;
			_removeFromHot.Visible = true;
		}
		else
		{
			_removeFromHot.Visible = false;
			_addToHot.Visible = true;
		}
	}
	#endregion //FloatieActions

	#region Serialization
	/// <summary>
	/// Writes a Group element marker first and then the group's own serialized data, so the
	/// clipboard content is tagged as a group.
	/// </summary>
	protected override void WriteClipboardContent(XmlTextWriter xmlTextWriter)
	{
		XmlUtil.Write(xmlTextWriter, "element", "Group", string.Empty);
		Group.Serialize(xmlTextWriter);
	}

	/// <summary>
	/// Pastes a tab next to this group's tab: it is inserted at the parent tab's index, so it lands
	/// before that tab, or appended when the group has no parent tab. Example: tabs A, B, C with
	/// the group in B give index 1, so the order becomes A, new, B, C.
	/// </summary>
	protected override RibbonTab CreateTab(XmlNode tabNode)
	{
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.Paste);

		RibbonTab rt = base.CreateTab(tabNode);
		C1Ribbon ribbon = (C1Ribbon)(object)behavior.View;
		RibbonTabCollection ribbonTabs = ribbon.Tabs;
		int newIndex = Group.ParentTab == null ? ribbonTabs.Count : ribbonTabs.IndexOf(Group.ParentTab);
		// A refused change disposes the created tab, cancels the transaction and returns null, so
		// nothing is left in the collection.
		if (!behavior.NotifyPropertyChanging("Tabs"))
		{
			rt.Dispose();
			t.Cancel();
			return null;
		}
		ribbonTabs.Insert(newIndex, rt); //triggers addings and hooks
		behavior.NotifyPropertyChanged("Tabs");
		// Tab content is read only after the tab has been inserted into the ribbon's collection.
		rt.ReadXml(tabNode, behavior.DesignView);

		t.Commit();
		// The pasted tab becomes the selected tab only after the transaction commits.
		ribbon.SelectedTab = rt;
		behavior.ClearSelection();
		return rt;
	}

	/// <summary>
	/// Pastes a group into this group's tab, just before this group. With no parent tab it returns
	/// null before any transaction or group is created.
	/// </summary>
	protected override RibbonGroup CreateGroup(XmlNode groupNode)
	{
		RibbonTab tab = Group.ParentTab;
		if (tab == null)
			return null;

		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.Paste);
		RibbonGroup rt = base.CreateGroup(groupNode);
		RibbonGroupCollection ribbonGroups = tab.Groups;
		PropertyDescriptor propDescGroups = TypeDescriptor.GetProperties(tab)["Groups"];
		if (!behavior.NotifyComponentChanging(tab, propDescGroups))
		{
			rt.Dispose();
			t.Cancel();
			return null;
		}
		ribbonGroups.Insert(ribbonGroups.IndexOf(Group), rt); //triggers addings and hooks
		behavior.NotifyComponentChanged(tab, propDescGroups);

		// Group content is deserialized only once the group sits in the tab's collection, still
		// inside the open transaction.
		rt.Deserialize(groupNode, behavior.DesignView);

		t.Commit();
		behavior.ClearSelection();

		return rt;
	}

	/// <summary>
	/// Pastes an item by appending it to the end of Group.Items, whichever subclass is in use;
	/// cursor position plays no part here.
	/// </summary>
	protected override RibbonItem CreateItem(XmlNode itemNode)
	{
		PropertyDescriptor propDescItems = TypeDescriptor.GetProperties(Group)["Items"];
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.Paste);
		RibbonItem item = base.CreateItem(itemNode);

		if (!behavior.NotifyComponentChanging(Group, propDescItems))
		{
			item.Dispose();
			t.Cancel();
			return null;
		}
		Group.Items.Add(item);	//triggers addings and hooks
		behavior.NotifyComponentChanged(Group, propDescItems);

		// Custom XML is loaded and the deserialized event raised after the item is in the
		// collection, and both happen before commit, so they belong to the same transaction.
		item.LoadCustomXml(itemNode, behavior.DesignView);
		behavior.DesignView.RaiseItemDeserializedEvent(new ItemDeserializedEventArgs(item));
		t.Commit();
		behavior.ClearSelection();
		return item;
	}
	#endregion //Serialization

	#region Delete
	/// <summary>
	/// Deletes this group. The designer selection is emptied first, so nothing stays selected that
	/// refers to the group being removed.
	/// </summary>
	protected override void DeleteSelection()
	{
		behavior.SelectionService.SetSelectedComponents(new IComponent[] { }, SelectionTypes.Replace);
		RibbonTab rt = Group.ParentTab;
		if (rt == null)
		{	//We're in a quick access toolbar group or something like that
			Group.Dispose();
			return;
		}

		// A refused change returns early without calling ClearSelection; the catch path below
		// still reaches it.
		PropertyDescriptor propDescGroups = TypeDescriptor.GetProperties(rt)["Groups"];
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.Delete);
		if (!behavior.NotifyComponentChanging(rt, propDescGroups))
		{
			t.Cancel();
			return;
		}
		try
		{
			// Detaches the group from its tab first, then clears the group's items, and only then
			// disposes it; any exception along the way cancels the whole transaction.
			rt.Groups.RemoveInternal(Group);
			behavior.NotifyComponentChanged(rt, propDescGroups);
			behavior.ClearGroupItems(Group);
			Group.Dispose();
			t.Commit();
		}
		catch
		{
			t.Cancel();
		}
		behavior.ClearSelection();
	}
	#endregion //Delete

	#region Add Items
	/// <summary>
	/// Builds the floatie: the actions drop-down gets a separator followed by one menu entry per
	/// item type, each routed through a handler below, and the floatie gets three editor buttons
	/// plus the three add/remove pairs. Visibility of the pairs is not set here.
	/// </summary>
	internal override void CreateFloatie()
	{
		floatie = new PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);
		BuildContextMenu(false);

		actionsButton.DropDown.Items.Add(new ToolStripSeparator());

		ToolStripMenuItem btn = new ToolStripMenuItem();
		btn.Image = ImageResources.RibbonButtonImage;
		btn.Click += new EventHandler(OnBtnClicked);
		btn.Text = MiscStrings.AddButton;
		actionsButton.DropDown.Items.Add(btn);

		ToolStripMenuItem checkbox = new ToolStripMenuItem();
		checkbox.Image = ImageResources.RibbonCheckBoxImage;
		checkbox.Click += new EventHandler(OnCheckBoxClicked);
		checkbox.Text = MiscStrings.AddCheckBox;
		actionsButton.DropDown.Items.Add(checkbox);
		
		ToolStripMenuItem colorPicker = new ToolStripMenuItem();
		colorPicker.Image = ImageResources.RibbonColorPickerImage;
		colorPicker.Click += new EventHandler(OnColorPickerClicked);
		colorPicker.Text = MiscStrings.AddColorPicker;
		actionsButton.DropDown.Items.Add(colorPicker);

		ToolStripMenuItem comboBox = new ToolStripMenuItem();
		comboBox.Image = ImageResources.RibbonComboBoxImage;
		comboBox.Click += new EventHandler(OnComboBoxClicked);
		comboBox.Text = MiscStrings.AddComboBox;
		actionsButton.DropDown.Items.Add(comboBox);
		
		ToolStripMenuItem datePicker = new ToolStripMenuItem();
		datePicker.Image = ImageResources.RibbonDatePickerImage;
		datePicker.Click += new EventHandler(OnDatePickerClicked);
		datePicker.Text = MiscStrings.AddDatePicker;
		actionsButton.DropDown.Items.Add(datePicker);

		ToolStripMenuItem fontComboBox = new ToolStripMenuItem();
		fontComboBox.Image = ImageResources.RibbonComboBoxImage;
		fontComboBox.Click += new EventHandler(OnFontComboBoxClicked);
		fontComboBox.Text = MiscStrings.AddFontComboBox;
		actionsButton.DropDown.Items.Add(fontComboBox);

		ToolStripMenuItem gallery = new ToolStripMenuItem();
		gallery.Image = ImageResources.RibbonGalleryImage;
		gallery.Click += new EventHandler(OnGalleryClicked);
		gallery.Text = MiscStrings.AddGallery;
		actionsButton.DropDown.Items.Add(gallery);

		ToolStripMenuItem label = new ToolStripMenuItem();
		label.Image = ImageResources.RibbonLabelImage;
		label.Click += new EventHandler(OnLabelClicked);
		label.Text = MiscStrings.AddLabel;
		actionsButton.DropDown.Items.Add(label);

		ToolStripMenuItem menu = new ToolStripMenuItem();
		menu.Image = ImageResources.RibbonMenuImage;
		menu.Click += new EventHandler(OnMenuClicked);
		menu.Text = MiscStrings.AddMenu;
		actionsButton.DropDown.Items.Add(menu);
		
		ToolStripMenuItem numericBox = new ToolStripMenuItem();
		numericBox.Image = ImageResources.RibbonNumericBoxImage;
		numericBox.Click += new EventHandler(OnNumericBoxClicked);
		numericBox.Text = MiscStrings.AddNumericBox;
		actionsButton.DropDown.Items.Add(numericBox);

		ToolStripMenuItem progressBar = new ToolStripMenuItem();
		progressBar.Image = ImageResources.RibbonProgressBarImage;
		progressBar.Click += new EventHandler(OnProgressBarClicked);
		progressBar.Text = MiscStrings.AddProgressBar;
		actionsButton.DropDown.Items.Add(progressBar);

		ToolStripMenuItem separator = new ToolStripMenuItem();
		separator.Image = ImageResources.RibbonSeparatorImage;
		separator.Click += new EventHandler(OnSeparatorClicked);
		separator.Text = MiscStrings.AddSeparator;
		actionsButton.DropDown.Items.Add(separator);

		ToolStripMenuItem splitButton = new ToolStripMenuItem();
		splitButton.Image = ImageResources.RibbonSplitButtonImage;
		splitButton.Click += new EventHandler(OnSplitButtonClicked);
		splitButton.Text = MiscStrings.AddSplitButton;
		actionsButton.DropDown.Items.Add(splitButton);

		ToolStripMenuItem textBox = new ToolStripMenuItem();
		textBox.Image = ImageResources.RibbonTextBoxImage;
		textBox.Click += new EventHandler(OnTextBoxClicked);
		textBox.Text = MiscStrings.AddTextBox;
		actionsButton.DropDown.Items.Add(textBox);
		
		ToolStripMenuItem timePicker = new ToolStripMenuItem();
		timePicker.Image = ImageResources.RibbonTimePickerImage;
		timePicker.Click += new EventHandler(OnTimePickerClicked);
		timePicker.Text = MiscStrings.AddTimePicker;
		actionsButton.DropDown.Items.Add(timePicker);

		ToolStripMenuItem toggleButton = new ToolStripMenuItem();
		toggleButton.Image = ImageResources.RibbonToggleButtonImage;
		toggleButton.Click += new EventHandler(OnToggleButtonClicked);
		toggleButton.Text = MiscStrings.AddToggleButton;
		actionsButton.DropDown.Items.Add(toggleButton);

		ToolStripMenuItem toolBar = new ToolStripMenuItem();
		toolBar.Image = ImageResources.RibbonToolBarImage;
		toolBar.Click += new EventHandler(OnToolBarClicked);
		toolBar.Text = MiscStrings.AddToolBar;
		actionsButton.DropDown.Items.Add(toolBar);

		ToolStripMenuItem trackBar = new ToolStripMenuItem();
		trackBar.Image = ImageResources.RibbonTrackBarImage;
		trackBar.Click += new EventHandler(OnTrackBarClicked);
		trackBar.Text = MiscStrings.AddTrackBar;
		actionsButton.DropDown.Items.Add(trackBar);

		ToolStripMenuItem controlHost = new ToolStripMenuItem();
		controlHost.Image = ImageResources.RibbonControlHostImage;
		controlHost.Click += new EventHandler(OnControlHostClicked);
		controlHost.Text = MiscStrings.AddControlHost;
		actionsButton.DropDown.Items.Add(controlHost);

		// Editor buttons open their editors through ShowFloatieForm, anchored at the clicked
		// button.
		ToolStripButton changeImage = new ToolStripButton();
		changeImage.Image = ImageResources.FloatieImageImage;
		changeImage.Click += new EventHandler(OnChangeImageClicked);
		changeImage.ToolTipText = MiscStrings.ChangeImage;
		floatie.Items.Add(changeImage);

		ToolStripButton textSettingsChild = new ToolStripButton();
		textSettingsChild.Image = ImageResources.FloatieTextImage;
		textSettingsChild.Click += new EventHandler(OnTextSettingsClicked);
		textSettingsChild.ToolTipText = MiscStrings.TextSettings;
		floatie.Items.Add(textSettingsChild);
		

		ToolStripButton miscSettings = new ToolStripButton();
		miscSettings.Image = ImageResources.FloatieMiscImage;
		miscSettings.Click += new EventHandler(OnMiscSettingsClicked);
		miscSettings.ToolTipText = MiscStrings.MiscSettings;
		floatie.Items.Add(miscSettings);
		

		_addLauncherButton = new ToolStripButton();
		_addLauncherButton.Image = ImageResources.AddLauncherImage;
		_addLauncherButton.Click += new EventHandler(OnAddLauncherButtonClicked);
		_addLauncherButton.ToolTipText = MiscStrings.AddLauncherButton;
		floatie.Items.Add(_addLauncherButton);
		

		_removeLauncherButton = new ToolStripButton();
		_removeLauncherButton.Image = ImageResources.RemoveLauncherImage;
		_removeLauncherButton.Click += new EventHandler(OnRemoveLauncherButtonClicked);
		_removeLauncherButton.ToolTipText = MiscStrings.RemoveLauncherButton;
		floatie.Items.Add(_removeLauncherButton);
		

		_addToQAT = new ToolStripButton();
		_addToQAT.Image = ImageResources.AddToQatImage;
		_addToQAT.Click += new EventHandler(OnAddToQAT);
		_addToQAT.ToolTipText = MiscStrings.AddToQuickAccessToolbar;
		floatie.Items.Add(_addToQAT);

		_removeFromQat = new ToolStripButton();
		_removeFromQat.Image = ImageResources.RemoveFromQatImage;
		_removeFromQat.Click += new EventHandler(OnRemoveFromQAT);
		_removeFromQat.ToolTipText = MiscStrings.RemoveFromQat;
		floatie.Items.Add(_removeFromQat);
		

		_addToHot = new ToolStripButton();
		_addToHot.Image = ImageResources.AddToHotItemsImage;
		_addToHot.Click += new EventHandler(OnAddToHot);
		_addToHot.ToolTipText = MiscStrings.AddToHotItemList;
		floatie.Items.Add(_addToHot);

		_removeFromHot = new ToolStripButton();
		_removeFromHot.Image = ImageResources.RemoveFromHotItemsImage;
		_removeFromHot.Click += new EventHandler(OnRemoveFromHot);
		_removeFromHot.ToolTipText = MiscStrings.RemoveFromHot;
		floatie.Items.Add(_removeFromHot);
	}
	 
	/// <summary>
	/// Caches ItemsProperty once behavior is available from the base Attach; TryInsertItem depends
	/// on it.
	/// </summary>
	internal override void Attach(RibbonDesignBehavior parent)
	{
		base.Attach(parent);
		ItemsProperty = behavior.FindProperty(Group, "Items");
	}

	/// <summary>
	/// One undo unit per added item: commit and clear selection on success, or dispose the
	/// never-inserted item and cancel on failure.
	/// </summary>
	private void AddNewComponentToGroups(RibbonItem item, string description)
	{
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(description);
		if (TryInsertItem(item))
		{
			t.Commit();
			behavior.ClearSelection();
		}
		else
		{
			item.Dispose();
			t.Cancel();
		}
	}

	/// <summary>
	/// Each handler creates a fresh item instance and uses the localized menu text as the
	/// transaction description.
	/// </summary>
	private void OnBtnClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonButton(), MiscStrings.AddButton);
	}


	private void OnCheckBoxClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonCheckBox(), MiscStrings.AddCheckBox);
	}
	private void OnColorPickerClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonColorPicker(), MiscStrings.AddColorPicker);
	}

	private void OnComboBoxClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonComboBox(), MiscStrings.AddComboBox);
	}

	private void OnDatePickerClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonDatePicker(), MiscStrings.AddDatePicker);
	}

	private void OnFontComboBoxClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonFontComboBox(), MiscStrings.AddFontComboBox);
	}

	private void OnGalleryClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonGallery(), MiscStrings.AddGallery);
	}

	private void OnLabelClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonLabel(), MiscStrings.AddLabel);
	}

	private void OnMenuClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonMenu(), MiscStrings.AddMenu);
	}

	private void OnNumericBoxClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonNumericBox(), MiscStrings.AddNumericBox);
	}

	private void OnProgressBarClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonProgressBar(), MiscStrings.AddProgressBar);
	}

	private void OnSeparatorClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonSeparator(), MiscStrings.AddSeparator);
	}

	private void OnSplitButtonClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonSplitButton(), MiscStrings.AddSplitButton);
	}

	private void OnTextBoxClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonTextBox(), MiscStrings.AddTextBox);
	}

	private void OnTimePickerClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonTimePicker(), MiscStrings.AddTimePicker);
	}

	private void OnToggleButtonClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonToggleButton(), MiscStrings.AddToggleButton);
	}

	/// <summary>
	/// Handled separately so that the new toolbar and a starter RibbonButton inside it are created
	/// in a single transaction. On failure only the toolbar exists, so only it is disposed.
	/// </summary>
	private void OnToolBarClicked(object sender, EventArgs e)
	{
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.AddToolBar);
		RibbonToolBar newToolBar = new RibbonToolBar();
		PropertyDescriptor propDesc;

		if (TryInsertItem(newToolBar))
		{
			RibbonButton btn = new RibbonButton();
			// The button is told about its target collection before it is added, following the
			// same order TryInsertItem uses.
			btn.OnAddedToCollection(newToolBar.Items);
			propDesc = behavior.FindProperty(newToolBar, "Items");

			behavior.NotifyComponentChanging(newToolBar, propDesc);
			newToolBar.Items.Add(btn);
			behavior.NotifyComponentChanged(newToolBar, propDesc);

			t.Commit();
		}
		else
		{
			newToolBar.Dispose();
			t.Cancel();
		}
	}

	private void OnTrackBarClicked(object sender, EventArgs e)
	{
		AddNewComponentToGroups(new RibbonTrackBar(), MiscStrings.AddTrackBar);
	}

	/// <summary>
	/// Lets the user pick a control-host type in a dialog and creates it through its parameterless
	/// constructor only on OK. The dialog is disposed in either case, and a cancel adds nothing.
	/// </summary>
	private void OnControlHostClicked(object sender, EventArgs e)
	{
		AddControlHostForm cad = new AddControlHostForm(behavior.DesignerHost, true);
		RibbonItem rsc = null;

		if (cad.ShowDialog() == DialogResult.OK)
		{
			rsc = (RibbonItem)cad.DefaultConstructor.Invoke(new object[0]);
		}
		cad.Dispose();

		if (rsc != null)
		{
			AddNewComponentToGroups(rsc, MiscStrings.AddControlHost);
		}
	}

	private void OnTextSettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new ComponentFloatieContent(Group));
	}

	private void OnChangeImageClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new ImagePickerEditor(Group));
	}

	private void OnMiscSettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new EnabledEditor(Group));
	}

	/// <summary>
	/// Sets the value through its property descriptor rather than directly, so the designer records
	/// the change; the pair is then re-synced straight away.
	/// </summary>
	private void OnAddLauncherButtonClicked(object sender, EventArgs e)
	{
		behavior.FindProperty(Group, "HasLauncherButton").SetValue(Group, true);
		GetLauncherButtonAction();
	}

	private void OnRemoveLauncherButtonClicked(object sender, EventArgs e)
	{
		behavior.FindProperty(Group, "HasLauncherButton").SetValue(Group, false);
		GetLauncherButtonAction();
	}

	/// <summary>
	/// Adds the group itself to the Quick Access Toolbar items inside a named transaction, then
	/// swaps the visible add/remove button.
	/// </summary>
	private void OnAddToQAT(object sendr, EventArgs e)
	{
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.AddToQuickAccessToolbar);

		((C1Ribbon)(object)behavior.View).Qat.Items.Add(Group);
		t.Commit();
		GetQATAction();
	}

	/// <summary>
	/// Removes the group's entry if present: it is detached, removed by index and disposed. When
	/// the group is not found, no transaction is opened and only the buttons are refreshed.
	/// </summary>
	private void OnRemoveFromQAT(object sendr, EventArgs e)
	{
		RibbonQatItemCollection col = ((C1Ribbon)(object)behavior.View).Qat.Items;

		int i = col.IndexOf(Group);
		if (i >= 0)
		{
			DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.RemoveFromQat);

			RibbonItem removedItem = col[i];
			removedItem.Detach();
			col.RemoveAt(i);
			removedItem.Dispose();

			t.Commit();
		}
		GetQATAction();
	}

	/// <summary>
	/// Same as OnAddToQAT but for the toolbar's MenuItems collection.
	/// </summary>
	private void OnAddToHot(object sendr, EventArgs e)
	{
		DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.AddToHotItemList);

		((C1Ribbon)(object)behavior.View).Qat.MenuItems.Add(Group);
		t.Commit();
		GetQATAddButtonAction();
	}

	/// <summary>
	/// Mirror of OnRemoveFromQAT for MenuItems: detach, remove, dispose, then refresh the visible
	/// button.
	/// </summary>
	private void OnRemoveFromHot(object sendr, EventArgs e)
	{
		RibbonQatItemCollection col = ((C1Ribbon)(object)behavior.View).Qat.MenuItems;

		int i = col.IndexOf(Group);
		if (i >= 0)
		{
			DesignerTransaction t = behavior.DesignerHost.CreateTransaction(MiscStrings.RemoveFromHot);

			RibbonItem removedItem = col[i];
			removedItem.Detach();
			col.RemoveAt(i);
			removedItem.Dispose();

			t.Commit();
		}
		GetQATAddButtonAction();
	}

	#endregion //Add Items
}

/// <summary>
/// Floatie anchored to the group's label area, or to its group button when the group's element
/// resolves to a GroupButtonElement; new items are always appended.
/// </summary>
internal class DropDownGroupBehavior : RibbonGroupBehavior
{
	#region Ctor
	internal DropDownGroupBehavior(RibbonGroup group)
		: base(group)
	{ }
	#endregion //Ctor

	/// <summary>
	/// False when the group is not in the designer view or the cursor is over a glyph; otherwise
	/// true only while the cursor is over the anchor element chosen below.
	/// </summary>
	internal override bool IsInsideOwner()
	{
		if (!behavior.ContainsElement(Group) || behavior.IsCursorOverAnyGlyph())
		{
			return false;
		}

		RibbonGroupElement groupElement = Group.GroupElementInternal;
		GroupButtonElement button = behavior.ResolveElement(groupElement) as GroupButtonElement;

		C1.Framework.Element target;
		if (button == null)
			target = groupElement.LabelArea;
		else
			target = button;
		return behavior.IsCursorOverElement(target);
	}

	/// <summary>
	/// Returns the anchor's bottom-left corner in screen coordinates, so the floatie opens just
	/// below it. Example: anchor bounds (10, 20, 80, 30) give the client point (10, 50), which is
	/// then converted to screen coordinates.
	/// </summary>
	internal override Point GetPosition()
	{
		RibbonGroupElement groupElement = Group.GroupElementInternal;
		GroupButtonElement button = behavior.ResolveElement(groupElement) as GroupButtonElement;
		XView ourView = behavior.View;

		C1.Framework.Element target;
		if (button == null)
			target = groupElement.LabelArea;
		else
			target = button;
		Rectangle r = ourView.GetBounds(target);
		return ((Control)behavior.View).PointToScreen(new Point(r.X, r.Y + r.Height));
	}

	/// <summary>
	/// Appends the item at the end of Group.Items. On a refused notification it returns false
	/// without adding, leaving disposal to the caller.
	/// </summary>
	internal override bool TryInsertItem(RibbonItem item)
	{
		item.OnAddedToCollection(Group.Items);
		if (!behavior.NotifyComponentChanging(Group, ItemsProperty))
		{
			return false;
		}
		Group.Items.Add(item);
		behavior.NotifyComponentChanged(Group, ItemsProperty);
		return true;
	}
}

/// <summary>
/// Floatie that follows the mouse inside the group's content area and inserts new items near the
/// point where it was opened.
/// </summary>
internal class CursorGroupBehavior : RibbonGroupBehavior
{
	/// <summary>
	/// Screen point captured by GetPosition; TryInsertItem reads it later, so an insert uses the
	/// position where the floatie was last shown.
	/// </summary>
	private Point _mousePosition;
	#region Ctor
	internal CursorGroupBehavior(RibbonGroup group) : base(group)
	{ }
	#endregion //Ctor

	/// <summary>
	/// Active only while this group is the selected element, is in the view, the cursor is not over
	/// a glyph, and the group is not shown as a group button; the cursor must also be over the
	/// content area.
	/// </summary>
	internal override bool IsInsideOwner()
	{
		RibbonGroupElement groupElement = Group.GroupElementInternal;
		if ((object)behavior.SelectedElement != Group || !behavior.ContainsElement(Group) || behavior.IsCursorOverAnyGlyph() || behavior.ResolveElement(groupElement) is GroupButtonElement)
		{
			return false;
		}

		return behavior.IsCursorOverElement(groupElement.ContentArea);
	}

	internal override Point GetPosition()
	{
		_mousePosition = Cursor.Position;
		return new Point(_mousePosition.X, _mousePosition.Y);
	}

	/// <summary>
	/// Converts the saved screen point to a point relative to the content area, then picks the last
	/// item whose left edge is at or before x and that ends left of x or above y, and inserts after
	/// it. Example: item 0 at (0, 0, 40, 60) and item 1 at (40, 0, 40, 60) with x=50, y=10: item 0
	/// qualifies because 40 &lt; 50, item 1 does not (80 ≥ 50, 60 ≥ 10), so the insert goes at
	/// index 1.
	/// </summary>
	internal override bool TryInsertItem(RibbonItem item)
	{
		Point p = ((Control)behavior.View).PointToClient(_mousePosition);
		Rectangle bounds = ((C1.Framework.Element)Group.GroupElementInternal.ContentArea).GetBounds(behavior.View.Element);

		int x = p.X - bounds.X;
		int y = p.Y - bounds.Y;

		//Item insertion code
		RibbonItemCollection items = Group.Items;

		int index = -1;
		for (int i = 0; i < items.Count; i++)
		{
			Rectangle itemBounds = ((C1.Framework.Element)items[i].Elem).Bounds;
			if (itemBounds.X <= x)
			{
				if (itemBounds.Right < x || itemBounds.Bottom < y)
					index = i;
			}
		}
		// With no qualifying item the index stays at -1, so the item is inserted at position 0.
		return AddComponentToDesigner(index + 1, item);
	}

	/// <summary>
	/// Inserts at the given position, using the same notify-then-change sequence as the drop-down
	/// variant.
	/// </summary>
	private bool AddComponentToDesigner(int pos, RibbonItem item)
	{
		item.OnAddedToCollection(Group.Items);
		if (!behavior.NotifyComponentChanging(Group, ItemsProperty)) return false;
		Group.Items.Insert(pos, item);
		behavior.NotifyComponentChanged(Group, ItemsProperty);
		return true;
	}
}
