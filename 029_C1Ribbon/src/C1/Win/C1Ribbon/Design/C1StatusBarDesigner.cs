/*
 * Provides design-time support for the C1StatusBar control. Initialize creates a smart-designer
 * session with an adorner of glyphs and keeps a list of floatie owners, one per status bar pane or
 * selected item element; they are attached right away, or after the designer host finishes
 * loading. Selection changes add owners for newly selected items and panes and sync the standard
 * commands. IDesignerContext calls go to the session or to this class's owner methods, and the
 * ribbon-only ones do nothing. IFloatieHost calls track the single open floatie form and hide
 * owner help while it is shown. Dispose undoes the setup in order.
 */
namespace C1.Win.C1Ribbon.Design
{
    using System;
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.ComponentModel.Design.Serialization;
    using System.Collections;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;
    using System.Windows.Forms.Design.Behavior;
    using System.Drawing;
    using System.Drawing.Design;
    using System.Collections.Generic;
    using System.IO;
    using C1.Util.Design.Floaties;
    using C1.Util.Licensing;
    using C1.Win.C1Ribbon.Localization;
    using C1.Framework;
    
    /// <summary>
    /// Most behavior depends on _sh, which stays null for inherited read-only controls or when
    /// SmartDesignerSession.Create returns null; in that case no glyphs, verbs or floaties exist
    /// and dragging falls back to the base ControlDesigner.
    /// </summary>
    internal class C1StatusBarDesigner : /*System.Windows.Forms.Design.*/ControlDesigner, IDesignerContext, IFloatieHost
    {
        /// <summary>
        /// Session created in Initialize and set back to null in Dispose; nearly every member
        /// checks it first and does nothing, or defers to the base class, when it is null.
        /// </summary>
        private SmartDesignerSession _sh;
        private Adorner _adorner;
        private C1StatusBar _statusBar;
        // all floatie owners created for this statusbar.
        private List<FloatieOwner> _floatieOwners;
        /// <summary>
        /// The single floatie form currently open; ShowFloatieForm closes any previous one before
        /// replacing it, and FloatieFormClosed clears it.
        /// </summary>
        private FloatieForm _floatieForm;
        /// <summary>
        /// Created together with the session, handed out through IFloatieHost.InplaceForm, and
        /// closed in Dispose.
        /// </summary>
        private InplaceEditorForm _inplaceForm;

