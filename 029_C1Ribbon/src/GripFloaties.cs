/*
 * Builds the design-time floating toolbars ("floaties") for four ribbon parts: a quick access
 * separator, a status bar pane, a ribbon tab and a contextual tab group. The designer uses each
 * class's AnchorElement and IsInsideOwner to decide when to show its floatie. GetPosition places
 * the floatie just below the element in screen coordinates, and CreateFloatie fills it with
 * buttons and drop-down entries. Each edit follows the same sequence: open a designer transaction,
 * call NotifyComponentChanging, mutate the collection, call NotifyComponentChanged, then commit.
 * If the changing notification is refused, any new object is disposed and the transaction is
 * cancelled. The `behavior`, `floatie`, `actionsButton` and `pasteItem` members come from the base
 * classes, and `behavior` is only usable after Attach has run.
 */
using System;
using C1.Win.C1Ribbon;
using Localization = C1.Win.C1Ribbon.Localization;

#region QuickAccessSeparatorDesigner
/// <summary>
/// Floatie host for a separator placed on the quick access toolbar. It offers only the inherited
/// context menu plus buttons that add the target to the quick access toolbar or remove it.
/// </summary>
internal class QuickAccessSeparatorDesigner : ItemFloatieHostBase
{
	internal QuickAccessSeparatorDesigner(RibbonSeparator separator) : base(separator) { }

	/// <summary>
	/// Anchors the floatie 7 pixels above the bottom edge of the separator's bounds, so it overlaps
	/// the separator slightly. For example, bounds at X=10, Y=20 with Height=22 give the client
	/// point (10, 35), which is then converted to screen coordinates through the view control.
	/// </summary>
	internal override System.Drawing.Point GetPosition()
	{
		System.Drawing.Rectangle r = behavior.View.GetBounds(Target.Elem);
		return (behavior.View as System.Windows.Forms.Control).PointToScreen(new System.Drawing.Point(r.X, r.Y + r.Height - 7));
	}

	/// <summary>
	/// The Click handlers AddToQat and RemoveFromQat and the button fields are inherited. The help
	/// event is wired before the menu and buttons are added, so the floatie reports help visibility
	/// from the start.
	/// </summary>
	internal override void CreateFloatie()
	{
		floatie = new C1.Util.Design.Floaties.PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);
		BuildContextMenu(false);

		AddToQatButton = new System.Windows.Forms.ToolStripButton();
		AddToQatButton.Image = ImageResources.AddToQatImage;
		AddToQatButton.Click += new EventHandler(AddToQat);
		AddToQatButton.ToolTipText = Localization.DesignStrings.MiscStrings.AddToQuickAccessToolbar;
		floatie.Items.Add(AddToQatButton);

		RemoveFromQatButton = new System.Windows.Forms.ToolStripButton();
		RemoveFromQatButton.Image = ImageResources.RemoveFromQatImage;
		RemoveFromQatButton.Click += new EventHandler(RemoveFromQat);
		RemoveFromQatButton.ToolTipText = Localization.DesignStrings.MiscStrings.RemoveFromQat;
		floatie.Items.Add(RemoveFromQatButton);
	}
}
#endregion

#region StatusBarPaneDesigner
/// <summary>
/// Floatie for one pane of a C1StatusBar. A separate instance exists per pane, and _isRightPane
/// decides whether edits go to RightPaneItems or LeftPaneItems. It only adds new items; copy, paste
/// and delete are turned off.
/// </summary>
internal class StatusBarPaneDesigner : FloatieActions
{
	/// <summary>
	/// The status bar that owns the pane; every item insertion goes into one of its two item
	/// collections.
	/// </summary>
	private C1StatusBar _statusBar;
	/// <summary>
	/// Descriptor of the pane's items collection, looked up in Attach. It is passed to the change
	/// notifications in _AddNew so the designer knows which property changed.
	/// </summary>
	private System.ComponentModel.PropertyDescriptor _itemsProperty;
	/// <summary>
	/// True for the right pane (ViewControlsArea, RightPaneItems), false for the left pane
	/// (NotificationsArea, LeftPaneItems).
	/// </summary>
	private bool _isRightPane;

	internal StatusBarPaneDesigner(C1StatusBar statusBar, bool isRightPane)
	{
		_statusBar = statusBar;
		_isRightPane = isRightPane;
	}

	/// <summary>
	/// The anchor is the pane's area inside the status bar root panel, chosen with the same
	/// _isRightPane flag that selects the item collection.
	/// </summary>
	internal override C1.Framework.Element AnchorElement
	{
		get
		{
			StatusBarPanel panel = _statusBar.RootElement;
			if (_isRightPane)
				return panel.ViewControlsArea;
			else
				return panel.NotificationsArea;
		}
	}

