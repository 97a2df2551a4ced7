/*
 * Implements a ribbon element made of a toggle button and a panel of child elements that it shows
 * in a popup window. Clicks on the PopupButton, mnemonics, key tips and accessibility actions all
 * go to TogglePopup, which drives the IsPopupOpen setter. That setter creates the popup lazily
 * through the subclass's CreatePopupWindow, copies the host view's tooltip settings, hooks Click
 * on the panel's items and shows the popup. OnPopupClosed reverses this: it unhooks the items,
 * restores tooltip activity, unchecks the button and records the close time, which TogglePopup
 * uses to ignore a reopen within 100 milliseconds. Subclasses supply the panel and the popup
 * window.
 */
#pragma warning disable 109
using System;
using System.Collections;
using System.Windows.Forms;
using System.Drawing;
using System.Collections.Generic;
using C1.Framework;
using C1.Win.C1Ribbon;
using C1.Win.C1SuperTooltip;

internal abstract partial class DropDownElementBase : RibbonElement, IMnemonicElement, AccessibleChild, IKeyTipSource
{
    /// <summary>
    /// Created lazily on the first open and kept for later opens. ClosePopupWindow sets it back to
    /// null, and IsPopupOpen treats null as closed.
    /// </summary>
    private PopupWindow _popup;
    /// <summary>
    /// Panel whose Left, Center and Right element lists make up the popup's content. CreateChildren
    /// fills it from the subclass, and every later member assumes it is non-null.
    /// </summary>
    private RibbonPanelBase _childPanel;
    private PopupButton _btnElement;
    private DropDownAlignment _dropDownAlignment;
    /// <summary>
    /// Despite the MSec suffix, this holds DateTime.UtcNow.Ticks (100-nanosecond units), stamped in
    /// ShowPopup when an open begins.
    /// </summary>
    private long _pressedMSec;
    /// <summary>
    /// UTC tick count stamped by OnPopupClosed. TogglePopup compares it to the current time to
    /// block an immediate reopen.
    /// </summary>
    private long _releaseMSec;
    /// <summary>
    /// True only while the IsPopupOpen setter is inside its open sequence. Other code can read it
    /// through IsOpening to tell a popup that is being shown from one already shown.
    /// </summary>
    private bool _openingPopup;
    /// <summary>
    /// Tooltip Active value saved by HideTooltips and written back by OnPopupClosed. Until
    /// HideTooltips has run it keeps its default of false.
    /// </summary>
    private bool _oldActive;
    private bool _popupRequested;
    private string _name = string.Empty;

    internal DropDownElementBase(IRibbonElement ribbon) : base(ribbon) { }

    /// <summary>
    /// Base children are created first. The panel comes from the abstract CreateElementGroup, so a
    /// subclass's panel exists once construction has run this override.
    /// </summary>
    protected override void CreateChildren()
    {
        base.CreateChildren();
        this._btnElement = new PopupButton(this);
        this._childPanel = this.CreateElementGroup();
    }

    /// <summary>
    /// The popup is closed and disposed before base disposal, so an open popup does not outlive its
    /// owner.
    /// </summary>
    internal override void Dispose()
    {
        ClosePopupWindow();
        base.Dispose();
    }

    internal abstract RibbonPanelBase CreateElementGroup();
    internal abstract PopupWindow CreatePopupWindow();

    internal virtual bool IsFocusPending { get { return false; } }

    internal virtual bool UsesTooltip { get { return true; } }

    #region IMnemonicElement Members

    /// <summary>
    /// Returns true, which reports the mnemonic as handled whether the toggle opened the popup,
    /// closed it, or did nothing.
    /// </summary>
    bool IMnemonicElement.HandleMnemonic()
    {
        TogglePopup();
        return true;
    }

    #endregion

    #region Mnemonics

    internal string Caption
    {
        get { return _name; }
        set { _name = value; }
    }

    /// <summary>
    /// The key tip text is whatever was assigned to Caption, and it is empty by default.
    /// </summary>
    internal override string GetKeyTipText()
    {
        return _name;
    } 

    #endregion

