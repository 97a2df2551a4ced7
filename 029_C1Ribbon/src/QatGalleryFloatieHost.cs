/*
 * Provides the design-time popup for a quick access toolbar as a whole rather than for one of its
 * items. The constructor stores the toolbar and turns off its hit testing. IsInsideOwner ties
 * visibility to the behavior's resize glyph, and GetPosition places the popup under the grip
 * bounds. CreateFloatie fills an actions drop-down with thirteen add commands and adds one
 * settings button. Each add handler builds a new item of its type and passes it to AddItem, which
 * appends it to qat.Items inside a designer transaction. The qat field is the only state of its
 * own; behavior and floatie are inherited.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using C1.Util.Design.Floaties;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Design;
using System.ComponentModel.Design;

#nullable disable
/// <summary>
/// Floatie for the quick access toolbar itself: adds new items of a chosen type and opens its item
/// settings. Copy, paste and delete are always disabled here.
/// </summary>
internal class QatGalleryFloatieHost : FloatieActions
{
  /// <summary>
  /// Set once in the constructor and read by every handler, so every add and the settings editor
  /// act on this same toolbar instance.
  /// </summary>
  private RibbonQat qat;

  internal QatGalleryFloatieHost(RibbonQat qat)
  {
    this.qat = qat;
    // The QAT element is not hit-testable; the floatie is driven by the resize glyph instead.
    this.qat.Elem.HitTestable = false;
  }

  internal override C1.Framework.Element HostElement => this.qat.Elem;

  /// <summary>
  /// These three overrides return a constant false, whatever the toolbar holds or the current
  /// selection is.
  /// </summary>
  protected override bool CanCopy() => false;

  protected override bool CanPaste() => false;

  protected override bool CanDelete() => false;

  /// <summary>
  /// Each condition must hold at the moment of the call, so visibility can change as the cursor
  /// moves or the glyph is reassigned.
  /// </summary>
  internal override bool IsInsideOwner()
  {
    // The null test on glyph must stay first: the && chain short-circuits, so glyph.Qat and
    // IsCursorOverGlyph are only reached with a glyph present.
    QatGlyph glyph = this.behavior.ResizeGlyph;
    // Shown only while the behavior's resize glyph belongs to this QAT, the QAT is live and inside
    // the design view, and the cursor is on that glyph.
    return glyph != null && !this.qat.disposed && object.ReferenceEquals((object) glyph.Qat, (object) this.qat) && this.behavior.ContainsElement(this.qat) && this.behavior.IsCursorOverGlyph(glyph);
  }

  internal override Point GetPosition()
  {
    // Anchored just below the QAT grip bounds, in screen coordinates.
    Rectangle rectangle = this.behavior.GetQatGripBounds(this.qat, false);
    // Example: grip bounds at X=10, Y=4 with Height=20 give the client point (10, 24), just under
    // the grip's bottom edge, which PointToScreen then converts for the popup.
    return ((Control) this.behavior.View).PointToScreen(new Point(rectangle.X, rectangle.Y + rectangle.Height));
  }

  internal override void CreateFloatie()
  {
    this.floatie = new C1.Util.Design.Floaties.PopupFloatie((IFloatieHost) this);
    // Each call builds a new popup and a new subscription to the inherited help handler before any
    // item is added.
    this.floatie.HelpVisibleChanged += new EventHandler(this.OnHelpVisibleChanged);
    // The add commands go into the actions drop-down; the settings button is added directly to the
    // floatie.
    this.CreateActionsButton();
    // CreateActionsButton must have run first, because every entry below is appended to
    // actionsButton.DropDown. Each entry follows one pattern (image, click handler, localized
    // text, append), and the order of appends is the order of the menu.
    ToolStripMenuItem toolStripMenuItem1 = new ToolStripMenuItem();
    toolStripMenuItem1.Image = ImageResources.RibbonButtonImage;
    toolStripMenuItem1.Click += new EventHandler(this.AddButton);
    toolStripMenuItem1.Text = DesignStrings.MiscStrings.AddButton;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem1);
    ToolStripMenuItem toolStripMenuItem2 = new ToolStripMenuItem();
    toolStripMenuItem2.Image = ImageResources.RibbonCheckBoxImage;
    toolStripMenuItem2.Click += new EventHandler(this.AddCheckBox);
    toolStripMenuItem2.Text = DesignStrings.MiscStrings.AddCheckBox;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem2);
    ToolStripMenuItem toolStripMenuItem3 = new ToolStripMenuItem();
    toolStripMenuItem3.Image = ImageResources.RibbonColorPickerImage;
    toolStripMenuItem3.Click += new EventHandler(this.AddColorPicker);
    toolStripMenuItem3.Text = DesignStrings.MiscStrings.AddColorPicker;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem3);
    ToolStripMenuItem toolStripMenuItem4 = new ToolStripMenuItem();
    toolStripMenuItem4.Image = ImageResources.RibbonComboBoxImage;
    toolStripMenuItem4.Click += new EventHandler(this.AddComboBox);
    toolStripMenuItem4.Text = DesignStrings.MiscStrings.AddComboBox;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem4);
    ToolStripMenuItem toolStripMenuItem5 = new ToolStripMenuItem();
    toolStripMenuItem5.Image = ImageResources.RibbonDatePickerImage;
    toolStripMenuItem5.Click += new EventHandler(this.AddDatePicker);
    toolStripMenuItem5.Text = DesignStrings.MiscStrings.AddDatePicker;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem5);
    ToolStripMenuItem toolStripMenuItem6 = new ToolStripMenuItem();
    // The font combo box entry reuses the combo box image.
    toolStripMenuItem6.Image = ImageResources.RibbonComboBoxImage;
    toolStripMenuItem6.Click += new EventHandler(this.AddFontComboBox);
    toolStripMenuItem6.Text = DesignStrings.MiscStrings.AddFontComboBox;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem6);
    ToolStripMenuItem toolStripMenuItem7 = new ToolStripMenuItem();
    toolStripMenuItem7.Image = ImageResources.RibbonGalleryImage;
    toolStripMenuItem7.Click += new EventHandler(this.AddGallery);
    toolStripMenuItem7.Text = DesignStrings.MiscStrings.AddGallery;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem7);
    ToolStripMenuItem toolStripMenuItem8 = new ToolStripMenuItem();
    toolStripMenuItem8.Image = ImageResources.RibbonMenuImage;
    toolStripMenuItem8.Click += new EventHandler(this.AddMenu);
    toolStripMenuItem8.Text = DesignStrings.MiscStrings.AddMenu;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem8);
    ToolStripMenuItem toolStripMenuItem9 = new ToolStripMenuItem();
    toolStripMenuItem9.Image = ImageResources.RibbonNumericBoxImage;
    toolStripMenuItem9.Click += new EventHandler(this.AddNumericBox);
    toolStripMenuItem9.Text = DesignStrings.MiscStrings.AddNumericBox;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem9);
    ToolStripMenuItem toolStripMenuItem10 = new ToolStripMenuItem();
    toolStripMenuItem10.Image = ImageResources.RibbonSeparatorImage;
    toolStripMenuItem10.Click += new EventHandler(this.AddSeparator);
    toolStripMenuItem10.Text = DesignStrings.MiscStrings.AddSeparator;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem10);
    ToolStripMenuItem toolStripMenuItem11 = new ToolStripMenuItem();
    toolStripMenuItem11.Image = ImageResources.RibbonSplitButtonImage;
    toolStripMenuItem11.Click += new EventHandler(this.AddSplitButton);
    toolStripMenuItem11.Text = DesignStrings.MiscStrings.AddSplitButton;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem11);
    ToolStripMenuItem toolStripMenuItem12 = new ToolStripMenuItem();
    toolStripMenuItem12.Image = ImageResources.RibbonTimePickerImage;
    toolStripMenuItem12.Click += new EventHandler(this.AddTimePicker);
    toolStripMenuItem12.Text = DesignStrings.MiscStrings.AddTimePicker;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem12);
    ToolStripMenuItem toolStripMenuItem13 = new ToolStripMenuItem();
    toolStripMenuItem13.Image = ImageResources.RibbonToggleButtonImage;
    toolStripMenuItem13.Click += new EventHandler(this.AddToggleButton);
    toolStripMenuItem13.Text = DesignStrings.MiscStrings.AddToggleButton;
    this.actionsButton.DropDown.Items.Add((ToolStripItem) toolStripMenuItem13);
    ToolStripButton toolStripButton;
    // toolStripButton, toolStripButton1 and toolStripButton2 all refer to the same instance; it is
    // added after the actions button, so it sits to its right on the strip.
    ToolStripButton toolStripButton1 = toolStripButton = new ToolStripButton();
    Image miscSettingsImage = ImageResources.FloatieMiscImage;
    toolStripButton.Image = miscSettingsImage;
    EventHandler eventHandler = new EventHandler(this.ShowQatItemsSettings);
    toolStripButton1.Click += eventHandler;
    string miscSettings = DesignStrings.MiscStrings.MiscSettings;
    toolStripButton1.ToolTipText = miscSettings;
    ToolStripButton toolStripButton2 = toolStripButton;
    this.floatie.Items.Add((ToolStripItem) toolStripButton2);
  }

  /// <summary>
  /// Nothing beyond the base is done here, so no other target is resolved and all edits act on the
  /// qat given to the constructor.
  /// </summary>
  internal override void Attach(RibbonDesignBehavior designBehavior) => base.Attach(designBehavior);

  /// <summary>
  /// Adds a freshly created item to the QAT as one undoable step named by the description.
  /// </summary>
  private void AddItem(RibbonItem item, string description)
  {
    // The description is the same localized string the caller used as its menu text, so the undo
    // entry carries the command's name. For example, AddButton passes
    // DesignStrings.MiscStrings.AddButton for both.
    DesignerTransaction transaction = this.behavior.DesignerHost.CreateTransaction(description);
    // The item is told of its target collection before the Add.
    item.OnAddedToCollection(this.qat.Items);
    this.qat.Items.Add(item);
    transaction.Commit();
    // Cleared after the commit so no stale selection is left.
    this.behavior.ClearSelection();
  }

  /// <summary>
  /// Each Add handler ignores sender and e, creates a default-constructed item of one type, and
  /// hands it to AddItem. Adding a new item type needs a handler here plus a matching menu entry in
  /// CreateFloatie.
  /// </summary>
  private void AddButton(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonButton(), DesignStrings.MiscStrings.AddButton);

  private void AddCheckBox(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonCheckBox(), DesignStrings.MiscStrings.AddCheckBox);

  private void AddColorPicker(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonColorPicker(), DesignStrings.MiscStrings.AddColorPicker);

  private void AddComboBox(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonComboBox(), DesignStrings.MiscStrings.AddComboBox);

  /// <summary>
  /// The font combo box handler sits between the combo box and date picker handlers, but its menu
  /// entry follows the date picker entry; the menu order comes from CreateFloatie alone.
  /// </summary>
  private void AddFontComboBox(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonFontComboBox(), DesignStrings.MiscStrings.AddFontComboBox);

  private void AddDatePicker(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonDatePicker(), DesignStrings.MiscStrings.AddDatePicker);

  private void AddGallery(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonGallery(), DesignStrings.MiscStrings.AddGallery);

  private void AddMenu(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonMenu(), DesignStrings.MiscStrings.AddMenu);

  private void AddNumericBox(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonNumericBox(), DesignStrings.MiscStrings.AddNumericBox);

  /// <summary>
  /// A separator goes through the same transaction and selection path as any other item type.
  /// </summary>
  private void AddSeparator(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonSeparator(), DesignStrings.MiscStrings.AddSeparator);

  private void AddSplitButton(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonSplitButton(), DesignStrings.MiscStrings.AddSplitButton);

  private void AddTimePicker(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonTimePicker(), DesignStrings.MiscStrings.AddTimePicker);

  private void AddToggleButton(object sender, EventArgs e) => this.AddItem((RibbonItem) new RibbonToggleButton(), DesignStrings.MiscStrings.AddToggleButton);

  /// <summary>
  /// A new QatItemsFloatie over the same qat is built on every click, anchored to the clicked strip
  /// item; sender as ToolStripItem gives null when the sender is not a tool strip item.
  /// </summary>
  private void ShowQatItemsSettings(object sender, EventArgs e) => this.behavior.Floatie.ShowFloatieForm(this.floatie, sender as ToolStripItem, (FloatieForm) new QatItemsFloatie(this.qat));
}