	/// <summary>
	/// Panes cannot be copied, pasted or deleted as a whole. Only the add actions in CreateFloatie
	/// apply to them.
	/// </summary>
	protected override bool CanCopy()
	{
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

	/// <summary>
	/// Returns true only if all of these hold: a focus glyph exists, the status bar is not
	/// disposed, the glyph is painting the item under the cursor, the glyph belongs to this pane,
	/// the cursor is over the glyph, and the status bar is one of the selected components. The
	/// selection loop stops at the first match.
	/// </summary>
	internal override bool IsInsideOwner()
	{
		bool result = false;
		ActiveDesignState ps = behavior.FocusGlyph;
		if (ps != null && !_statusBar.IsDisposed && ps.PaintItemUnderCursor && ps.PaintIsRightPane == _isRightPane && behavior.IsCursorOverGlyph(ps))
		{
			foreach (object c in behavior.SelectionService.GetSelectedComponents())
				if ((c as System.ComponentModel.IComponent) == _statusBar)
				{
					result = true;
					break;
				}
		}
		return result;
	}

	/// <summary>
	/// Uses the pane's grip bounds rather than an element's bounds, then takes their bottom-left
	/// corner in screen coordinates so the floatie opens directly under the grip.
	/// </summary>
	internal override System.Drawing.Point GetPosition()
	{
		System.Drawing.Rectangle r = behavior.GetStatusBarGripBounds(_isRightPane, false);
		return (behavior.View as System.Windows.Forms.Control).PointToScreen(
			new System.Drawing.Point(r.X, r.Y + r.Height));
	}

	/// <summary>
	/// Fills the actions drop-down with one entry per item type that can be added to a pane. Each
	/// entry calls a handler that passes a fresh instance to _AddNew. The font combo box entry
	/// reuses the combo box image.
	/// </summary>
	internal override void CreateFloatie()
	{
		floatie = new C1.Util.Design.Floaties.PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);
		CreateActionsButton();

		System.Windows.Forms.ToolStripMenuItem miButton = new System.Windows.Forms.ToolStripMenuItem();
		miButton.Image = ImageResources.RibbonButtonImage;
		miButton.Click += new EventHandler(_OnAddButtonClicked);
		miButton.Text = Localization.DesignStrings.MiscStrings.AddButton;
		actionsButton.DropDown.Items.Add(miButton);

		System.Windows.Forms.ToolStripMenuItem miColorPicker = new System.Windows.Forms.ToolStripMenuItem();
		miColorPicker.Image = ImageResources.RibbonColorPickerImage;
		miColorPicker.Click += new EventHandler(_OnAddColorPickerClicked);
		miColorPicker.Text = Localization.DesignStrings.MiscStrings.AddColorPicker;
		actionsButton.DropDown.Items.Add(miColorPicker);

		System.Windows.Forms.ToolStripMenuItem miComboBox = new System.Windows.Forms.ToolStripMenuItem();
		miComboBox.Image = ImageResources.RibbonComboBoxImage;
		miComboBox.Click += new EventHandler(_OnAddComboBoxClicked);
		miComboBox.Text = Localization.DesignStrings.MiscStrings.AddComboBox;
		actionsButton.DropDown.Items.Add(miComboBox);

		System.Windows.Forms.ToolStripMenuItem miDatePicker = new System.Windows.Forms.ToolStripMenuItem();
		miDatePicker.Image = ImageResources.RibbonDatePickerImage;
		miDatePicker.Click += new EventHandler(_OnAddDatePickerClicked);
		miDatePicker.Text = Localization.DesignStrings.MiscStrings.AddDatePicker;
		actionsButton.DropDown.Items.Add(miDatePicker);

		System.Windows.Forms.ToolStripMenuItem miFontComboBox = new System.Windows.Forms.ToolStripMenuItem();
		miFontComboBox.Image = ImageResources.RibbonComboBoxImage;
		miFontComboBox.Click += new EventHandler(_OnAddFontComboBoxClicked);
		miFontComboBox.Text = Localization.DesignStrings.MiscStrings.AddFontComboBox;
		actionsButton.DropDown.Items.Add(miFontComboBox);

		System.Windows.Forms.ToolStripMenuItem miGallery = new System.Windows.Forms.ToolStripMenuItem();
		miGallery.Image = ImageResources.RibbonGalleryImage;
		miGallery.Click += new EventHandler(_OnAddGalleryClicked);
		miGallery.Text = Localization.DesignStrings.MiscStrings.AddGallery;
		actionsButton.DropDown.Items.Add(miGallery);

		System.Windows.Forms.ToolStripMenuItem miLabel = new System.Windows.Forms.ToolStripMenuItem();
		miLabel.Image = ImageResources.RibbonLabelImage;
		miLabel.Click += new EventHandler(_OnAddLabelClicked);
		miLabel.Text = Localization.DesignStrings.MiscStrings.AddLabel;
		actionsButton.DropDown.Items.Add(miLabel);

		System.Windows.Forms.ToolStripMenuItem miMenu = new System.Windows.Forms.ToolStripMenuItem();
		miMenu.Image = ImageResources.RibbonMenuImage;
		miMenu.Click += new EventHandler(_OnAddMenuClicked);
		miMenu.Text = Localization.DesignStrings.MiscStrings.AddMenu;
		actionsButton.DropDown.Items.Add(miMenu);

		System.Windows.Forms.ToolStripMenuItem miNumericBox = new System.Windows.Forms.ToolStripMenuItem();
		miNumericBox.Image = ImageResources.RibbonNumericBoxImage;
		miNumericBox.Click += new EventHandler(_OnAddNumericBoxClicked);
		miNumericBox.Text = Localization.DesignStrings.MiscStrings.AddNumericBox;
		actionsButton.DropDown.Items.Add(miNumericBox);

		System.Windows.Forms.ToolStripMenuItem miProgressBar = new System.Windows.Forms.ToolStripMenuItem();
		miProgressBar.Image = ImageResources.RibbonProgressBarImage;
		miProgressBar.Click += new EventHandler(_OnAddProgressBarClicked);
		miProgressBar.Text = Localization.DesignStrings.MiscStrings.AddProgressBar;
		actionsButton.DropDown.Items.Add(miProgressBar);

		System.Windows.Forms.ToolStripMenuItem miSeparator = new System.Windows.Forms.ToolStripMenuItem();
		miSeparator.Image = ImageResources.RibbonSeparatorImage;
		miSeparator.Click += new EventHandler(_OnAddSeparatorClicked);
		miSeparator.Text = Localization.DesignStrings.MiscStrings.AddSeparator;
		actionsButton.DropDown.Items.Add(miSeparator);

		System.Windows.Forms.ToolStripMenuItem miSplitbutton = new System.Windows.Forms.ToolStripMenuItem();
		miSplitbutton.Image = ImageResources.RibbonSplitButtonImage;
		miSplitbutton.Click += new EventHandler(_OnAddSplitButtonClicked);
		miSplitbutton.Text = Localization.DesignStrings.MiscStrings.AddSplitButton;
		actionsButton.DropDown.Items.Add(miSplitbutton);

		System.Windows.Forms.ToolStripMenuItem miTextBox = new System.Windows.Forms.ToolStripMenuItem();
		miTextBox.Image = ImageResources.RibbonTextBoxImage;
		miTextBox.Click += new EventHandler(_OnAddTextBoxClicked);
		miTextBox.Text = Localization.DesignStrings.MiscStrings.AddTextBox;
		actionsButton.DropDown.Items.Add(miTextBox);

		System.Windows.Forms.ToolStripMenuItem miTimePicker = new System.Windows.Forms.ToolStripMenuItem();
		miTimePicker.Image = ImageResources.RibbonTimePickerImage;
		miTimePicker.Click += new EventHandler(_OnAddTimePickerClicked);
		miTimePicker.Text = Localization.DesignStrings.MiscStrings.AddTimePicker;
		actionsButton.DropDown.Items.Add(miTimePicker);

		System.Windows.Forms.ToolStripMenuItem miToggleButton = new System.Windows.Forms.ToolStripMenuItem();
		miToggleButton.Image = ImageResources.RibbonToggleButtonImage;
		miToggleButton.Click += new EventHandler(_OnAddToggleButtonClicked);
		miToggleButton.Text = Localization.DesignStrings.MiscStrings.AddToggleButton;
		actionsButton.DropDown.Items.Add(miToggleButton);

		System.Windows.Forms.ToolStripMenuItem miTrackBar = new System.Windows.Forms.ToolStripMenuItem();
		miTrackBar.Image = ImageResources.RibbonTrackBarImage;
		miTrackBar.Click += new EventHandler(_OnAddTrackBarClicked);
		miTrackBar.Text = Localization.DesignStrings.MiscStrings.AddTrackBar;
		actionsButton.DropDown.Items.Add(miTrackBar);

		System.Windows.Forms.ToolStripMenuItem miControlHost = new System.Windows.Forms.ToolStripMenuItem();
		miControlHost.Image = ImageResources.RibbonControlHostImage;
		miControlHost.Click += new EventHandler(_OnAddControlHostClicked);
		miControlHost.Text = Localization.DesignStrings.MiscStrings.AddControlHost;
		actionsButton.DropDown.Items.Add(miControlHost);
	}