        /// <summary>
        /// Becomes true only after the session, glyphs and verbs are set up; exposed through
        /// IDesignerContext.Initialized.
        /// </summary>
        private bool _initialized;
        /// <summary>
        /// Set by UpdateFloatieDeactivated; while true, FloatieFormClosed skips
        /// AfterHideFloatieForm, then resets the flag so the next close behaves normally.
        /// </summary>
        private bool _floatieDeactivated;
        private bool _floatieFormShown;
        private bool _dropDownVisible;
        private bool _inplaceFormVisible;
        bool IDesignerContext.Initialized
        {
            get { return _initialized; }
        }
        bool IDesignerContext.UndoInProgress
        {
            get
            {
                // Returns false when the host has no UndoEngine service, so callers treat a
                // missing engine as no undo running.
                UndoEngine undoEngine = (UndoEngine)_sh.DesignerHost.GetService(typeof(UndoEngine));
                return (undoEngine != null) && undoEngine.UndoInProgress;
            }
        }
        IComponentChangeService IDesignerContext.ChangeService
        {
            get { return _sh.ComponentChangeService; }
        }
        IDesignerHost IDesignerContext.DesignerHost
        {
            get { return _sh.DesignerHost; }
        }
        ISelectionService IDesignerContext.SelectionService
        {
            get { return _sh.SelectionService; }
        }
        /// <summary>
        /// Returns the session's answer; a false result tells the caller not to go ahead with the
        /// change.
        /// </summary>
        bool IDesignerContext.Changing(Component component, PropertyDescriptor pd)
        {
            return _sh.NotifyComponentChanging(component, pd);
        }
        void IDesignerContext.Changed(Component component, PropertyDescriptor pd)
        {
            _sh.NotifyComponentChanged(component, pd);
        }
        void IDesignerContext.ResetGlyphsIfNotHovered()
        {
            _sh.ClearSelectionIfNeeded();
        }
        /// <summary>
        /// A status bar has no QAT, tabs, groups or contextual tab groups, so these ribbon-specific
        /// callbacks and the other empty members below do nothing here.
        /// </summary>
        void IDesignerContext.DeselectQatItem(object item)
        {
        }
        void IDesignerContext.SmartClear(RibbonGroup group)
        {
        }
        void IDesignerContext.SmartClear(RibbonTab tab)
        {
        }
        void IDesignerContext.SmartClear(RibbonContextualTabGroup tabGroup)
        {
        }
        void IDesignerContext.ClearFloatieOwners()
        {
            ClearFloatieOwners();
        }
        void IDesignerContext.AddQatFloatieOwner(RibbonQat qat)
        {
            // do nothing
        }
        void IDesignerContext.AddConfigToolBarFloatieOwner(RibbonConfigToolBar configToolBar)
        {
            // do nothing
        }
        void IDesignerContext.AddTopToolBarFloatieOwner(RibbonTopToolBar topToolBar)
        {
            // do nothing
        }
        void IDesignerContext.AddBottomToolBarFloatieOwner(RibbonBottomToolBar bottomToolBar)
        {
            // do nothing
        }
        void IDesignerContext.AddAppMenuFloatieOwner(RibbonApplicationMenu appMenu)
        {
            // do nothing
        }
        void IDesignerContext.AddStatusBarPaneFloatieOwner(bool isRightPane)
        {
            AddStatusBarPaneFloatieOwner(isRightPane);
        }
        void IDesignerContext.AddTabGroupFloatieOwner(RibbonContextualTabGroup tabGroup)
        {
            // do nothing
        }
        void IDesignerContext.AddTabFloatieOwner(RibbonTab tab)
        {
            // do nothing
        }
        void IDesignerContext.AddGroupFloatieOwner(RibbonGroup group)
        {
            // do nothing
        }
        void IDesignerContext.AddItemFloatieOwner(RibbonItem item)
        {
            AddItemFloatieOwner(item);
        }

        /// <summary>
        /// The cast requires an Element; anything else throws InvalidCastException before any owner
        /// is looked at.
        /// </summary>
        void IDesignerContext.RemoveFloatieOwner(object element)
        {
            RemoveFloatieOwner((Element)element);
        }