    #region AccessibleChild / IKeyTipSource Members

    /// <summary>
    /// The accessible keyboard shortcut reports the element's tooltip content rather than a key
    /// combination.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut()
    {
        return GetToolTipContent();
    }

    Point AccessibleChild.CalculatePopupLocation(Size popupSize, Rectangle screenBounds)
    {
        return ComputeOffset(popupSize, screenBounds);
    }

    IKeyTipSource AccessibleChild.CreatePopup()
    {
        return ActivatePopup();
    }

    void IKeyTipSource.SetChildrenAccessibleInfo(List<AccessibleChild> children)
    {
        CollectEntries(children);
    }

    /// <summary>
    /// Called when the key-tip popup ends. Setting false dismisses the popup unless it is already
    /// closing and is not embedded.
    /// </summary>
    void IKeyTipSource.PopupClosed()
    {
        IsPopupOpen = false;
    }

    /// <summary>
    /// Focuses the subclass's focus control, if any, before toggling. The Application.DoEvents call
    /// pumps pending messages so the popup can appear before this element is returned as the
    /// key-tip source for its children.
    /// </summary>
    internal virtual IKeyTipSource ActivatePopup()
    {
        Control focusControl = GetFocusControl();
        if (focusControl != null)
            focusControl.Focus();
        TogglePopup();
        Application.DoEvents();
        return this;
    }

    /// <summary>
    /// Empty by default. Subclasses add the popup's entries so key tips can be shown for them.
    /// </summary>
    internal virtual void CollectEntries(List<AccessibleChild> children)
    {
    }

    #endregion

    #region ACCESSIBILITY
    protected override System.Windows.Forms.AccessibleRole AccessibilityRole
    {
        get { return System.Windows.Forms.AccessibleRole.ButtonDropDown; }
    }
    protected override System.Windows.Forms.AccessibleStates AccessibilityStates
    {
        get { return base.AccessibilityStates | System.Windows.Forms.AccessibleStates.HasPopup; }
    }
    /// <summary>
    /// While the popup is open, accessibility clients see the popup panel's elements instead of the
    /// base children.
    /// </summary>
    protected override ArrayList AccessibilityChildren
    {
        get
        {
            if (IsPopupOpen)
            {
                return _childPanel.GetChildElements();
            }
            return base.AccessibilityChildren;
        }
    }
    protected override string AccessibilityDescription
    {
        get { return "Open"; }
    }
    #endregion

    #region INTERACTION
    /// <summary>
    /// An accessibility action on an enabled, visible element toggles the popup; otherwise it is
    /// ignored.
    /// </summary>
    protected override void NotifyAccessibilityChanged()
    {
        if (((Element)this).IsEnabled && this.IsVisible)
            TogglePopup();
    }

    internal CheckButtonElement CheckButton
    {
        get { return _btnElement; }
    }

    /// <summary>
    /// Exposes the UTC tick count of the last open, not a value in milliseconds.
    /// </summary>
    protected long OpenedTicks
    {
        get { return _pressedMSec; }
    }

    internal RibbonPanelBase Elements
    {
        get { return _childPanel; }
    }

    internal PopupWindow Popup
    {
        get { return _popup; }
        set { _popup = value; }
    }

    internal bool IsOpening
    {
        get {
            return _openingPopup;
        }
    }

    internal bool IsPopupRequested
    {
        get { return _popupRequested; }
        set { _popupRequested = value; }
    }

    internal virtual Element GetOwnerElement()
    {
        return null;
    }

    internal DropDownAlignment DropDownAlignment
    {
        get { return _dropDownAlignment; }
        set { _dropDownAlignment = value; }
    }

    /// <summary>
    /// Checks the Left, then Right, then Center list and returns false at the first one that has a
    /// visible element. For example, if Left is empty, Right is null and Center has one visible
    /// button, the result is false. If all three are null or have only hidden items, the result is
    /// true and opening is cancelled.
    /// </summary>
    internal virtual bool HasNoVisibleItems
    {
        get
        {
            ElementList list = _childPanel.GetElementList(ItemCollectionKind.Left);
            if (list == null || !EnableItem(list))
            {
                list = _childPanel.GetElementList(ItemCollectionKind.Right);
                if (list == null || !EnableItem(list))
                {
                    list = _childPanel.GetElementList(ItemCollectionKind.Center);
                    if (list == null || !EnableItem(list))
                    {
                       return true;
                    }
                }
            }
            return false;
        }
    }