	/// <summary>
	/// The base Attach must run first because it supplies `behavior`, which FindProperty needs. The
	/// property name is chosen from the same flag as the collection used in _AddNew.
	/// </summary>
	internal override void Attach(RibbonDesignBehavior designBehavior)
	{
		base.Attach(designBehavior);
		_itemsProperty = behavior.FindProperty(_statusBar, _isRightPane ? "RightPaneItems" : "LeftPaneItems");
	}


	/// <summary>
	/// Adds newItem to the pane's collection inside a designer transaction named by description.
	/// The item is prepared with OnAddedToCollection before the changing notification. If the
	/// designer refuses the change, the item is disposed and the transaction is cancelled, so
	/// nothing is left half-added.
	/// </summary>
	private void _AddNew(RibbonItem newItem, string description)
	{
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(description);
		RibbonItemCollection items = _isRightPane ? _statusBar.RightPaneItems : _statusBar.LeftPaneItems;

		newItem.OnAddedToCollection(items);
		if (!behavior.NotifyComponentChanging(_statusBar, _itemsProperty))
		{
			newItem.Dispose();
			tran.Cancel();
			return;
		}

		// The item enters the collection only after the designer has accepted the change, and
		// NotifyComponentChanged follows immediately with the same descriptor. This pairs the
		// before and after states within the open transaction.
		items.Add(newItem);
		behavior.NotifyComponentChanged(_statusBar, _itemsProperty);
		tran.Commit();
		// The selection is cleared after the commit, so no stale selection glyph is left pointing
		// at the previous item.
		behavior.ClearSelection();
	}