        bool IFloatieHost.FloatieFormShown 
        { 
            get { return _floatieFormShown; }
            set { _floatieFormShown = value; }
        }
        bool IFloatieHost.DropDownVisible 
        { 
            get { return _dropDownVisible; }
            set {_dropDownVisible = value; }
        }
        bool IFloatieHost.InplaceFormVisible 
        { 
            get { return _inplaceFormVisible; }
            set { _inplaceFormVisible = value; }
        }
        InplaceEditorForm IFloatieHost.InplaceForm
        { get { return _inplaceForm; } }
        /// <summary>
        /// Marks that the next close of the floatie form should not restore owner help.
        /// </summary>
        void IFloatieHost.UpdateFloatieDeactivated()
        {
            _floatieDeactivated = true;
        }
        void IFloatieHost.HideMainFloatie()
        {
        }
        /// <summary>
        /// The exception message is appended to the localized prefix and shown in a message box
        /// titled with the designer's name.
        /// </summary>
        void IFloatieHost.ShowError(Exception e)
        {
            MessageBox.Show(DesignStrings.MiscStrings.UnableToChange + e.Message, DesignStrings.MiscStrings.C1StatusBarDesigner);
        }
        /// <summary>
        /// Positions the new form below the floatie, or below the given tool strip item converted
        /// to screen coordinates, and keeps it inside the working area of the screen that holds
        /// that point.
        /// </summary>
        void IFloatieHost.ShowFloatieForm(FloatieBase floatie, ToolStripItem floatieItem, FloatieForm form)
        {
            if (_floatieForm != null)
            {
                _floatieForm.Close();
            }
            // With no item, the bottom-left corner of the floatie's own bounds is used; with an
            // item, its bottom-left corner in the tool strip is mapped to the screen.
            Point pt = floatieItem == null ? new Point(floatie.Bounds.Left, floatie.Bounds.Bottom) : floatie.ToolStrip.PointToScreen(new Point(floatieItem.Bounds.Left, floatieItem.Bounds.Bottom));
            Rectangle screen = Screen.FromPoint(pt).WorkingArea;
            // Only the right and bottom edges are clamped: with screen.Right 1920, form width 300
            // and pt.X 1800, 2100 exceeds 1920, so pt.X becomes 1620. A point left of or above the
            // screen is left unchanged.
            if (pt.X + form.Width > screen.Right)
            {
                pt.X = screen.Right - form.Width;
            }
            if (pt.Y + form.Height > screen.Bottom)
            {
                pt.Y = screen.Bottom - form.Height;
            }
            // The floatie must be a Form for this cast; it becomes the owner so FloatieFormClosed
            // can find it again through Owner.
            form.Owner = (Form)floatie;
            form.TopMost = true;
            // Reset to false in FloatieFormClosed when this form closes.
            floatie.InOwnerDropDown = true;
            _floatieForm = form;
            // Unsubscribed again in FloatieFormClosed, so each form holds at most this one
            // handler.
            _floatieForm.FormClosed += new FormClosedEventHandler(FloatieFormClosed);
            _floatieForm.Location = pt;
            _floatieForm.BindContext(_sh);
            ((IFloatieHost)this).BeforeShowFloatieForm();
            // BeforeShowFloatieForm has already marked the form as shown, hidden owner help and
            // invalidated the behavior service before the form appears.
            _floatieForm.Show();
        }
        /// <summary>
        /// Undoes what ShowFloatieForm set up: it unhooks the handler, clears the owner's
        /// InOwnerDropDown flag and forgets the form. It restores owner help unless
        /// UpdateFloatieDeactivated was called since the last close.
        /// </summary>
        private void FloatieFormClosed(object sender, FormClosedEventArgs e)
        {
            if (_floatieForm != null)
            {
                _floatieForm.FormClosed -= new FormClosedEventHandler(FloatieFormClosed);
                // The owner was set to the floatie in ShowFloatieForm; the as-cast leaves null for
                // any other owner, and the flag reset is then skipped.
                FloatieBase floatie = _floatieForm.Owner as FloatieBase;
                if (floatie != null)
                {
                    floatie.InOwnerDropDown = false;
                }
                _floatieForm = null;
                if (!_floatieDeactivated)
                {
                    ((IFloatieHost)this).AfterHideFloatieForm();
                }
                _floatieDeactivated = false;
            }
        }
        /// <summary>
        /// Does nothing when no form is open; otherwise the form is closed and the reference
        /// cleared.
        /// </summary>
        void IFloatieHost.CloseFloatieForm()
        {
            if (_floatieForm != null)
            {
                _floatieForm.Close();
                _floatieForm = null;
            }
        }
        /// <summary>
        /// Hides help on every owner so it does not show over the open form, then invalidates the
        /// behavior service so glyphs repaint; AfterHideFloatieForm reverses both steps.
        /// </summary>
        void IFloatieHost.BeforeShowFloatieForm()
        {
            ((IFloatieHost)this).FloatieFormShown = true;
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].HideHelp();
                }
            }
            _sh.BehaviorService.Invalidate();
        }
        void IFloatieHost.AfterHideFloatieForm()
        {
            ((IFloatieHost)this).FloatieFormShown = false;
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].ShowHelp();
                }
            }
            _sh.BehaviorService.Invalidate();
        }
        internal List<FloatieOwner> FloatieOwners
        {
            get { return _floatieOwners; }
        }
        /// <summary>
        /// Refreshes the right pane width, then attaches each existing owner to the given session.
        /// Called from Initialize when the host is not loading, otherwise from the LoadComplete
        /// handler.
        /// </summary>
        internal void CreatePopupFloaties(SmartDesignerSession sh)
        {
            _statusBar.UpdateRightPaneWidth();
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    _floatieOwners[i].Attach(sh);
                }
            }
        }
        /// <summary>
        /// Disposes each owner and empties the list but keeps the list object, so later additions
        /// reuse it.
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
        /// Returns the first owner whose Element matches, or null when none does or the list was
        /// never created.
        /// </summary>
        internal FloatieOwner GetFloatieOwner(Element element)
        {
            if (_floatieOwners != null)
            {
                foreach (FloatieOwner floatieOwner in _floatieOwners)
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
        /// Replaces any owner already registered for item.Elem, so repeated calls leave at most one
        /// for that element. The subclass is picked by testing the item's runtime type in order,
        /// with ItemFloatieOwner as the fallback. Does nothing without a session.
        /// </summary>
        internal void AddItemFloatieOwner(RibbonItem item)
        {
            if (_sh != null)
            {
                RemoveFloatieOwner(item.Elem);
                FloatieOwner fo;
                if (item is RibbonToggleGroup)
                {
                    fo = new ToggleGroupFloatieOwner((RibbonToggleGroup)item);
                }
                else if (item is RibbonToolBar)
                {
                    fo = new ToolBarFloatieOwner((RibbonToolBar)item);
                }
                else if (item is RibbonSeparator)
                {
                    fo = new SeparatorFloatieOwner((RibbonSeparator)item);
                }
                else
                {
                    fo = new ItemFloatieOwner(item);
                }
                AddFloatieOwner(fo);
                fo.Attach(_sh);
            }
        }
        internal void AddStatusBarPaneFloatieOwner(bool isRightPane)
        {
            if (_sh != null)
            {
                // false selects the left pane and true the right pane, both for the owner removed
                // here and for the new StatusBarPaneFloatieOwner.
                RemoveFloatieOwner(!isRightPane ? _statusBar.RootElement.LeftPane : _statusBar.RootElement.RightPane);
                FloatieOwner fo;
                fo = new StatusBarPaneFloatieOwner(_statusBar, isRightPane);
                AddFloatieOwner(fo);
                fo.Attach(_sh);
            }
        }
        /// <summary>
        /// Creates the list on first use.
        /// </summary>
        internal void AddFloatieOwner(FloatieOwner floatieOwner)
        {
            if (_floatieOwners == null)
            {
                _floatieOwners = new List<FloatieOwner>();
            }
            _floatieOwners.Add(floatieOwner);
        }
        /// <summary>
        /// Disposes and removes only the first owner whose Element matches, then returns at once;
        /// nothing happens when none match.
        /// </summary>
        internal void RemoveFloatieOwner(Element element)
        {
            if (_floatieOwners != null)
            {
                for (int i = 0; i < _floatieOwners.Count; i++)
                {
                    if (_floatieOwners[i].Element == element)
                    {
                        _floatieOwners[i].Dispose();
                        _floatieOwners.RemoveAt(i);
                        return;
                    }
                }
            }
        }
        /// <summary>
        /// A newly dropped status bar gets owners for both panes at once; each call does nothing if
        /// no session was created in Initialize.
        /// </summary>
        public override void InitializeNewComponent(IDictionary defaultValues)
        {
            base.InitializeNewComponent(defaultValues);
            AddStatusBarPaneFloatieOwner(false);
            AddStatusBarPaneFloatieOwner(true);
            _statusBar.UpdateRightPaneWidth();
        }
        public override void Initialize(IComponent component)
        {
            _statusBar = (C1StatusBar)component;
            base.Initialize(component);
            // Controls inherited as read-only get no session, so none of the setup below runs.
            if (InheritanceAttribute != InheritanceAttribute.InheritedReadOnly)
            {
                _sh = SmartDesignerSession.Create(_statusBar, this);
                if (_sh != null)
                {
                    // The five glyphs share the session; the adorner is removed from the behavior
                    // service again in Dispose.
                    _adorner = new Adorner();
                    _sh.BehaviorService.Adorners.Add(_adorner);
                    _adorner.Glyphs.Add(new PaneGlyph(_sh));
                    _adorner.Glyphs.Add(new PaneSeparatorGlyph(_sh));
                    _adorner.Glyphs.Add(new ItemGlyph(_sh));
                    _adorner.Glyphs.Add(new BorderGlyph(_sh));
                    _adorner.Glyphs.Add(new SmartTagGlyph(_sh));
                    // Removed again in Dispose.
                    _sh.SelectionService.SelectionChanged += new EventHandler(SelectionService_SelectionChanged);
                    _inplaceForm = new InplaceEditorForm(_sh);

                    Verbs.Add(new DesignerVerb(DesignStrings.MiscStrings.LoadSbTemplate, new EventHandler(LoadStatusBarTemplate)));
                    Verbs.Add(new DesignerVerb(DesignStrings.MiscStrings.SaveSbTemplate, new EventHandler(SaveStatusBarTemplate)));
                    Verbs.Add(new DesignerVerb(DesignStrings.MiscStrings.AboutC1StatusBar, new EventHandler(ShowAboutBox)));

                    // Marked initialized before the session timer starts and before any owner is
                    // attached.
                    _initialized = true;
                    _sh.StartTimer();
                    // While the host is still loading, attaching owners is put off until
                    // LoadComplete fires.
                    if (!_sh.DesignerHost.Loading)
                    {
                        CreatePopupFloaties(_sh);
                    }
                    else
                    {
                        _sh.DesignerHost.LoadComplete += new EventHandler(DesignerHost_LoadComplete);
                    }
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
        /// Only runs the teardown when disposing with a live session: it stops the timer, disposes
        /// owners, closes both forms, restores commands, removes the adorner and unhooks selection
        /// tracking before the base dispose.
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
                _sh.RestoreStandardCommands();
                _sh.BehaviorService.Adorners.Remove(_adorner);
                _sh.SelectionService.SelectionChanged -= new EventHandler(SelectionService_SelectionChanged);
                _sh = null;
            }
            base.Dispose(disposing);
        }
        /// <summary>
        /// Does nothing without an IComponentChangeService or if the dialog is cancelled. The load
        /// is wrapped in changing and changed notifications; if Changing fails it returns before
        /// loading. A load that returns false shows an error, yet Changed is still raised.
        /// </summary>
        internal void LoadStatusBarTemplate(object sender, EventArgs e)
        {

            using (OpenFileDialog ofd = new OpenFileDialog())
            {
                ofd.DefaultExt = ".xml";
                ofd.Filter = DesignStrings.MiscStrings.XmlFileMask;
                ofd.Title = DesignStrings.MiscStrings.LoadSbTemplate;
                IComponentChangeService ccs = (IComponentChangeService)GetService(typeof(IComponentChangeService));

                if (ccs != null && ofd.ShowDialog() == DialogResult.OK)
                {
                    if (!Changing(ccs))
                        return;
                    if (!_statusBar.Load(ofd.FileName))
                    {
                        MessageBox.Show(DesignStrings.MiscStrings.BadSbXml, ofd.Title);
                    }
                    Changed(ccs);
                }
            }
        }
        /// <summary>
        /// Suggests "statusBar" with an .xml extension; saving only writes the file and raises no
        /// change notifications.
        /// </summary>
        internal void SaveStatusBarTemplate(object sender, EventArgs e)
        {
            using (SaveFileDialog sfd = new SaveFileDialog())
            {
                sfd.DefaultExt = ".xml";
                sfd.FileName = "statusBar";
                sfd.Filter = DesignStrings.MiscStrings.XmlFileMask;
                sfd.Title = DesignStrings.MiscStrings.SaveSbTemplate;
                if (sfd.ShowDialog() == DialogResult.OK)
                {
                    _statusBar.Save(sfd.FileName);
                }
            }
        }
        /// <summary>
        /// Hides the smart tag panel first, when a session exists, so the about box is not shown
        /// under it.
        /// </summary>
        internal void ShowAboutBox(object sender, EventArgs e)
        {
            if (_sh != null)
            {
                _sh.DesignerActionUIService.HideUI(_statusBar);
            }
            ProviderInfo.ShowAboutBox(Component);
        }
        /// <summary>
        /// An InvalidOperationException from OnComponentChanging is shown to the user through
        /// ShowError and turned into false, so the caller stops before changing anything.
        /// </summary>
        private bool Changing(IComponentChangeService ccs)
        {
            try
            {
                ccs.OnComponentChanging(Component, null);
                return true;
            }
            catch (InvalidOperationException e)
            {
                ((IFloatieHost)this).ShowError(e);
                return false;
            }
        }
        /// <summary>
        /// Passing null for member and values reports a change to the whole component.
        /// </summary>
        private void Changed(IComponentChangeService ccs)
        {
            ccs.OnComponentChanged(Component, null, null, null);
        }
        /// <summary>
        /// Rebuilds the session's element lists from the current selection, keeping only RibbonBase
        /// objects rendered by this status bar other than the bar itself. Selected items without an
        /// owner get one, and selecting the bar restores any missing pane owners. Standard commands
        /// are restored when none of this bar's elements are selected and synced otherwise.
        /// </summary>
        private void SelectionService_SelectionChanged(object sender, EventArgs e)
        {
            if (_sh != null)
            {
                _sh.DesignerActionUIService.HideUI(_statusBar);
                _sh.OldElements.Clear();
                _sh.Elements.Clear();
                foreach (IComponent comp in _sh.SelectionService.GetSelectedComponents())
                {
                    RibbonBase wrap = comp as RibbonBase;
                    if (wrap != null && wrap.Renderer == _statusBar && wrap != _statusBar)
                    {
                        _sh.OldElements.Add(wrap);
                        _sh.Elements.Add(wrap);
                        // The lookup uses wrap.Surface; an owner is added only for RibbonItem
                        // instances.
                        if (GetFloatieOwner(wrap.Surface) == null && wrap is RibbonItem)
                        {
                            AddItemFloatieOwner((RibbonItem)wrap);
                        }
                    }
                    if (comp == _statusBar)
                    {
                        if (GetFloatieOwner(_statusBar.RootElement.LeftPane) == null)
                        {
                           AddStatusBarPaneFloatieOwner(false);
                        }
                        if (GetFloatieOwner(_statusBar.RootElement.RightPane) == null)
                        {
                            AddStatusBarPaneFloatieOwner(true);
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
        /// <summary>
        /// With a session, pressing on the control just selects it and no base drag starts;
        /// OnMouseDragEnd below likewise calls the base only without a session.
        /// </summary>
        protected override void OnMouseDragBegin(int x, int y)
        {
            if (_sh != null)
            {
                _sh.SelectionService.SetSelectedComponents(new IComponent[] { Component }, SelectionTypes.Auto);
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
        /// <summary>
        /// Adds a design-only EnableSmartDesigner property that maps to this designer's property
        /// below; it is hidden from serialization so nothing is written to generated code. Added
        /// only when a session exists.
        /// </summary>
        protected override void PreFilterProperties(IDictionary props)
        {
            base.PreFilterProperties(props);
            if (_sh != null)
            {
                props["EnableSmartDesigner"] = TypeDescriptor.CreateProperty(GetType(), "EnableSmartDesigner", typeof(bool),
                    CategoryAttribute.Design, DesignOnlyAttribute.Yes,
                     new DefaultValueAttribute(true), new C1DescriptionAttribute("C1StatusBar.EnableSmartDesigner", "Specifies whether the smart designer behavior is enabled."),
                    new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden));
            }
        }
        /// <summary>
        /// SmartDesignerEnabled is read through the type name, so it is static and the value is
        /// shared by every designer that uses SmartDesignerSession.
        /// </summary>
        public bool EnableSmartDesigner
        {
            get { return SmartDesignerSession.SmartDesignerEnabled; }
            set { SmartDesignerSession.SmartDesignerEnabled = value; }
        }
        /// <summary>
        /// Clears the TopSizeable flag so the top edge cannot be dragged to resize the control.
        /// </summary>
        public override SelectionRules SelectionRules
        {
            get { return base.SelectionRules & ~SelectionRules.TopSizeable; }
        }
        /// <summary>
        /// Collects the super tooltip, both image lists and the sited items of the left and right
        /// panes; unsited items and null references are left out.
        /// </summary>
        public override ICollection AssociatedComponents
        {
            get
            {
                ArrayList ac = new ArrayList();

                if (_statusBar.SuperTooltip != null)
                {
                    ac.Add(_statusBar.SuperTooltip);
                }

                if (_statusBar.SmallImageList != null)
                {
                    ac.Add(_statusBar.SmallImageList);
                }

                if (_statusBar.LargeImageList != null)
                {
                    ac.Add(_statusBar.LargeImageList);
                }

                foreach (RibbonItem item in _statusBar.LeftPaneItems)
                {
                    if (item.Site != null)
                    {
                        ac.Add(item);
                    }
                }

                foreach (RibbonItem item in _statusBar.RightPaneItems)
                {
                    if (item.Site != null)
                    {
                        ac.Add(item);
                    }
                }
                return ac;
            }
        }
        /// <summary>
        /// The status bar's own list comes first, then the base lists, then the localization list.
        /// </summary>
        public override DesignerActionListCollection ActionLists
        {
            get
            {
                DesignerActionListCollection actionLists = new DesignerActionListCollection()
                {
                    new StatusBarActionList(this, _sh)
                };
                actionLists.AddRange(base.ActionLists);
                actionLists.Add(new C1.Win.Localization.Design.LocalizeActionList(Control, this));
                return actionLists;
            }
        }
        /// <summary>
        /// Smart tag panel for the status bar. The method items name the public methods below and
        /// the property items name VisualStyle and EnableSmartDesigner, so those names must stay in
        /// step with the strings used here.
        /// </summary>
        internal class StatusBarActionList : DesignerActionList
        {
            private C1StatusBarDesigner _designer;
            private SmartDesignerSession _sh;
            internal StatusBarActionList(C1StatusBarDesigner designer, SmartDesignerSession sh)
                : base(designer._statusBar)
            {
                _designer = designer;
                _sh = sh;
            }
            private C1StatusBar StatusBar
            {
                get { return _designer._statusBar; }
            }
            public override DesignerActionItemCollection GetSortedActionItems()
            {
                DesignerActionItemCollection items = new DesignerActionItemCollection();
                items.Add(new DesignerActionMethodItem(this, "LoadStatusBarTemplate", DesignStrings.MiscStrings.LoadSbTemplate,
                   "XmlTemplate", false));
                items.Add(new DesignerActionMethodItem(this, "SaveStatusBarTemplate", DesignStrings.MiscStrings.SaveSbTemplate,
                    "XmlTemplate", false));
                items.Add(new DesignerActionPropertyItem("VisualStyle", DesignStrings.MiscStrings.VisualStyleColon, "Appearance"));
                // The smart designer switch is offered only when a session exists.
                if (_sh != null)
                {
                    items.Add(new DesignerActionPropertyItem("EnableSmartDesigner", DesignStrings.MiscStrings.EnableSmartDesigner,
                       "SmartDesigner"));
                }
                items.Add(new DesignerActionMethodItem(this, "ShowAboutBox", DesignStrings.MiscStrings.AboutC1StatusBar, "OtherCategory"));
                return items;
            }
            public VisualStyle VisualStyle
            {
                get { return StatusBar.VisualStyle; }
                set
                {
                    // Setting the value through the property descriptor rather than directly means
                    // the designer's change notifications are raised; nothing happens if no
                    // VisualStyle property is found.
                    PropertyDescriptor pd = TypeDescriptor.GetProperties(StatusBar).Find("VisualStyle", false);
                    if (pd != null)
                    {
                        pd.SetValue(StatusBar, value);
                    }
                }
            }
            public bool EnableSmartDesigner
            {
                get { return SmartDesignerSession.SmartDesignerEnabled; }
                set { SmartDesignerSession.SmartDesignerEnabled = value; }
            }
            /// <summary>
            /// Loads the StatusBar from the file.
            /// </summary>
            public void LoadStatusBarTemplate()
            {
                // Delegates to the designer with a null sender, so loading and its change
                // notifications run the same way as from the verb.
                _designer.LoadStatusBarTemplate(null, EventArgs.Empty);
            }
            /// <summary>
            /// Saves the StatusBar to the file.
            /// </summary>
            public void SaveStatusBarTemplate()
            {
                _designer.SaveStatusBarTemplate(null, EventArgs.Empty);
            }
            /// <summary>
            /// Does the same as the designer's ShowAboutBox; Component here is the status bar
            /// passed to the base constructor.
            /// </summary>
            public void ShowAboutBox()
            {
                if (_sh != null)
                {
                    _sh.DesignerActionUIService.HideUI(StatusBar);
                }
                C1.Util.Licensing.ProviderInfo.ShowAboutBox(Component);
            }
        }
    }
}
