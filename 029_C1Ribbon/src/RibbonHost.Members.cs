// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial interface RibbonHost
{
	bool EnableClassicStyle { get; }
	/// <summary>
	/// RibbonLayout.HasWindowChrome reads this by casting its C1Ribbon to RibbonHost, so that cast
	/// only succeeds when the ribbon implements this interface; if it does not, the cast throws
	/// InvalidCastException.
	/// </summary>
	bool HasChrome { get; }
	bool IsSizingContent { get; }
	/// <summary>
	/// The one-argument and two-argument forms of PerformLayout are separate interface members, so
	/// every implementer must supply both.
	/// </summary>
	void PerformLayout(bool a0);
	void PerformLayout(bool a0, bool a1);
	/// <summary>
	/// InvalidateLayout, SetDirty, InvalidateRibbon, Refresh and InvalidateMeasureArrange each come
	/// in the same one-bool and two-bool pair, and each overload must be implemented.
	/// </summary>
	void InvalidateLayout(bool a0, bool a1);
	void InvalidateLayout(bool a0);
	void SetDirty(bool a0, bool a1);
	void SetDirty(bool a0);
	bool IgnoreVisible { get; }
	bool IgnoreEnabled { get; }
	bool dm { get; }
	bool eh { get; }
	bool dk { get; }
	bool IsDisposed { get; }
	System.Windows.Forms.ImageList LargeImages { get; }
	System.Windows.Forms.ImageList SmallImages { get; }
	bool StyleChanging { get; }
	void InvalidateRibbon(bool a0, bool a1);
	void InvalidateRibbon(bool a0);
	bool SharedSizeScope { get; }
	bool Selectable { get; }
	bool dj { get; }
	bool UsesCustomStyle { get; }
	bool IsStylerBased { get; }
	/// <summary>
	/// This has a setter as well as a getter, so implementers must keep the stored control;
	/// FormerFocus below has the same shape.
	/// </summary>
	System.Windows.Forms.Control PendingFocus { get; set; }
	bool UseSharedDesign { get; }
	C1.Win.C1Ribbon.RibbonStyler SharedStyles { get; }
	bool di { get; }
	ChangeNotifier dt { get; }
	System.Windows.Forms.ImageList Images { get; }
	bool Enabled { get; }
	void ResetLayout(bool a0, bool a1);
	ChangeNotifier designerOI { get; }
	ChangeNotifier FloatiesControl { get; }
	/// <summary>
	/// This takes its event arguments by the parameter's full type name, so callers pass a
	/// ControlHostFromXmlNodeEventArgs built elsewhere.
	/// </summary>
	void OnControlHostFromXmlNodeRequest(C1.Win.C1Ribbon.ControlHostFromXmlNodeEventArgs controlHostFromXmlNodeEventArgs);
	void RaiseItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0);
	ChangeNotifier ChangeNotifier { get; }
	void Refresh(bool a0, bool a1);
	void Refresh(bool a0);
	bool IsInDesignMode { get; }
	void OnLayoutUpdated(bool a0, bool a1);
	System.Windows.Forms.ImageList InternalSmallImageList { get; }
	System.Windows.Forms.ImageList InternalLargeImageList { get; }
	ChangeNotifier HeaderContainer { get; }
	void SendTabGroupDeserialized(C1.Win.C1Ribbon.TabGroupDeserializedEventArgs a0);
	void ProcessItemEvent(C1.Win.C1Ribbon.RibbonItem a0, C1.Win.C1Ribbon.RibbonEventType eventType);
	bool SerializeById { get; }
	ChangeNotifier Notifier { get; }
	bool IsDisposing { get; }
	void RaiseTabGroupEvent(C1.Win.C1Ribbon.RibbonContextualTabGroup a0, C1.Win.C1Ribbon.RibbonEventType type);
	bool IsDesignTime { get; }
	void RaiseItemDeserializedEvent(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0);
	void RaiseDeserializedEvent(System.EventArgs e);
	void OnItemDeserialized(C1.Win.C1Ribbon.ItemDeserializedEventArgs a0);
	bool IsInitialLoading { get; }
	bool InDesignMode { get; }
	void RaiseEvent(C1.Win.C1Ribbon.RibbonTab a0, C1.Win.C1Ribbon.RibbonEventType eventType);
	System.Windows.Forms.ImageList ImageList { get; }
	bool IsDisabledState { get; }
	void _SetFocusFromTextBoxElement();
	void _KillFocusFromTextBoxElement();
	System.Windows.Forms.Control FormerFocus { get; set; }
	void InvalidateMeasureArrange(bool a0, bool a1);
	void InvalidateMeasureArrange(bool a0);
	/// <summary>
	/// Shortcuts are keyed by a RibbonItemGroup; that group's Elements and MergeList both return
	/// the same items list, so either view sees the same elements.
	/// </summary>
	void RemoveGlobalShortcut(RibbonItemGroup state);
	/// <summary>
	/// The key to register comes in as a System.Windows.Forms.Keys value beside the group it
	/// belongs to.
	/// </summary>
	void AddGlobalKey(RibbonItemGroup state, System.Windows.Forms.Keys shortcutKeys);
	bool EnableScaling { get; }
	C1.Win.C1Ribbon.RibbonStyler DefaultFont { get; }
	void UpdateLayoutDirection();
}

partial interface RibbonHost
{
}