    /// <summary>
    /// Open means the popup exists and is visible, so a popup that was created but hidden reads as
    /// closed.
    /// </summary>
    internal bool IsPopupOpen
    {
        get { return _popup != null && _popup.Visible; }
        set
        {
            // Setting the current state again does nothing, which keeps repeated toggles from
            // re-running the show or dismiss logic.
            if (value == IsPopupOpen) return;
            if (value)//Opening popup
            {
                // Opening needs a visible XView host. Without one the request is dropped silently
                // and the state stays closed.
                XView p = HostControl as XView;
                if (p == null || p.Visible == false)
                    return;

                // Any visible host tooltip is hidden so it does not stay over the popup.
                if (p.ShowToolTips) p.HideToolTip();

                if (_popup == null)
                {
                    _popup = this.CreatePopupWindow();
                    if (_popup == null)
                        return;
                }
                else if (_popup.IsDisposed)
                {
                    return;
                }
                _openingPopup = true;
                
                // Records whether a parent container was set before ShowPopup. A change during
                // ShowPopup is treated like having no visible items, and the open is cancelled.
                bool old = base.ParentContainerAccessor != null;
                this.ShowPopup();
                // Cancellation undoes what ShowPopup did: the button is unchecked and
                // DropDownClosed is raised, so listeners see a closed drop-down without a popup
                // ever appearing.
                if (this.HasNoVisibleItems ||
                    old != (base.ParentContainerAccessor != null))
                {
                    CheckButton.Checked = false;
                    if (this is SplitButtonElement)
                    {
                        ((SplitButtonElement)this).ActivateDropDown();
                    }
                    DeactivateDropDown();
                }
                else
                {
                    // The order matters: tooltip settings and Click hooks must be in place before
                    // the popup becomes visible and its items can be used.
                    CopyToolTipSettings();
                    AddPopupListeners();
                    _popup.ApplyStyle();
                    _popup.ShowPopup();
                }
                _openingPopup = false;
                // Something during the show may have called ClosePopupWindow and cleared the
                // field. In that case the close bookkeeping runs here, because the popup cannot
                // report its own close.
                if (_popup == null)
                {
                    //popup already disposed before calling popup.Popup
                    this.OnPopupClosed();
                    return;
                }
            }
            else if (_popup != null)
            {
                // Dismiss is skipped for a popup that is already closing, unless it is embedded.
                // An embedded popup has its Closing flag reset first so it can be dismissed again.
                if(!_popup.Closing || _popup.IsEmbedded)
                {
                    if(_popup.IsEmbedded)
                        _popup.Closing = false;
                    _popup.Dismiss();
                }
            }
        }
    }

    /// <summary>
    /// The field is cleared before Close and Dispose, so any code that runs during the close sees
    /// no popup and IsPopupOpen reads false.
    /// </summary>
    internal void ClosePopupWindow()
    {
        PopupWindow popup = _popup;
        if (popup != null)
        {
            _popup = null;
            popup.Close();
            popup.Dispose();
        }
    }

    /// <summary>
    /// Closes an open popup, except for the listed element kinds when they sit inside a drop-down
    /// menu or the application menu list, where the toggle is ignored.
    /// </summary>
    internal virtual void TogglePopup()
    {
        if (IsPopupOpen)
        {
            if (this is RibbonButton3 || this is RibbonGalleryElement || this is SplitButtonElement)
            {
                if (IsInDropDownMenu || base.IsInAppMenuList)
                    return;
            }
            IsPopupOpen = false;
            return;
        }
        // Blocks a reopen within 100 ms of the last close. This covers the case where the same
        // click that dismissed the popup also reaches the button. For example, a close at tick T
        // and a click at T + 500,000 ticks (50 ms) gives a difference below 1,000,000, so nothing
        // opens; a click at T + 2,000,000 opens the popup.
        if (Math.Abs(DateTime.UtcNow.Ticks - _releaseMSec) > 100 * TimeSpan.TicksPerMillisecond)
        {
            FocusHostControl();
            IsPopupOpen = true;
        }
    }

