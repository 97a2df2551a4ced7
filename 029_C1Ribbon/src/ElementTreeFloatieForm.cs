/*
 * Shows a checkable tree of a ribbon's elements in a floating panel, where each check box sets the
 * element's Visible property and selecting a node selects and reveals that element.
 * RefreshCustomState builds the tree once through the overloaded AddNode methods, which recurse
 * from contextual tab groups to tabs, groups and items, choose an icon index and remember the node
 * of the element that is currently selected. Every later refresh only re-syncs check marks and
 * gray text through Init. Check and click handlers push changes through UpdateVisibility, and node
 * selection goes through SwitchSelection. A size grip drawn on the content panel lets the user
 * resize the form.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Windows.Forms.Design.Behavior;
using System.Drawing;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;

internal class ElementTreeFloatieForm : FloatieForm
{
	/// <summary>
	/// Ribbon whose elements the tree lists. Only the constructor that takes a ribbon sets it, and
	/// RefreshCustomState reads it to build the tree.
	/// </summary>
	private C1Ribbon _fr;
	/// <summary>
	/// Node whose tag matched the context's selected element while the tree was built; it is
	/// selected once building ends.
	/// </summary>
	private TreeNode _activeNode = null;
	private TreeView elementsTree;
	private System.Windows.Forms.ImageList elementsImages;
	private IContainer components;
	/// <summary>
	/// Offset from the pointer to the form's right and bottom edges, captured when a resize starts
	/// so the edge keeps the same distance from the pointer while dragging.
	/// </summary>
	private int _deltaX = 0;
	private int _deltaY = 0;
	/// <summary>
	/// True from a press on the active grip until the next mouse-up; a left-button drag resizes
	/// only while it is set.
	/// </summary>
	bool _sizing = false;
	private bool _sizegripActive = false;
	/// <summary>
	/// Set once the tree is built. It stops later rebuilds and keeps SwitchSelection inert during
	/// the first build.
	/// </summary>
	private bool _initialized = false;

	public ElementTreeFloatieForm()
	{
		InitializeComponent();
		captionLabel.Text = DesignStrings.MiscStrings.HideShowItems;
	}

	public ElementTreeFloatieForm(C1Ribbon tabbedRibbon) : this()
	{
		editedComponent = tabbedRibbon;
		_fr = tabbedRibbon;
		// The order of these adds fixes the image indices that AddNode hard-codes: tab at 0, group
		// at 1, gallery at 2, and so on up to the contextual tab group at 20. Element images added
		// later get 21 and above, so a new preset must be appended last or every hard-coded index
		// shifts.
		ImageList.ImageCollection ic = elementsImages.Images;
		ic.Add(ImageResources.RibbonTabImage);
		ic.Add(ImageResources.RibbonGroupImage);
		ic.Add(ImageResources.RibbonGalleryImage);
		ic.Add(ImageResources.RibbonColorPickerImage);
		ic.Add(ImageResources.RibbonSplitButtonImage);
		ic.Add(ImageResources.RibbonDatePickerImage);
		ic.Add(ImageResources.RibbonComboBoxImage);
		ic.Add(ImageResources.RibbonMenuImage);
		ic.Add(ImageResources.RibbonSeparatorImage);
		ic.Add(ImageResources.RibbonToggleGroupImage);
		ic.Add(ImageResources.RibbonToolBarImage);
		ic.Add(ImageResources.RibbonCheckBoxImage);
		ic.Add(ImageResources.RibbonTextBoxImage);
		ic.Add(ImageResources.RibbonLabelImage);
		ic.Add(ImageResources.RibbonToggleButtonImage);
		ic.Add(ImageResources.RibbonButtonImage);
		ic.Add(ImageResources.RibbonProgressBarImage);
		ic.Add(ImageResources.RibbonTrackBarImage);
		ic.Add(ImageResources.RibbonNumericBoxImage);
		ic.Add(ImageResources.RibbonTimePickerImage);
		ic.Add(ImageResources.RibbonContextualTabGroupImage);
	}

	private void AddNode(TreeNodeCollection nodes, C1.Win.C1Ribbon.RibbonContextualTabGroup ctg)
	{
		TreeNode node = new TreeNode();
		node.Text = RibbonUtilities.GetItemDisplayText(ctg);
		node.Tag = ctg;

		// Index 20 is the contextual tab group image, the last preset the constructor adds.
		const int CtgIndex = 20;
		node.ImageIndex = CtgIndex;
		node.SelectedImageIndex = CtgIndex;
		nodes.Add(node);

		if (floatieContext.SelectedElement == ctg)
			_activeNode = node;

		foreach (C1.Win.C1Ribbon.RibbonTab tab in ctg.Tabs)
			AddNode(node.Nodes, tab);
	}

	private void AddNode(TreeNodeCollection nodes, C1.Win.C1Ribbon.RibbonTab tab)
	{
		TreeNode node = new TreeNode();
		node.Text = RibbonUtilities.GetItemDisplayText(tab);
		node.Tag = tab;

		// Falls back to the preset tab icon at 0. A tab with its own Image has it appended to the
		// list and uses the returned index.
		int imageIndex = 0;
		if (tab.Image != null)
			imageIndex = elementsImages.Images.Add(tab.Image, Color.Transparent);
	
		node.ImageIndex = imageIndex;
		node.SelectedImageIndex = imageIndex;
		nodes.Add(node);

		if (floatieContext.SelectedElement == tab)
			_activeNode = node;

		foreach (C1.Win.C1Ribbon.RibbonGroup group in tab.Groups)
			AddNode(node.Nodes, group);
	}

	private void AddNode(TreeNodeCollection nodes, C1.Win.C1Ribbon.RibbonGroup g)
	{
		TreeNode node = new TreeNode();
		node.Text = RibbonUtilities.GetItemDisplayText(g);
		node.Tag = g;
		// Preset index 1 is the group icon.
		int imageIndex = 1;
		// create unique image for group
		if (g.Image != null)
			imageIndex = elementsImages.Images.Add(g.Image, Color.Transparent);
	
		node.ImageIndex = imageIndex;
		node.SelectedImageIndex = imageIndex;
		nodes.Add(node);
		if (floatieContext.SelectedElement == g)
			_activeNode = node;

		foreach (C1.Win.C1Ribbon.RibbonItem item in g.Items)
			AddNode(node.Nodes, item);
	}

	private void AddNode(TreeNodeCollection nodes, C1.Win.C1Ribbon.RibbonItem item)
	{
		TreeNode node = new TreeNode();
		node.Text = RibbonUtilities.GetItemDisplayText(item);
		node.Tag = item;

		// The item's own small image wins. Otherwise the first matching type test picks a preset,
		// so a type that passes several tests gets the earlier index, and an unmatched type keeps
		// the button icon at 15. List items reuse the group icon at 1.
		int imageIndex = 15;
		if (item.SmallImage != null)
			imageIndex = elementsImages.Images.Add(item.SmallImage, Color.Transparent);
		else if (item is RibbonListItem)
			imageIndex = 1;
		else if (item is RibbonGallery)
			imageIndex = 2;
		else if (item is RibbonColorPicker || item is RibbonColorPickerItem)
			imageIndex = 3;
		else if (item is RibbonSplitButton)
			imageIndex = 4;
		else if (item is RibbonDatePicker)
			imageIndex = 5;
		else if (item is RibbonComboBox)
			imageIndex = 6;
		else if (item is RibbonDropDownBase)
			imageIndex = 7;
		else if (item is RibbonSeparator)
			imageIndex = 8;
		else if (item is RibbonToggleGroup)
			imageIndex = 9;
		else if (item is RibbonItemContainer)
			imageIndex = 10;
		else if (item is RibbonCheckBox)
			imageIndex = 11;
		else if (item is RibbonTextBox)
			imageIndex = 12;
		else if (item is RibbonLabel)
			imageIndex = 13;
		else if (item is RibbonToggleButton)
			imageIndex = 14;
		else if ((item is RibbonButton) || (item is RibbonGalleryItem))
			imageIndex = 15;
		else if (item is RibbonProgressBar)
			imageIndex = 16;
		else if (item is RibbonTrackBar)
			imageIndex = 17;
		else if (item is RibbonNumericBox)
			imageIndex = 18;
		else if (item is RibbonTimePicker)
			imageIndex = 19;

		node.ImageIndex = imageIndex;
		node.SelectedImageIndex = imageIndex;
		nodes.Add(node);
		if (floatieContext.SelectedElement == item)
			_activeNode = node;

		// The QAT, color pickers and date pickers are listed without children.
		if (item is RibbonQat)
			return;
		if (item is RibbonColorPicker)
			return;
		if (item is RibbonDatePicker)
			return;

		IRibbonElement element = item;
		RibbonItemCollectionBase items = null;

		// Combo boxes skip their default collection but still list the right-hand one below. The
		// application menu also lists its left collection. Every other item lists its default
		// collection and then its right-hand one, and each child recurses.
		if (!(item is RibbonComboBox))
		{
			items = element.GetItemCollection(ItemCollectionKind.Default);

			if (items != null)
			{
				foreach (RibbonItem child in items)
					AddNode(node.Nodes, child);
			}
		}

		if (item is RibbonApplicationMenu)
		{
			items = element.GetItemCollection(ItemCollectionKind.Left);

			if (items != null)
			{
				foreach (RibbonItem child in items)
					AddNode(node.Nodes, child);
			}
		}

		items = element.GetItemCollection(ItemCollectionKind.Right);

		if (items != null)
		{
			foreach (RibbonItem child in items)
				AddNode(node.Nodes, child);
		}
	}

	/// <summary>
	/// Checks each node from its element's Visible flag and grays it when any ancestor is hidden;
	/// parentNotVisible accumulates on the way down. Example: a hidden top-level tab is unchecked
	/// but keeps normal text, while its visible groups are checked but gray. A node whose tag
	/// matches none of the four types stays unchecked.
	/// </summary>
	private void Init(TreeNode node, bool parentNotVisible)
	{
		bool visible = false;
		if (node.Tag is C1.Win.C1Ribbon.RibbonItem)
			visible = ((C1.Win.C1Ribbon.RibbonItem)node.Tag).Visible;
		else if (node.Tag is C1.Win.C1Ribbon.RibbonGroup)
			visible = ((C1.Win.C1Ribbon.RibbonGroup)node.Tag).Visible;
		else if (node.Tag is C1.Win.C1Ribbon.RibbonTab)
			visible = ((C1.Win.C1Ribbon.RibbonTab)node.Tag).Visible;
		else if (node.Tag is C1.Win.C1Ribbon.RibbonContextualTabGroup)
			visible = ((C1.Win.C1Ribbon.RibbonContextualTabGroup)node.Tag).Visible;
	
		node.Checked = visible;
		node.ForeColor = parentNotVisible ? SystemColors.GrayText : SystemColors.WindowText;
		parentNotVisible |= !visible;

		foreach (TreeNode child in node.Nodes)
			Init(child, parentNotVisible);
	}

	/// <summary>
	/// Builds the tree only on the first call; later calls go straight to re-syncing the check
	/// marks.
	/// </summary>
	protected override void RefreshCustomState()
	{
		TreeNodeCollection nodes = this.elementsTree.Nodes;
		if (!_initialized) 
		{
			this.elementsTree.BeginUpdate();
			// Top-level order follows the ribbon's layout. The QAT comes first when it sits above
			// the ribbon and after the contextual tab groups when it sits below, and the items in
			// QatItemsHolder come last.
			nodes.Clear();

			// add qat as a on-ribbon item
			if (!_fr.Qat.BelowRibbon)
				AddNode(nodes, _fr.Qat);

			//add app menu
			AddNode(nodes, _fr.ApplicationMenu);

			//add buttons
			AddNode(nodes, _fr.TopToolBar);
			AddNode(nodes, _fr.ConfigToolBar);
			AddNode(nodes, _fr.BottomToolBar);

			//add tabs and items
			foreach (C1.Win.C1Ribbon.RibbonTab tab in _fr.Tabs)
				AddNode(nodes, tab);
		
			// add ctgs and tabs
			foreach (C1.Win.C1Ribbon.RibbonContextualTabGroup ctg in _fr.ContextualTabGroups)
				AddNode(nodes, ctg);

			// add qat as a below-ribbon item
			if (_fr.Qat.BelowRibbon)
				AddNode(nodes, _fr.Qat);

			// add qat items if any
			foreach (C1.Win.C1Ribbon.RibbonItem item in _fr.QatItemsHolder)
				AddNode(nodes, item);

			elementsTree.EndUpdate();

			// Selecting here raises AfterSelect, but _initialized is still false, so
			// SwitchSelection returns at once and the context's selection is left alone. Setting
			// the flag before this line would re-select the element.
			if (_activeNode != null)
				elementsTree.SelectedNode = _activeNode;

			_initialized = true;
			elementsTree.CollapseAll();
		}
		// toggle all check boxes according
		foreach (TreeNode node in nodes)
			Init(node, false);
	}

	/// <summary>
	/// Init's programmatic Checked changes and mouse clicks both raise AfterCheck. Only keyboard
	/// toggles are handled here, because mouse clicks arrive through OnMouseClick, so each change
	/// is applied once.
	/// </summary>
	private void OnAfterCheck(object sender, TreeViewEventArgs e)
	{
		if (e.Action != TreeViewAction.ByKeyboard)
			return;
		UpdateVisibility(e.Node);
	}
	
	/// <summary>
	/// Also wired to double clicks. It runs for any click on a node and writes the node's current
	/// Checked value, even when the click did not toggle the box.
	/// </summary>
	private void OnMouseClick(object sender, TreeNodeMouseClickEventArgs e)
	{
		UpdateVisibility(e.Node);
	}

	/// <summary>
	/// Writes the node's check state to the element's Visible property through the property
	/// descriptor found by the context. If the write throws, the error is shown and nothing else
	/// happens.
	/// </summary>
	private void UpdateVisibility(TreeNode node)
	{
		Component element = (Component)node.Tag;
		PropertyDescriptor p = floatieContext.FindProperty(element, "Visible");
		try {
			p.SetValue(element, node.Checked);
		}
		catch (Exception ex) {
			floatieContext.Floatie.ShowError(ex);
			return;
		}
		
		// Refreshes first, then makes the node's element the selection. If the node is already
		// selected, reassigning it raises no AfterSelect, so SwitchSelection is called directly
		// instead.
		RefreshState();

		// TreeView does not refresh the check marks after checking some node
		if (elementsTree.SelectedNode != node)
			elementsTree.SelectedNode = node;
		else 
			SwitchSelection(node.Tag);
	}

	/// <summary>
	/// Selects an element only when it is currently visible. For tab content it also activates the
	/// owning tab and keeps the ribbon's expanded state.
	/// </summary>
	private void SwitchSelection(object o)
	{
		if (!_initialized)
			return;

		// Cleared first, so a hidden element leaves nothing selected.
		floatieContext.SelectedElement = null;

		if (o is C1.Win.C1Ribbon.RibbonQat || o is C1.Win.C1Ribbon.RibbonApplicationMenu || o is C1.Win.C1Ribbon.RibbonConfigToolBar
			|| o is C1.Win.C1Ribbon.RibbonTopToolBar || o is C1.Win.C1Ribbon.RibbonBottomToolBar)
		{
			if (((C1.Win.C1Ribbon.RibbonItem)o).Visible)
				floatieContext.SelectedElement = (IRibbonElement)o;
		}
		else if (o is C1.Win.C1Ribbon.RibbonContextualTabGroup) {
			C1.Win.C1Ribbon.RibbonContextualTabGroup ctg = (C1.Win.C1Ribbon.RibbonContextualTabGroup)o;
			if (ctg.Visible)
				floatieContext.SelectedElement = ctg;
		}
		else {
			RibbonTabElement tabElement = null;
			if (o is C1.Win.C1Ribbon.RibbonItem) {
				RibbonElement element = ((C1.Win.C1Ribbon.RibbonItem)o).Elem;
				// Climbs out of nested popup panels. Each pass moves to the control that owns the
				// enclosing panel, so an item inside a menu resolves to the outermost control;
				// that control's holder element is selected and its tab is activated.
				while (true) {
					RibbonPanelBase panel = (RibbonPanelBase)element.GetParentOfType(typeof(RibbonPanelBase));
					if (panel == null)
						break;
					element = panel.OwnerControl;
				}
				if (element.IsVisible)
					floatieContext.SelectedElement = ((IRibbonElementHolder)element).Element2;
				tabElement = element.RibbonTabItem;
			}
			else if (o is C1.Win.C1Ribbon.RibbonGroup) {
				C1.Win.C1Ribbon.RibbonGroup g = (C1.Win.C1Ribbon.RibbonGroup)o;
				tabElement = g.GroupElementInternal.TabElement;
				if (g.GroupElementInternal.IsVisible)
					floatieContext.SelectedElement = g;
			}
			else if (o is C1.Win.C1Ribbon.RibbonTab) {
				C1.Win.C1Ribbon.RibbonTab tab = (C1.Win.C1Ribbon.RibbonTab)o;
				tabElement = tab.TabElementInternal;
				if (tabElement.IsVisible)
					floatieContext.SelectedElement = tab;
			}
			// The active tab changes only when the target tab is visible; otherwise it stays as it
			// was.
			if (tabElement != null && tabElement.IsVisible)
				_fr.RootElementLazy.SetActiveTab(tabElement, _fr.RootElementLazy.IsExpanded);
		}
		// Repaints the adorners so the new selection shows.
		floatieContext.BehaviorService.Invalidate();
	}

	private void OnAfterSelect(object sender, TreeViewEventArgs e)
	{
		SwitchSelection(e.Node.Tag);
	}

	/// <summary>
	/// The rectangle for the sizegrip location
	/// </summary>
	private Rectangle SizeGripBounds()
	{
		// Example: a 306 by 243 panel gives a 14 by 15 grip at (290, 227), just inside the
		// bottom-right corner.
		Rectangle r = contentPanel.ClientRectangle;
		return new Rectangle(r.Right - 16, r.Bottom - 16, 14, 15);
	}

	/// <summary>
	/// Draws the sizegrip
	/// </summary>
	private void PaintSizeGrip(object sender, PaintEventArgs e)
	{
		Rectangle sb = this.SizeGripBounds();
		// Draws only when the repainted area touches the grip.
		if (e.ClipRectangle.IntersectsWith(sb))
			ControlPaint.DrawSizeGrip(e.Graphics, contentPanel.BackColor, sb);
	}

	#region Sizegrip mouse handling
	/// <summary>
	/// The tree covers most of the panel, so moving over it resets a resize cursor left by the
	/// panel's handler.
	/// </summary>
	private void NoActionMouseMove(object sender, MouseEventArgs e)
	{
		if (_sizegripActive)
		{
			_sizegripActive = false;
			this.Cursor = Cursors.Arrow;
		}
	}

	/// <summary>
	/// Without the left button, it only tracks whether the pointer is over the grip and swaps the
	/// cursor to match. With the button held during a resize, it sizes the form from the pointer
	/// plus the captured offset and repaints the old and new grip areas.
	/// </summary>
	private void SizeGrip_MouseMove(object sender, MouseEventArgs e)
	{
		if ((e.Button & MouseButtons.Left) != MouseButtons.Left)
		{
			// not resizing, see if in the sizegrip area
			if (SizeGripBounds().Contains(e.Location))
			{
				if (!_sizegripActive)
				{
					_sizegripActive = true;
					this.Cursor = Cursors.SizeNWSE;
				}
			}
			else if (_sizegripActive)
			{
				_sizegripActive = false;
				this.Cursor = Cursors.Arrow;
			}
		}
		else if (_sizing)
		{
			// resizing, need to update
			Rectangle oldsb = SizeGripBounds();
			// Example: a form width of 366 and a press at x 300 give a _deltaX of 66, so dragging
			// to x 350 makes the width 416.
			this.Size = new Size(e.Location.X + _deltaX, e.Location.Y + _deltaY);
			contentPanel.Invalidate(oldsb);
			contentPanel.Invalidate(SizeGripBounds());
		}
	}

	/// <summary>
	/// A resize starts only when the press lands on the active grip.
	/// </summary>
	private void SizeGrip_MouseDown(object sender, MouseEventArgs e)
	{
		if (_sizegripActive)
		{
			_deltaX = this.Width - e.Location.X;
			_deltaY = this.Height - e.Location.Y;
			_sizing = true;
		}
	}

	private void SizeGrip_MouseUp(object sender, MouseEventArgs e)
	{
		_sizing = false;
	}

	#endregion

	/// <summary>
	/// Disposing the container also disposes the image list created in it.
	/// </summary>
	protected override void Dispose(bool disposing)
	{
		if (disposing)
		{
			if (components != null)
			{
				components.Dispose();
			}
		}
		base.Dispose(disposing);
	}

	#region Designer generated code
	/// <summary>
	/// Required method for Designer support - do not modify
	/// the contents of this method with the code editor.
	/// </summary>
	private void InitializeComponent()
	{
		this.components = new System.ComponentModel.Container();
		this.elementsTree = new System.Windows.Forms.TreeView();
		this.elementsImages = new System.Windows.Forms.ImageList(this.components);
		this.captionPanel.SuspendLayout();
		this.contentPanel.SuspendLayout();
		this.SuspendLayout();
		// 
		// captionPanel
		// 
		this.captionPanel.Size = new Size(306, 19);
		// 
		// contentPanel
		// 
		this.contentPanel.Controls.Add(this.elementsTree);
		this.contentPanel.Size = new System.Drawing.Size(306, 243);
		contentPanel.MouseDown += new MouseEventHandler(this.SizeGrip_MouseDown);
		contentPanel.MouseMove += new MouseEventHandler(this.SizeGrip_MouseMove);
		contentPanel.Paint += new PaintEventHandler(PaintSizeGrip);
		contentPanel.MouseUp += new MouseEventHandler(this.SizeGrip_MouseUp);
		this.contentPanel.Controls.SetChildIndex(this.resetLink, 0);
		this.contentPanel.Controls.SetChildIndex(this.elementsTree, 0);
		// 
		// resetLink
		// 
		this.resetLink.Location = new System.Drawing.Point(3, 155);
		this.resetLink.TabIndex = 1;
		this.resetLink.Visible = false;
		// 
		// captionLabel
		// 
		this.captionLabel.Size = new Size(288, 15);
		// 
		// elementsTree
		// 
		this.elementsTree.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
		this.elementsTree.CheckBoxes = true;
		this.elementsTree.ImageIndex = 0;
		this.elementsTree.ImageList = this.elementsImages;
		this.elementsTree.Location = new System.Drawing.Point(12, 15);
		this.elementsTree.Name = "elementsTree";
		this.elementsTree.SelectedImageIndex = 0;
		this.elementsTree.Size = new System.Drawing.Size(282, 216);
		this.elementsTree.TabIndex = 0;
		this.elementsTree.AfterCheck += new TreeViewEventHandler(this.OnAfterCheck);
		this.elementsTree.AfterSelect += new TreeViewEventHandler(this.OnAfterSelect);
		this.elementsTree.NodeMouseClick += new TreeNodeMouseClickEventHandler(this.OnMouseClick);
		this.elementsTree.NodeMouseDoubleClick += new TreeNodeMouseClickEventHandler(this.OnMouseClick);
		this.elementsTree.MouseMove += new System.Windows.Forms.MouseEventHandler(this.NoActionMouseMove);
		// 
		// elementsImages
		// 
		this.elementsImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit;
		this.elementsImages.ImageSize = new System.Drawing.Size(16, 16);
		this.elementsImages.TransparentColor = System.Drawing.Color.Transparent;
		// 
		// ElementTreeFloatieForm
		// 
		this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
		this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		this.ClientSize = new System.Drawing.Size(366, 262);
		this.Name = "TreeDesignerFloatieForm";
		this.captionPanel.ResumeLayout(false);
		this.contentPanel.ResumeLayout(false);
		this.contentPanel.PerformLayout();
		this.ResumeLayout(false);

	}
	#endregion
}
