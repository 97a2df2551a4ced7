// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class C1Ribbon
	{
		/// <summary>
		/// Plain fields with no setter logic, so assigning one triggers no layout, repaint or
		/// event; code that changes a flag such as IsRightToLeftLayout or HideTabHeaderRow must
		/// request the matching refresh itself. Bools start false and ints start at 0 until
		/// assigned.
		/// </summary>
		internal bool IsFormExpanded;
		internal bool IsInHostForm;
		/// <summary>
		/// Starts null until something assigns it, so readers must check it before use; the same
		/// holds for HeaderWatermark, PopupManager and QatItemsHolder.
		/// </summary>
		internal IRibbonPart HostForm;
		internal bool IsRightToLeftLayout;
		internal bool HideTabHeaderRow;
		internal bool IsMeasuring;
		internal void LayoutContextualGroups() { }
		internal bool Selectable;
		internal void RaiseMinimizedChanged() { }
		internal void RefreshHostForm() { }
		internal System.Drawing.Image HeaderWatermark;
		internal System.Drawing.Image GetScaledWatermark(object a0) { return default(System.Drawing.Image); }
		internal bool HasVisibleItems;
		/// <summary>
		/// Ints start at 0, so HostFormOffset, TabPopupWidth and CaptionHeight2 read as zero until
		/// assigned.
		/// </summary>
		internal int HostFormOffset;
		internal bool AllowContextMenu;
		internal bool AllowMinimize;
		internal bool RestrictedGroupSizing;
		internal bool IsCustomStyleLayout;
		internal bool HasApplicationForm;
		internal void ResetVisualStyleDirect() { }
		internal int TabPopupWidth;
		internal void CloseKeyTipsAndPopups(bool a0, bool a1) { }
		internal void RaiseContextMenuPopup() { }
		/// <summary>
		/// Starts as an empty array, so a foreach over the context menu items runs zero times
		/// instead of throwing on null; the field is writable, so another sequence can replace it
		/// later.
		/// </summary>
		internal System.Collections.Generic.IEnumerable<C1.Win.C1Ribbon.RibbonItem> ContextMenuItems = new C1.Win.C1Ribbon.RibbonItem[0];
		internal void RaiseContextMenuCollapse() { }
		/// <summary>
		/// Separate storage from the IRibbonFormHost IsMinimized and IsCollapsed properties below,
		/// which read their own private fields; setting Minimized changes neither of them.
		/// </summary>
		internal bool Minimized;
		
		internal bool IsTopToolBarHidden;
		internal bool IsInvalidateSuppressed;
		internal int CaptionHeight2;
		internal bool IsCompact;
		/// <summary>
		/// Defaults to HorizontalAlignment.Left, the enum's zero value, until assigned.
		/// </summary>
		internal System.Windows.Forms.HorizontalAlignment CaptionAlignment;
		internal void CloseAllPopups() { }
		internal bool IsActivated;
		
		internal bool ChildCaptionInSquareBrackets;
		internal bool IsLoadingXml;
		/// <summary>Places the application button: in the tab row (the caption row when that is hidden) for the
		/// Office 2010 and Windows 7 styles and Win7Look, else in its own panel left of the header.</summary>
		internal void UpdateAppMenuVisibility()
		{
			// Any one of the three tests is enough: a menu with Win7Look set moves the button into
			// the tab row even under Office2007Blue, the constructor's default style. With that
			// default and Win7Look off, the else branch resets the location. _applicationMenu is
			// never null here, because the constructor creates it and ApplicationMenuHolder
			// ignores null. RootElementLazy is read at call time, so after AttachHolder builds a
			// new layout, a later call acts on that new layout.
			if (RibbonUtilities.IsOffice2010Style(_visualStyle) || _visualStyle == VisualStyle.Windows7 || _applicationMenu.Win7Look)
				RootElementLazy.SetAppMenuLocation(HideTabHeaderRow);
			else
				RootElementLazy.ResetAppMenuLocation();
		}
		internal void CloseKeyTips() { }
		internal void Broadcast(bool a0, bool a1) { }
		internal void ClearKeyTipOverlay() { }
		internal void HandleKeyTipChar(char keyChar) { }
		internal KeyTipState PopupManager;
		internal void ResetDesignGlyphs() { }
		internal bool IsKeyTipPopupVisible;
		internal C1.Win.C1Ribbon.RibbonItemCollection QatItemsHolder;
		internal void StopAltTimer() { }
		internal bool CaptureAltKeyInTerminalSession;
		internal void HandleAltKeyUp() { }
		internal void ResetKeyTipStateDefault() { }
		internal void NoTipsOnAltUp() { }
		internal bool HandleAltKeyDown() { return default(bool); }
		internal bool HasF10Shortcut() { return default(bool); }
		internal void HandleF10Key() { }
		internal bool HandleShortcutKey(ref System.Windows.Forms.Message msg, System.Windows.Forms.Keys keyData) { return default(bool); }
		internal void EndAltKey() { }
		internal void NavigateTab(bool a0, bool a1) { }
	}
}