    /// <summary>
    /// Called by the IsPopupOpen setter before the popup is shown. It checks the button, stamps the
    /// open time and detaches the associated drop-down.
    /// </summary>
    internal virtual void ShowPopup()
    {
        CheckButton.Checked = true;
        _pressedMSec = DateTime.UtcNow.Ticks;
        ActivateDropDown();
    }

    /// <summary>
    /// Saves the host tooltip's Active state in _oldActive and then turns it off. Elements whose
    /// UsesTooltip is false are left alone.
    /// </summary>
    internal virtual void HideTooltips()
    {
        if (this.UsesTooltip)
        {
            XView popup = this.HostControl as XView;
            if(popup != null && popup.ShowToolTips)
            {
                C1SuperTooltipBase sp = popup.EffectiveTooltip;
                _oldActive = sp.Active;
                sp.Active = false;
            }

        }
    }

    internal virtual void OnItemClicked(Element element)
    {
    }

    internal virtual void OnPopupOpening()
    {
    }

    /// <summary>
    /// Unhooks the items, restores tooltip activity, unchecks the button, stamps _releaseMSec for
    /// the reopen guard in TogglePopup, and raises DropDownClosed. Overrides should call the base
    /// so this state is reset.
    /// </summary>
    internal virtual void OnPopupClosed()
    {
        RemovePopupListeners();
        if (this.UsesTooltip)
        {
            XView popup = this.HostControl as XView;
            if (popup != null && popup.ShowToolTips)
            {
                popup.EffectiveTooltip.Active = _oldActive;
            }
        }
        CheckButton.Checked = false;
        _releaseMSec = DateTime.UtcNow.Ticks;
        DeactivateDropDown();
    }

    internal virtual Control GetFocusControl()
    {
        return null;
    }

    /// <summary>
    /// Walks Left, Center and Right. RemovePopupListeners walks the same lists, so every hook added
    /// here is removed when the popup closes.
    /// </summary>
    protected virtual void AddPopupListeners()
    {
        ElementList list = _childPanel.GetElementList(ItemCollectionKind.Left);
        if (list != null) AttachPopupChildren(list);
        list = _childPanel.GetElementList(ItemCollectionKind.Center);
        if (list != null) AttachPopupChildren(list);
        list = _childPanel.GetElementList(ItemCollectionKind.Right);
        if (list != null) AttachPopupChildren(list);
    }

    protected virtual void RemovePopupListeners()
    {
        ElementList list = _childPanel.GetElementList(ItemCollectionKind.Left);
        if (list != null) DetachPopupChildren(list);
        list = _childPanel.GetElementList(ItemCollectionKind.Center);
        if (list != null) DetachPopupChildren(list);
        list = _childPanel.GetElementList(ItemCollectionKind.Right);
        if (list != null) DetachPopupChildren(list);
    }

    internal void NotifyPressedChanged()
    {
        OnPressedStateChanged();
    }

    /// <summary>
    /// Subclasses refresh their own state before the base updates the hot state.
    /// </summary>
    internal override void UpdateHotState()
    {
        OnStateRefresh();
        base.UpdateHotState();
    }

    protected virtual void OnStateRefresh()
    {
    }

    protected virtual void OnPressedStateChanged()
    {
    }

    /// <summary>
    /// Applies only when Element2 is a RibbonDropDownBase; for any other value nothing happens.
    /// </summary>
    internal void ActivateDropDown()
    {
        RibbonDropDownBase dropDown = this.Element2 as RibbonDropDownBase;
        if (dropDown != null)
            dropDown.Detach();
    }

    internal void DeactivateDropDown()
    {
        RibbonDropDownBase dropDown = this.Element2 as RibbonDropDownBase;
        if (dropDown != null)
            dropDown.RaiseDropDownClosed();
    }