	private void _OnAddButtonClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonButton(), Localization.DesignStrings.MiscStrings.AddButton);
	}

	private void _OnAddColorPickerClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonColorPicker(), Localization.DesignStrings.MiscStrings.AddColorPicker);
	}

	private void _OnAddComboBoxClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonComboBox(), Localization.DesignStrings.MiscStrings.AddComboBox);
	}

	private void _OnAddDatePickerClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonDatePicker(), Localization.DesignStrings.MiscStrings.AddDatePicker);
	}

	private void _OnAddFontComboBoxClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonFontComboBox(), Localization.DesignStrings.MiscStrings.AddFontComboBox);
	}

	private void _OnAddGalleryClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonGallery(), Localization.DesignStrings.MiscStrings.AddGallery);
	}

	private void _OnAddLabelClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonLabel(), Localization.DesignStrings.MiscStrings.AddLabel);
	}

	private void _OnAddMenuClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonMenu(), Localization.DesignStrings.MiscStrings.AddMenu);
	}

	private void _OnAddNumericBoxClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonNumericBox(), Localization.DesignStrings.MiscStrings.AddNumericBox);
	}

	private void _OnAddProgressBarClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonProgressBar(), Localization.DesignStrings.MiscStrings.AddProgressBar);
	}

	private void _OnAddSeparatorClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonSeparator(), Localization.DesignStrings.MiscStrings.AddSeparator);
	}

	private void _OnAddSplitButtonClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonSplitButton(), Localization.DesignStrings.MiscStrings.AddSplitButton);
	}

	private void _OnAddTextBoxClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonTextBox(), Localization.DesignStrings.MiscStrings.AddTextBox);
	}

	private void _OnAddTimePickerClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonTimePicker(), Localization.DesignStrings.MiscStrings.AddTimePicker);
	}

	private void _OnAddToggleButtonClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonToggleButton(), Localization.DesignStrings.MiscStrings.AddToggleButton);
	}

	private void _OnAddTrackBarClicked(object sender, EventArgs e)
	{
		_AddNew(new RibbonTrackBar(), Localization.DesignStrings.MiscStrings.AddTrackBar);
	}

	/// <summary>
	/// Shows the control host dialog and, only if it returns OK, builds the chosen item type with
	/// its parameterless DefaultConstructor. The dialog is disposed before the item is added. A
	/// cancelled dialog leaves newItem null, so no transaction is opened.
	/// </summary>
	private void _OnAddControlHostClicked(object sender, EventArgs e)
	{
		AddControlHostForm controlForm = new AddControlHostForm(behavior.DesignerHost, true);
		RibbonItem newItem = null;

		if (controlForm.ShowDialog() == System.Windows.Forms.DialogResult.OK)
			newItem = (RibbonItem)controlForm.DefaultConstructor.Invoke(new object[0]);
		controlForm.Dispose();
		if (newItem != null)
			_AddNew(newItem, Localization.DesignStrings.MiscStrings.AddControlHost);
	}
}
#endregion

#region RibbonTabDesigner
/// <summary>
/// Floatie for a single RibbonTab. It supports copy and paste of tabs and groups, deleting the tab,
/// adding a group, and editing the tab's image, text and miscellaneous settings.
/// </summary>
internal class RibbonTabDesigner : FloatieActions
{
	private RibbonTab _tab;

	internal RibbonTabDesigner(RibbonTab tab)
	{
		_tab = tab;
	}

	internal override C1.Framework.Element AnchorElement
	{
		get { return _tab.TabElementInternal; }
	}

