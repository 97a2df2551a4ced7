/*
 * Drives the ribbon at design time. Initialize creates a RibbonDesignBehavior, adds an adorner
 * with glyphs, adds designer verbs and builds a main floating toolbar, and ChangeNotifier calls
 * are then forwarded to that behavior. A list of floatie owners is kept, with one or more per
 * designed element. Owners are created when an element is selected and when loading completes, and
 * they are disposed when they are replaced or the designer goes away. One popup FloatieForm is
 * open at a time, and help on the floaties is hidden while it shows. For an inherited read-only
 * ribbon the behavior is never created, and drag, hit test and property filtering fall back to the
 * base designer.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Windows.Forms.Design.Behavior;
using C1.Framework;
using C1.Util.Design.Floaties;
using C1.Util.Licensing;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Win.Localization.Design;

namespace C1.Win.C1Ribbon.Design
{
	internal class C1RibbonDesigner : ControlDesigner, ChangeNotifier, IFloatieManager, IFloatieHost
	{
		#region Fields

        /// <summary>
        /// Null for an inherited read-only component, when Create returns null, and after Dispose.
        /// Most members test it before use, and the fallbacks to the base ControlDesigner depend on
        /// it.
        /// </summary>
        private RibbonDesignBehavior _sh;
        private Adorner _adorner;
        private C1Ribbon _ribbon;
        /// <summary>
        /// Created by the first AddFloatieOwner call. Each entry is matched to a designed element
        /// by its Element property, and the list may hold more than one entry for the same element.
        /// </summary>
        private List<FloatieActions> _floatieOwners;
        private MainFloatie _mainFloatie;
        /// <summary>
        /// The single popup currently shown. ShowFloatieForm closes any previous form first, and
        /// FloatieFormClosed resets this to null.
        /// </summary>
        private FloatieForm _floatieForm;
        private InplaceTextForm _inplaceForm;
        /// <summary>
        /// Set to true only at the end of a successful Initialize, after the main floatie exists.
        /// It is exposed through ChangeNotifier.Initialized.
        /// </summary>
        private bool _initialized;
        private bool _floatieFormShown;
        private bool _dropDownVisible;
        private bool _inplaceFormVisible;
        /// <summary>
        /// A one-shot flag. When it is set, the next FloatieFormClosed skips AfterHideFloatieForm,
        /// so the help stays hidden, and then clears the flag.
        /// </summary>
        private bool _floatieDeactivated;
		
		#endregion
		
		#region ChangeNotifier Members

        bool ChangeNotifier.Initialized
        {
            get 
            {
                return _initialized;
            }
        }

        bool ChangeNotifier.UndoInProgress
        {
            get 
			{ 
				// Reports false when the host offers no UndoEngine service.
				UndoEngine undo = (UndoEngine)_sh.DesignerHost.GetService(typeof(UndoEngine));
				return undo != null && undo.UndoInProgress;
			}
        }

        IComponentChangeService ChangeNotifier.ChangeService
        {
            get { return _sh.ComponentChangeService; }
        }

        IDesignerHost ChangeNotifier.DesignerHost
        {
            get { return _sh.DesignerHost; }
        }

        ISelectionService ChangeNotifier.SelectionService
        {
            get { return _sh.SelectionService; }
        }

        bool ChangeNotifier.Changing(Component component, PropertyDescriptor pd)
        {
            return _sh.NotifyComponentChanging(component, pd);
        }

        void ChangeNotifier.Changed(Component component, PropertyDescriptor pd)
        {
            _sh.NotifyComponentChanged(component, pd);
        }

        void ChangeNotifier.ResetGlyphsIfNotHovered()
        {
            _sh.ClearSelectionIfNeeded();
        }

        void ChangeNotifier.DeselectQatItem(object item)
        {
            _sh.ReplaceElement((IRibbonElement)item);
        }

        void ChangeNotifier.SmartClear(RibbonGroup group)
        {
            _sh.ClearGroupItems(group);
        }

        void ChangeNotifier.SmartClear(RibbonTab tab)
        {
            _sh.ClearTabGroups(tab);
        }

        void ChangeNotifier.SmartClear(RibbonContextualTabGroup tabGroup)
        {
            _sh.ClearContextualTabs(tabGroup);
        }

        void ChangeNotifier.ClearFloatieOwners()
        {
            ClearFloatieOwners();
        }

        /// <summary>
        /// Any owners already matched to the same element are disposed and removed before the new
        /// one is added and attached. A repeated call therefore replaces the owner rather than
        /// stacking a second one. The toolbar and application menu variants below follow the same
        /// steps, and all of them do nothing while the behavior is null.
        /// </summary>
        void ChangeNotifier.AddQatFloatieOwner(RibbonQat qat)
        {
            if (_sh != null)
            {
                RemoveFloatieOwner(qat.Elem);
                FloatieActions floatieOwner = new QatGalleryFloatieHost(qat);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        void ChangeNotifier.AddConfigToolBarFloatieOwner(RibbonConfigToolBar configToolBar)
        {
            if (_sh != null)
            {
                RemoveFloatieOwner(configToolBar.Elem);
                FloatieActions floatieOwner = new ConfigToolBarDesigner(configToolBar);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        void ChangeNotifier.AddTopToolBarFloatieOwner(RibbonTopToolBar topToolBar)
        {
            if (_sh != null)
            {
                RemoveFloatieOwner(topToolBar.Elem);
                FloatieActions floatieOwner = new TopToolBarDesigner(topToolBar);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        void ChangeNotifier.AddBottomToolBarFloatieOwner(RibbonBottomToolBar bottomToolBar)
        {
            if (_sh != null)
            {
                RemoveFloatieOwner(bottomToolBar.Elem);
                FloatieActions floatieOwner = new BottomToolBarDesigner(bottomToolBar);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        void ChangeNotifier.AddAppMenuFloatieOwner(RibbonApplicationMenu appMenu)
        {
            if (_sh != null)
            {
                RemoveFloatieOwner(appMenu.Elem);
                FloatieActions floatieOwner = new ApplicationMenuActions(appMenu);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        /// <summary>
        /// Deliberately empty: no floatie owner is created for status bar panes.
        /// </summary>
        void ChangeNotifier.AddStatusBarPaneFloatieOwner(bool isRightPane)
        { }

        void ChangeNotifier.AddTabGroupFloatieOwner(RibbonContextualTabGroup tabGroup)
        {
            AddTabGroupFloatieOwner(tabGroup);
        }

        void ChangeNotifier.AddTabFloatieOwner(RibbonTab tab)
        {
            AddTabFloatieOwner(tab);
        }

        void ChangeNotifier.AddGroupFloatieOwner(RibbonGroup group)
        {
            AddGroupFloatieOwner(group);
        }

        void ChangeNotifier.AddItemFloatieOwner(RibbonItem item)
        {
            AddItemFloatieOwner(item);
        }

        void ChangeNotifier.RemoveFloatieOwner(object element)
        {
            RemoveFloatieOwner((Element)element);
        }

        #endregion

        #region IFloatieManager Members

        bool IFloatieManager.FloatieFormShown
        {
            get { return _floatieFormShown; }
            set { _floatieFormShown = value; }
        }

        bool IFloatieManager.DropDownVisible
        {
            get { return _dropDownVisible; }
            set { _dropDownVisible = value; }
        }

        bool IFloatieManager.InplaceFormVisible
        {
            get { return _inplaceFormVisible; }
            set { _inplaceFormVisible = value; }
        }

        InplaceTextForm IFloatieManager.InplaceForm
        {
            get { return _inplaceForm; }
        }

        void IFloatieManager.UpdateFloatieDeactivated()
        {
            _floatieDeactivated = true;
        }

        void IFloatieManager.HideMainFloatie()
        {
            if (_mainFloatie != null)
            {
                _mainFloatie.IsOpen = false;
            }
        }

        void IFloatieManager.ShowError(Exception e)
        {
            MessageBox.Show(DesignStrings.MiscStrings.UnableToChange + e.Message, DesignStrings.MiscStrings.C1RibbonDesigner);
        }

        /// <summary>
        /// Places the popup under the clicked toolbar item, or under the floatie's own bounds when
        /// no item is given, then pulls it back inside the screen's working area. For example, with
        /// a working area right edge of 1920, a form 300 wide and a start X of 1800, the sum 2100
        /// exceeds 1920, so X becomes 1620. Only the right and bottom edges are clamped.
        /// </summary>
        void IFloatieManager.ShowFloatieForm(FloatieBase floatie, ToolStripItem floatieItem, FloatieForm form)
        {
            // close currently opened popup
            if (_floatieForm != null)
            {
                _floatieForm.Close();
            }

            // floatieItem == null - show form in floatie bounds
            Point floatieFormPosition = (floatieItem == null) ?
                new Point(floatie.Bounds.Left, floatie.Bounds.Bottom) :
                floatie.ToolStrip.PointToScreen(new Point(floatieItem.Bounds.Left, floatieItem.Bounds.Bottom));

            // check form position over working area
            Rectangle workingArea = Screen.FromPoint(floatieFormPosition).WorkingArea;
            if (floatieFormPosition.X + form.Width > workingArea.Right)
            {
                floatieFormPosition.X = workingArea.Right - form.Width;
            }
            if (floatieFormPosition.Y + form.Height > workingArea.Bottom)
            {
                floatieFormPosition.Y = workingArea.Bottom - form.Height;
            }

            // The floatie becomes the form's owner so FloatieFormClosed can find it again through
            // Owner and clear InOwnerDropDown.
            form.Owner = (Form)floatie;
            form.TopMost = true;
            floatie.InOwnerDropDown = true;

            _floatieForm = form;
            // This handler is removed again in FloatieFormClosed, so each form is subscribed only
            // while it is the current popup.
            _floatieForm.FormClosed += FloatieFormClosed;
            _floatieForm.Location = floatieFormPosition;
            _floatieForm.BindContext(_sh);
            (this as IFloatieManager).BeforeShowFloatieForm();
            // BeforeShowFloatieForm runs just before Show, so help is hidden and the adorners are
            // repainted by the time the popup appears.
            _floatieForm.Show();
        }

        /// <summary>
        /// Works on the stored field rather than on sender. When ShowFloatieForm closes an old
        /// popup, this handler runs for it and restores help, and BeforeShowFloatieForm then hides
        /// help again for the new form.
        /// </summary>
        private void FloatieFormClosed(object sender, FormClosedEventArgs e)
        {
            if (_floatieForm != null)
            {
                _floatieForm.FormClosed -= FloatieFormClosed;
                FloatieBase floatie = _floatieForm.Owner as FloatieBase;
                if (floatie != null)
                {
                    floatie.InOwnerDropDown = false;
                }
                _floatieForm = null;
                // After a deactivation, help restoration is skipped for this single close only,
                // because the flag is cleared on the next line.
                if (!_floatieDeactivated)
                {
                    (this as IFloatieManager).AfterHideFloatieForm();
                }
                _floatieDeactivated = false;
            }
        }

        /// <summary>
        /// Closing the form fires FloatieFormClosed, which unsubscribes the handler and resets the
        /// owner's InOwnerDropDown flag.
        /// </summary>
        void IFloatieManager.CloseFloatieForm()
        {
            if (_floatieForm != null)
            {
                _floatieForm.Close();
                _floatieForm = null;
            }
        }

        /// <summary>
        /// Marks a popup as shown, turns off help on the main floatie and on every floatie owner,
        /// then invalidates the behavior service so the adorner glyphs repaint without their help.
        /// </summary>
        void IFloatieManager.BeforeShowFloatieForm()
        {
            (this as IFloatieManager).FloatieFormShown = true;
            _mainFloatie.ShowHelp = false;
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].HideHelp();
                }
            }
            _sh.BehaviorService.Invalidate();
        }

        /// <summary>
        /// Reverses BeforeShowFloatieForm. The main floatie is checked for null here because this
        /// can run during Dispose, after the floatie has been released.
        /// </summary>
        void IFloatieManager.AfterHideFloatieForm()
        {
            (this as IFloatieManager).FloatieFormShown = false;
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].ShowHelp();
                }
            }
            if (_mainFloatie != null)
            {
                _mainFloatie.ShowHelp = true;
            }
            _sh.BehaviorService.Invalidate();
        }

        #endregion

        #region Public Properties

        /// <summary>
        /// Gets or sets whether the smart designer behavior is enabled.
        /// </summary>
        public bool EnableSmartDesigner
        {
            get 
            { 
                return RibbonDesignBehavior.SmartDesignerEnabled; 
            }
            set 
            { 
                RibbonDesignBehavior.SmartDesignerEnabled = value; 
            }
        }

        #endregion

        #region Internal Properties

        internal List<FloatieActions> FloatieOwners
        {
            get { return _floatieOwners; }
        }

		#endregion

		#region Internal Methods

		/// <summary>
		/// Attaches every existing owner to the given behavior. It runs from Initialize when the
		/// host is not loading, otherwise from the LoadComplete handler.
		/// </summary>
		internal void CreatePopupFloaties(RibbonDesignBehavior sh)
        {
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].Attach(sh);
                }
            }
        }
        
        /// <summary>
        /// Each owner is disposed before the list is emptied. The list object itself is kept, so
        /// later AddFloatieOwner calls reuse it.
        /// </summary>
        internal void ClearFloatieOwners()
        {
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].Dispose();
                }
                _floatieOwners.Clear();
            }
        }

        /// <summary>
        /// Returns the first owner whose Element is the same reference as the argument. It returns
        /// null when the list is missing, empty or has no match.
        /// </summary>
        internal FloatieActions GetFloatieOwner(Element element)
        {
            if (_floatieOwners != null)
			{
                foreach (FloatieActions floatieOwner in _floatieOwners)
				{
					if (floatieOwner.Element == element)
					{
						return floatieOwner;
					}
				}
			}
            return null;
        }

        /// <summary>
        /// Drops the owners matched to tabGroup.Components before adding a new designer, so
        /// repeated selection does not pile up owners.
        /// </summary>
        internal void AddTabGroupFloatieOwner(RibbonContextualTabGroup tabGroup)
        {
            if (_sh != null) 
            {
                RemoveFloatieOwner(tabGroup.Components);
                FloatieActions floatieOwner = new ContextualTabGroupDesigner(tabGroup);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        internal void AddTabFloatieOwner(RibbonTab tab)
        {
            if (_sh != null) 
            {
                RemoveFloatieOwner(tab.TabElementInternal);
                FloatieActions floatieOwner = new RibbonTabDesigner(tab);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        /// <summary>
        /// A group gets two owners, a drop-down behavior and a cursor behavior, each added and
        /// attached to the behavior in turn.
        /// </summary>
        internal void AddGroupFloatieOwner(RibbonGroup group)
        {
            if (_sh != null) 
            {
                RemoveFloatieOwner(group.GroupElementInternal);
                FloatieActions floatieOwner = new DropDownGroupBehavior(group);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
                floatieOwner = new CursorGroupBehavior(group);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        internal void AddItemFloatieOwner(RibbonItem item)
        {
            if (_sh != null) 
            {
                RemoveFloatieOwner(item.Elem);
                FloatieActions floatieOwner;
                // The type tests run in order and the first match wins, so a type that also
                // derives from a later entry in the chain gets the earlier designer.
                // ItemFloatieHostBase covers every other item type.
                if (item is RibbonQat)
                    floatieOwner = new QatGalleryFloatieHost((RibbonQat)item);
                else if (item is RibbonConfigToolBar)
                    floatieOwner = new ConfigToolBarDesigner((RibbonConfigToolBar)item);
                else if (item is RibbonTopToolBar)
                    floatieOwner = new TopToolBarDesigner((RibbonTopToolBar)item);
                else if (item is RibbonBottomToolBar)
                    floatieOwner = new BottomToolBarDesigner((RibbonBottomToolBar)item);
                else if (item is RibbonApplicationMenu)
                    floatieOwner = new ApplicationMenuActions((RibbonApplicationMenu)item);
				else if (item is RibbonControlHost)
					floatieOwner = new ControlHostDesigner((RibbonControlHost)item);
                else if (item is RibbonToggleGroup)
                    floatieOwner = new ToggleGroupDesigner((RibbonToggleGroup)item);
                else if (item is RibbonToolBar)
                    floatieOwner = new ToolBarDesigner((RibbonToolBar)item);
                else if (item is RibbonSeparator)
                    floatieOwner = new QuickAccessSeparatorDesigner((RibbonSeparator)item);
                else if (item is RibbonQatGroupButton)
                    floatieOwner = new QatGroupFloatieHost((RibbonQatGroupButton)item);
                else
                    floatieOwner = new ItemFloatieHostBase(item);
                AddFloatieOwner(floatieOwner);
                floatieOwner.Attach(_sh);
            }
        }

        /// <summary>
        /// There is no duplicate check: callers call RemoveFloatieOwner first when they want a
        /// replacement.
        /// </summary>
        internal void AddFloatieOwner(FloatieActions floatieOwner)
        {
            if (_floatieOwners == null)
            {
                _floatieOwners = new List<FloatieActions>();
            }
            _floatieOwners.Add(floatieOwner);
        }

        /// <summary>
        /// Walks backwards so RemoveAt never skips the entry that slides into the freed slot. For
        /// example, with owners [A(e), B(e), C(f)] and element e, index 2 (C) is kept, index 1 (B)
        /// is removed and index 0 (A) is removed, leaving [C].
        /// </summary>
        internal void RemoveFloatieOwner(Element element)
        {
            if (_floatieOwners != null)
            {
                for (int i = _floatieOwners.Count - 1; i >= 0; i--)
                {
                    if (_floatieOwners[i].Element == element)
                    {
                        _floatieOwners[i].Dispose();
                        _floatieOwners.RemoveAt(i);
                    }
                }
            }
        }

        #endregion

        #region ControlDesigner Members

        /// <summary>
        /// _ribbon is set before base.Initialize so it is available to any override reached from
        /// there. A read-only inherited ribbon returns early with _sh still null, which turns off
        /// the smart designer features.
        /// </summary>
        public override void Initialize(IComponent component)
        {
            _ribbon = (C1Ribbon)component;
            base.Initialize(component);
            if (this.InheritanceAttribute == InheritanceAttribute.InheritedReadOnly)
                return;

            _sh = RibbonDesignBehavior.Create(_ribbon, this);
            if (_sh != null)
            {
                // One adorner carries all of the ribbon glyphs. It is removed from the behavior
                // service again in Dispose.
                _adorner = new Adorner();
                _sh.BehaviorService.Adorners.Add(_adorner);
                _adorner.Glyphs.Add(new ToggleGroupGlyph(_sh));
                _adorner.Glyphs.Add(new ToolBarGlyph(_sh));
                _adorner.Glyphs.Add(new QatGlyph(_sh));
                _adorner.Glyphs.Add(new TopToolBarGlyph(_sh));
                _adorner.Glyphs.Add(new BottomToolBarGlyph(_sh));
                _adorner.Glyphs.Add(new ConfigToolBarGlyph(_sh));
                _adorner.Glyphs.Add(new RibbonSelectionGlyph(_sh));
                _adorner.Glyphs.Add(new CaptionGlyph(_sh));

                // Removed again in Dispose so a disposed designer no longer reacts to selection
                // changes.
                _sh.SelectionService.SelectionChanged += SelectionService_SelectionChanged;
                _inplaceForm = new InplaceTextForm(_sh);

                this.Verbs.Add(new DesignerVerb(DesignStrings.MiscStrings.LoadRibbonTemplate, LoadRibbonTemplate));
                this.Verbs.Add(new DesignerVerb(DesignStrings.MiscStrings.SaveRibbonTemplate, SaveRibbonTemplate));
                this.Verbs.Add(new DesignerVerb(DesignStrings.MiscStrings.AboutC1Ribbon, ShowAboutBox));

                // The main floatie must exist before _initialized is set and before the timer
                // starts.
                CreateMainFloatie();
                _initialized = true;

				_sh.StartTimer();
                // While the designer host is still loading, attaching the owners waits for
                // LoadComplete.
                if (!_sh.DesignerHost.Loading)
                {
                    CreatePopupFloaties(_sh);
                }
                else
                {
                    _sh.DesignerHost.LoadComplete += DesignerHost_LoadComplete;
                }
            }
        }

        private void DesignerHost_LoadComplete(object sender, EventArgs e)
        {
            if (_sh != null)
            {
                CreatePopupFloaties(_sh);
            }
        }

        /// <summary>
        /// Teardown only happens when this designer set up a behavior. The owners, the popups and
        /// the main floatie are released first, then the standard commands are restored, the
        /// adorner is removed and the selection handler is unsubscribed. Finally _sh is nulled, so
        /// later calls take the base-designer paths.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && _sh != null)
            {
                _sh.StopTimer();

                if (_floatieOwners != null)
                {
                    ClearFloatieOwners();
                    _floatieOwners = null;
                }

                if (_inplaceForm != null)
                {
                    _inplaceForm.Close();
                    _inplaceForm = null;
                }

                if (_floatieForm != null)
                {
                    _floatieForm.Close();
                    _floatieForm = null;
                }

                if (_mainFloatie != null)
                {
                    _mainFloatie.Dispose();
                    _mainFloatie = null;
                }

                _sh.RestoreStandardCommands();
                _sh.BehaviorService.Adorners.Remove(_adorner);
                _sh.SelectionService.SelectionChanged -= SelectionService_SelectionChanged;
                _sh = null;
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Runs only for a ribbon newly placed on a form. The root and the design components are
        /// ensured first, then a starter layout is built.
        /// </summary>
        public override void InitializeNewComponent(IDictionary defaultValues)
        {
            base.InitializeNewComponent(defaultValues);

			_ribbon.EnsureRootCreated();
			_ribbon.AddDesignComponents();

            CreateInitialLayout();
        }

        /// <summary>
        /// When the ribbon has no tabs, it gets one localized tab holding one group with default
        /// text, and that tab is selected. A ribbon that already has tabs is left unchanged.
        /// </summary>
        private void CreateInitialLayout()
        {
            if (_ribbon.Tabs.Count == 0)
            {
                RibbonTab tab = new RibbonTab();
                tab.ApplyLocalizedText();
                _ribbon.Tabs.Add(tab);

                RibbonGroup group = new RibbonGroup();
                group.SetDefaultText();
                tab.Groups.Add(group);

                // select tab
                _ribbon.SelectedTab = tab;
            }
        }

        /// <summary>
        /// The dialog is shown only when a component change service exists, because that null test
        /// is evaluated first. If the change is refused, nothing is loaded. A failed load still
        /// reports Changed, so every accepted Changing call is matched by a Changed call.
        /// </summary>
        internal void LoadRibbonTemplate(object sender, EventArgs e)
        {
            using (OpenFileDialog openFileDialog = new OpenFileDialog())
            {
                openFileDialog.DefaultExt = ".xml";
                openFileDialog.Filter = DesignStrings.MiscStrings.XmlFileMask;
                openFileDialog.Title = DesignStrings.MiscStrings.LoadRibbonTemplate;

                IComponentChangeService ccs = (IComponentChangeService)GetService(typeof(IComponentChangeService));
                if (ccs != null && openFileDialog.ShowDialog() == DialogResult.OK)
                {
                    if (!Changing(ccs))
                    {
                        return;
                    }
                    if (!_ribbon.Load(openFileDialog.FileName))
                    {
                        MessageBox.Show(DesignStrings.MiscStrings.BadRibbonXml, openFileDialog.Title);
                    }
                    Changed(ccs);
                }
            }
        }

        /// <summary>
        /// Saving does not modify the ribbon, so no change notifications are raised. The dialog
        /// suggests the name ribbon with the .xml extension.
        /// </summary>
        internal void SaveRibbonTemplate(object sender, EventArgs e)
        {
            using (SaveFileDialog saveFileDialog = new SaveFileDialog())
            {
                saveFileDialog.DefaultExt = ".xml";
                saveFileDialog.FileName = "ribbon";
                saveFileDialog.Filter = DesignStrings.MiscStrings.XmlFileMask;
                saveFileDialog.Title = DesignStrings.MiscStrings.SaveRibbonTemplate;
                if (saveFileDialog.ShowDialog() == DialogResult.OK)
                {
                    _ribbon.Save(saveFileDialog.FileName);
                }
            }
        }

        /// <summary>
        /// Any open smart-tag panel for the ribbon is hidden first when a behavior exists.
        /// </summary>
        internal void ShowAboutBox(object sender, EventArgs e)
        {
			if (_sh != null)
            {
                _sh.DesignerActionUIService.HideUI(_ribbon);
            }
            ProviderInfo.ShowAboutBox(this.Component);
        }

        /// <summary>
        /// Only an InvalidOperationException is turned into an error box and a false result. Any
        /// other exception propagates to the caller.
        /// </summary>
        private bool Changing(IComponentChangeService ccs)
        {
            try
            {
                ccs.OnComponentChanging(this.Component, null);
                return true;
            }
            catch (InvalidOperationException e)
            {
                (this as IFloatieManager).ShowError(e);
                return false;
            }
        }
        private void Changed(IComponentChangeService ccs)
        {
            // A null member and null old and new values report a change to the whole component
            // rather than to one property.
            ccs.OnComponentChanged(this.Component, null, null, null);
        }

        /// <summary>
        /// Rebuilds the behavior's element lists from the current selection. Only elements rendered
        /// by this ribbon, other than the ribbon itself, are kept. OldElements keeps the selected
        /// object, while Elements receives PendingElement in its place when the item is the pending
        /// target. A selected element with no owner for its Surface gets one created according to
        /// its kind. Afterwards the standard commands are restored when nothing relevant is
        /// selected, and synced otherwise.
        /// </summary>
        private void SelectionService_SelectionChanged(object sender, EventArgs e)
        {
            if (_sh != null) 
            {
                _sh.DesignerActionUIService.HideUI(_ribbon);

                _sh.OldElements.Clear();
                _sh.Elements.Clear();
                foreach (object item in _sh.SelectionService.GetSelectedComponents()) 
                {
                    IRibbonElement rd = item as IRibbonElement;
                    if (rd != null && rd.Renderer == _ribbon && item != _ribbon) 
                    {
                        _sh.OldElements.Add(rd);
                        if (item == _sh.PendingTarget) 
                        {
                            rd = _sh.PendingElement;
                        }
                        _sh.Elements.Add(rd);
                        // The check uses rd after any pending substitution, so the owner lookup is
                        // for the element that Elements actually holds.
                        if (GetFloatieOwner(rd.Surface) == null) 
                        {
                            if (rd is RibbonTab)
                                AddTabFloatieOwner((RibbonTab)rd);
                            else if (rd is RibbonGroup)
                                AddGroupFloatieOwner((RibbonGroup)rd);
                            else if (rd is RibbonItem)
                                AddItemFloatieOwner((RibbonItem)rd);
                        }
                    }
                }
                _adorner.Invalidate();

                if (_sh.OldElements.Count == 0)
                {
                    _sh.RestoreStandardCommands();
                }
                else
                {
                    _sh.SyncStandardCommands();
                }
                _sh.ClearSelectionIfNeeded();
            }
        }

        #endregion
        #region MainFloatie
        
        /// <summary>
        /// Builds the main floatie: an actions drop-down with template and add commands, plus
        /// buttons for item visibility, visual style and localization. The drop-down events keep
        /// DropDownVisible in step, and the popup buttons go through ShowFloatieForm.
        /// </summary>
        protected virtual void CreateMainFloatie()
        {
            _mainFloatie = new MainFloatie(this);
            _mainFloatie.HelpVisibleChanged += FloatieHelpVisibleChanged;

            ToolStripDropDownButton actionsButton = new ToolStripDropDownButton();
            actionsButton.Image = ImageResources.FloatieActionsImage;
            actionsButton.DropDownOpening += actionsButton_DropDownOpening;
            actionsButton.DropDownClosed += actionsButton_DropDownClosed;
            actionsButton.ToolTipText = DesignStrings.MiscStrings.Actions;
            _mainFloatie.Items.Add(actionsButton);

            ToolStripMenuItem loadRibbonTemplateButton = new ToolStripMenuItem();
            loadRibbonTemplateButton.Image = ImageResources.LoadTemplateImage;
            loadRibbonTemplateButton.Click += LoadRibbonTemplate;
            loadRibbonTemplateButton.Text = DesignStrings.MiscStrings.LoadRibbonTemplate;
            actionsButton.DropDown.Items.Add(loadRibbonTemplateButton);

            ToolStripMenuItem saveRibbonTemplateButton = new ToolStripMenuItem();
            saveRibbonTemplateButton.Image = ImageResources.SaveTemplateImage;
            saveRibbonTemplateButton.Click += SaveRibbonTemplate;
            saveRibbonTemplateButton.Text = DesignStrings.MiscStrings.SaveRibbonTemplate;
            actionsButton.DropDown.Items.Add(saveRibbonTemplateButton);

            actionsButton.DropDown.Items.Add(new ToolStripSeparator());

            ToolStripMenuItem addTabMenuButton = new ToolStripMenuItem();
            addTabMenuButton.Image = ImageResources.RibbonTabImage;
            addTabMenuButton.Click += addTabMenuItem_Click;
            addTabMenuButton.Text = DesignStrings.MiscStrings.AddTab;
            actionsButton.DropDown.Items.Add(addTabMenuButton);

            ToolStripMenuItem addTabGroupMenuButton = new ToolStripMenuItem();
            addTabGroupMenuButton.Image = ImageResources.RibbonContextualTabGroupImage;
            addTabGroupMenuButton.Click += addTabGroupMenuItem_Click;
            addTabGroupMenuButton.Text = DesignStrings.MiscStrings.AddContextualTabGroup;
            actionsButton.DropDown.Items.Add(addTabGroupMenuButton);

            ToolStripButton itemVisibilityButton = new ToolStripButton();
            itemVisibilityButton.Image = ImageResources.ItemVisibilityImage;
            itemVisibilityButton.Click += OnItemVisibilityButtonClick;
            itemVisibilityButton.ToolTipText = DesignStrings.MiscStrings.HideShowItems;
            _mainFloatie.Items.Add(itemVisibilityButton);

            ToolStripButton colorButton = new ToolStripButton();
            colorButton.Image = ImageResources.FloatieColorImage;
            colorButton.Click += OnColorButtonClick;
            colorButton.ToolTipText = DesignStrings.MiscStrings.ChangeVisualStyle;
            _mainFloatie.Items.Add(colorButton);

            ToolStripButton localizeButton = new ToolStripButton();
            localizeButton.Image = ImageResources.FloatieLocalizeImage;
            localizeButton.ToolTipText = C1.Win.Localization.Design.DesignLocalizationStrings.Localizer.DesignActionCaption;
            localizeButton.Click += OnLocalizeButtonClick;
            _mainFloatie.Items.Add(localizeButton);
        }

        /// <summary>
        /// Mirrors the main floatie's HelpVisible into the behavior's IsTextEditing. When it turns
        /// on, the caption is set from the ribbon's ToString.
        /// </summary>
        internal void FloatieHelpVisibleChanged(object sender, EventArgs e)
        {
            if (_sh != null)
            {
                _sh.IsTextEditing = ((MainFloatie)sender).HelpVisible;
                if (_sh.IsTextEditing)
                {
                    _sh.SetCaptionText(_ribbon.ToString());
                }
            }
        }

        /// <summary>
        /// Opening the actions menu closes any popup first, so the two are never shown together.
        /// </summary>
        private void actionsButton_DropDownOpening(object sender, EventArgs e)
        {
            (this as IFloatieManager).CloseFloatieForm();
            (this as IFloatieManager).DropDownVisible = true;
        }

        private void actionsButton_DropDownClosed(object sender, EventArgs e)
        {
            (this as IFloatieManager).DropDownVisible = false;
        }

        /// <summary>
        /// Both steps share one designer transaction so they undo as a single action. If the Tabs
        /// change is refused, the unused tab is disposed and the transaction cancelled before
        /// anything is added. The tab is selected only after the commit.
        /// </summary>
        private void addTabMenuItem_Click(object sender, EventArgs e)
        {
            DesignerTransaction tx = _sh.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.AddTab);
            RibbonTab tab = new RibbonTab();
            tab.ApplyLocalizedText();
			if (!_sh.NotifyPropertyChanging("Tabs"))
            {
                tab.Dispose();
                tx.Cancel();
                return;
            }
			_ribbon.Tabs.Add(tab);
			_sh.NotifyPropertyChanged("Tabs");

			RibbonGroup group = new RibbonGroup();
            group.SetDefaultText();
            // The Groups change is reported against the new tab's own property descriptor, so undo
            // records it on that tab.
            PropertyDescriptor pd = TypeDescriptor.GetProperties(tab)["Groups"];
			_sh.NotifyComponentChanging(tab, pd);
            tab.Groups.Add(group);
			_sh.NotifyComponentChanged(tab, pd);
            tx.Commit();

            _ribbon.SelectedTab = tab;
        }

        /// <summary>
        /// Adds a contextual tab group holding one tab, which holds one group, all within one
        /// transaction, with a Changing and Changed pair around each collection change. A refused
        /// ContextualTabGroups change disposes the group and cancels before anything is added.
        /// </summary>
        private void addTabGroupMenuItem_Click(object sender, EventArgs e)
        {
            DesignerTransaction tx = _sh.DesignerHost.CreateTransaction(DesignStrings.MiscStrings.AddContextualTabGroup);
            RibbonContextualTabGroup tabGroup = new RibbonContextualTabGroup();
            tabGroup.ResetText();
			if (!_sh.NotifyPropertyChanging("ContextualTabGroups"))
			{
				tabGroup.Dispose();
				tx.Cancel();
				return;
			}
			_ribbon.ContextualTabGroups.Add(tabGroup);
			_sh.NotifyPropertyChanged("ContextualTabGroups");

			RibbonTab tab = new RibbonTab();
            tab.ApplyLocalizedText();
            PropertyDescriptor pd = TypeDescriptor.GetProperties(tabGroup)["Tabs"];
			_sh.NotifyComponentChanging(tabGroup, pd);
            tabGroup.Tabs.Add(tab);
			_sh.NotifyComponentChanged(tabGroup, pd);

			RibbonGroup group = new RibbonGroup();
            group.SetDefaultText();
            pd = TypeDescriptor.GetProperties(tab)["Groups"];
			_sh.NotifyComponentChanging(tab, pd);
            tab.Groups.Add(group);
			_sh.NotifyComponentChanged(tab, pd);
            tx.Commit();

            _ribbon.SelectedTab = tab;
        }

        private void OnItemVisibilityButtonClick(object sender, EventArgs e)
        {
            // If sender is not a ToolStripItem, floatieItem is null and the popup is positioned
            // under the main floatie's bounds instead.
            ToolStripItem floatieItem = sender as ToolStripItem;
            (this as IFloatieManager).ShowFloatieForm(_mainFloatie, floatieItem, new ElementTreeFloatieForm(_ribbon));
        }

        private void OnColorButtonClick(object sender, EventArgs e)
        {
            ToolStripItem floatieItem = sender as ToolStripItem;
            (this as IFloatieManager).ShowFloatieForm(_mainFloatie, floatieItem, new ContextualGroupFloatieContent(_ribbon));
        }

		/// <summary>
		/// InOwnerDropDown stays true while localization runs, and the finally block resets it even
		/// when Localize throws.
		/// </summary>
		private void OnLocalizeButtonClick(object sender, EventArgs e)
		{
			try
			{
				_mainFloatie.InOwnerDropDown = true;
				LocalizeActionList.Localize(this);
			}
			finally
			{
				_mainFloatie.InOwnerDropDown = false;
			}
		}

		#endregion

		#region IFloatieHost Members

		Control IFloatieHost.Control
        {
            get { return _ribbon; }
        }

        /// <summary>
        /// True only when a behavior exists, the smart designer is enabled, no in-place text form
        /// is visible, and at least one selected component is an element rendered by this ribbon.
        /// </summary>
        bool IFloatieHost.ControlSelected
        {
            get
            {
                if (_sh != null && RibbonDesignBehavior.SmartDesignerEnabled && !(this as IFloatieManager).InplaceFormVisible)
                {
                    foreach (object item in _sh.SelectionService.GetSelectedComponents())
                    {
                        IRibbonElement rd = item as IRibbonElement;
                        if (rd != null && rd.Renderer == _ribbon)
                        {
                            return true;
                        }
                    }
                }
                return false;
            }
        }

        Form IFloatieHost.OwnerForm
        {
            get { return _ribbon.FindForm(); }
        }

        IDesignerEventService IFloatieHost.DesignerEventService
        {
            get 
            {
                if (_sh != null)
                 return _sh.DesignerEventService; 
                return null;
            }
        }

        bool IFloatieHost.InsideOwner
        {
            get
            {
                // Without a behavior the cursor is never reported as inside the ribbon.
                return _sh != null ? _sh.IsCursorInRect(_ribbon.DisplayRectangle) : false;
            }
        }

        /// <summary>
        /// A fixed offset from the ribbon's client origin, in screen coordinates. For example, a
        /// client origin at (100, 200) on screen gives (108, 193).
        /// </summary>
        Point IFloatieHost.Position
        {
            get { return _ribbon.PointToScreen(new Point(8, -7)); }
        }

        double IFloatieHost.Opacity
        {
            // Always fully opaque.
            get { return 1; }
        }

        void IFloatieHost.OnFloatieShowing() { }
        void IFloatieHost.OnFloatieHidden() { }

        #endregion

#region drag&drop operations are disabled with custom ribbon form editor

        /// <summary>
        /// With the smart designer active, starting a drag only selects the ribbon and the matching
        /// drag end does nothing, so the ribbon cannot be moved by dragging. Without a behavior the
        /// base handles both events.
        /// </summary>
        protected override void OnMouseDragBegin(int x, int y)
        {
            if (_sh != null)
            {
                _sh.SelectionService.SetSelectedComponents(
                    new IComponent[] {this.Component}, 
                    SelectionTypes.Auto);
            }
            else
            {
                base.OnMouseDragBegin(x, y);
            }
        }

        protected override void OnMouseDragEnd(bool cancel)
        {
            if (_sh == null)
            {
                base.OnMouseDragEnd(cancel);
            }
        }
#endregion

        /// <summary>
        /// Adds a design-only EnableSmartDesigner property resolved on this designer's type, so the
        /// property grid edits the static flag. It is hidden from serialization and added only when
        /// a behavior exists.
        /// </summary>
        protected override void PreFilterProperties(IDictionary props)
        {
            base.PreFilterProperties(props);
            if (_sh != null)
            {
                props["EnableSmartDesigner"] = TypeDescriptor.CreateProperty(GetType(),
                    "EnableSmartDesigner", typeof(bool),
                    CategoryAttribute.Design, DesignOnlyAttribute.Yes, new DefaultValueAttribute(true),
                    new C1.Win.C1Ribbon.Localization.C1DescriptionAttribute("C1Ribbon.EnableSmartDesigner", "Specifies whether the smart designer behavior is enabled."),
                    new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden));
            }
        }

        /// <summary>
        /// The point arrives in screen coordinates and is converted for the ribbon's own hit test.
        /// Returning true over a tab header lets the ribbon handle the mouse at design time, while
        /// other areas get the base answer.
        /// </summary>
        protected override bool GetHitTest(Point point)
        {
			if (_ribbon.HitTest(_ribbon.PointToClient(point)) is RibbonTabElement)
				return true;
			return base.GetHitTest(point);
        }

        public override SelectionRules SelectionRules
        {
            get
            {
                // Keeps the base rules but removes the bottom edge, so the ribbon's height cannot
                // be dragged.
                return base.SelectionRules & ~SelectionRules.BottomSizeable;
            }
        }

        /// <summary>
        /// The tooltip and image lists are added only when set. The five holders are added without
        /// a check. Tabs, contextual tab groups, QAT items and context menu items are included only
        /// when they are sited.
        /// </summary>
        public override ICollection AssociatedComponents
        {
            get
            {
                ArrayList al = new ArrayList();

                // tooltip
                if (_ribbon.SuperTooltip != null)
                {
                    al.Add(_ribbon.SuperTooltip);
                }

                // image lists
                if (_ribbon.SmallImageList != null)
                    al.Add(_ribbon.SmallImageList);
                if (_ribbon.LargeImageList != null)
                    al.Add(_ribbon.LargeImageList);

                // associated component holders
                al.Add(_ribbon.QatHolder);
                al.Add(_ribbon.ApplicationMenuHolder);
                al.Add(_ribbon.TopToolBarHolder);
                al.Add(_ribbon.BottomToolBarHolder);
                al.Add(_ribbon.ConfigToolBarHolder);

                foreach (RibbonTab tab in _ribbon.Tabs)
                {
                    if (tab.Site != null)
                    {
                        al.Add(tab);
                    }
                }

                foreach (RibbonContextualTabGroup tabGroup in _ribbon.ContextualTabGroups)
                {
                    if (tabGroup.Site != null)
                    {
                        al.Add(tabGroup);
                    }
                }

                foreach (RibbonItem item in _ribbon.QatItemsHolder)
                {
                    if (item.Site != null)
                    {
                        al.Add(item);
                    }
                }

                foreach (RibbonItem item in _ribbon.ContextMenuItems)
                {
                    if (item.Site != null)
                    {
                        al.Add(item);
                    }
                }

                return al;
            }
        }

        /// <summary>
        /// A new collection is built on every read: the ribbon's own list first, then the base
        /// lists, then the localization list.
        /// </summary>
        public override DesignerActionListCollection ActionLists
        {
            get
            {
                DesignerActionListCollection actions = new DesignerActionListCollection()
                {
                    new RibbonActionList(this, _sh)
                };
                actions.AddRange(base.ActionLists);
				actions.Add(new LocalizeActionList(this.Control, this));
				return actions;
            }
        }
        #region Action list

        /// <summary>
        /// Smart-tag panel for the ribbon. Each action item names a public member of this class by
        /// string, so renaming a property or method here requires changing the matching string in
        /// GetSortedActionItems.
        /// </summary>
        internal class RibbonActionList : DesignerActionList
        {
            private C1RibbonDesigner _designer;
            private RibbonDesignBehavior _sh;
            
            internal RibbonActionList(C1RibbonDesigner designer, RibbonDesignBehavior sh)
                : base(designer._ribbon)
            {
                _designer = designer;
                _sh = sh;
            }

            private C1Ribbon Ribbon
            {
                get { return _designer._ribbon; }
            }

            public override DesignerActionItemCollection GetSortedActionItems()
            {
                DesignerActionItemCollection items = new DesignerActionItemCollection();

                items.Add(new DesignerActionMethodItem(this, "LoadRibbonTemplate", DesignStrings.MiscStrings.LoadRibbonTemplate, "XmlTemplate", false));
                items.Add(new DesignerActionMethodItem(this, "SaveRibbonTemplate", DesignStrings.MiscStrings.SaveRibbonTemplate, "XmlTemplate", false));
                items.Add(new DesignerActionPropertyItem("VisualStyle", DesignStrings.MiscStrings.VisualStyleColon, "Appearance"));
                items.Add(new DesignerActionPropertyItem("QatLocationProp", DesignStrings.MiscStrings.QatLocation, "Appearance"));
                items.Add(new DesignerActionPropertyItem("HideTabHeaderRow", DesignStrings.MiscStrings.HideTabHeaderRow, "Appearance"));
                // The smart designer toggle appears only when the designer has a behavior.
                if (_sh != null)
                    items.Add(new DesignerActionPropertyItem("EnableSmartDesigner", DesignStrings.MiscStrings.EnableSmartDesigner, "SmartDesigner"));
                items.Add(new DesignerActionMethodItem(this, "ShowAboutBox", DesignStrings.MiscStrings.AboutC1Ribbon, "OtherCategory"));
                return items;
            }
            
            public bool EnableSmartDesigner
            {
                get { return RibbonDesignBehavior.SmartDesignerEnabled; }
                set { RibbonDesignBehavior.SmartDesignerEnabled = value; }
            }

            public VisualStyle VisualStyle
            {
                get { return Ribbon.VisualStyle; }
                set
                {
                    // Setting through the property descriptor, rather than the property directly,
                    // lets the designer's change notifications and undo record the edit.
                    PropertyDescriptor pd = TypeDescriptor.GetProperties(Ribbon)["VisualStyle"];
                    if (pd != null)
                    {
                        pd.SetValue(Ribbon, value);
                    }
                }
            }

            /// <summary>
            /// Translates the QAT's BelowRibbon boolean to and from the enum. When a behavior
            /// exists, a refused Qat change leaves the value as it is, and an accepted one is
            /// wrapped in Changing and Changed notifications.
            /// </summary>
            public QatLocation QatLocationProp
            {
                get 
                {
                    return Ribbon.Qat.BelowRibbon ? QatLocation.BelowRibbon : QatLocation.AboveRibbon; 
                }
                set 
                {
                    PropertyDescriptor pd = TypeDescriptor.GetProperties(Ribbon.Qat)["BelowRibbon"];
					if (_sh != null && !_sh.NotifyPropertyChanging("Qat"))
					{
						return;
					}
					pd.SetValue(Ribbon.Qat, value == QatLocation.BelowRibbon);
					if (_sh != null)
					{
						_sh.NotifyPropertyChanged("Qat");
					}
                }
            }

            public bool HideTabHeaderRow
            {
                get
                {
                    return Ribbon.HideTabHeaderRow;
                }
                set
                {
                    PropertyDescriptor pd = TypeDescriptor.GetProperties(Ribbon)["HideTabHeaderRow"];
                    if (pd != null)
                    {
                        pd.SetValue(Ribbon, value);
                    }
                }
            }

            public void LoadRibbonTemplate()
            {
                _designer.LoadRibbonTemplate(null, EventArgs.Empty);
            }

            public void SaveRibbonTemplate()
            {
                _designer.SaveRibbonTemplate(null, EventArgs.Empty);
            }

            public void ShowAboutBox()
            {
				if (_sh != null)
                {
                    _sh.DesignerActionUIService.HideUI(Ribbon);
                }

                ProviderInfo.ShowAboutBox(Component);
            }

            /// <summary>
            /// Values shown in the smart-tag panel for QatLocationProp; BelowRibbon maps to true.
            /// </summary>
            public enum QatLocation
            {
                AboveRibbon,
                BelowRibbon
            }
        }

        #endregion
    }
}
