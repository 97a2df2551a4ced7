/*
 * Supplies the design-time floatie for a ribbon config toolbar, where the one authoring action is
 * appending new items to the toolbar's Items collection. Attach looks up the Items property
 * descriptor. CreateFloatie builds an actions drop-down with one menu entry per item type, plus a
 * misc-settings button. Each entry's click handler builds a fresh item and hands it to
 * DoCreateItem, which wraps the change in a designer transaction with component-changing and
 * changed notifications. Copy, paste and delete are refused, and the constructor makes the toolbar
 * element non-hit-testable.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;

using C1.Util.Design;
using C1.Util.Design.Floaties;

using C1.Framework;
using C1.Win.C1Ribbon;

using C1.Win.C1Ribbon.Localization;
using static C1.Win.C1Ribbon.Localization.DesignStrings;

    // attached to RibbonConfigToolBar
    /// <summary>
    /// Helper class that implements inserting an item at the end of the Items collection/property.
    /// </summary>
    internal class ConfigToolBarDesigner : FloatieActions {
        /// <summary>
        /// The toolbar this designer serves; its element hosts the floatie and its Items collection
        /// receives every created item.
        /// </summary>
        RibbonConfigToolBar _toolBar;
        /// <summary>
        /// Descriptor for the toolbar's Items property, passed to the changing and changed
        /// notifications in DoCreateItem; it stays null until Attach has run.
        /// </summary>
        PropertyDescriptor _itemsProp;

        // constructor
        internal ConfigToolBarDesigner(RibbonConfigToolBar toolBar) {
            _toolBar = toolBar;
            _toolBar.Elem.HitTestable = false; // prevent clicks
        }

        // overrides

        internal override Element HostElement {
            get { return _toolBar.Elem; }
        }
        /// <summary>
        /// Copy, paste and delete all return false, so the toolbar itself can't be copied, pasted
        /// or deleted through this designer.
        /// </summary>
        protected override bool CanCopy() { 
			return false;
		}
        protected override bool CanPaste() { 
			return false;
		}
        protected override bool CanDelete() {
			return false; 
		}
        /// <summary>
        /// True only while a config-toolbar drag glyph exists, this toolbar isn't disposed, the
        /// glyph belongs to this toolbar, the behavior still contains the toolbar and the cursor is
        /// over the glyph; the null check comes first, so the later glyph accesses never run on a
        /// null glyph.
        /// </summary>
        internal override bool IsInsideOwner() {
				ConfigToolBarGlyph glyph = behavior.DragGlyph;
			    return glyph != null && !_toolBar.disposed && glyph.ConfigToolBar == _toolBar && behavior.ContainsElement(_toolBar) && behavior.IsCursorOverGlyph(glyph);
        }
        /// <summary>
        /// Anchors the floatie at the bottom-left corner of the toolbar's grip bounds, converted
        /// from view coordinates to screen coordinates, so the floatie opens just below the grip.
        /// </summary>
        internal override Point GetPosition() {
            Rectangle r = behavior.GetConfigToolBarGripBounds(_toolBar, false);
            return behavior.View.PointToScreen(new Point(r.X, r.Bottom));
        }

        internal override void CreateFloatie() {
            // floatie
            floatie = new PopupFloatie(this);
            floatie.HelpVisibleChanged += OnHelpVisibleChanged;
            // Creates actionsButton, which every following menu entry is added to, so it has to
            // run before them.
            this.CreateActionsButton();

			// buttons
            ToolStripMenuItem mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonButtonImage;
            mi.Text = MiscStrings.AddButton;
            // Each click builds a new, separate item instance, so choosing the same entry twice
            // appends two items; the menu text doubles as the transaction description.
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonButton button = new RibbonButton();
                this.DoCreateItem(button, MiscStrings.AddButton);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonCheckBoxImage;
            mi.Text = MiscStrings.AddCheckBox;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonCheckBox checkBox = new RibbonCheckBox();
                this.DoCreateItem(checkBox, MiscStrings.AddCheckBox);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonColorPickerImage;
            mi.Text = MiscStrings.AddColorPicker;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonColorPicker colorPicker = new RibbonColorPicker();
                this.DoCreateItem(colorPicker, MiscStrings.AddColorPicker);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonComboBoxImage;
            mi.Text = MiscStrings.AddComboBox;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonComboBox comboBox = new RibbonComboBox();
                this.DoCreateItem(comboBox, MiscStrings.AddComboBox);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonDatePickerImage;
            mi.Text = MiscStrings.AddDatePicker;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonDatePicker datePicker = new RibbonDatePicker();
                this.DoCreateItem(datePicker, MiscStrings.AddDatePicker);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonComboBoxImage;
            mi.Text = MiscStrings.AddFontComboBox;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonFontComboBox fontComboBox = new RibbonFontComboBox();
                this.DoCreateItem(fontComboBox, MiscStrings.AddFontComboBox);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonGalleryImage;
            mi.Text = MiscStrings.AddGallery;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonGallery gallery = new RibbonGallery();
                this.DoCreateItem(gallery, MiscStrings.AddGallery);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonLabelImage;
            mi.Text = MiscStrings.AddLabel;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonLabel label = new RibbonLabel();
                this.DoCreateItem(label, MiscStrings.AddLabel);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonMenuImage;
            mi.Text = MiscStrings.AddMenu;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonMenu menu = new RibbonMenu();
                this.DoCreateItem(menu, MiscStrings.AddMenu);
            };
            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonNumericBoxImage;
            mi.Text = MiscStrings.AddNumericBox;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonNumericBox numericBox = new RibbonNumericBox();
                this.DoCreateItem(numericBox, MiscStrings.AddNumericBox);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonProgressBarImage;
            mi.Text = MiscStrings.AddProgressBar;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonProgressBar prog = new RibbonProgressBar();
                this.DoCreateItem(prog, MiscStrings.AddProgressBar);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonSeparatorImage;
            mi.Text = MiscStrings.AddSeparator;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonSeparator sep = new RibbonSeparator();
                this.DoCreateItem(sep, MiscStrings.AddSeparator);
            };
            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonSplitButtonImage;
            mi.Text = MiscStrings.AddSplitButton;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonSplitButton b = new RibbonSplitButton();
                this.DoCreateItem(b, MiscStrings.AddSplitButton);
            };


            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonTextBoxImage;
            mi.Text = MiscStrings.AddTextBox;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonTextBox tb = new RibbonTextBox();
                this.DoCreateItem(tb, MiscStrings.AddTextBox);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonTimePickerImage;
            mi.Text = MiscStrings.AddTimePicker;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonTimePicker timePicker = new RibbonTimePicker();
                this.DoCreateItem(timePicker, MiscStrings.AddTimePicker);
            };

            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonToggleButtonImage;
            mi.Text = MiscStrings.AddToggleButton;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonToggleButton but = new RibbonToggleButton();
                this.DoCreateItem(but, MiscStrings.AddToggleButton);
            };
            mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonTrackBarImage;
            mi.Text = MiscStrings.AddTrackBar;
            mi.Click += delegate(object sender, EventArgs e) {
                RibbonTrackBar tb = new RibbonTrackBar();
                this.DoCreateItem(tb, MiscStrings.AddTrackBar);
            };
			mi = new ToolStripMenuItem(); actionsButton.DropDownItems.Add(mi);
            mi.Image = ImageResources.RibbonControlHostImage;
            mi.Text = MiscStrings.AddControlHost;
            mi.Click += delegate(object sender, EventArgs e) {
                // The control-host entry first asks for a type through a dialog; only after OK is
                // the dialog's parameterless constructor invoked, and cancelling leaves ri null so
                // nothing is added.
                AddControlHostForm dlg = new AddControlHostForm(behavior.DesignerHost, true);
                RibbonItem ri = null;
                if (dlg.ShowDialog() == DialogResult.OK)
                    ri = (RibbonItem)dlg.DefaultConstructor.Invoke(new object[0]);
                // The dialog is disposed on both the OK and the cancel path, before the item is
                // added to the toolbar.
                dlg.Dispose();
                if (ri != null) this.DoCreateItem(ri, MiscStrings.AddControlHost);
            };

			ToolStripButton miscSettings = new ToolStripButton();
			miscSettings.Image = ImageResources.FloatieMiscImage;
			// Opens an EnabledEditor form for the toolbar itself, positioned against the clicked
			// tool-strip button.
			miscSettings.Click += (s, e) => { behavior.Floatie.ShowFloatieForm(floatie, s as ToolStripItem, new EnabledEditor(_toolBar)); };
			miscSettings.ToolTipText = MiscStrings.MiscSettings;
			floatie.Items.Add(miscSettings);
        }

        /// <summary>
        /// The Items lookup runs after base.Attach and goes through behavior; DoCreateItem relies
        /// on the descriptor being set before any menu entry is clicked.
        /// </summary>
        internal override void Attach(RibbonDesignBehavior designBehavior) {
            base.Attach(designBehavior);
            // pd
            _itemsProp = behavior.FindProperty(_toolBar, "Items");
        }

        // private
        private void DoCreateItem(RibbonItem item, string desc) {
            // Opens a transaction named after the menu text, so the item creation and the Items
            // change are grouped under that description.
            DesignerTransaction trans = behavior.DesignerHost.CreateTransaction(desc);
            // The item is told about the target collection before the change notification and
            // before it is actually added.
            item.OnAddedToCollection(_toolBar.Items);
            // If the changing notification returns false, the change is abandoned: the new item is
            // disposed and the transaction cancelled, so nothing is added to the toolbar.
            if (!behavior.NotifyComponentChanging(_toolBar, _itemsProp)) {
                item.Dispose();
                trans.Cancel();
                return;
            }
            // Appends at the end of Items, then raises the changed notification for the same
            // property before committing.
            _toolBar.Items.Add(item);
            behavior.NotifyComponentChanged(_toolBar, _itemsProp);
            trans.Commit();
            // The designer selection is cleared only after the commit.
            behavior.ClearSelection();
        }
    }