	/// <summary>
	/// Shows the floatie only while the cursor is over the tab header, the tab is still in the
	/// view, and no design glyph is under the cursor, so glyph interactions take priority.
	/// </summary>
	internal override bool IsInsideOwner()
	{
		return behavior.IsCursorOverElement(_tab.TabElementInternal) && behavior.ContainsElement(_tab) && !behavior.IsCursorOverAnyGlyph();
	}

	/// <summary>
	/// The floatie opens at the bottom-left corner of the tab header element, converted to screen
	/// coordinates.
	/// </summary>
	internal override System.Drawing.Point GetPosition()
	{
		System.Drawing.Rectangle r = behavior.View.GetBounds(_tab.TabElementInternal);
		return (behavior.View as System.Windows.Forms.Control).PointToScreen(new System.Drawing.Point(r.X, r.Y + r.Height));
	}

	/// <summary>
	/// Clipboard content is an "element" entry with the value "Tab", followed by the tab's own XML.
	/// </summary>
	protected override void WriteClipboardContent(System.Xml.XmlTextWriter xtw)
	{
		C1.Framework.XmlUtil.Write(xtw, "element", "Tab", string.Empty);
		_tab.WriteXml(xtw);
	}

	/// <summary>
	/// Pastes a tab in front of this tab, in whichever collection holds it: the parent contextual
	/// group's Tabs if the parent is a RibbonContextualTabGroup, otherwise the ribbon's Tabs. For
	/// example, if this tab is at index 2, the pasted tab takes index 2 and this tab moves to index
	/// 3. The XML is read into the new tab only after it has been inserted and the change has been
	/// reported, still inside the transaction. The new tab is then selected.
	/// </summary>
	protected override RibbonTab CreateTab(System.Xml.XmlNode node)
	{
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.Paste);
		RibbonTab newTab = base.CreateTab(node);
		C1Ribbon ribbon = (C1Ribbon)behavior.View;
		System.ComponentModel.Component o = ((IRibbonElement)_tab).Parent2 as System.ComponentModel.Component;
		System.ComponentModel.PropertyDescriptor tabsProperty = System.ComponentModel.TypeDescriptor.GetProperties(o)["Tabs"];
		RibbonTabCollection tabs;
		if (o is RibbonContextualTabGroup)
			tabs = (o as RibbonContextualTabGroup).Tabs;
		else
			tabs = ribbon.Tabs;