    /// <summary>
    /// Sender is the clicked child element, which is cast to Element. Clicks while the popup is
    /// hidden or absent are ignored.
    /// </summary>
    private void child_Click(object sender, EventArgs e)
    {
        if (_popup != null && _popup.Visible)
            _popup.ShowFrom((Element)sender);
    }

    /// <summary>
    /// Returns true at the first visible element; an empty list returns false.
    /// </summary>
    private static bool EnableItem(ElementList elements)
    {
        for (int i = 0; i < elements.Count; i++)
        {
            if (elements[i].Visible) return true;
        }
        return false;
    }

    /// <summary>
    /// With no XView host, or with tooltips off on the host, the popup's tooltips are turned off.
    /// Otherwise the popup's tooltip copies the host's timing, appearance and image list.
    /// ShowAlways is forced on.
    /// </summary>
    private void CopyToolTipSettings()
    {
        XView hostView = this.HostControl as XView;
        XView popupView = _popup.View;
        if (hostView == null || !hostView.ShowToolTips)
        {
            popupView.ShowToolTips = false;
            return;
        }

        popupView.ShowToolTips = true;
        C1SuperTooltipBase source = hostView.EffectiveTooltip;
        C1SuperTooltipBase target = popupView.EffectiveTooltip;
        target.ShowAlways = true;
        target.Active = source.Active;
        target.AutomaticDelay = source.AutomaticDelay;
        target.AutoPopDelay = source.AutoPopDelay;
        target.InitialDelay = source.InitialDelay;
        target.ReshowDelay = source.ReshowDelay;
        target.BackColor = source.BackColor;
        target.BackgroundGradient = source.BackgroundGradient;
        target.BackgroundImage = source.BackgroundImage;
        target.BackgroundImageLayout = source.BackgroundImageLayout;
        target.Border = source.Border;
        target.BorderColor = source.BorderColor;
        target.Font = source.Font;
        target.ForeColor = source.ForeColor;
        target.IsBalloon = source.IsBalloon;
        target.MaximumWidth = source.MaximumWidth;
        target.RoundedCorners = source.RoundedCorners;
        target.Shadow = source.Shadow;
        target.StripAmpersands = source.StripAmpersands;
        target.UseFading = source.UseFading;
        target.Opacity = source.Opacity;
        target.HitTestVisible = source.HitTestVisible;
        // The image list is cleared before copying so images from an earlier open are not
        // duplicated.
        target.Images.Clear();
        for (int index = 0; index < source.Images.Count; index++)
        {
            target.Images.Add(source.Images[index]);
        }
    }

    /// <summary>
    /// Points each ribbon element at the popup as its parent container. Elements flagged
    /// ExcludePanelEvent get no Click hook, and their children are not visited. A group is entered
    /// through its content area, and its launcher's Click is hooked as well.
    /// </summary>
    private void AttachPopupChildren(ElementList elements)
    {
        foreach (Element e in elements)
        {
            RibbonElement element = e as RibbonElement;
            if (element != null)
            {
                element.ParentContainerAccessor = _popup;
                if (e.GetFlags(ElementFlags.ExcludePanelEvent) == false)
                {
                    element.Click += new System.EventHandler(child_Click);
                    if (((Element)element).Children != null)
                    {
                        AttachPopupChildren(((Element)element).Children);
                    }
                }
            }
            else
            {
                RibbonGroupElement group = e as RibbonGroupElement;
                if (group != null && ((Element)group.ContentArea).Children != null)
                {
                    AttachPopupChildren(((Element)group.ContentArea).Children);
                    ((RibbonElement)group.Launcher).Click += new System.EventHandler(child_Click);
                }
            }
        }
    }