namespace C1.Win.C1Ribbon
{
	partial class C1Ribbon
	{
		/// <summary>
		/// The members in this block are explicit interface implementations, reachable only through
		/// a reference typed as the interface (RibbonHost, IRibbonElement, IRibbonFormHost or
		/// IRibbonHostView), not through a C1Ribbon reference. That is why RibbonHost.Selectable
		/// can coexist with the Selectable field above.
		/// </summary>
		void IRibbonHostView.ApplyPartState(IRibbonPart part) { }
		/// <summary>
		/// Forwards to the ribbon's own RibbonStyle member, so code that sees the control as a
		/// RibbonHost reads the same style as code that holds the C1Ribbon.
		/// </summary>
		C1.Win.C1Ribbon.RibbonStyle RibbonHost.RibbonStyle { get { return RibbonStyle; } }
		/// <summary>
		/// Forwards to the ribbon's ThemeSet in the same way, so both views share one theme set.
		/// </summary>
		RibbonThemeSet RibbonHost.ThemeSet { get { return ThemeSet; } }
		private ChangeNotifier _designerImpl; ChangeNotifier RibbonHost.Designer { get { return _designerImpl; } }
		private bool _permanentIDsImpl; bool RibbonHost.PermanentIDs { get { return _permanentIDsImpl; } }
		/// <summary>
		/// Settable through the interface: whatever control is assigned, including null, is stored
		/// and returned unchanged by the getter.
		/// </summary>
		private System.Windows.Forms.Control _additionalHostControlImpl; System.Windows.Forms.Control RibbonHost.AdditionalHostControl { get { return _additionalHostControlImpl; } set { _additionalHostControlImpl = value; } }
		void RibbonHost.RegisterHotKey(RibbonItemGroup itemOrInputControl, System.Windows.Forms.Keys shortcut) { }
		void RibbonHost.UnregisterHotKey(RibbonItemGroup itemOrInputControl) { }
		void RibbonHost.RaiseToolTipLinkClicked(object sender, C1.Win.C1SuperTooltip.C1SuperLabelLinkClickedEventArgs e) { }
		void RibbonHost.ControlHostFromXmlNode(C1.Win.C1Ribbon.ControlHostFromXmlNodeEventArgs e) { }
		void RibbonHost.ItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs e) { }
		void RibbonHost.GroupDeserialized(C1.Win.C1Ribbon.GroupDeserializedEventArgs e) { }
		void RibbonHost.TabDeserialized(C1.Win.C1Ribbon.TabDeserializedEventArgs e) { }
		void RibbonHost.TabGroupDeserialized(C1.Win.C1Ribbon.TabGroupDeserializedEventArgs e) { }
		void RibbonHost.MouseEnter() { }
		void RibbonHost.MouseLeave() { }
		private bool _enableClassicStyleImpl; bool RibbonHost.EnableClassicStyle { get { return _enableClassicStyleImpl; } }
		private bool _hasChromeImpl; bool RibbonHost.HasChrome { get { return _hasChromeImpl; } }
		private bool _isSizingContentImpl; bool RibbonHost.IsSizingContent { get { return _isSizingContentImpl; } }
		void RibbonHost.InvalidateLayout(bool a0, bool a1) { }
		void RibbonHost.InvalidateLayout(bool a0) { }
		private bool _ignoreVisibleImpl; bool RibbonHost.IgnoreVisible { get { return _ignoreVisibleImpl; } }
		private bool _ignoreEnabledImpl; bool RibbonHost.IgnoreEnabled { get { return _ignoreEnabledImpl; } }
		private bool _dmImpl; bool RibbonHost.dm { get { return _dmImpl; } }
		private bool _ehImpl; bool RibbonHost.eh { get { return _ehImpl; } }
		private bool _dkImpl; bool RibbonHost.dk { get { return _dkImpl; } }
		private bool _styleChangingImpl; bool RibbonHost.StyleChanging { get { return _styleChangingImpl; } }
		private bool _sharedSizeScopeImpl; bool RibbonHost.SharedSizeScope { get { return _sharedSizeScopeImpl; } }
		/// <summary>
		/// Returns the internal Selectable field, which is independent of the
		/// ControlStyles.Selectable flag the constructor clears with SetStyle; changing one does
		/// not change the other.
		/// </summary>
		bool RibbonHost.Selectable { get { return Selectable; } }
		private bool _djImpl; bool RibbonHost.dj { get { return _djImpl; } }
		private bool _usesCustomStyleImpl; bool RibbonHost.UsesCustomStyle { get { return _usesCustomStyleImpl; } }
		private bool _isStylerBasedImpl; bool RibbonHost.IsStylerBased { get { return _isStylerBasedImpl; } }
		/// <summary>
		/// Stores the assigned control as given, null included, and hands back the same reference;
		/// no focus change happens on assignment.
		/// </summary>
		private System.Windows.Forms.Control _pendingFocus; System.Windows.Forms.Control RibbonHost.PendingFocus { get { return _pendingFocus; } set { _pendingFocus = value; } }
		private bool _useSharedDesignImpl; bool RibbonHost.UseSharedDesign { get { return _useSharedDesignImpl; } }
		private C1.Win.C1Ribbon.RibbonStyler _sharedStylesImpl; C1.Win.C1Ribbon.RibbonStyler RibbonHost.SharedStyles { get { return _sharedStylesImpl; } }
		private bool _diImpl; bool RibbonHost.di { get { return _diImpl; } }
		private ChangeNotifier _dtImpl; ChangeNotifier RibbonHost.dt { get { return _dtImpl; } }
		void RibbonHost.ResetLayout(bool a0, bool a1) { }
		private ChangeNotifier _designerOIImpl; ChangeNotifier RibbonHost.designerOI { get { return _designerOIImpl; } }
		private ChangeNotifier _floatiesControlImpl; ChangeNotifier RibbonHost.FloatiesControl { get { return _floatiesControlImpl; } }
		void RibbonHost.OnControlHostFromXmlNodeRequest(C1.Win.C1Ribbon.ControlHostFromXmlNodeEventArgs controlHostFromXmlNodeEventArgs) { }
		void RibbonHost.RaiseItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0) { }
		private ChangeNotifier _changeNotifierImpl; ChangeNotifier RibbonHost.ChangeNotifier { get { return _changeNotifierImpl; } }
		void RibbonHost.OnLayoutUpdated(bool a0, bool a1) { }
		private ChangeNotifier _headerContainerImpl; ChangeNotifier RibbonHost.HeaderContainer { get { return _headerContainerImpl; } }
		void RibbonHost.SendTabGroupDeserialized(C1.Win.C1Ribbon.TabGroupDeserializedEventArgs a0) { }
		void RibbonHost.ProcessItemEvent(C1.Win.C1Ribbon.RibbonItem a0, C1.Win.C1Ribbon.RibbonEventType eventType) { }
		private bool _serializeByIdImpl; bool RibbonHost.SerializeById { get { return _serializeByIdImpl; } }
		private ChangeNotifier _notifierImpl; ChangeNotifier RibbonHost.Notifier { get { return _notifierImpl; } }
		private bool _isDisposingImpl; bool RibbonHost.IsDisposing { get { return _isDisposingImpl; } }
		void RibbonHost.RaiseTabGroupEvent(C1.Win.C1Ribbon.RibbonContextualTabGroup a0, C1.Win.C1Ribbon.RibbonEventType type) { }
		void RibbonHost.RaiseItemDeserializedEvent(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0) { }
		void RibbonHost.RaiseDeserializedEvent(System.EventArgs e) { }
		void RibbonHost.OnItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0) { }
		private bool _isInitialLoadingImpl; bool RibbonHost.IsInitialLoading { get { return _isInitialLoadingImpl; } }
		void RibbonHost.RaiseEvent(C1.Win.C1Ribbon.RibbonTab a0, C1.Win.C1Ribbon.RibbonEventType eventType) { }
		private bool _isDisabledStateImpl; bool RibbonHost.IsDisabledState { get { return _isDisabledStateImpl; } }
		void RibbonHost._SetFocusFromTextBoxElement() { }
		void RibbonHost._KillFocusFromTextBoxElement() { }
		/// <summary>
		/// Same plain storage as PendingFocus, but in a separate field, so the two focus references
		/// never overwrite each other.
		/// </summary>
		private System.Windows.Forms.Control _formerFocusImpl; System.Windows.Forms.Control RibbonHost.FormerFocus { get { return _formerFocusImpl; } set { _formerFocusImpl = value; } }
		void RibbonHost.InvalidateMeasureArrange(bool a0, bool a1) { }
		void RibbonHost.InvalidateMeasureArrange(bool a0) { }
		void RibbonHost.RemoveGlobalShortcut(RibbonItemGroup state) { }
		void RibbonHost.AddGlobalKey(RibbonItemGroup state, System.Windows.Forms.Keys shortcutKeys) { }
		private bool _enableScalingImpl; bool RibbonHost.EnableScaling { get { return _enableScalingImpl; } }
		private C1.Win.C1Ribbon.RibbonStyler _defaultFontImpl; C1.Win.C1Ribbon.RibbonStyler RibbonHost.DefaultFont { get { return _defaultFontImpl; } }
		void RibbonHost.UpdateLayoutDirection() { }
		bool IRibbonElement.CanAccept(IRibbonElement item, C1.Win.C1Ribbon.ItemCollectionKind strip) { return default(bool); }
		C1.Framework.ElementList IRibbonElement.GetElements(C1.Win.C1Ribbon.ItemCollectionKind strip) { return default(C1.Framework.ElementList); }
		C1.Win.C1Ribbon.RibbonItemCollectionBase IRibbonElement.GetItemCollection(C1.Win.C1Ribbon.ItemCollectionKind strip) { return default(C1.Win.C1Ribbon.RibbonItemCollectionBase); }
		string IRibbonElement.GetItemName(C1.Win.C1Ribbon.ItemCollectionKind strip) { return default(string); }
		System.Type[] IRibbonElement.GetItemTypes(C1.Win.C1Ribbon.ItemCollectionKind strip) { return default(System.Type[]); }
		void IRibbonElement.AddItemsTo(IRibbonElement item, System.Collections.CollectionBase collection) { }
		private C1.Win.C1Ribbon.FontPadding _fontPaddingImpl; C1.Win.C1Ribbon.FontPadding IRibbonElement.FontPadding { get { return _fontPaddingImpl; } }
		private System.Drawing.Color _foreColorDisabledImpl; System.Drawing.Color IRibbonElement.ForeColorDisabled { get { return _foreColorDisabledImpl; } }
		private System.Drawing.Color _foreColorInnerImpl; System.Drawing.Color IRibbonElement.ForeColorInner { get { return _foreColorInnerImpl; } }
		private System.Drawing.Color _foreColorMenuItemImpl; System.Drawing.Color IRibbonElement.ForeColorMenuItem { get { return _foreColorMenuItemImpl; } }
		private System.Drawing.Color _foreColorOuterImpl; System.Drawing.Color IRibbonElement.ForeColorOuter { get { return _foreColorOuterImpl; } }
		private System.Drawing.Color _foreColorTextBoxImpl; System.Drawing.Color IRibbonElement.ForeColorTextBox { get { return _foreColorTextBoxImpl; } }
		private System.ComponentModel.IContainer _componentsImpl; System.ComponentModel.IContainer IRibbonElement.Components { get { return _componentsImpl; } }
		private IRibbonElement _parent2Impl; IRibbonElement IRibbonElement.Parent2 { get { return _parent2Impl; } }
		private string _tooltipImpl; string IRibbonElement.Tooltip { get { return _tooltipImpl; } }
		/// <summary>
		/// The ribbon is its own host, so an element that reaches the ribbon through IRibbonElement
		/// and asks for Host gets the same object back.
		/// </summary>
		RibbonHost IRibbonElement.Host { get { return this; } }
		/// <summary>
		/// Returns this like Host above, so both host properties always agree.
		/// </summary>
		RibbonHost IRibbonElement.RibbonHost { get { return this; } }
		public void ThemeChanged(object newTheme) { }
		/// <summary>
		/// Read and written only through IRibbonFormHost; the value is kept in _isLockedImpl and
		/// nothing else reacts to the assignment.
		/// </summary>
		private bool _isLockedImpl; bool C1.Win.C1Ribbon.IRibbonFormHost.IsLocked { get { return _isLockedImpl; } set { _isLockedImpl = value; } }
		void C1.Win.C1Ribbon.IRibbonFormHost.Redraw() { }
		void C1.Win.C1Ribbon.IRibbonFormHost.SetMinimized(bool a0) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.ApplyWindowState(C1.Win.C1Ribbon.C1RibbonForm a0, bool windowActive, System.Windows.Forms.FormWindowState currentWindowState, System.Windows.Forms.FormBorderStyle a3, System.Drawing.Image ttbarImage, string titleText, bool isVisible, bool isVisible7, bool isEnabled, bool isVisible9, bool isEnabled10, bool isVisible11, bool isEnabled12) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.ApplyVisualStyle(C1.Win.C1Ribbon.VisualStyle a0) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.AttachToForm(System.Windows.Forms.Form a0) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.RefreshLayout() { }
		/// <summary>
		/// Reads its own private field, unrelated to the Minimized field and to IsMinimized below.
		/// </summary>
		private bool _isCollapsedImpl; bool C1.Win.C1Ribbon.IRibbonFormHost.IsCollapsed { get { return _isCollapsedImpl; } }
		private bool _captureF10KeyImpl; bool C1.Win.C1Ribbon.IRibbonFormHost.CaptureF10Key { get { return _captureF10KeyImpl; } }
		void C1.Win.C1Ribbon.IRibbonFormHost.DetachFromForm() { }
		void C1.Win.C1Ribbon.IRibbonFormHost.ResetStyle() { }
		private bool _isTopMostImpl; bool C1.Win.C1Ribbon.IRibbonFormHost.IsTopMost { get { return _isTopMostImpl; } }
		void C1.Win.C1Ribbon.IRibbonFormHost.ApplyDisplayFlags(bool isVisible, bool isVisible1, bool isEnabled, bool isVisible3, bool isEnabled4, bool isVisible5, bool isEnabled6) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.ApplyWindowMode(System.Windows.Forms.FormWindowState a0, System.Windows.Forms.FormBorderStyle a1, bool windowActive) { }
		/// <summary>
		/// Separate from the internal CaptionHeight2 field; the two heights are stored
		/// independently.
		/// </summary>
		private int _captionHeightImpl; int C1.Win.C1Ribbon.IRibbonFormHost.CaptionHeight { get { return _captionHeightImpl; } }
		void C1.Win.C1Ribbon.IRibbonFormHost.SetSize(int a0, int height) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.SetCaption(string titleText) { }
		/// <summary>
		/// Rectangle.Empty has zero location and size, so a Contains test against these bounds is
		/// false for every point.
		/// </summary>
		Rectangle C1.Win.C1Ribbon.IRibbonFormHost.ButtonBounds { get { return Rectangle.Empty; } }
		bool C1.Win.C1Ribbon.IRibbonFormHost.IsPointInside(int cx, int cy) { return default(bool); }
		void C1.Win.C1Ribbon.IRibbonFormHost.SetStatusText(string childText) { }
		void C1.Win.C1Ribbon.IRibbonFormHost.SetBackgroundImage(System.Drawing.Image a0) { }
		/// <summary>
		/// Independent of the Minimized field and of IsCollapsed; each reads its own storage.
		/// </summary>
		private bool _isMinimizedImpl; bool C1.Win.C1Ribbon.IRibbonFormHost.IsMinimized { get { return _isMinimizedImpl; } }
		void C1.Win.C1Ribbon.IRibbonFormHost.ApplyRibbonStyle(C1.Win.C1Ribbon.RibbonStyle rs) { }
	}
}