		if (!behavior.NotifyComponentChanging(o, tabsProperty))
		{
			newTab.Dispose();
			tran.Cancel();
			return null;
		}
		tabs.Insert(tabs.IndexOf(_tab), newTab);
		behavior.NotifyComponentChanged(o, tabsProperty);
		newTab.ReadXml(node, behavior.DesignView);
		tran.Commit();
		ribbon.SelectedTab = newTab;
		behavior.ClearSelection();
		return newTab;
	}

	/// <summary>
	/// A group pasted onto a tab is appended after the tab's existing groups. The group is
	/// deserialized after it has joined the collection and the change has been reported, and before
	/// the commit.
	/// </summary>
	protected override RibbonGroup CreateGroup(System.Xml.XmlNode node)
	{
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.Paste);
		RibbonGroup newGroup = base.CreateGroup(node);
		System.ComponentModel.PropertyDescriptor groupsProperty = System.ComponentModel.TypeDescriptor.GetProperties(_tab)["Groups"];

		if (!behavior.NotifyComponentChanging(_tab, groupsProperty))
		{
			newGroup.Dispose();
			tran.Cancel();
			return null;
		}
		_tab.Groups.Add(newGroup);
		behavior.NotifyComponentChanged(_tab, groupsProperty);
		newGroup.Deserialize(node, behavior.DesignView);
		tran.Commit();
		behavior.ClearSelection();
		return newGroup;
	}

	/// <summary>
	/// Returning null means items cannot be pasted directly onto a tab; only tabs and groups are
	/// accepted.
	/// </summary>
	protected override RibbonItem CreateItem(System.Xml.XmlNode node)
	{
		return null;
	}

	/// <summary>
	/// Selection is emptied and a fallback tab is selected before anything is removed, so the
	/// ribbon never keeps the deleted tab as selected. The owning collection is chosen the same way
	/// as in CreateTab. Any exception during removal or disposal cancels the transaction, and the
	/// selection is cleared whether the delete succeeded or not.
	/// </summary>
	protected override void DeleteSelection()
	{
		behavior.SelectionService.SetSelectedComponents(
			new System.ComponentModel.IComponent[0], System.ComponentModel.Design.SelectionTypes.Replace);
		C1Ribbon ribbon = (C1Ribbon)behavior.View;
		ribbon.SelectFallbackTab(_tab);
		System.ComponentModel.Component o = ((IRibbonElement)_tab).Parent2 as System.ComponentModel.Component;
		System.ComponentModel.PropertyDescriptor tabsProperty = System.ComponentModel.TypeDescriptor.GetProperties(o)["Tabs"];
		RibbonTabCollection tabs;
		if (o is RibbonContextualTabGroup)
			tabs = (o as RibbonContextualTabGroup).Tabs;
		else
			tabs = ribbon.Tabs;

		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.Delete);
		if (!behavior.NotifyComponentChanging(o, tabsProperty)) { tran.Cancel(); return; }

		try
		{
			tabs.Remove(_tab);
			behavior.NotifyComponentChanged(o, tabsProperty);
			behavior.ClearTabGroups(_tab);
			_tab.Dispose();
			tran.Commit();
		}
		catch { tran.Cancel(); }
		behavior.ClearSelection();
	}

	/// <summary>
	/// The Add Group entry and a separator are inserted at indexes 0 and 1, so they appear above
	/// the entries that BuildContextMenu placed in the actions drop-down. Three floatie buttons
	/// then open the image, text and misc editors.
	/// </summary>
	internal override void CreateFloatie()
	{
		floatie = new C1.Util.Design.Floaties.PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);
		BuildContextMenu(false);

		System.Windows.Forms.ToolStripMenuItem miGroup = new System.Windows.Forms.ToolStripMenuItem();
		miGroup.Image = ImageResources.RibbonGroupImage;
		miGroup.Click += new EventHandler(_OnAddGroupClicked);
		miGroup.Text = Localization.DesignStrings.MiscStrings.AddGroup;
		actionsButton.DropDown.Items.Insert(0, miGroup);
		actionsButton.DropDown.Items.Insert(1, new System.Windows.Forms.ToolStripSeparator());

		System.Windows.Forms.ToolStripButton changeImageButton = new System.Windows.Forms.ToolStripButton();
		changeImageButton.Image = ImageResources.FloatieImageImage;
		changeImageButton.Click += new EventHandler(_OnChangeImageClicked);
		changeImageButton.ToolTipText = Localization.DesignStrings.MiscStrings.ChangeImage;
		floatie.Items.Add(changeImageButton);

		System.Windows.Forms.ToolStripButton textButton = new System.Windows.Forms.ToolStripButton();
		textButton.Image = ImageResources.FloatieTextImage;
		textButton.Click += new EventHandler(_OnTextSettingsClicked);
		textButton.ToolTipText = Localization.DesignStrings.MiscStrings.TextSettings;
		floatie.Items.Add(textButton);

		System.Windows.Forms.ToolStripButton miscButton = new System.Windows.Forms.ToolStripButton();
		miscButton.Image = ImageResources.FloatieMiscImage;
		miscButton.Click += new EventHandler(_OnMiscSettingsClicked);
		miscButton.ToolTipText = Localization.DesignStrings.MiscStrings.MiscSettings;
		floatie.Items.Add(miscButton);
	}

	/// <summary>
	/// Any open editor form is closed before the drop-down is shown. Paste is enabled only when the
	/// clipboard currently holds data in ClipboardFormat, and this check is repeated each time the
	/// menu opens.
	/// </summary>
	protected override void OpenDropDown()
	{
		behavior.Floatie.CloseFloatieForm();
		pasteItem.Enabled = false;
		if (System.Windows.Forms.Clipboard.ContainsData(ClipboardFormat)) pasteItem.Enabled = true;
		behavior.Floatie.DropDownVisible = true;
	}

	/// <summary>
	/// Selects this tab first and then reads SelectedTab back, stopping if the ribbon ended up with
	/// no selected tab. The new group gets its default text before it is added. The refresh request
	/// comes after the commit so the new group is laid out.
	/// </summary>
	private void _OnAddGroupClicked(object sender, EventArgs e)
	{
		C1Ribbon ribbon = (C1Ribbon)behavior.View;
		ribbon.SelectedTab = _tab;
		RibbonTab tab = ribbon.SelectedTab;
		if (tab == null) return;

		System.ComponentModel.PropertyDescriptor groupsProperty = System.ComponentModel.TypeDescriptor.GetProperties(tab)["Groups"];
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.AddGroup);
		if (!behavior.NotifyComponentChanging(tab, groupsProperty))
		{
			tran.Cancel();
			return;
		}

		RibbonGroup newGroup = new RibbonGroup();
		newGroup.SetDefaultText();
		tab.Groups.Add(newGroup);
		behavior.NotifyComponentChanged(tab, groupsProperty);
		tran.Commit();
		ribbon.RequestRefresh(false, true);
		behavior.ClearSelection();
	}

	/// <summary>
	/// Each settings button opens its editor form anchored to the clicked toolbar item; sender is
	/// cast to ToolStripItem for that anchor.
	/// </summary>
	private void _OnChangeImageClicked(object sender, EventArgs e)
	{
		FloatieForm builder = new ImagePickerEditor(_tab);
		behavior.Floatie.ShowFloatieForm(floatie, sender as System.Windows.Forms.ToolStripItem, builder);
	}

	private void _OnTextSettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as System.Windows.Forms.ToolStripItem, new ComponentFloatieContent(_tab));
	}

	private void _OnMiscSettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as System.Windows.Forms.ToolStripItem, new EnabledEditor(_tab));
	}
}
#endregion