    /// <summary>
    /// Mirrors AttachPopupChildren. It also descends into MenuListItem children when a MenuListItem
    /// is not a RibbonElement. Removing a handler that was never added has no effect.
    /// </summary>
    private void DetachPopupChildren(ElementList elements)
    {
        foreach (Element e in elements)
        {
            RibbonElement element = e as RibbonElement;
            if (element != null)
            {
                element.ParentContainerAccessor = null;
                 if (e.GetFlags(ElementFlags.ExcludePanelEvent) == false)
                 {
                     element.Click -= new System.EventHandler(child_Click);
                     if (((Element)element).Children != null)
                     {
                         DetachPopupChildren(((Element)element).Children);
                     }
                 }
            }
            else
            {
                MenuListItem listItem = e as MenuListItem;
                if (listItem != null && ((Element)listItem).Children != null)
                {
                    DetachPopupChildren(((Element)listItem).Children);
                }
                else 
                {
                    RibbonGroupElement group = e as RibbonGroupElement;
                    if (group != null && ((Element)group.ContentArea).Children != null)
                    {
                        DetachPopupChildren(((Element)group.ContentArea).Children);
                        ((RibbonElement)group.Launcher).Click -= new System.EventHandler(child_Click);
                    }
                }
            }
        }
    }
    #endregion

    /// <summary>
    /// The clickable part of the drop-down. It forwards clicks, accessibility actions and pressed
    /// or hot changes to its owner.
    /// </summary>
    private class PopupButton : CheckButtonElement, IAccessibleElement
    {
        private DropDownElementBase _owner;
        private TabAccessibleObject _accessibleNode;
        private bool _doubleClicked;

        internal PopupButton(DropDownElementBase owner)
        {
            _owner = owner;
        }

        #region IAccessibleElement Members
        Element IAccessibleElement.Element
        {
            get { return this; }
        }

        /// <summary>
        /// Created on first request and cached, so every call returns the same accessible object.
        /// </summary>
        System.Windows.Forms.AccessibleObject IAccessibleElement.AccessibilityObject
        {
            get
            {
                if (_accessibleNode == null)
                {
                    _accessibleNode = new TabAccessibleObject(this);
                }
                return _accessibleNode;
            }
        }

        System.Windows.Forms.AccessibleRole IAccessibleElement.Role
        {
            get
            {
                if (_owner is RibbonGalleryElement)
                    return System.Windows.Forms.AccessibleRole.ButtonDropDownGrid;
               
                return System.Windows.Forms.AccessibleRole.ButtonDropDown;
            }
        }

        string IAccessibleElement.Label2
        {
            get { return "Open"; }
        }
        
        string IAccessibleElement.Value
        {
            get { return string.Empty; }
            set { }
        }

        System.Windows.Forms.AccessibleStates IAccessibleElement.AccessibilityState
        {
            get
            {
                System.Windows.Forms.AccessibleStates states = System.Windows.Forms.AccessibleStates.HasPopup;
                if (this.IsEnabled == false)
                    states |= System.Windows.Forms.AccessibleStates.Unavailable;
                return states;
            }
        }

        /// <summary>
        /// Returns the popup panel's elements only while the owner's popup is open, and null
        /// otherwise.
        /// </summary>
        ArrayList IAccessibleElement.AccessibleChildren
        {
            get
            {
                if (_owner.IsPopupOpen)
                    return _owner.Elements.GetChildElements();
                return null;
            }
        }

        string IAccessibleElement.Description
        {
            get { return "Open"; }
        }

        void IAccessibleElement.Activate()
        {
            if (this.IsEnabled && this.IsVisible)
                _owner.TogglePopup();
        }

        void IAccessibleElement.Deactivate()
        {
        }
        #endregion

        protected override void OnClick()
        {
            _owner.TogglePopup();
        }

        /// <summary>
        /// Activates the owner only when the preceding mouse-down was a left press that toggled the
        /// popup.
        /// </summary>
        public override void OnDoubleClick(EventArgs args)
        {
            if (_doubleClicked)
                _owner.OnActivated();
        }

