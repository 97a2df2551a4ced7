// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using C1.Win.C1SuperTooltip;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class C1StatusBar
	{
		/// <summary>
		/// Holds the tooltip that InnerTooltip creates. It stays null until InnerTooltip is first
		/// read.
		/// </summary>
		private C1SuperTooltipBase _innerTooltip;

		/// <summary>The status bar's own tooltip component (used while no other is set).</summary>
		internal C1SuperTooltipBase InnerTooltip
		{
			// The assignment inside ?? stores the new tooltip and also returns it, so the first
			// read creates the instance and every later read gets that same instance back.
			get { return _innerTooltip ?? (_innerTooltip = new C1SuperTooltipBase()); }
		}

		/// <summary>The accessible object of the status bar.</summary>
		internal class C1StatusBarAccessibleObject : ControlAccessibleObject
		{
			/// <summary>
			/// Passing owner to the ControlAccessibleObject base ties the accessibility information
			/// to the status bar control itself.
			/// </summary>
			internal C1StatusBarAccessibleObject(C1StatusBar owner) : base(owner) { }

			/// <summary>
			/// The override makes assistive tools report this control as a status bar instead of
			/// whatever role the base would report.
			/// </summary>
			public override AccessibleRole Role
			{
				get { return AccessibleRole.StatusBar; }
			}
		}

		/// <summary>
		/// This field is independent of InnerTooltip. Reading InnerTooltip never sets it, and its
		/// value does not change what InnerTooltip returns.
		/// </summary>
		internal C1.Win.C1SuperTooltip.C1SuperTooltipBase SuperTooltip;
	}
}

