/*
 * Provides the design-time floatie for a ribbon item. The floatie is a popup toolbar of settings
 * buttons, and the class also handles copy, delete and paste by editing the item's owning
 * collections inside designer transactions. The item given to the constructor anchors the position
 * and hit testing, and pastes are placed relative to it. Attach may map that item to another item
 * through the design behavior, and settings forms, copy, delete and the QAT actions then work on
 * the mapped item. Each collection edit notifies the behavior before and after the change, cancels
 * the transaction when the first notification is refused, and then clears the selection.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel.Design;
using System.ComponentModel;
using C1.Util.Design.Floaties;
using C1.Design;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using System.Xml;

#nullable disable
internal class ItemFloatieHostBase : FloatieActions
{
  /// <summary>
  /// The item this host was created for; it anchors the floatie's position and hit testing, and
  /// pasted tabs, groups and items are placed relative to it.
  /// </summary>
  protected RibbonItem Target;
  /// <summary>
  /// Set by Attach from the behavior's ResolveTarget; null means the target itself is the item
  /// being edited.
  /// </summary>
  protected RibbonItem MappedItem;
  /// <summary>
  /// These four buttons stay null until CreateFloatie adds them, and they are never created when
  /// the target can't be added to the QAT.
  /// </summary>
  protected ToolStripButton AddToQatButton;
  protected ToolStripButton RemoveFromQatButton;
  protected ToolStripButton AddToHotButton;
  protected ToolStripButton RemoveFromHotButton;

  internal ItemFloatieHostBase(RibbonItem item)
  {
    this.Target = item;
    // List items are left as they are; every other item's element is made hit-testable so the
    // designer can find it under the cursor.
    if (this.Target is RibbonListItem)
      return;
    this.Target.Elem.HitTestable = true;
  }

  internal override C1.Framework.Element HostElement => this.Target.Elem;

  /// <summary>
  /// The mapped item once Attach has resolved one, otherwise the target.
  /// </summary>
  internal RibbonItem ActiveItem => this.MappedItem == null ? this.Target : this.MappedItem;

  internal override bool IsInsideOwner()
  {
    // The cursor counts as inside only while all four hold: the target still has a parent, the
    // cursor is over its element, the behavior contains the target, and no glyph is under the
    // cursor.
    return ((IRibbonElement) this.Target).Parent2 != null && this.behavior.IsCursorOverElement(this.Target.Elem) && this.behavior.ContainsElement(this.Target) && !this.behavior.IsCursorOverAnyGlyph();
  }

  internal override void Attach(RibbonDesignBehavior designBehavior)
  {
    base.Attach(designBehavior);
    // Runs after base.Attach so that this.behavior is set; a resolved object that isn't a
    // RibbonItem leaves MappedItem null, and ActiveItem falls back to Target.
    this.MappedItem = designBehavior.ResolveTarget(this.Target) as RibbonItem;
  }

  internal override Point GetPosition()
  {
    // Places the floatie under the bottom-left corner of the target's bounds, converted to screen
    // coordinates; for bounds at X 10, Y 20 with height 30, the view point is (10, 50).
    Rectangle bounds = this.behavior.View.GetBounds((C1.Framework.Element) this.Target.Elem);
    return ((Control) this.behavior.View).PointToScreen(new Point(bounds.X, bounds.Y + bounds.Height));
  }

  protected override void WriteClipboardContent(XmlTextWriter writer)
  {
    // An "element" entry with the value "Item" is written before the item's own XML, so the
    // clipboard content states what kind of element follows.
    C1.Framework.XmlUtil.Write((XmlWriter) writer, "element", "Item", string.Empty);
    this.ActiveItem.SaveCustomXml(writer);
  }

  protected override void DeleteSelection()
  {
    RibbonItem activeItem = this.ActiveItem;
    IRibbonElement ecOwner = activeItem.parentContainer;
    // Nothing is done, not even clearing the selection, when the item has no parent container or
    // is already disposed.
    if (ecOwner == null || activeItem.disposed)
      return;
    C1StatusBar statusBar = this.behavior.DesignView as C1StatusBar;
    int index = -1;
    RibbonItemCollectionBase collectionBase = ecOwner.GetItemCollection(ItemCollectionKind.Primary);
    PropertyDescriptor transactionContext;
    // On a status bar the item lives in one of two panes: the primary collection goes with
    // LeftPaneItems and, when the item isn't found there, the secondary collection goes with
    // RightPaneItems.
    if (statusBar != null)
    {
      index = collectionBase.IndexOfItem(activeItem);
      if (index >= 0)
      {
        transactionContext = TypeDescriptor.GetProperties((object) ecOwner).Find("LeftPaneItems", false);
      }
      else
      {
        collectionBase = ecOwner.GetItemCollection(ItemCollectionKind.Secondary);
        transactionContext = TypeDescriptor.GetProperties((object) ecOwner).Find("RightPaneItems", false);
        index = collectionBase.IndexOfItem(activeItem);
      }
    }
    else
    {
      // Elsewhere the owner's Items property is used, and the index is looked up only when both
      // the primary collection and that property exist; otherwise index stays -1 and nothing is
      // removed.
      transactionContext = TypeDescriptor.GetProperties((object) ecOwner).Find("Items", false);
      if (collectionBase != null)
      {
        if (transactionContext != null)
          index = collectionBase.IndexOfItem(activeItem);
      }
    }
    if (index >= 0)
    {
      DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.Delete);
      // If the change notification is refused, the transaction is cancelled and the method returns
      // before clearing the selection.
      if (!this.behavior.NotifyComponentChanging((Component) ecOwner, transactionContext))
      {
        transaction.Cancel();
        return;
      }
      try
      {
        // Removal comes before the changed notification; the floatie change is reported to the
        // item before it is disposed, and any exception here cancels the transaction and is
        // swallowed.
        collectionBase.RemoveAt(index);
        this.behavior.NotifyComponentChanged((Component) ecOwner, transactionContext);
        activeItem.OnFloatieHostChanged((ChangeNotifier) this.behavior.Floatie);
        activeItem.Dispose();
        transaction.Commit();
      }
      catch
      {
        transaction.Cancel();
      }
    }
    // Reached after a removal and also when the item wasn't found in any collection.
    this.behavior.ClearSelection();
  }

  protected override RibbonTab CreateTab(XmlNode node)
  {
    C1Ribbon component = this.behavior.View as C1Ribbon;
    if (component == null)
      return (RibbonTab) null;
    DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.Paste);
    RibbonTab ribbonTab = base.CreateTab(node);
    RibbonTabCollection tabs = component.Tabs;
    // The new tab goes in front of the target's group tab, or at the end when there is none; with
    // three tabs and the group tab at index 1, the pasted tab takes index 1 and the old one moves
    // to 2.
    int index = this.Target.GroupTab != null ? tabs.IndexOf(this.Target.GroupTab) : tabs.Count;
    // A refused change disposes the unattached tab, cancels the transaction and returns null.
    if (!this.behavior.NotifyPropertyChanging("Tabs"))
    {
      ribbonTab.Dispose();
      transaction.Cancel();
      return (RibbonTab) null;
    }
    tabs.Insert(index, ribbonTab);
    this.behavior.NotifyPropertyChanged("Tabs");
    // The tab's XML is read only after the tab is in the Tabs collection; it becomes the selected
    // tab after the commit.
    ribbonTab.ReadXml(node, this.behavior.DesignView);
    transaction.Commit();
    component.SelectedTab = ribbonTab;
    this.behavior.ClearSelection();
    return ribbonTab;
  }

  protected override RibbonGroup CreateGroup(XmlNode node)
  {
    // Groups can only be pasted next to an item that belongs to a tab; otherwise null is returned
    // before any transaction starts.
    RibbonTab tab = this.Target.GroupTab;
    if (tab == null)
      return (RibbonGroup) null;
    DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.Paste);
    RibbonGroup ribbonGroup = base.CreateGroup(node);
    RibbonGroupCollection groups = tab.Groups;
    PropertyDescriptor transactionContext = TypeDescriptor.GetProperties((object) tab).Find("Groups", false);
    if (!this.behavior.NotifyComponentChanging((Component) tab, transactionContext))
    {
      ribbonGroup.Dispose();
      transaction.Cancel();
      return (RibbonGroup) null;
    }
    // Inserting at the parent group's index puts the pasted group just before that group; its
    // contents are deserialized only after insertion.
    groups.Insert(groups.IndexOf(this.Target.ParentGroup), ribbonGroup);
    this.behavior.NotifyComponentChanged((Component) tab, transactionContext);
    ribbonGroup.Deserialize(node, this.behavior.DesignView);
    transaction.Commit();
    this.behavior.ClearSelection();
    return ribbonGroup;
  }

  protected override RibbonItem CreateItem(XmlNode node)
  {
    RibbonItem element;
    // The new item is built from XML first. When the target's element passes IsChildOf against the
    // new element, the new item is appended to the active item's primary Items collection;
    // otherwise it is inserted among the target's siblings.
    if (this.Target.Elem.IsChildOf((RibbonElement) (element = base.CreateItem(node)).Elem))
    {
      RibbonItem activeItem = this.ActiveItem;
      RibbonItemCollectionBase collectionBase = activeItem.GetItemCollection(ItemCollectionKind.Primary);
      PropertyDescriptor propertyDescriptor = TypeDescriptor.GetProperties((object) activeItem).Find("Items", false);
      // Without a primary collection or an Items property on the active item, this branch falls
      // through to dispose the new item and return null.
      if (collectionBase != null && propertyDescriptor != null)
      {
        DesignerTransaction designerTransaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.Paste);
        if (!this.behavior.NotifyComponentChanging((Component) activeItem, propertyDescriptor))
        {
          element.Dispose();
          designerTransaction.Cancel();
          return (RibbonItem) null;
        }
        collectionBase.Add(element);
        this.behavior.NotifyComponentChanged((Component) activeItem, propertyDescriptor);
        // XML is loaded only after the item is in its collection and the change is announced; the
        // design view then raises its deserialized event, and the commit comes last.
        element.LoadCustomXml(node, this.behavior.DesignView);
        this.behavior.DesignView.OnItemDeserialized(new ItemDeserializedEventArgs(element));
        designerTransaction.Commit();
        this.behavior.ClearSelection();
        return element;
      }
    }
    else
    {
      IRibbonElement ecOwner = ((IRibbonElement) this.Target).Parent2;
      C1StatusBar statusBar = this.behavior.DesignView as C1StatusBar;
      int index = -1;
      RibbonItemCollectionBase collectionBase = ecOwner.GetItemCollection(ItemCollectionKind.Primary);
      PropertyDescriptor propertyDescriptor;
      // Pane lookup matches DeleteSelection: the left pane via the primary collection, and the
      // right pane via the secondary collection when the target isn't in the left.
      if (statusBar != null)
      {
        index = collectionBase.IndexOfItem(this.Target);
        if (index >= 0)
        {
          propertyDescriptor = TypeDescriptor.GetProperties((object) ecOwner).Find("LeftPaneItems", false);
        }
        else
        {
          collectionBase = ecOwner.GetItemCollection(ItemCollectionKind.Secondary);
          propertyDescriptor = TypeDescriptor.GetProperties((object) ecOwner).Find("RightPaneItems", false);
          index = collectionBase.IndexOfItem(this.Target);
        }
      }
      else
      {
        // Outside a status bar, an owner that is an item must pass the same IsChildOf check
        // against the new element, and any other owner must be a group; otherwise the new item is
        // disposed and null is returned without a transaction.
        if (ecOwner is RibbonItem)
        {
          if (!((RibbonItem) ecOwner).Elem.IsChildOf((RibbonElement) element.Elem))
          {
            element.Dispose();
            return (RibbonItem) null;
          }
        }
        else if (!(ecOwner is RibbonGroup))
        {
          element.Dispose();
          return (RibbonItem) null;
        }
        propertyDescriptor = TypeDescriptor.GetProperties((object) ecOwner).Find("Items", false);
        if (collectionBase != null)
        {
          if (propertyDescriptor != null)
            index = collectionBase.IndexOfItem(this.Target);
        }
      }
      if (index >= 0)
      {
        DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.Paste);
        if (!this.behavior.NotifyComponentChanging((Component) ecOwner, propertyDescriptor))
        {
          element.Dispose();
          transaction.Cancel();
          return (RibbonItem) null;
        }
        // Inserting at the target's index puts the paste before the target: with the target at
        // index 2, the new item takes 2 and the target moves to 3.
        collectionBase.Insert(index, element);
        this.behavior.NotifyComponentChanged((Component) ecOwner, propertyDescriptor);
        element.LoadCustomXml(node, this.behavior.DesignView);
        this.behavior.DesignView.OnItemDeserialized(new ItemDeserializedEventArgs(element));
        transaction.Commit();
        this.behavior.ClearSelection();
        return element;
      }
    }
    // Reached when no usable collection or index was found; the created item is disposed and null
    // returned.
    element.Dispose();
    return (RibbonItem) null;
  }

  protected override void HideMainFloatie()
  {
    base.HideMainFloatie();
    // Each button pair is refreshed only if CreateFloatie created it.
    if (this.AddToQatButton != null)
      this.UpdateQatButtons();
    if (this.AddToHotButton == null)
      return;
    this.UpdateHotListButtons();
  }

  /// <summary>
  /// Shows exactly one of the add and remove QAT buttons, depending on whether the active item is
  /// already in the QAT items; both are hidden when the view isn't a C1Ribbon. The buttons must
  /// exist before this runs.
  /// </summary>
  internal virtual void UpdateQatButtons()
  {
    C1Ribbon ribbon = this.behavior.View as C1Ribbon;
    if (ribbon == null)
    {
      this.AddToQatButton.Visible = false;
      this.RemoveFromQatButton.Visible = false;
    }
    else if (ribbon.Qat.Items.Contains(this.ActiveItem))
    {
      this.AddToQatButton.Visible = false;
      this.RemoveFromQatButton.Visible = true;
    }
    else
    {
      this.RemoveFromQatButton.Visible = false;
      this.AddToQatButton.Visible = true;
    }
  }

  /// <summary>
  /// Same rule as UpdateQatButtons, checked against the QAT menu items that make up the hot list.
  /// </summary>
  internal virtual void UpdateHotListButtons()
  {
    C1Ribbon ribbon = this.behavior.View as C1Ribbon;
    if (ribbon == null)
    {
      this.AddToHotButton.Visible = false;
      this.RemoveFromHotButton.Visible = false;
    }
    else if (ribbon.Qat.MenuItems.Contains(this.ActiveItem))
    {
      this.AddToHotButton.Visible = false;
      this.RemoveFromHotButton.Visible = true;
    }
    else
    {
      this.RemoveFromHotButton.Visible = false;
      this.AddToHotButton.Visible = true;
    }
  }

  internal override void CreateFloatie()
  {
    // The floatie must be assigned before any buttons are added to its Items.
    this.floatie = new C1.Util.Design.Floaties.PopupFloatie((IFloatieHost) this);
    this.floatie.HelpVisibleChanged += new EventHandler(this.OnHelpVisibleChanged);
    // Items in the QAT get no context menu; the flag tells BuildContextMenu whether the target is
    // a control host.
    if (!(this.Target.parentContainer is RibbonQat))
      this.BuildContextMenu(this.Target is RibbonControlHost);
    // The image button is added only when the target's element reports drop-down content.
    if (this.Target.Elem.HasDropDownContent())
    {
      ToolStripButton toolStripButton1;
      ToolStripButton toolStripButton2 = toolStripButton1 = new ToolStripButton();
      Image imageSettingsImage = ImageResources.FloatieImageImage;
      toolStripButton1.Image = imageSettingsImage;
      EventHandler eventHandler = new EventHandler(this.ShowImageSettings);
      toolStripButton1.Click += eventHandler;
      string changeImage = DesignStrings.MiscStrings.ChangeImage;
      toolStripButton1.ToolTipText = changeImage;
      ToolStripButton toolStripButton3 = toolStripButton2;
      this.floatie.Items.Add((ToolStripItem) toolStripButton3);
    }
    // Progress bars and track bars get no text settings button; the misc settings button below is
    // added for every target.
    if (!(this.Target is RibbonProgressBar) && !(this.Target is RibbonTrackBar))
    {
      ToolStripButton toolStripButton1;
      ToolStripButton toolStripButton2 = toolStripButton1 = new ToolStripButton();
      Image textSettingsImage = ImageResources.FloatieTextImage;
      toolStripButton1.Image = textSettingsImage;
      EventHandler eventHandler = new EventHandler(this.ShowTextSettings);
      toolStripButton1.Click += eventHandler;
      string textSettings = DesignStrings.MiscStrings.TextSettings;
      toolStripButton1.ToolTipText = textSettings;
      ToolStripButton toolStripButton3 = toolStripButton2;
      this.floatie.Items.Add((ToolStripItem) toolStripButton3);
    }
    ToolStripButton toolStripButton4;
    ToolStripButton toolStripButton5 = toolStripButton4 = new ToolStripButton();
    Image miscSettingsImage = ImageResources.FloatieMiscImage;
    toolStripButton4.Image = miscSettingsImage;
    EventHandler eventHandler1 = new EventHandler(this.ShowMiscSettings);
    toolStripButton4.Click += eventHandler1;
    string miscSettings = DesignStrings.MiscStrings.MiscSettings;
    toolStripButton4.ToolTipText = miscSettings;
    ToolStripButton toolStripButton6 = toolStripButton5;
    this.floatie.Items.Add((ToolStripItem) toolStripButton6);
    // Targets that can't be added to the QAT stop here, leaving all four QAT and hot-list fields
    // null.
    if (!this.Target.Elem.CanBeAddedToQat)
      return;
    // The order is fixed: add and remove QAT, then add and remove hot list; HideMainFloatie later
    // hides one button of each pair.
    ToolStripButton toolStripButton7;
    ToolStripButton toolStripButton8 = toolStripButton7 = new ToolStripButton();
    Image addToQatImage = ImageResources.AddToQatImage;
    toolStripButton7.Image = addToQatImage;
    EventHandler eventHandler2 = new EventHandler(this.AddToQat);
    toolStripButton7.Click += eventHandler2;
    string qat = DesignStrings.MiscStrings.AddToQuickAccessToolbar;
    toolStripButton7.ToolTipText = qat;
    ToolStripButton toolStripButton9 = toolStripButton8;
    this.AddToQatButton = toolStripButton9;
    this.floatie.Items.Add((ToolStripItem) this.AddToQatButton);
    ToolStripButton toolStripButton10;
    ToolStripButton toolStripButton11 = toolStripButton10 = new ToolStripButton();
    Image removeFromQatImage = ImageResources.RemoveFromQatImage;
    toolStripButton10.Image = removeFromQatImage;
    EventHandler eventHandler3 = new EventHandler(this.RemoveFromQat);
    toolStripButton10.Click += eventHandler3;
    string removeFromQat = DesignStrings.MiscStrings.RemoveFromQat;
    toolStripButton10.ToolTipText = removeFromQat;
    ToolStripButton toolStripButton12 = toolStripButton11;
    this.RemoveFromQatButton = toolStripButton12;
    this.floatie.Items.Add((ToolStripItem) this.RemoveFromQatButton);
    ToolStripButton toolStripButton13;
    ToolStripButton toolStripButton14 = toolStripButton13 = new ToolStripButton();
    Image addToHotImage = ImageResources.AddToHotItemsImage;
    toolStripButton13.Image = addToHotImage;
    EventHandler eventHandler4 = new EventHandler(this.AddToHotList);
    toolStripButton13.Click += eventHandler4;
    string addToHotItemList = DesignStrings.MiscStrings.AddToHotItemList;
    toolStripButton13.ToolTipText = addToHotItemList;
    ToolStripButton toolStripButton15 = toolStripButton14;
    this.AddToHotButton = toolStripButton15;
    this.floatie.Items.Add((ToolStripItem) this.AddToHotButton);
    ToolStripButton toolStripButton16;
    ToolStripButton toolStripButton17 = toolStripButton16 = new ToolStripButton();
    Image removeFromHotImage = ImageResources.RemoveFromHotItemsImage;
    toolStripButton16.Image = removeFromHotImage;
    EventHandler eventHandler5 = new EventHandler(this.RemoveFromHotList);
    toolStripButton16.Click += eventHandler5;
    string removeFromHot = DesignStrings.MiscStrings.RemoveFromHot;
    toolStripButton16.ToolTipText = removeFromHot;
    ToolStripButton toolStripButton18 = toolStripButton17;
    this.RemoveFromHotButton = toolStripButton18;
    this.floatie.Items.Add((ToolStripItem) this.RemoveFromHotButton);
  }

  private void ShowImageSettings(object sender, EventArgs e)
  {
    FloatieForm control;
    RibbonItem item = this.ActiveItem;
    // Collapsible items get an action floatie instead of the image picker.
    if (item.Elem.IsCollapsible())
      control = (FloatieForm) new ActionFloatie(item);
    else
      control = (FloatieForm) new ImagePickerEditor((Component) item);
    this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, control);
  }

  private void ShowTextSettings(object sender, EventArgs e)
  {
    RibbonItem item = this.ActiveItem;
    // Text-entry items get the text editor; all other items get the general item floatie.
    if (item is RibbonComboBox || item is RibbonDatePicker || item is RibbonNumericBox || item is RibbonTextBox || item is RibbonTimePicker)
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new ItemTextEditor(item));
    else
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new ItemFloatie(item));
  }

  private void ShowMiscSettings(object sender, EventArgs e)
  {
    RibbonItem item = this.ActiveItem;
    // Checks run in order and the first match wins; any other item falls back to the enabled-state
    // editor.
    if (item is RibbonToggleButton)
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new ToggleFloatie((RibbonToggleButton) item));
    else if (item is RibbonComboBox || item is RibbonTextBox)
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new TextItemFloatie(item));
    else if (item is RibbonProgressBar)
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new ProgressFloatie((RibbonProgressBar) item));
    else if (item is RibbonTrackBar)
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new TrackFloatie((RibbonTrackBar) item));
    else
      this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new EnabledEditor((Component) item));
  }

  protected void AddToQat(object sender, EventArgs e)
  {
    if (!(this.behavior.View is C1Ribbon ribbon))
      return;
    // Returns without change unless the view is a C1Ribbon; the add is one undoable transaction,
    // and the buttons are refreshed afterwards.
    DesignerTransaction designerTransaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.AddToQuickAccessToolbar);
    ribbon.Qat.Items.Add(this.ActiveItem);
    designerTransaction.Commit();
    this.UpdateQatButtons();
  }

  protected void RemoveFromQat(object sender, EventArgs e)
  {
    if (!(this.behavior.View is C1Ribbon ribbon))
      return;
    RibbonQatItemCollection items = ribbon.Qat.Items;
    int index = items.IndexOf(this.ActiveItem);
    RibbonItem ribbonItem = (RibbonItem) null;
    if (index >= 0)
    {
      DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.RemoveFromQat);
      ribbonItem = (RibbonItem) items[index];
      // The behavior replaces the element first, then the entry is detached, removed from the QAT
      // and disposed, all in one transaction.
      this.behavior.ReplaceElement(ribbonItem);
      ribbonItem.Detach();
      items.RemoveAt(index);
      ribbonItem.Dispose();
      transaction.Commit();
    }
    // When nothing was found, ribbonItem stays null and the buttons are refreshed; the refresh is
    // skipped when the removed entry was the target itself.
    if (object.ReferenceEquals(ribbonItem, this.Target))
      return;
    this.UpdateQatButtons();
  }

  private void AddToHotList(object sender, EventArgs e)
  {
    if (!(this.behavior.View is C1Ribbon ribbon))
      return;
    DesignerTransaction designerTransaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.AddToHotItemList);
    // Adds the active item to the QAT menu items inside a transaction, then refreshes the hot-list
    // buttons.
    ribbon.Qat.MenuItems.Add(this.ActiveItem);
    designerTransaction.Commit();
    this.UpdateHotListButtons();
  }

  private void RemoveFromHotList(object sender, EventArgs e)
  {
    if (!(this.behavior.View is C1Ribbon ribbon))
      return;
    RibbonQatItemCollection menuItems = ribbon.Qat.MenuItems;
    int index = menuItems.IndexOf(this.ActiveItem);
    // Unlike RemoveFromQat, there is no element replacement, and the buttons are refreshed whether
    // or not an entry was found.
    if (index >= 0)
    {
      DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.RemoveFromHot);
      RibbonItem ribbonItem = (RibbonItem) menuItems[index];
      ribbonItem.Detach();
      menuItems.RemoveAt(index);
      ribbonItem.Dispose();
      transaction.Commit();
    }
    this.UpdateHotListButtons();
  }
}
