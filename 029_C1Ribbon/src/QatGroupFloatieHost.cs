/*
 * Provides the floatie for a group button shown in the QAT. Its four buttons add the button's
 * inner group to, and remove it from, the QAT items and the QAT menu items rather than acting on
 * the button itself. The inner group is captured once in the constructor, and both button
 * refreshers decide visibility from whether that group is present. Every handler casts the view
 * directly to C1Ribbon.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using C1.Util.Design.Floaties;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Design;

#nullable disable
internal class QatGroupFloatieHost : ItemFloatieHostBase
{
  /// <summary>
  /// The group carried by the QAT group button; all QAT and hot-list checks and changes use it
  /// instead of ActiveItem.
  /// </summary>
  private RibbonGroup innerGroup;

  internal QatGroupFloatieHost(RibbonQatGroupButton groupButton)
    : base((RibbonItem) groupButton)
  {
    this.innerGroup = groupButton.InnerGroup;
  }

  /// <summary>
  /// Shows only the remove button when the inner group is already in the QAT items, otherwise only
  /// the add button.
  /// </summary>
  internal override void UpdateQatButtons()
  {
    if (((C1Ribbon) this.behavior.View).Qat.Items.Contains(this.innerGroup))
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
  /// Same rule, checked against the QAT menu items.
  /// </summary>
  internal override void UpdateHotListButtons()
  {
    if (((C1Ribbon) this.behavior.View).Qat.MenuItems.Contains(this.innerGroup))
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
    // No context menu or settings buttons are built here, only the four QAT and hot-list buttons,
    // so HideMainFloatie always refreshes both pairs.
    this.floatie = new C1.Util.Design.Floaties.PopupFloatie((IFloatieHost) this);
    // The popup's HelpVisibleChanged event goes to the base class handler, while the add-to-QAT
    // click below is bound to this class's OnHelpVisibleChanged, which hides the base method.
    this.floatie.HelpVisibleChanged += new EventHandler(base.OnHelpVisibleChanged);
    ToolStripButton toolStripButton1;
    ToolStripButton toolStripButton2 = toolStripButton1 = new ToolStripButton();
    Image addToQatImage = ImageResources.AddToQatImage;
    toolStripButton1.Image = addToQatImage;
    EventHandler eventHandler1 = new EventHandler(this.OnHelpVisibleChanged);
    toolStripButton1.Click += eventHandler1;
    string qat = DesignStrings.MiscStrings.AddToQuickAccessToolbar;
    toolStripButton1.ToolTipText = qat;
    ToolStripButton toolStripButton3 = toolStripButton2;
    this.AddToQatButton = toolStripButton3;
    this.floatie.Items.Add((ToolStripItem) this.AddToQatButton);
    ToolStripButton toolStripButton4;
    ToolStripButton toolStripButton5 = toolStripButton4 = new ToolStripButton();
    Image removeFromQatImage = ImageResources.RemoveFromQatImage;
    toolStripButton4.Image = removeFromQatImage;
    EventHandler eventHandler2 = new EventHandler(this.RemoveGroupFromQat);
    toolStripButton4.Click += eventHandler2;
    string removeFromQat = DesignStrings.MiscStrings.RemoveFromQat;
    toolStripButton4.ToolTipText = removeFromQat;
    ToolStripButton toolStripButton6 = toolStripButton5;
    this.RemoveFromQatButton = toolStripButton6;
    this.floatie.Items.Add((ToolStripItem) this.RemoveFromQatButton);
    ToolStripButton toolStripButton7;
    ToolStripButton toolStripButton8 = toolStripButton7 = new ToolStripButton();
    Image addToHotImage = ImageResources.AddToHotItemsImage;
    toolStripButton7.Image = addToHotImage;
    EventHandler eventHandler3 = new EventHandler(this.AddGroupToHotList);
    toolStripButton7.Click += eventHandler3;
    string addToHotItemList = DesignStrings.MiscStrings.AddToHotItemList;
    toolStripButton7.ToolTipText = addToHotItemList;
    ToolStripButton toolStripButton9 = toolStripButton8;
    this.AddToHotButton = toolStripButton9;
    this.floatie.Items.Add((ToolStripItem) this.AddToHotButton);
    ToolStripButton toolStripButton10;
    ToolStripButton toolStripButton11 = toolStripButton10 = new ToolStripButton();
    Image removeFromHotImage = ImageResources.RemoveFromHotItemsImage;
    toolStripButton10.Image = removeFromHotImage;
    EventHandler eventHandler4 = new EventHandler(this.RemoveGroupFromHotList);
    toolStripButton10.Click += eventHandler4;
    string removeFromHot = DesignStrings.MiscStrings.RemoveFromHot;
    toolStripButton10.ToolTipText = removeFromHot;
    ToolStripButton toolStripButton12 = toolStripButton11;
    this.RemoveFromHotButton = toolStripButton12;
    this.floatie.Items.Add((ToolStripItem) this.RemoveFromHotButton);
  }

  /// <summary>
  /// Handles the add-to-QAT click: adds the inner group to the QAT items and refreshes the button
  /// pair.
  /// </summary>
  protected new void OnHelpVisibleChanged(object sender, EventArgs e)
  {
    ((C1Ribbon) this.behavior.View).Qat.Items.Add(this.innerGroup);
    this.UpdateQatButtons();
  }

  protected void RemoveGroupFromQat(object sender, EventArgs e)
  {
    RibbonQatItemCollection items = ((C1Ribbon) this.behavior.View).Qat.Items;
    int index = items.IndexOf(this.innerGroup);
    RibbonItem ribbonItem = (RibbonItem) null;
    // The found entry is replaced in the behavior, detached, removed and disposed, in that order;
    // when nothing is found, ribbonItem stays null and the buttons are refreshed.
    if (index >= 0)
    {
      ribbonItem = (RibbonItem) items[index];
      this.behavior.ReplaceElement(ribbonItem);
      ribbonItem.Detach();
      items.RemoveAt(index);
      ribbonItem.Dispose();
    }
    // The refresh is skipped when the removed entry is this host's own target button.
    if (object.ReferenceEquals(ribbonItem, this.Target))
      return;
    this.UpdateQatButtons();
  }

  private void AddGroupToHotList(object sender, EventArgs e)
  {
    ((C1Ribbon) this.behavior.View).Qat.MenuItems.Add(this.innerGroup);
    this.UpdateHotListButtons();
  }

  private void RemoveGroupFromHotList(object sender, EventArgs e)
  {
    RibbonQatItemCollection menuItems = ((C1Ribbon) this.behavior.View).Qat.MenuItems;
    int index = menuItems.IndexOf(this.innerGroup);
    // A group that isn't in the hot list leaves it unchanged; the buttons are refreshed either
    // way.
    if (index >= 0)
    {
      RibbonItem ribbonItem = (RibbonItem) menuItems[index];
      ribbonItem.Detach();
      menuItems.RemoveAt(index);
      ribbonItem.Dispose();
    }
    this.UpdateHotListButtons();
  }
}