namespace C1.Win.C1Ribbon
{
	partial class C1StatusBar
	{
		/// <summary>
		/// The RibbonHost and IRibbonElement members from here on are explicit interface
		/// implementations, so they can only be reached through an interface reference. Each
		/// read-only property returns its private backing field. A field that is never assigned
		/// reads as false, or as null for reference types such as ImageList, ChangeNotifier and
		/// RibbonStyler.
		/// </summary>
		private bool _enableClassicStyleImpl; bool RibbonHost.EnableClassicStyle { get { return _enableClassicStyleImpl; } }
		private bool _hasChromeImpl; bool RibbonHost.HasChrome { get { return _hasChromeImpl; } }
		private bool _isSizingContentImpl; bool RibbonHost.IsSizingContent { get { return _isSizingContentImpl; } }
		/// <summary>
		/// The layout, invalidation and dirty-marking overloads have empty bodies, so calling them
		/// through RibbonHost changes nothing on the status bar.
		/// </summary>
		void RibbonHost.PerformLayout(bool a0) { }
		void RibbonHost.PerformLayout(bool a0, bool a1) { }
		void RibbonHost.InvalidateLayout(bool a0, bool a1) { }
		void RibbonHost.InvalidateLayout(bool a0) { }
		void RibbonHost.SetDirty(bool a0, bool a1) { }
		void RibbonHost.SetDirty(bool a0) { }
		private bool _ignoreVisibleImpl; bool RibbonHost.IgnoreVisible { get { return _ignoreVisibleImpl; } }
		private bool _ignoreEnabledImpl; bool RibbonHost.IgnoreEnabled { get { return _ignoreEnabledImpl; } }
		private bool _dmImpl; bool RibbonHost.dm { get { return _dmImpl; } }
		private bool _ehImpl; bool RibbonHost.eh { get { return _ehImpl; } }
		private bool _dkImpl; bool RibbonHost.dk { get { return _dkImpl; } }
		private System.Windows.Forms.ImageList _largeImages; System.Windows.Forms.ImageList RibbonHost.LargeImages { get { return _largeImages; } }
		private System.Windows.Forms.ImageList _smallImages; System.Windows.Forms.ImageList RibbonHost.SmallImages { get { return _smallImages; } }
		private bool _styleChangingImpl; bool RibbonHost.StyleChanging { get { return _styleChangingImpl; } }
		/// <summary>
		/// Like the layout calls above, these invalidation and refresh overloads ignore their flags
		/// and do nothing.
		/// </summary>
		void RibbonHost.InvalidateRibbon(bool a0, bool a1) { }
		void RibbonHost.InvalidateRibbon(bool a0) { }
		private bool _sharedSizeScopeImpl; bool RibbonHost.SharedSizeScope { get { return _sharedSizeScopeImpl; } }
		private bool _djImpl; bool RibbonHost.dj { get { return _djImpl; } }
		private bool _usesCustomStyleImpl; bool RibbonHost.UsesCustomStyle { get { return _usesCustomStyleImpl; } }
		private bool _isStylerBasedImpl; bool RibbonHost.IsStylerBased { get { return _isStylerBasedImpl; } }
		/// <summary>
		/// This is one of only two host properties with a setter. The value written is stored in
		/// _pendingFocus and returned unchanged on the next read.
		/// </summary>
		private System.Windows.Forms.Control _pendingFocus; System.Windows.Forms.Control RibbonHost.PendingFocus { get { return _pendingFocus; } set { _pendingFocus = value; } }
		private bool _useSharedDesignImpl; bool RibbonHost.UseSharedDesign { get { return _useSharedDesignImpl; } }
		private C1.Win.C1Ribbon.RibbonStyler _sharedStylesImpl; C1.Win.C1Ribbon.RibbonStyler RibbonHost.SharedStyles { get { return _sharedStylesImpl; } }
		private bool _diImpl; bool RibbonHost.di { get { return _diImpl; } }
		private ChangeNotifier _dtImpl; ChangeNotifier RibbonHost.dt { get { return _dtImpl; } }
		private System.Windows.Forms.ImageList _imagesImpl; System.Windows.Forms.ImageList RibbonHost.Images { get { return _imagesImpl; } }
		void RibbonHost.ResetLayout(bool a0, bool a1) { }
		private ChangeNotifier _designerOIImpl; ChangeNotifier RibbonHost.designerOI { get { return _designerOIImpl; } }
		private ChangeNotifier _floatiesControlImpl; ChangeNotifier RibbonHost.FloatiesControl { get { return _floatiesControlImpl; } }
		/// <summary>
		/// The request and event-raising host methods here have empty bodies, so their arguments
		/// are discarded and no event is raised.
		/// </summary>
		void RibbonHost.OnControlHostFromXmlNodeRequest(C1.Win.C1Ribbon.ControlHostFromXmlNodeEventArgs controlHostFromXmlNodeEventArgs) { }
		void RibbonHost.RaiseItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0) { }
		private ChangeNotifier _changeNotifierImpl; ChangeNotifier RibbonHost.ChangeNotifier { get { return _changeNotifierImpl; } }
		void RibbonHost.Refresh(bool a0, bool a1) { }
		void RibbonHost.Refresh(bool a0) { }
		private bool _isInDesignModeImpl; bool RibbonHost.IsInDesignMode { get { return _isInDesignModeImpl; } }
		void RibbonHost.OnLayoutUpdated(bool a0, bool a1) { }
		private System.Windows.Forms.ImageList _internalSmallImageListImpl; System.Windows.Forms.ImageList RibbonHost.InternalSmallImageList { get { return _internalSmallImageListImpl; } }
		private System.Windows.Forms.ImageList _internalLargeImageListImpl; System.Windows.Forms.ImageList RibbonHost.InternalLargeImageList { get { return _internalLargeImageListImpl; } }
		private ChangeNotifier _headerContainerImpl; ChangeNotifier RibbonHost.HeaderContainer { get { return _headerContainerImpl; } }
		void RibbonHost.SendTabGroupDeserialized(C1.Win.C1Ribbon.TabGroupDeserializedEventArgs a0) { }
		/// <summary>
		/// An item event passed through RibbonHost is dropped here, whatever its RibbonEventType.
		/// </summary>
		void RibbonHost.ProcessItemEvent(C1.Win.C1Ribbon.RibbonItem a0, C1.Win.C1Ribbon.RibbonEventType eventType) { }
		private bool _serializeByIdImpl; bool RibbonHost.SerializeById { get { return _serializeByIdImpl; } }
		private ChangeNotifier _notifierImpl; ChangeNotifier RibbonHost.Notifier { get { return _notifierImpl; } }
		private bool _isDisposingImpl; bool RibbonHost.IsDisposing { get { return _isDisposingImpl; } }
		void RibbonHost.RaiseTabGroupEvent(C1.Win.C1Ribbon.RibbonContextualTabGroup a0, C1.Win.C1Ribbon.RibbonEventType type) { }
		private bool _isDesignTimeImpl; bool RibbonHost.IsDesignTime { get { return _isDesignTimeImpl; } }
		void RibbonHost.RaiseItemDeserializedEvent(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0) { }
		void RibbonHost.RaiseDeserializedEvent(System.EventArgs e) { }
		/// <summary>
		/// Unlike the neighbouring Raise and Send methods, this one forwards its arguments to the
		/// class's own OnItemDeserialized method instead of discarding them.
		/// </summary>
		void RibbonHost.OnItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0) { OnItemDeserialized(a0); }
		private bool _isInitialLoadingImpl; bool RibbonHost.IsInitialLoading { get { return _isInitialLoadingImpl; } }
		private bool _inDesignModeImpl; bool RibbonHost.InDesignMode { get { return _inDesignModeImpl; } }
		void RibbonHost.RaiseEvent(C1.Win.C1Ribbon.RibbonTab a0, C1.Win.C1Ribbon.RibbonEventType eventType) { }
		private System.Windows.Forms.ImageList _imageListImpl; System.Windows.Forms.ImageList RibbonHost.ImageList { get { return _imageListImpl; } }
		private bool _isDisabledStateImpl; bool RibbonHost.IsDisabledState { get { return _isDisabledStateImpl; } }
		void RibbonHost._SetFocusFromTextBoxElement() { }
		void RibbonHost._KillFocusFromTextBoxElement() { }
		/// <summary>
		/// FormerFocus works like PendingFocus: a plain store that hands back whatever control was
		/// last assigned.
		/// </summary>
		private System.Windows.Forms.Control _formerFocusImpl; System.Windows.Forms.Control RibbonHost.FormerFocus { get { return _formerFocusImpl; } set { _formerFocusImpl = value; } }
		void RibbonHost.InvalidateMeasureArrange(bool a0, bool a1) { }
		void RibbonHost.InvalidateMeasureArrange(bool a0) { }
		void RibbonHost.RemoveGlobalShortcut(RibbonItemGroup state) { }
		/// <summary>
		/// The shortcut key and item group are ignored, so no global shortcut is registered through
		/// this host. RemoveGlobalShortcut is likewise a no-op.
		/// </summary>
		void RibbonHost.AddGlobalKey(RibbonItemGroup state, System.Windows.Forms.Keys shortcutKeys) { }
		private bool _enableScalingImpl; bool RibbonHost.EnableScaling { get { return _enableScalingImpl; } }
		private C1.Win.C1Ribbon.RibbonStyler _defaultFontImpl; C1.Win.C1Ribbon.RibbonStyler RibbonHost.DefaultFont { get { return _defaultFontImpl; } }
		void RibbonHost.UpdateLayoutDirection() { }
		/// <summary>
		/// Host and RibbonHost both return the status bar itself, so an element that asks for its
		/// host gets this control and its RibbonHost members above.
		/// </summary>
		RibbonHost IRibbonElement.Host { get { return this; } }
		/// <summary>
		/// Ribbon returns the _ribbonImpl field, which reads null until it is assigned.
		/// </summary>
		private C1.Win.C1Ribbon.C1Ribbon _ribbonImpl; C1.Win.C1Ribbon.C1Ribbon IRibbonElement.Ribbon { get { return _ribbonImpl; } }
		RibbonHost IRibbonElement.RibbonHost { get { return this; } }
	}
}

