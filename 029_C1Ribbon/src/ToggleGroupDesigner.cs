/*
 * Supplies the design-time floating toolbar for a ribbon toggle group: it decides when the popup
 * belongs to its group, where the popup sits on screen, and which commands it offers.
 * CreateFloatie adds one Add ToggleButton command to the actions drop-down and a misc-settings
 * button to the popup. Attach must run before that command is used, because it looks up the Items
 * property descriptor that the change notifications need. Each toggle button is added inside one
 * designer transaction, which is committed when the change is accepted and cancelled otherwise.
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

internal class ToggleGroupDesigner : ItemFloatieHostBase
{
	private RibbonToggleGroup _owner;
	private System.ComponentModel.PropertyDescriptor _itemsProperty;
	internal ToggleGroupDesigner(RibbonToggleGroup owner) : base(owner)
	{
		_owner = owner;
		((C1.Framework.Element)_owner.Elem).HitTestable = false;
	}

	#region Overrides
	internal override bool IsInsideOwner()
	{
		ToggleGroupGlyph info = behavior.InsertionGlyph;
		// The checks run in order and stop at the first false, so the null check guards the
		// ActiveGroup read. The cast to object makes the group test a reference comparison. True
		// means the insertion glyph is active on this exact group, the group is not disposed, the
		// behavior still contains it, and the cursor is over the glyph.
		return info != null && !_owner.disposed && (object)info.ActiveGroup == (object)_owner && behavior.ContainsElement(_owner) && behavior.IsCursorOverGlyph(info);
	}

	internal override Point GetPosition()
	{
		Rectangle rect = behavior.GetToggleGroupGripBounds(_owner, false);
		// Anchors the popup at the bottom-left corner of the group's grip. A grip at X=10, Y=20,
		// Height=16 gives the client point (10, 36), which the view then converts to screen
		// coordinates.
		return behavior.View.PointToScreen(new Point(rect.X, rect.Y + rect.Height));
	}

	internal override void CreateFloatie()
	{
		floatie = new PopupFloatie(this);
		floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);

		// The separator and the add command below are appended to actionsButton's drop-down, so
		// they come after whatever this call placed there.
		BuildContextMenu(false);

		// separator before the item commands
		this.actionsButton.DropDown.Items.Add(new ToolStripSeparator());

		// Add ToggleButton
		ToolStripMenuItem addToggleButtonItem = new ToolStripMenuItem();
		addToggleButtonItem.Image = ImageResources.RibbonToggleButtonImage;
		addToggleButtonItem.Click += new EventHandler(OnAddToggleButtonClick);
		addToggleButtonItem.Text = MiscStrings.AddToggleButton;
		this.actionsButton.DropDown.Items.Add(addToggleButtonItem);

		// Misc Settings
		ToolStripButton miscSettingsItem = new ToolStripButton();
		miscSettingsItem.Image = ImageResources.FloatieMiscImage;
		miscSettingsItem.Click += new EventHandler(OnMiscSettingsClicked);
		miscSettingsItem.ToolTipText = MiscStrings.MiscSettings;
		floatie.Items.Add(miscSettingsItem);
	}
	#endregion

	internal override void Attach(RibbonDesignBehavior designer)
	{
		base.Attach(designer);
		_itemsProperty = behavior.FindProperty(_owner, "Items");
	}

	// Adds a ToggleButton to the Items collection
	private void OnAddToggleButtonClick(object sender, EventArgs e)
	{
		DesignerTransaction transaction = behavior.DesignerHost.CreateTransaction(MiscStrings.AddToggleButton);
		RibbonToggleButton item = new RibbonToggleButton();
		// The new button is told about the target collection before the change is announced. If
		// the change is then refused, the button is disposed without ever joining Items.
		item.OnAddedToCollection(this._owner.Items);
		// False means the change was refused, so nothing is added and the transaction is cancelled
		// instead of committed.
		if (behavior.NotifyComponentChanging(_owner, _itemsProperty))
		{
			_owner.Items.Add(item);
			behavior.NotifyComponentChanged(_owner, _itemsProperty);
			transaction.Commit();

			behavior.ClearSelection();
		}
		else
		{
			item.Dispose();
			transaction.Cancel();
		}
	}

	private void OnMiscSettingsClicked(object sender, EventArgs e)
	{
		behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new EnabledEditor(_owner));
	}
}