#region ContextualTabGroupDesigner

/// <summary>
/// Floatie for a RibbonContextualTabGroup. It supports copy and paste of groups and tabs, deleting
/// the group, adding a tab, and editing the group's text and contextual color.
/// </summary>
internal class ContextualTabGroupDesigner : FloatieActions
{
	private RibbonContextualTabGroup _tabGroup;

	internal ContextualTabGroupDesigner(RibbonContextualTabGroup tabGroup)
	{
		_tabGroup = tabGroup;
	}

	internal override C1.Framework.Element AnchorElement
	{
		get { return _tabGroup.Components; }
	}

	/// <summary>
	/// Same rule as for a tab: the cursor must be over the group's Components element, the group
	/// must still be in the view, and no glyph may be under the cursor.
	/// </summary>
	internal override bool IsInsideOwner()
	{
		return behavior.IsCursorOverElement(_tabGroup.Components) && behavior.ContainsElement(_tabGroup) && !behavior.IsCursorOverAnyGlyph();
	}

	internal override System.Drawing.Point GetPosition()
	{
		System.Drawing.Rectangle r = behavior.View.GetBounds(_tabGroup.Components);
		return (behavior.View as System.Windows.Forms.Control).PointToScreen(new System.Drawing.Point(r.X, r.Y + r.Height));
	}

	/// <summary>
	/// The clipboard entry is tagged "TabGroup", followed by the group's XML.
	/// </summary>
	protected override void WriteClipboardContent(System.Xml.XmlTextWriter xtw)
	{
		C1.Framework.XmlUtil.Write(xtw, "element", "TabGroup", string.Empty);
		_tabGroup.WriteXml(xtw);
	}

	/// <summary>
	/// Inserts the pasted group in front of this one in the ribbon's ContextualTabGroups. Change
	/// reporting goes through the property name "ContextualTabGroups" instead of a component
	/// descriptor. After the commit, the pasted group's first tab is selected, but only if the
	/// group has at least one tab.
	/// </summary>
	protected override RibbonContextualTabGroup CreateContextualTabGroup(System.Xml.XmlNode node)
	{
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.Paste);
		RibbonContextualTabGroup newGroup = base.CreateContextualTabGroup(node);
		C1Ribbon ribbon = (C1Ribbon)behavior.View;
		RibbonTabGroupCollection tabsGroup = ribbon.ContextualTabGroups;

