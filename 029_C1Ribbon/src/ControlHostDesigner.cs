/*
 * Provides the design-time floatie for a hosted-control ribbon item. Copy and paste are refused.
 * The floatie offers a context menu plus two buttons: one opens text settings and the other opens
 * enabled-state settings, both for Target.
 */
using System;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

using C1.Util.Design;
using C1.Util.Design.Floaties;

using C1.Framework;
using C1.Win.C1Ribbon;

using C1.Win.C1Ribbon.Localization;
using static C1.Win.C1Ribbon.Localization.DesignStrings;

	/// <summary>
	/// Provides the floatie for hosted control items.
	/// </summary>
	internal class ControlHostDesigner : ItemFloatieHostBase
    {
        RibbonControlHost _contr;

        // constructor
        internal ControlHostDesigner(RibbonControlHost control) : base(control)
        {
            _contr = control;
        }

        // overrides  

        protected override bool CanCopy()
        {
            return false;
        }

        protected override bool CanPaste()
        {
            return false;
        }

        internal override void CreateFloatie()
        {
            // floatie
            floatie = new PopupFloatie(this);
            floatie.HelpVisibleChanged += new EventHandler(base.OnHelpVisibleChanged);
			// The context menu is built right after the floatie is created, before the two
			// settings buttons are appended to floatie.Items.
			this.BuildContextMenu(true);

			ToolStripButton textSettings = new ToolStripButton();
			textSettings.Image = ImageResources.FloatieTextImage;
			textSettings.Click += this.OnTextSettingsClick;
			textSettings.ToolTipText = MiscStrings.TextSettings;
            floatie.Items.Add(textSettings);

            ToolStripButton miscSettings = new ToolStripButton();
            miscSettings.Image = ImageResources.FloatieMiscImage;
            miscSettings.Click += this.OnMiscSettingsClick;
            miscSettings.ToolTipText = MiscStrings.MiscSettings;
            floatie.Items.Add(miscSettings);
        }

        private void OnTextSettingsClick(object sender, EventArgs e)
        {
            // Both settings forms edit Target and are anchored to the tool-strip item that was
            // clicked.
            behavior.Floatie
                .ShowFloatieForm(floatie, sender as ToolStripItem, new ItemFloatie(Target));
        }

        private void OnMiscSettingsClick(object sender, EventArgs e)
        {
            behavior.Floatie
                .ShowFloatieForm(floatie, sender as ToolStripItem, new EnabledEditor(Target));
        }
    }