        /// <summary>
        /// A left press on a hot, enabled button, or on any enabled AppMenuButton, toggles at
        /// mouse-down rather than at release. The flag it sets lets a following double click
        /// activate the owner. A right press only begins the owner's press handling.
        /// </summary>
        public override void OnMouseDown(MouseEventArgs args)
        {
            if (args.Button == System.Windows.Forms.MouseButtons.Right)
                _owner.BeginPress(args);
            _doubleClicked = false;
            if (this.IsEnabled)
            {
                if (this.IsHot || _owner is AppMenuButton)
                {
                    if (args.Button == System.Windows.Forms.MouseButtons.Left)
                    {
                        _doubleClicked = true;
                        this.OnClick();
                    }
                }
            }
        }

        /// <summary>
        /// When the button is disabled, hover is passed to the nearest enabled ancestor; otherwise
        /// the button is made hot. A right release then ends the owner's press and shows its menu.
        /// </summary>
        public override void OnMouseUp(MouseEventArgs args)
        {
            if (!this.IsEnabled)
            {
                Element group = RibbonUtilities.FindEnabledAncestor(this);
                if (group != null)
                    group.IsHot = true;
            }
            else if (!base.IsHot)
                base.IsHot = true;

            if (args.Button == System.Windows.Forms.MouseButtons.Right)
                _owner.EndPressAndShowMenu(args);
        }

        /// <summary>
        /// For a split button with a separator child, LeftAligned is cleared only for the base
        /// layout and then set to true afterwards, regardless of its earlier value.
        /// </summary>
        protected override void LayoutChildren(Graphics g)
        {
            if (_owner is SplitButtonElement && ((RibbonElement)_owner).HasSeparatorChild)
            {
                this.SetFlags(ElementFlags.LeftAligned, false);
                base.LayoutChildren(g);
                this.SetFlags(ElementFlags.LeftAligned, true);
            }
            else
                base.LayoutChildren(g);
        }

        /// <summary>
        /// Mirrors pressed and hot changes to the owner whenever the matching bit in nState differs
        /// from the current flag.
        /// </summary>
        protected override void OnStateChanged(ElementFlags nState)
        {
            base.OnStateChanged(nState);

            //mouse events
            if (this.IsPressed != ((nState & ElementFlags.Pressed) == ElementFlags.Pressed))
            {
                ((Element)_owner).IsPressed = this.IsPressed;
                _owner.NotifyPressedChanged();
            }
            // Losing hover clears the owner's hover, unless the owner is a split button with the
            // pointer over its split part. That keeps the owner hot while the pointer moves
            // between the two halves.
            if (this.IsHot != ((nState & ElementFlags.Hot) == ElementFlags.Hot))
            {
                if (this.IsHot)
                    ((Element)_owner).IsHot = true;
                else if (((Element)_owner).IsHot)
                {
                    SplitButtonElement parent = _owner as SplitButtonElement;
                    if (parent == null || !RibbonUtilities.IsPointerOverElement(parent.SplitButton))
                        ((Element)_owner).IsHot = false;
                }

                _owner.UpdateHotState();

                // When this button gains hover, hover is cleared on sibling buttons, on other
                // drop-downs' buttons and split parts, and on the click targets inside
                // RibbonGroup2 panels. As a result, only one item in the parent shows as hot.
                if (this.IsHot)
                {
                    foreach (Element node in ((Element)_owner).Parent.Children)
                    {
                        RibbonButtonElement button = node as RibbonButtonElement;
                        if (button != null)
                           ((Element)button.ClickTarget).IsHot = false;
                        else
                        {
                            DropDownElementBase item = node as DropDownElementBase;
                            if (item != null)
                            {
                                if (item != _owner)
                                {
                                    item.CheckButton.IsHot = false;
                                    if (item is SplitButtonElement)
                                    {
                                        ((Element)((SplitButtonElement)item).SplitButton).IsHot = false;
                                    }
                                }
                                
                            }
                            else
                            {
                                RibbonGroup2 panel = node as RibbonGroup2;
                                if (panel != null)
                                {
                                    foreach (CheckItemButton item3 in ((Element)panel).Children)
                                    {
                                        ((Element)item3.ClickTarget).IsHot = false;
                                    }
                                }
                            }
                        }

                    }//foreach
                }//if
            }//if
        }//OnStateChanged
    }
}