		if (!behavior.NotifyPropertyChanging("ContextualTabGroups"))
		{
			newGroup.Dispose();
			tran.Cancel();
			return null;
		}
		tabsGroup.Insert(tabsGroup.IndexOf(_tabGroup), newGroup);
		behavior.NotifyPropertyChanged("ContextualTabGroups");
		newGroup.ReadXml(node, behavior.DesignView);
		tran.Commit();
		if (newGroup.Tabs.Count > 0) ribbon.SelectedTab = newGroup.Tabs[0];
		behavior.ClearSelection();
		return newGroup;
	}

	/// <summary>
	/// A tab pasted onto a contextual group is appended to that group's Tabs, read from XML after
	/// it is inserted, and then selected.
	/// </summary>
	protected override RibbonTab CreateTab(System.Xml.XmlNode node)
	{
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.Paste);
		RibbonTab newTab = base.CreateTab(node);
		System.ComponentModel.PropertyDescriptor tabsProperty = System.ComponentModel.TypeDescriptor.GetProperties(_tabGroup)["Tabs"];

		if (!behavior.NotifyComponentChanging(_tabGroup, tabsProperty))
		{
			newTab.Dispose();
			tran.Cancel();
			return null;
		}
		_tabGroup.Tabs.Add(newTab);
		behavior.NotifyComponentChanged(_tabGroup, tabsProperty);
		newTab.ReadXml(node, behavior.DesignView);
		tran.Commit();
		((C1Ribbon)behavior.View).SelectedTab = newTab;
		behavior.ClearSelection();
		return newTab;
	}

	/// <summary>
	/// Items cannot be pasted directly onto a contextual tab group.
	/// </summary>
	protected override RibbonItem CreateItem(System.Xml.XmlNode node)
	{
		return null;
	}

	/// <summary>
	/// The selected tab is captured before the group is removed. If that tab belonged to this
	/// group, a fallback tab is selected afterwards. Contextual tabs are cleared before the group
	/// is disposed. Any exception cancels the transaction, and the selection is cleared on every
	/// path that reaches the end.
	/// </summary>
	protected override void DeleteSelection()
	{
		behavior.SelectionService.SetSelectedComponents(
			new System.ComponentModel.IComponent[0], System.ComponentModel.Design.SelectionTypes.Replace);
		C1Ribbon ribbon = (C1Ribbon)behavior.View;
		RibbonTab tab = ribbon.SelectedTab;
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.Delete);
		if (!behavior.NotifyPropertyChanging("ContextualTabGroups")) { tran.Cancel(); return; }

		try
		{
			ribbon.ContextualTabGroups.Remove(_tabGroup);
			if (tab != null) if (((IRibbonElement)tab).Parent2 == (object)_tabGroup) ribbon.SelectFallbackTab(null);
			behavior.NotifyPropertyChanged("ContextualTabGroups");
			behavior.ClearContextualTabs(_tabGroup);
			_tabGroup.Dispose();
			tran.Commit();
		}
		catch { tran.Cancel(); }
		behavior.ClearSelection();
	}
	/// <summary>
	/// As on the tab floatie, Add Tab and a separator go to the top of the actions drop-down. The
	/// two buttons open the text editor and the contextual color editor for this group.
	/// </summary>
	internal override void CreateFloatie()
	{
		floatie = new C1.Util.Design.Floaties.PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);
		BuildContextMenu(false);

		System.Windows.Forms.ToolStripMenuItem miTab = new System.Windows.Forms.ToolStripMenuItem();
		miTab.Image = ImageResources.RibbonTabImage;
		miTab.Click += new EventHandler(_OnAddTabClicked);
		miTab.Text = Localization.DesignStrings.MiscStrings.AddTab;
		actionsButton.DropDown.Items.Insert(0, miTab);
		actionsButton.DropDown.Items.Insert(1, new System.Windows.Forms.ToolStripSeparator());

		System.Windows.Forms.ToolStripButton textButton = new System.Windows.Forms.ToolStripButton();
		textButton.Image = ImageResources.FloatieTextImage;
		textButton.Click += new EventHandler(_OnTextSettingsClicked);
		textButton.ToolTipText = Localization.DesignStrings.MiscStrings.TextSettings;
		floatie.Items.Add(textButton);

		System.Windows.Forms.ToolStripButton miscButton = new System.Windows.Forms.ToolStripButton();
		miscButton.Image = ImageResources.FloatieColorImage;
		miscButton.Click += new EventHandler(_OnContextualGroupResettingsClicked);
		miscButton.ToolTipText = Localization.DesignStrings.MiscStrings.ContextualColor;
		floatie.Items.Add(miscButton);
	}

	protected override void OpenDropDown()
	{
		behavior.Floatie.CloseFloatieForm();
		pasteItem.Enabled = false;
		if (System.Windows.Forms.Clipboard.ContainsData(ClipboardFormat)) pasteItem.Enabled = true;
		behavior.Floatie.DropDownVisible = true;
	}

	/// <summary>
	/// Adds a new tab, with localized text and one default group, to this contextual group within a
	/// single transaction. After the Groups descriptor for the new tab is fetched, the tabsProperty
	/// variable holds that descriptor for the second changing/changed pair. The result of that
	/// second NotifyComponentChanging is not checked. The ribbon is refreshed before the new tab is
	/// selected.
	/// </summary>
	private void _OnAddTabClicked(object sender, EventArgs e)
	{
		C1Ribbon ribbon = (C1Ribbon)behavior.View;
		System.ComponentModel.PropertyDescriptor tabsProperty = System.ComponentModel.TypeDescriptor.GetProperties(_tabGroup)["Tabs"];
		System.ComponentModel.Design.DesignerTransaction tran = behavior.DesignerHost.CreateTransaction(Localization.DesignStrings.MiscStrings.AddTab);
		if (!behavior.NotifyComponentChanging(_tabGroup, tabsProperty))
		{
			tran.Cancel();
			return;
		}

		RibbonTab newTab = new RibbonTab();
		newTab.ApplyLocalizedText();
		_tabGroup.Tabs.Add(newTab);
		behavior.NotifyComponentChanged(_tabGroup, tabsProperty);
		RibbonGroup newGroup = new RibbonGroup();
		newGroup.SetDefaultText();
		tabsProperty = System.ComponentModel.TypeDescriptor.GetProperties(newTab)["Groups"];
		behavior.NotifyComponentChanging(newTab, tabsProperty);
		newTab.Groups.Add(newGroup);
		behavior.NotifyComponentChanged(newTab, tabsProperty);
		tran.Commit();
		ribbon.RequestRefresh(false, true);

		ribbon.SelectedTab = newTab;
		behavior.ClearSelection();
	}

	private void _OnTextSettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as System.Windows.Forms.ToolStripItem, new ComponentFloatieContent(_tabGroup));
	}

	/// <summary>
	/// Opens the contextual group content editor for this group, anchored to the clicked button.
	/// </summary>
	private void _OnContextualGroupResettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as System.Windows.Forms.ToolStripItem, new ContextualGroupFloatieContent(_tabGroup));
	}
}
#endregion
