using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Reflection;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Text;
using System.Xml;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using C1.Framework;
using C1.Util.Licensing;
using C1.Util.Win;
using C1.Win.C1SuperTooltip;
using C1.Win.C1Themes.Shared;
using C1.Win.C1Ribbon.Localization;
using Ds = C1.Win.C1Ribbon.Design;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Displays various types of status information in a ribbon-style status bar. 
	/// For backward compatibility use only. 
	/// </summary>
	[System.Obsolete("This is a legacy control; use C1StatusBar from the C1.Win.Ribbon assembly instead.", false)]
	[ToolboxItem(typeof(C1.Win.Util.Toolbox.ClassicItem)),
	 ToolboxBitmap(typeof(C1StatusBar), "C1StatusBar.png"),
	 C1Description("C1StatusBar", "Used with C1Ribbon control to display various types of status information in a classic ribbon-style status bar."),
	 LicenseProvider(),
	 Designer("C1.Win.C1Ribbon.Design.C1StatusBarDesigner"),
	 System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDispatch),
	 System.Runtime.InteropServices.ComVisible(true)]
	public partial class C1StatusBar : XView, IRibbonHostView, RibbonHost, IRibbonElement, ISupportInitialize, IC1ThemeControl
	{
		#region fields

		/// <summary>
		/// The Flag constants are masks for base_flags. The rest of the class indexes base_flags
		/// with the same literal numbers, so 4 is FlagInitializing, 1024 is FlagAppearanceDirty and
		/// so on. Keep both in step when changing either.
		/// </summary>
		private const int FlagCompactMode = 1;
		private const int FlagInitialized = 2;
		private const int FlagInitializing = 4;
		private const int FlagRepaint = 8;
		private const int FlagRelayout = 16;
		private const int FlagRefreshTooltip = 32;
		private const int FlagPermanentIds = 64;
		private const int FlagOwnsRibbonStyle = 128;
		private const int FlagDropDownsOnTop = 256;
		private const int FlagSizingGrip = 512;
		private const int FlagAppearanceDirty = 1024;

		/// <summary>
		/// BitVector32 indexed by an int mask reads or writes those bits together. Every mask used
		/// here is a single bit, so each index acts as one bool.
		/// </summary>
		private BitVector32 base_flags;
		private StatusBarPanel statusBar;
		private IRibbonPart rawElement;
		private Control lastParent;
		private AmbientProperty<VisualStyle> vs;
		private RibbonStyle ribbonStyle;
		private ImageList smallImages;
		private ImageList largeImages;
		private RibbonItemCollection leftItems;
		private RibbonItemCollection rightItems;
		/// <summary>
		/// A value of -1 means no fixed width: the right pane sizes to its content. Values of 0 and
		/// up are a requested width in pixels, capped to the available width.
		/// </summary>
		internal int rightPaneWidthSetting;
		private ToolTipSettings toolTipSettings;
		private Control additionalHostControl;
		/// <summary>
		/// This is a nesting counter for BeginUpdate/EndUpdate. While it is nonzero, painting,
		/// layout requests and background erasing are skipped. Dispose forces it very high so that
		/// nothing repaints during teardown.
		/// </summary>
		private int updateState;
		/// <summary>
		/// This is created lazily by EP. While it is null, the getters report their defaults
		/// (Inherit padding, Transparent colors) without allocating it.
		/// </summary>
		private ItemFontInfo itemFontInfo;

		#endregion

		#region constructor

		/// <summary>
		/// Initializes a new instance of the <see cref="C1StatusBar"/> class.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		public C1StatusBar()
		{
			// License validation runs before any state is built.
			ProviderInfo.Validate(typeof(C1StatusBar), this);

			// XView
			SetStyle(ControlStyles.Selectable, false);
			SetStyle(ControlStyles.OptimizedDoubleBuffer, true);  // this is default for C1.Win controls.
			// The control paints its whole surface itself. Opaque stops WinForms from erasing the
			// background first, which would flicker under double buffering.
			SetStyle(ControlStyles.Opaque, true);

			// The ambient property supplies Office2007Blue until a value is set explicitly or
			// inherited from the parent.
			this.vs = new AmbientProperty<VisualStyle>(this, "VisualStyle", VisualStyle.Office2007Blue);

			// Flags
			this.base_flags[4] = true;
			// The appearance is dirty from the start, so the first paint rebuilds it.
			// ShowDropDownsOnTop and SizingGrip start true, matching their DefaultValue
			// attributes.
			this.base_flags[1024] = true;
			this.base_flags[256] = true;
			this.base_flags[512] = true;

			// StatusBarOnXView

			base.ScrollBars = ScrollBars.None;
			base.BorderStyle = BorderStyle.None;
			base.AutoSizeElement = AutoSizeElement.Horizontal;
			base.AutoSize = true;
			base.Dock = DockStyle.Bottom;
			// The height is 23 logical pixels scaled to the device DPI. RefreshClientSize later
			// enforces the same height for non-custom styles.
			this.Size = new Size(100, DpiHelper.ToDevice(23));
			base.TabStop = false;
			TextRenderingHint = TextRenderingHint.ClearTypeGridFit;

			// ToolTip

			ShowToolTips = true;
			// The tooltip settings wrap InnerTooltip and start from the control's current font.
			// UpdateToolTip overwrites the internal values on the first paint.
			this.toolTipSettings = new ToolTipSettings(InnerTooltip, this.Font);
			// This handler must be moved to any replacement tooltip. ResubscribeTooltip does that.
			InnerTooltip.LinkClicked += new C1SuperLabelLinkClickedEventHandler(OnInnerTooltipLinkClicked);

			this.statusBar = new StatusBarPanel(this);
			Element = this.statusBar;

			this.leftItems = new RibbonItemCollection(this, ItemCollectionKind.Left);
			this.rightItems = new RibbonItemCollection(this, ItemCollectionKind.Right);

			// -1 means auto width. The field initializer would give 0, which would mean a
			// zero-width right pane.
			this.rightPaneWidthSetting = -1;

			// Clear the flag after all
			this.base_flags[4] = false;
		}

		#region controlhost and shortcuts optimization

		/// <summary>
		/// hostControls and hostControlShortcuts are parallel lists: index i of one matches index i
		/// of the other. Every add, replace and remove must touch both at the same index.
		/// </summary>
		private List<RibbonItemGroup> hostControls = new List<RibbonItemGroup>();
		private List<Keys> hostControlShortcuts = new List<Keys>();

		/// <summary>
		/// Resubscribes to tooltip events when an old tooltip instance is being replaced with a new one.
		/// </summary>
		/// <param name="oldTooltip">The old tooltip instance.</param>
		/// <param name="newTooltip">The new tooltip instance.</param>
		protected override void ResubscribeTooltip(C1SuperTooltipBase oldTooltip, C1SuperTooltipBase newTooltip)
		{
			// A new delegate over the same target and method compares equal. Removing a freshly
			// created one therefore detaches the handler added earlier.
			oldTooltip.LinkClicked -= new C1SuperLabelLinkClickedEventHandler(OnInnerTooltipLinkClicked);
			newTooltip.LinkClicked += new C1SuperLabelLinkClickedEventHandler(OnInnerTooltipLinkClicked);
		}

		#endregion

		#endregion // constructor

		#region destructor

		/// <summary>
		/// Releases the unmanaged resources used by the <see cref="C1StatusBar"/>.
		/// and optionally release the managed resources.
		/// </summary>
		/// <param name="disposing">True to release both managed and unmanaged resources; False to release managed resources.</param>
		protected override void Dispose(bool disposing)
		{
			// This pushes the update counter far above any real nesting depth. RequestRepaint,
			// RequestLayout, InvalidateAllState and OnPaint then all do nothing while items are
			// being disposed.
			this.updateState = 1000000;

			if (!this.IsDisposed)
			{
				// The Initializing flag is set so collection and item callbacks during disposal
				// see the host as not ready.
				this.base_flags[4] = true;
				if (disposing)
				{
					#region Dispose items

					this.leftItems.DisposeItems();
					this.rightItems.DisposeItems();

					#endregion

					// Dispose StatusBarOnXView
					if (this.statusBar != null)
					{
						// The panel is reset rather than released here. The base class still owns
						// it as Element.
						this.statusBar.ResetState();
					}

					// This detaches from StyleChanged. The style object is disposed only when this
					// control created it (see DisposeStyle).
					this.DisposeStyle();
				}
			}

			base.Dispose(disposing);
		}

		#endregion // destructor

		#region ISupportInitialize

		void ISupportInitialize.BeginInit()
		{
			// BeginInit nests with BeginUpdate. EndInit must be called to release the redraw lock
			// it takes.
			this.BeginUpdate();
			this.base_flags[4] = true;
		}

		void ISupportInitialize.EndInit()
		{
			// At design time the pane floaties are attached only once initialization has finished.
			// The Designer property returns null before the designer itself is initialized.
			ChangeNotifier idt1 = ((RibbonHost)this).Designer;
			if (idt1 != null)
			{
				idt1.AddStatusBarPaneFloatieOwner(false);
				idt1.AddStatusBarPaneFloatieOwner(true);
			}
			// Initializing is cleared before ResetChildren so the children rebuild against a host
			// that reports itself ready.
			this.base_flags[4] = false;
			this.leftItems.ResetChildren();
			this.rightItems.ResetChildren();
			// EndUpdate requests a full layout once the counter drops to zero.
			this.EndUpdate();

			// The tooltip refresh and the Initialized flag are set last, so OnParentChanged will
			// not run BeginInit/EndInit again.
			this.base_flags[32] = true;
			this.base_flags[2] = true;
		}

		#endregion

		#region IRibbonHostView

		void IRibbonHostView.ApplyPartState(IRibbonPart part)
		{
			// A non-null part means this status bar is owned by a ribbon form. Many members below
			// then defer to that owner instead of acting alone.
			this.rawElement = part;
		}

		void IRibbonHostView.RefreshLayout()
		{
			this.rawElement = null;
		}

		bool IRibbonHostView.Visible
		{
			get
			{
				return this.Visible;
			}
		}

		Rectangle IRibbonHostView.Bounds
		{
			get
			{
				// A rectangle is reported only for a right-to-left layout with a visible grip. In
				// every other case the owner gets Rectangle.Empty.
				if (this.IsRightToLeftLayout && this.statusBar.IsSizingGripVisible)
				{
					return RectangleToScreen(GetBounds(this.statusBar.SizingGripElement));
				}
				else
				{
					return Rectangle.Empty;
				}
			}
		}

		void IRibbonHostView.ApplyVisualStyle(VisualStyle style)
		{
			// The comparison avoids an invalidation and a VisualStyleChanged event when the style
			// is reapplied unchanged.
			if (this.statusBar.VisualStyle != style)
			{
				this.statusBar.VisualStyle = style;
				this.InvalidateAllState();
				this.OnVisualStyleChanged(EventArgs.Empty);
			}
		}
		void IRibbonHostView.ApplyRibbonStyle(RibbonStyle style)
		{
			this.RibbonStyle = style;
		}

		#endregion // IRibbonHostView

		#region RibbonHost

		bool RibbonHost.IsInitializing
		{
			get
			{
				return this.base_flags[4];
			}
		}

		bool RibbonHost.IsUpdating
		{
			get
			{
				// Any nesting depth counts as updating, including the large value set by Dispose.
				return this.updateState != 0;
			}
		}

		bool RibbonHost.IsDesignMode
		{
			get
			{
				return this.DesignMode;
			}
		}

		bool RibbonHost.IsRightToLeft
		{
			get
			{
				return this.IsRightToLeftLayout;
			}
		}

		System.Drawing.Font RibbonHost.Font
		{
			get
			{
				return this.Font;
			}
		}

		bool RibbonHost.IsCustomStyle
		{
			get
			{
				return this.statusBar.VisualStyle == VisualStyle.Custom;
			}
		}

		RibbonStyle RibbonHost.RibbonStyle
		{
			get
			{
				return this.RibbonStyle;
			}
		}

		RibbonThemeSet RibbonHost.ThemeSet
		{
			get
			{
				return this.statusBar.ThemeSet;
			}
		}

		RibbonStyler RibbonHost.Styler
		{
			get
			{
				return this.statusBar.Styles;
			}
		}

		ImageList RibbonHost.SmallImageList
		{
			get
			{
				return this.smallImages;
			}
		}

		ImageList RibbonHost.LargeImageList
		{
			get
			{
				return this.largeImages;
			}
		}

		ChangeNotifier RibbonHost.Designer
		{
			get
			{
				// A designer is returned only inside a design-mode site whose designer is a
				// ChangeNotifier that has finished initializing. Callers treat null as run time.
				if (this.Site != null && this.Site.DesignMode)
				{
					IDesignerHost idh = (IDesignerHost)this.Site.GetService(typeof(IDesignerHost));
					if (idh != null)
					{
						ChangeNotifier idt = idh.GetDesigner(this) as ChangeNotifier;
						if (idt != null && idt.Initialized)
						{
							return idt;
						}
					}
				}

				return null;
			}
		}

		bool RibbonHost.HasToolTip
		{
			get
			{
				return this.SuperTooltip != null;
			}
		}

		C1SuperTooltipBase RibbonHost.ToolTip
		{
			get
			{
				return this.EffectiveTooltip;
			}
		}

		ToolTipSettings RibbonHost.ToolTipSettings
		{
			get
			{
				return toolTipSettings;
			}
		}

		bool RibbonHost.PermanentIDs
		{
			get
			{
				return this.base_flags[64];
			}
		}

		Control RibbonHost.AdditionalHostControl
		{
			get
			{
				return this.additionalHostControl;
			}
			set
			{
				this.additionalHostControl = value;
			}
		}

		void RibbonHost.RegisterHotKey(RibbonItemGroup itemOrInputControl, Keys shortcut)
		{
			this.RegisterKeyShortcut(itemOrInputControl, shortcut);
		}

		void RibbonHost.UnregisterHotKey(RibbonItemGroup itemOrInputControl)
		{
			this.UnregisterKeyShortcut(itemOrInputControl);
		}

		void RibbonHost.RefreshView(
			bool structural)
		{
			this.RequestRepaint(structural);
		}

		void RibbonHost.RefreshView(
			bool structural, 
			bool style)
		{
			this.RequestLayout(structural, style);
		}

		void RibbonHost.RefreshAll()
		{
			this.InvalidateAllState();
		}

		void RibbonHost.RaiseRibbonEvent(IRibbonElement item, RibbonEventType eventType)
		{
			// Items raising events are expected to be Components. The cast throws for any other
			// IRibbonElement.
			this.OnRibbonEvent(new RibbonEventArgs((Component)item, eventType));
		}

		void RibbonHost.RaiseToolTipLinkClicked(object sender, C1SuperLabelLinkClickedEventArgs e)
		{
			this.HandleTooltipLinkClicked(sender, e);
		}

		void RibbonHost.ControlHostFromXmlNode(
			ControlHostFromXmlNodeEventArgs e)
		{
			this.OnControlHostFromXmlNode(e);
		}

		void RibbonHost.ItemDeserialized(
			ItemDeserializedEventArgs e)
		{
			this.OnItemDeserialized(e);
		}

		void RibbonHost.GroupDeserialized(
			GroupDeserializedEventArgs e)
		{
			// not applicaple to sb
		}

		void RibbonHost.TabDeserialized(
			TabDeserializedEventArgs e)
		{
			// not applicaple to sb
		}

		void RibbonHost.TabGroupDeserialized(
			TabGroupDeserializedEventArgs e)
		{
			// not applicaple to sb
		}

		void RibbonHost.MouseEnter()
		{
			this.OnMouseEnter(EventArgs.Empty);
		}

		void RibbonHost.MouseLeave()
		{
			this.OnMouseLeave(EventArgs.Empty);
		}

		#endregion

		#region IRibbonElement

		bool IRibbonElement.IsVisible
		{
			get
			{
				return this.base_flags[4];
			}
		}

		string IRibbonElement.Caption
		{
			get
			{
				return this.Name;
			}
		}

		RibbonHost IRibbonElement.Renderer
		{
			get
			{
				return this;
			}
			set
			{
				// NA
			}
		}

		bool IRibbonElement.IsSelected
		{
			get
			{
				return true;
			}
		}

		void IRibbonElement.Refresh()
		{
			// NA
		}

		IRibbonElement IRibbonElement.Parent2
		{
			get
			{
				return null;
			}
		}

		void IRibbonElement.AddItemsTo(IRibbonElement item, CollectionBase collection)
		{
			// not applicable to sb
		}

		ItemKind IRibbonElement.Children
		{
			get
			{
				return ItemKind.StatusBar;
			}
		}

		Element IRibbonElement.Surface
		{
			get
			{
				return this.statusBar;
			}
		}

		string IRibbonElement.Tooltip
		{
			get
			{
				return this.Text;
			}
		}

		Font IRibbonElement.Font
		{
			get
			{
				return this.Font;
			}
		}

		RibbonItemCollectionBase IRibbonElement.GetItemCollection(ItemCollectionKind strip)
		{
			switch (strip)
			{
				case ItemCollectionKind.Left:
					return this.leftItems;
				case ItemCollectionKind.Right:
					return this.rightItems;
				default:
					return null;
			}
		}

		C1.Framework.ElementList IRibbonElement.GetElements(ItemCollectionKind strip)
		{
			switch (strip)
			{
				case ItemCollectionKind.Left:
					return this.statusBar.NotificationsArea.Children;
				case ItemCollectionKind.Right:
					return this.statusBar.ViewControlsArea.Children;
				default:
					return null;
			}
		}

		Type[] IRibbonElement.GetItemTypes(ItemCollectionKind strip)
		{
			Type[] supportedChildTypes = null;
			if (
				strip == ItemCollectionKind.Left ||
				strip == ItemCollectionKind.Right)
			{
				supportedChildTypes = new Type[] { 
				typeof(RibbonButton), 
				typeof(RibbonColorPicker), 
				typeof(RibbonComboBox), 
				typeof(RibbonDatePicker),
				typeof(RibbonFontComboBox),
				typeof(RibbonGallery), 
				typeof(RibbonLabel),
				typeof(RibbonMenu), 
				typeof(RibbonNumericBox), 
				typeof(RibbonProgressBar), 
				typeof(RibbonSeparator), 
				typeof(RibbonSplitButton), 
				typeof(RibbonTextBox),
				typeof(RibbonTimePicker),
				typeof(RibbonToggleButton), 
				typeof(RibbonTrackBar), 
                typeof(RibbonControlHost)
			};
			}
			return supportedChildTypes;
		}

		bool IRibbonElement.CanAccept(IRibbonElement item, ItemCollectionKind strip)
		{
			if (
				strip == ItemCollectionKind.Left ||
				strip == ItemCollectionKind.Right)
			{
				switch (item.Children)
				{
					case
						ItemKind.Button:
					case ItemKind.ColorPicker:
					case ItemKind.ComboBox:
					case ItemKind.DatePicker:
					case ItemKind.FontComboBox:
					case ItemKind.Gallery:
					case ItemKind.Label:
					case ItemKind.Menu:
					case ItemKind.NumericBox:
					case ItemKind.ProgressBar:
					case ItemKind.Separator:
					case ItemKind.SplitButton:
					case ItemKind.TextBox:
					case ItemKind.TimePicker:
					case ItemKind.ToggleButton:
					case ItemKind.TrackBar:
					case ItemKind.ControlHost:
					case ItemKind.CheckBox:
						return true;
				}
			}

			return false;
		}

		string IRibbonElement.GetItemName(ItemCollectionKind strip)
		{
			switch (strip)
			{
				case ItemCollectionKind.Left:
					return Localization.Strings.MiscStrings.SbLeftPaneItemsCE;
				case ItemCollectionKind.Right:
					return Localization.Strings.MiscStrings.SbRightPaneItemsCE;
				default:
					return null;
			}
		}

		IContainer IRibbonElement.Components
		{
			get { return this.Container; }
		}

		#endregion

		#region serialization/deserialization

		/// <summary>
		/// Load a StatusBar Xml template from a Xml file.
		/// </summary>
		/// <param name="fileName">The file path of the StatusBar Xml template.</param>
		/// <returns>True if the StatusBar Xml template is successfully loaded; otherwise, false.</returns>
		public bool Load(string fileName)
		{
			XmlDocument xd = new XmlDocument();
			// With no resolver, external DTDs and entities are not fetched while the template is
			// read.
			xd.XmlResolver = null;
			xd.Load(fileName);
			return Load(xd);
		}

		/// <summary>
		/// Load a StatusBar Xml template from a stream.
		/// </summary>
		/// <param name="stream">The stream that contains the StatusBar Xml template.</param>
		/// <returns>True if the StatusBar Xml template is successfully loaded; otherwise, false.</returns>
		public bool Load(System.IO.Stream stream)
		{
			System.Xml.XmlDocument xd = new System.Xml.XmlDocument();
			xd.XmlResolver = null;
			xd.Load(stream);
			return Load(xd);
		}

		/// <summary>
		/// Load a StatusBar Xml template from a XmlDocument object.
		/// </summary>
		/// <param name="doc">The XmlDocument object that contains the StatusBar Xml template.</param>
		/// <returns>True if the StatusBar Xml template is successfully loaded; otherwise, false.</returns>
		public bool Load(XmlDocument doc)
		{
			// The document must have a root element named statusBar. Any other root returns false
			// and changes nothing.
			XmlNode sbNode = doc.SelectSingleNode("statusBar");

			if (sbNode == null)
			{
				return false;
			}

			ChangeNotifier idt = ((RibbonHost)this).Designer;
			// At design time the whole load runs in one designer transaction, so it can be undone
			// as a single step.
			System.ComponentModel.Design.DesignerTransaction dst = null;
			if (idt != null)
			{
				dst = idt.DesignerHost.CreateTransaction(
					Localization.DesignStrings.MiscStrings.LoadSbTemplate);
			}

			this.BeginUpdate();

			try
			{
				// Shortcuts are cleared before the old items are disposed. Re-created items
				// register their shortcuts again as they load.
				this.ClearKeyShortcuts();
				if (idt != null)
				{
					idt.ClearFloatieOwners();
				}

				// Missing attributes fall back to the property defaults: -1 width, drop-downs on
				// top, grip shown.
				this.RightPaneWidth = XmlUtil.Read(sbNode, "rightPaneWidth", -1);
				this.ShowDropDownsOnTop = XmlUtil.Read(sbNode, "showDropDownsOnTop", true);
				this.SizingGrip = XmlUtil.Read(sbNode, "sizingGrip", true);

				// The font string is parsed with the invariant culture. This matches Save, so
				// templates do not depend on the machine's locale.
				string attFont = XmlUtil.Read(sbNode, "font", string.Empty);
				if (attFont.Length > 0)
				{
					TypeConverter fontConverter = TypeDescriptor.GetConverter(typeof(Font));
					this.Font = (Font)fontConverter.ConvertFromString(null, System.Globalization.CultureInfo.InvariantCulture, attFont);
				}
				else
				{
					this.ResetFont();
				}

                attFont = XmlUtil.Read(sbNode, "fontPadding", string.Empty);
                if (attFont.Length > 0)
                {
                    // Enum.Parse is case-sensitive and throws on an unknown name. The exception
                    // passes through the finally block, which cancels the transaction.
                    this.FontPadding = ((FontPadding)Enum.Parse(typeof(FontPadding), attFont));
                }
                else
                {
                    this.FontPadding = FontPadding.Inherit;
                }

				// Attributes with the 0x suffix hold an ARGB value in hex, as Save writes it. For
				// example, "FFFF0000" parses to 0xFFFF0000, which is opaque red.
				attFont = XmlUtil.Read(sbNode, "foreColorDisabled0x", string.Empty);
				if (attFont.Length > 0)
				{
					this.ForeColorDisabled = RibbonColorPalette.FromHexString(int.Parse(attFont, System.Globalization.NumberStyles.AllowHexSpecifier));
				}
				else
				{
					// backward compatible
					attFont = XmlUtil.Read(sbNode, "foreColorDisabled", string.Empty);
					if (attFont.Length > 0)
					{
						this.ForeColorDisabled = RibbonColorPalette.FromHexString(int.Parse(attFont));
					}
					else
					{
						this.ResetForeColorDisabled();
					}
				}

				attFont = XmlUtil.Read(sbNode, "foreColorInner0x", string.Empty);
				if (attFont.Length > 0)
				{
					this.ForeColorInner = RibbonColorPalette.FromHexString(int.Parse(attFont, System.Globalization.NumberStyles.AllowHexSpecifier));
				}
				else
				{
					// backward compatible
					attFont = XmlUtil.Read(sbNode, "foreColorInner", string.Empty);
					if (attFont.Length > 0)
					{
						this.ForeColorInner = RibbonColorPalette.FromHexString(int.Parse(attFont));
					}
					else
					{
						this.ResetForeColorInner();
					}
				}

				attFont = XmlUtil.Read(sbNode, "foreColorMenuItem0x", string.Empty);
				if (attFont.Length > 0)
				{
					this.ForeColorMenuItem = RibbonColorPalette.FromHexString(int.Parse(attFont, System.Globalization.NumberStyles.AllowHexSpecifier));
				}
				else
				{
					// backward compatible
					attFont = XmlUtil.Read(sbNode, "foreColorMenuItem", string.Empty);
					if (attFont.Length > 0)
					{
						this.ForeColorMenuItem = RibbonColorPalette.FromHexString(int.Parse(attFont));
					}
					else
					{
						this.ResetForeColorMenuItem();
					}
				}

				attFont = XmlUtil.Read(sbNode, "foreColorOuter0x", string.Empty);
				if (attFont.Length > 0)
				{
					this.ForeColorOuter = RibbonColorPalette.FromHexString(int.Parse(attFont, System.Globalization.NumberStyles.AllowHexSpecifier));
				}
				else
				{
					// backward compatible
					attFont = XmlUtil.Read(sbNode, "foreColorOuter", string.Empty);
					if (attFont.Length > 0)
					{
						this.ForeColorOuter = RibbonColorPalette.FromHexString(int.Parse(attFont));
					}
					else
					{
						this.ResetForeColorOuter();
					}
				}

				attFont = XmlUtil.Read(sbNode, "foreColorTextBox0x", string.Empty);
				if (attFont.Length > 0)
				{
					this.ForeColorTextBox = RibbonColorPalette.FromHexString(int.Parse(attFont, System.Globalization.NumberStyles.AllowHexSpecifier));
				}
				else
				{
					// backward compatible
					attFont = XmlUtil.Read(sbNode, "foreColorTextBox", string.Empty);
					if (attFont.Length > 0)
					{
						this.ForeColorTextBox = RibbonColorPalette.FromHexString(int.Parse(attFont));
					}
					else
					{
						this.ResetForeColorTextBox();
					}
				}

				// Old templates have no toolTipSettings element and carry only toolTipMaxWidth. A
				// missing value gives 0.
				XmlNode ttNode = sbNode.SelectSingleNode("toolTipSettings");
				if (ttNode == null)
				{
					InnerTooltip.MaximumWidth = XmlUtil.Read(sbNode, "toolTipMaxWidth", 0);
				}
				else
				{
					this.toolTipSettings.LoadFromXml(ttNode); 
				}

				// Load left pane items.
				this.LeftPaneItems.ClearAndDisposeItems();
				XmlNode paneNode = sbNode.SelectSingleNode("leftPane");
				if (paneNode != null)
				{
					this.LoadItems(this.LeftPaneItems, paneNode);
				}

				// Load right pane items.
				this.RightPaneItems.ClearAndDisposeItems();
				paneNode = sbNode.SelectSingleNode("rightPane");
				if (paneNode != null)
				{
					this.LoadItems(this.RightPaneItems, paneNode);
				}

				// The deserialized event fires after both panes are loaded and before the designer
				// floaties are reattached.
				OnStatusBarDeserialized(EventArgs.Empty);

				if (idt != null)
				{
					idt.AddStatusBarPaneFloatieOwner(false);
					idt.AddStatusBarPaneFloatieOwner(true);
				}

                if (dst != null)
                {
                    // The transaction is set to null after Commit, so the finally block cancels
                    // only when an exception skipped this point.
                    dst.Commit();
                    dst = null;
                }
			}
			finally
			{
                if (dst != null)
                {
                    dst.Cancel();
                }
				// EndUpdate always runs, so a failed load does not leave painting locked.
				this.EndUpdate();
			}

			return true;
		}

		private void LoadItems(
			RibbonItemCollection ric, 
			XmlNode node)
		{
			foreach (XmlNode node2 in node.ChildNodes)
			{ 
				// Only element nodes become items. Comments, whitespace and text inside a pane are
				// skipped.
				if (node2.NodeType == XmlNodeType.Element)
				{
					RibbonItem item = RibbonItem.CreateFromXml(node2, this);
					// The item is added to the collection before its custom XML is applied, so it
					// already has this host when its properties load.
					ric.Add(item);
					item.LoadCustomXml(node2, this);
					OnItemDeserialized(new ItemDeserializedEventArgs(item));
				}
			}
		}

		/// <summary>
		/// Serializes the Ribbon into a Xml file.
		/// </summary>
		/// <param name="fileName">The full path of the file to save the Xml template to.</param>
		public void Save(string fileName)
		{
			// The writer is disposed after Save, which flushes and closes the file.
			using (XmlTextWriter tw = new XmlTextWriter(fileName, System.Text.Encoding.UTF8))
			{
				tw.Formatting = System.Xml.Formatting.Indented;
				Save(tw);
			}
		}

		/// <summary>
		/// Serializes the Ribbon into a stream.
		/// </summary>
		/// <param name="stream">The stream to save the Xml template to.</param>
		public void Save(System.IO.Stream stream)
		{
			// Disposing the writer also closes the stream passed in.
			using (XmlTextWriter tw = new XmlTextWriter(stream, System.Text.Encoding.UTF8))
			{
				tw.Formatting = System.Xml.Formatting.Indented;
				Save(tw);
			}
		}

		/// <summary>
		/// Serializes the Ribbon into a XmlTextWriter object.
		/// </summary>
		/// <param name="writer">The XmlTextWriter object to save the Xml template to.</param>
		public void Save(XmlTextWriter writer)
		{
			writer.WriteStartElement("statusBar");

			// Values equal to the given defaults are not written. Load applies the same defaults
			// when an attribute is absent.
			XmlUtil.Write(writer, "rightPaneWidth", this.rightPaneWidthSetting, -1);

			XmlUtil.Write(writer, "showDropDownsOnTop", this.ShowDropDownsOnTop, true);
			XmlUtil.Write(writer, "sizingGrip", this.SizingGrip, true);

			// ShouldSerializeFont is not public on the base class, so it is found by reflection.
			// If it is not found, the font is never written.
			MethodInfo mif = this.GetType().GetMethod("ShouldSerializeFont", BindingFlags.NonPublic | BindingFlags.Instance);
			if (mif != null && (bool)mif.Invoke(this, null))
			{
				string attFont = TypeDescriptor.GetConverter(typeof(Font))
					.ConvertToString(null, System.Globalization.CultureInfo.InvariantCulture, this.Font);
				writer.WriteAttributeString("font", attFont);
			}

			if (this.FontPadding != FontPadding.Inherit)
            {
                writer.WriteAttributeString("fontPadding", this.FontPadding.ToString());
            }

			if (ShouldSerializeForeColorDisabled())
			{
				// The color is written as eight hex digits with the 0x attribute name. Load reads
				// that form first.
				writer.WriteAttributeString("foreColorDisabled0x", this.ForeColorDisabled.ToArgb().ToString("X8"));
			}

			if (ShouldSerializeForeColorInner())
			{
				writer.WriteAttributeString("foreColorInner0x", this.ForeColorInner.ToArgb().ToString("X8"));
			}

			if (ShouldSerializeForeColorMenuItem())
			{
				writer.WriteAttributeString("foreColorMenuItem0x", this.ForeColorMenuItem.ToArgb().ToString("X8"));
			}

			if (ShouldSerializeForeColorOuter())
			{
				writer.WriteAttributeString("foreColorOuter0x", this.ForeColorOuter.ToArgb().ToString("X8"));
			}

			if (ShouldSerializeForeColorTextBox())
			{
				writer.WriteAttributeString("foreColorTextBox0x", this.ForeColorTextBox.ToArgb().ToString("X8"));
			}

			// The tooltip settings are written as a child element before the panes. Load looks
			// them up by name, so the order is not required when reading.
			this.toolTipSettings.SaveToXml(writer);

			// Save left pane items
			writer.WriteStartElement("leftPane");
			foreach (RibbonItem item in LeftPaneItems)
			{
				item.SaveCustomXml(writer);
			}
			writer.WriteEndElement();

			// Save right pane items
			writer.WriteStartElement("rightPane");
			foreach (RibbonItem item in RightPaneItems)
			{
				item.SaveCustomXml(writer);
			}
			writer.WriteEndElement();

			writer.WriteEndElement();
		}

		#endregion // serialization/deserialization

		#region public properties

		/// <summary>
		/// Gets the collection of ribbon items on the left pane.
		/// </summary>
		[
		C1Category("Behavior"),
		C1Description("C1StatusBar.LeftPaneItems", "Collection of status bar items on the left pane."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public RibbonItemCollection LeftPaneItems
		{
			get { return this.leftItems; }
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeLeftPaneItems()
		{
			return this.leftItems.Count > 0;
		}

		/// <summary>
		/// Gets the collection of ribbon items on the right pane.
		/// </summary>
		[
		C1Category("Behavior"),
		C1Description("C1StatusBar.RightPaneItems", "Collection of status bar items on the right pane."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public RibbonItemCollection RightPaneItems
		{
			get { return this.rightItems; }
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeRightPaneItems()
		{
			return this.rightItems.Count > 0;
		}

		/// <summary>
		/// Gets or sets the maximum allowed width of tooltips, in pixels. Has no effect for %extprop%% ToolTipProvider.
		/// </summary>
		[
		System.Obsolete("Use the ToolTipSettings.MaximumWidth property instead."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public int ToolTipMaxWidth
		{
			get
			{
				return this.InnerTooltip.MaximumWidth;
			}
			set
			{
				this.InnerTooltip.MaximumWidth = value;
			}
		}

		/// <summary>
		/// Gets or sets the ImageList to get the small images to display on the status bar.
		/// Can be an empty reference (<b>Nothing</b> in Visual Basic).
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.SmallImageList", "The ImageList to get the small images to display on the status bar."),
		DefaultValue(null),
		RefreshProperties(RefreshProperties.Repaint)
		]
		public ImageList SmallImageList
		{
			get
			{
				return this.smallImages;
			}
			set
			{
				if (this.smallImages != value)
				{
					EventHandler changeHandler = new EventHandler(this.OnChangeImageList);
					EventHandler disposeHandler = new EventHandler(this.OnDisposeSmallImages);

					if (this.smallImages != null)
					{
						this.smallImages.RecreateHandle -= changeHandler;
						this.smallImages.Disposed -= disposeHandler;
					}

					this.smallImages = value;

					if (value != null)
					{
						value.RecreateHandle += changeHandler;
						value.Disposed += disposeHandler;
					}

					RequestLayout(true, true);
				}
			}
		}

		/// <summary>
		/// Gets or sets the ImageList to get the large images to display on the status bar.
		/// Can be an empty reference (<b>Nothing</b> in Visual Basic).
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.LargeImageList", "The ImageList to get the large images to display on the status bar."),
		DefaultValue(null),
		RefreshProperties(RefreshProperties.Repaint)
		]
		public ImageList LargeImageList
		{
			get
			{
				return this.largeImages;
			}
			set
			{
				if (this.largeImages != value)
				{
					EventHandler changeHandler = new EventHandler(this.OnChangeImageList);
					EventHandler disposeHandler = new EventHandler(this.OnDisposeLargeImages);

					if (this.largeImages != null)
					{
						this.largeImages.RecreateHandle -= changeHandler;
						this.largeImages.Disposed -= disposeHandler;
					}

					this.largeImages = value;

					if (value != null)
					{
						value.RecreateHandle += changeHandler;
						value.Disposed += disposeHandler;
					}

					RequestLayout(true, true);
				}
			}
		}

		/// <summary>
		/// Gets or sets the visual style of the status bar control.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.VisualStyle", "The visual style of the status bar control.")
		]
		public VisualStyle VisualStyle
		{
			get
			{
				return this.statusBar.VisualStyle;
			}
			set
			{
				// The value is stored in the ambient property first, so ShouldSerializeVisualStyle
				// and ResetVisualStyle see it whichever path follows.
				this.vs.SetValue(value);

				// When a ribbon form owns this bar, the style is set on the form, and the form
				// applies it back here.
				C1RibbonForm f = this.rawElement as C1RibbonForm;
				if (f != null)
				{
					if (!DesignMode)
					{
						f.VisualStyle = value;
					}
					else
					{
						// In design mode the value is set through the PropertyDescriptor so the
						// designer records the change on the form.
						PropertyDescriptor pd = TypeDescriptor.GetProperties(f).Find("VisualStyle", false);
						if (pd != null)
						{
							pd.SetValue(f, value);
						}
					}
				}
				else
				{
					((IRibbonHostView)this).ApplyVisualStyle(value);
					// Without an owner form, the style is applied here and then passed to the
					// other ribbon controls on the containing form.
					Form f2 = this.FindForm();
					if (f2 != null)
					{
						RibbonUtilities.ApplyVisualStyle(f2, value, this);
					}
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeVisualStyle()
		{
			// When a ribbon form owns the bar, the form's style is serialized instead, so nothing
			// is written here.
			if (this.rawElement == null)
			{
				return this.vs.HasValue();
			}
			else
			{
				return false;
			}
		}

		/// <summary>
		/// Resets the VisualStyle property to its default value.
		/// </summary>
		protected void ResetVisualStyle()
		{
			// A reset is ignored while a ribbon form owns the style.
			if (this.rawElement == null)
			{
				this.vs.Reset();
				VisualStyle v = this.vs.GetValue();
				((IRibbonHostView)this).ApplyVisualStyle(v);
				Form f = this.FindForm();
				if (f != null)
				{
					RibbonUtilities.RefreshRibbonsExcept(f, this);
				}
			}
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected void OnAmbientChangedVisualStyle()
		{
			if (this.rawElement == null)
			{
				((IRibbonHostView)this).ApplyVisualStyle(this.vs.GetValue());
			}
		}

		internal void ApplyVisualStyle2(VisualStyle vs)
		{
			// This sets and applies the style without the forwarding done by the public setter.
			this.vs.SetValue(vs);
			((IRibbonHostView)this).ApplyVisualStyle(vs);
		}

		internal void ResetVisualStyleState()
		{
			this.vs.Reset();
			VisualStyle v = this.vs.GetValue();
			((IRibbonHostView)this).ApplyVisualStyle(v);
		}

		/// <summary>
		/// Gets or sets the RibbonStyle object used to configure appearance settings for this control.
		/// <para>
		/// Setting a new RibbonStyle can have significant performance implications because re-reading the current paint state usually
		/// requires re-reading images and font values from the operating system, so set this property with care.
		/// However, if the StatusBar's VisualStyle is not VisualStyle.Custom, this property sets no effect. 
		/// </para>
		/// </summary>
		[
		Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden)
		]
		public RibbonStyle RibbonStyle
		{
			get 
			{
				// The default is the shared RibbonStyle.Instance. It is not marked as owned, so
				// DisposeStyle only detaches from it and never disposes it.
				if (this.ribbonStyle == null)
				{
					this.ribbonStyle = RibbonStyle.Instance;
					this.ribbonStyle.StyleChanged += new EventHandler(ribbonStyle_StyleChanged);

				}
				return this.ribbonStyle;
			}
			set 
			{
				if (this.ribbonStyle != value)
				{
					// This detaches from, and when owned disposes, the previous style before the
					// new one is stored.
					this.DisposeStyle();

					this.ribbonStyle = value;
					if (value != null)
					{
						this.ribbonStyle.StyleChanged += new EventHandler(this.ribbonStyle_StyleChanged);
					}
					// The change handler is invoked directly so the new style takes effect at
					// once, even when value is null.
					this.ribbonStyle_StyleChanged(this, EventArgs.Empty);
				}
			}
		}

		private void ribbonStyle_StyleChanged(object sender, EventArgs e)
		{
			// The appearance is marked dirty for any style. Size and repaint follow only for the
			// Custom visual style, the only one that reads the RibbonStyle.
			this.base_flags[1024] = true;
			if (this.statusBar.VisualStyle == VisualStyle.Custom)
			{
				Size v = ClientSize;
				// The custom style decides the bar's height, and the width is kept.
				v.Height = this.RibbonStyle.ConstSet[StyleConst.StatusBarHeight];
				ClientSize = v;
				this.InvalidateAllState();
			}
		}

		/// <summary>
		/// Gets the ToolTipSettings that defines built-in ToolTip appearance for this control.
		/// </summary>
		[
		C1Category("Behavior"),
		C1Description("C1StatusBar.ToolTipSettings", "Gets or sets the properties of the built-in tooltip."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public ToolTipSettings ToolTipSettings
		{
			get
			{
				return this.toolTipSettings;
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeToolTipSettings()
		{
			return DpiHelper.HasSerializableProperties(this.toolTipSettings);
		}		

		/// <summary>
		/// Gets or sets a value indicating whether the StatusBar can receive focus.
		/// </summary>
		[
		C1Category("Behavior"),
		C1Description("C1StatusBar.Selectable", "Indicates whether the StatusBar can receive the input focus."),
		DefaultValue(false)
		]
		public bool Selectable
		{
			get
			{
				// The style Selectable is cleared in the constructor, which matches
				// DefaultValue(false).
				return GetStyle(ControlStyles.Selectable);			
			}
			set
			{
				SetStyle(ControlStyles.Selectable, value);	
			}
		}

		/// <summary>
		/// Gets or sets the width of the right pane of the status bar. 
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.RightPaneWidth", "Width of the right pane of the status bar."),
		Localizable(true)
		]
		public int RightPaneWidth
		{
			get
			{
				// At run time the getter reports the actual laid-out width. In design mode it
				// reports the stored setting, so -1 stays -1 and is not serialized as a measured
				// width.
				if (!DesignMode)
				{
					return this.statusBar.ViewControlsArea.Width;
				}
				else
				{
					return this.rightPaneWidthSetting;
				}
			}
			set
			{
				// Any negative value means auto, so -5 is stored as -1.
				if (value < -1)
				{
					value = -1;
				}

				if (this.rightPaneWidthSetting != value)
				{
					this.rightPaneWidthSetting = value;
					this.UpdateRightPaneWidth();
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeRightPaneWidth()
		{
			// Only a fixed width (0 or more) is serialized. -1 is the default.
			return this.rightPaneWidthSetting >= 0;
		}

		/// <summary>
		/// Sets the value of RightPaneWidth to its default value.
		/// </summary>
		protected void ResetRightPaneWidth()
		{
			this.RightPaneWidth = -1;
		}

		/// <summary>
		/// Gets or sets a value indicating whether the drop-down windows appears on top of the status bar.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.ShowDropDownsOnTop", "Indicates whether the drop-down windows should appear on top of the status bar."),
		DefaultValue(true)
		]
		public bool ShowDropDownsOnTop
		{
			get
			{
				return this.base_flags[256];
			}
			set
			{
				// This only stores the flag. Nothing here triggers a repaint.
				this.base_flags[256] = value;
			}
		}

		/// <summary>
		/// Gets or sets a value that determines whether the status bar shows a sizing grip.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.SizingGrip", "Determines whether the status bar has a sizing grip."),
		DefaultValue(true)
		]
		public bool SizingGrip
		{
			get
			{
				return this.base_flags[512];
			}
			set
			{
				if (this.SizingGrip != value)
				{
					this.base_flags[512] = value;

					this.RequestLayout(true, true);
				}
			}
		}

        private ItemFontInfo EP
        {
            get
            {
                if (this.itemFontInfo == null)
                {
                    this.itemFontInfo = new ItemFontInfo();
                }
                return this.itemFontInfo;
            }
        }

        /// <summary>
        /// Gets or sets whether the StatusBar should use padding to avoid text clipping.
        /// <para>This property is only useful when RibbonStyle is Office System 2007. </para>
        /// </summary>
        [
        C1Category("Appearance"),
        C1Description("C1StatusBar.FontPadding", "Specifies whether the StatusBar should use padding to avoid text clipping."),
        DefaultValue(FontPadding.Inherit),
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public FontPadding FontPadding
        {
            get
            {
                // These properties share one ItemFontInfo lazily. Reading a property never creates
                // it.
                return this.itemFontInfo == null ? FontPadding.Inherit : this.itemFontInfo.Padding;
            }
            set
            {
                if (this.FontPadding != value)
                {
                    EP.Padding = value;
                    // A padding change needs a relayout only for non-custom styles.
                    if (this.statusBar.VisualStyle != VisualStyle.Custom) RequestLayout(true, true);
                }
            }
        }

		/// <summary>
		/// Gets or sets the foreground color for disabled elements.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.ForeColorDisabled", "The foreground color for disabled elements."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public Color ForeColorDisabled
		{
			get
			{
				// ForeColorDisabled is stored in the BackColor slot of ItemFontInfo. The other
				// ForeColor properties also use slots with different names, so keep the mapping
				// when editing.
				return this.itemFontInfo == null ? Color.Transparent : this.itemFontInfo.BackColor;
			}
			set
			{
				if (this.ForeColorDisabled != value)
				{
					EP.BackColor = value;
					this.RequestRepaint(false);
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeForeColorDisabled()
		{
			// Transparent counts as not set for these colors. Save and ShouldSerialize both rely
			// on that.
			return this.ForeColorDisabled != Color.Transparent;
		}

		/// <summary>
		/// Sets the ForeColorDisabled to its default value.
		/// </summary>
		protected void ResetForeColorDisabled()
		{
			this.ForeColorDisabled = Color.Transparent;
		}

		/// <summary>
		/// Gets or sets the foreground color for inner elements.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.ForeColorInner", "The foreground color for inner elements."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public Color ForeColorInner
		{
			get
			{
				return this.itemFontInfo == null ? Color.Transparent : this.itemFontInfo.ForeColor;
			}
			set
			{
				if (this.ForeColorInner != value)
				{
					EP.ForeColor = value;
					this.RequestRepaint(false);
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeForeColorInner()
		{
			return this.ForeColorInner != Color.Transparent;
		}

		/// <summary>
		/// Sets the ForeColorInner to its default value.
		/// </summary>
		protected void ResetForeColorInner()
		{
			this.ForeColorInner = Color.Transparent;
		}

		/// <summary>
		/// Gets or sets the foreground color for menu item elements.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.ForeColorMenuItem", "The foreground color for menu item elements."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public Color ForeColorMenuItem
		{
			get
			{
				return this.itemFontInfo == null ? Color.Transparent : this.itemFontInfo.BorderColor;
			}
			set
			{
				if (this.ForeColorMenuItem != value)
				{
					EP.BorderColor = value;
					this.RequestRepaint(false);
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeForeColorMenuItem()
		{
			return this.ForeColorMenuItem != Color.Transparent;
		}

		/// <summary>
		/// Sets the ForeColorMenuItem to its default value.
		/// </summary>
		protected void ResetForeColorMenuItem()
		{
			this.ForeColorMenuItem = Color.Transparent;
		}

		/// <summary>
		/// Gets or sets the foreground color for outer elements.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.ForeColorOuter", "The foreground color for outer elements."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public Color ForeColorOuter
		{
			get
			{
				return this.itemFontInfo == null ? Color.Transparent : this.itemFontInfo.HoverColor;
			}
			set
			{
				if (this.ForeColorOuter != value)
				{
					EP.HoverColor = value;
					this.RequestRepaint(false);
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeForeColorOuter()
		{
			return this.ForeColorOuter != Color.Transparent;
		}

		/// <summary>
		/// Sets the ForeColorOuter to its default value.
		/// </summary>
		protected void ResetForeColorOuter()
		{
			this.ForeColorOuter = Color.Transparent;
		}

		/// <summary>
		/// Gets or sets the foreground color for text edit elements.
		/// </summary>
		[
		C1Category("Appearance"),
		C1Description("C1StatusBar.ForeColorTextBox", "The foreground color for text edit elements."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public Color ForeColorTextBox
		{
			get
			{
				return this.itemFontInfo == null ? Color.Transparent : this.itemFontInfo.PressedColor;
			}
			set
			{
				if (this.ForeColorTextBox != value)
				{
					EP.PressedColor = value;
					this.RequestRepaint(false);
				}
			}
		}

		/// <summary>
		/// This method indicates whether to serialize current property value to code
		/// </summary>
		/// <returns>True if the current property value should be serialized</returns>
		protected bool ShouldSerializeForeColorTextBox()
		{
			return this.ForeColorTextBox != Color.Transparent;
		}

		/// <summary>
		/// Sets the ForeColorTextBox to its default value.
		/// </summary>
		protected void ResetForeColorTextBox()
		{
			this.ForeColorTextBox = Color.Transparent;
		}

		/// <summary>
		/// In design mode, gets or sets the ID property backup for every RibbonItem in the LeftPaneItems/RightPaneItems collections.
		/// Do not serialize the ID property to the View, because those IDs are meaningless in design mode.
		/// This property has no effect in run mode.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		DefaultValue(false)
		]
		public bool PermanentIDs
		{
			get
			{
				return this.base_flags[64];
			}
			set
			{
				this.base_flags[64] = value;
			}
		}

		/// <summary>
		/// Gets or sets the text rendering hint.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Advanced),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new System.Drawing.Text.TextRenderingHint TextRenderingHint
		{
			get
			{
				return base.TextRenderingHint;
			}
			set
			{
				base.TextRenderingHint = value;
			}
		}

		/// <summary>
		/// Gets or sets a value indicating whether the control and all its parent controls are displayed.
		/// </summary>
		[
		C1Category("Behavior"),
		C1Description("C1StatusBar.Visible", "Gets or sets a value indicating whether the control and all its parent controls are displayed."),
		Localizable(true)
		]
		public new bool Visible
		{
			get
			{
				return base.Visible;
			}
			set
			{
                // When the owning ribbon form is also the parent, the form's ClientSizeSet flag is
                // cleared while the visibility changes and then restored.
                C1RibbonForm f = this.rawElement as C1RibbonForm;

                if (f == null)
                {
                    base.Visible = value;
                }
                else if ((object)this.rawElement != this.lastParent)
                {
                    base.Visible = value;
                }
                else
                {
                    bool orgHasStatusBar = f.ClientSizeSet;
                    f.ClientSizeSet = false;

                    base.Visible = value;

                    f.ClientSizeSet = orgHasStatusBar;
                }
			}
		}

		#endregion // public Properties

		#region hide X/Win features

		/// <summary>
		/// Not a public API.
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AutoSizeElement AutoSizeElement
		{
			get
			{
				return base.AutoSizeElement;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		 Localizable(false)]
		public new System.Drawing.Point Location
		{
			get
			{
				return base.Location;
			}
			set
			{
				base.Location = value;
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		 Localizable(false)]
		public new System.Drawing.Size Size
		{
			get
			{
				return base.Size;
			}
			set
			{
				base.Size = value;
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Localizable(false)]
		public new System.Windows.Forms.Padding Padding
		{
			get
			{
				return base.Padding;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden)]
		public override AnchorStyles Anchor
		{
			get
			{
				return base.Anchor;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden)]
		public override bool AutoSize
		{
			get
			{
				return base.AutoSize;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Size MaximumSize
		{
			get
			{
				return base.MaximumSize;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Size MinimumSize
		{
			get
			{
				return base.MinimumSize;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[DefaultValue(typeof(Color), "WindowText"),
		Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor
		{
			get
			{
				return base.ForeColor;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[DefaultValue(typeof(Color), "WindowText"),
		Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor
		{
			get
			{
				return base.BackColor;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[DefaultValue(null),
		Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override Image BackgroundImage
		{
			get
			{
				return base.BackgroundImage;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[DefaultValue(ImageLayout.Tile),
		Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override ImageLayout BackgroundImageLayout
		{
			get
			{
				return base.BackgroundImageLayout;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderStyle BorderStyle
		{
			get
			{
				return base.BorderStyle;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Cursor Cursor
		{
			get
			{
				return base.Cursor;
			}
			set
			{
				base.Cursor = value;
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(
			DesignerSerializationVisibility.Hidden)]
		public override DockStyle Dock
		{
			get
			{
				return base.Dock;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[DefaultValue(false),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new bool TabStop
		{
			get
			{
				// TabStop is always reported as false, and assignments are ignored.
				return false; // no use
			}
			set
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DefaultValue(0)]
		public new int TabIndex
		{
			get
			{
				return 0; // no use.
			}
			set
			{
			}
		}

		/// <summary>
		///  Not a public API.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override ScrollBars ScrollBars
		{
			get
			{
				return base.ScrollBars;
			}
			set
			{
			}
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Drawing.Point ScrollPosition
		{
			get
			{
				return base.ScrollPosition;
			}
			set
			{
			}
		}
		
		/// <summary>
		/// Not a public API.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Drawing.Size ScrollSize
		{
			get
			{
				return base.ScrollSize;
			}
			set
			{
				// The scroll size is passed on only once a handle exists. Earlier assignments are
				// dropped.
				if (this.IsHandleCreated)
				{
					base.ScrollSize = value;
				}
			}
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ScrollTrack
		{
			get
			{
				return base.ScrollTrack;
			}
			set
			{
			}
		}

		#endregion // hide X/Win features

		#region events

		/// <summary>
		/// Occurs when other Ribbon events occur.
		/// </summary>
		[
		C1Category("Action"),
		C1Description("C1StatusBar.RibbonEvent", "Occurs when other Ribbon events occur.")
		]
		public event RibbonEventHandler RibbonEvent;

		/// <summary>
		/// Occurs when RibbonEvent is fired.
		/// </summary>
		/// <param name="e">A RibbonEventArgs that contains the event data.</param>
		protected virtual void OnRibbonEvent(RibbonEventArgs e)
		{
			if (RibbonEvent != null)
			{
				RibbonEvent(this, e);
			}
		}

		/// <summary>
		/// Occurs after the user clicks a hyperlink in the tooltip. Has no effect for %extprop%% ToolTipProvider. 
		/// </summary>
		[
		C1Category("Action"),
		C1Description("C1StatusBar.ToolTipLinkClicked", "Occurs after the user clicks a hyperlink in the tooltip.")
		]
		public event ToolTipLinkClickedEventHandler ToolTipLinkClicked;

		/// <summary>
		/// Occurs when ToolTipLinkClicked is fired.
		/// </summary>
		/// <param name="e">A ToolTipLinkClickedEventArgs that contains the event data.</param>
		protected virtual void OnToolTipLinkClicked(ToolTipLinkClickedEventArgs e)
		{
			if (ToolTipLinkClicked != null)
			{
				ToolTipLinkClicked(this, e);
			}
		}

		internal void HandleTooltipLinkClicked(object sender, C1SuperLabelLinkClickedEventArgs e)
		{
			if (!IsDisposed)
			{
				// An open popup is closed before the form is activated and the link event fires.
				if (PopupWindow.ActivePopup != null)
				{
					PopupWindow.ActivePopup.CloseOnUiThread();
				}

				DpiHelper.HideTooltipAndActivateForm(this, sender as C1SuperTooltipBase);

				this.OnToolTipLinkClicked(new ToolTipLinkClickedEventArgs(e.Button, e.HRef, e.Target));
			}
		}

		/// <summary>
		/// Occurs when the value of the <see cref="VisualStyle"/> property changes.
		/// </summary>
		[
		C1Category("PropertyChanged", "Property Changed"), 
		C1Description("C1StatusBar.VisualStyleChanged", "Occurs when the value of the VisualStyle property changes.")
		]
		public event EventHandler VisualStyleChanged;

		/// <summary>
		/// Raises the <see cref="VisualStyleChanged"/> event.
		/// </summary>
		/// <param name="e">An <see cref="EventArgs"/> object that contains the event data.</param>
		protected virtual void OnVisualStyleChanged(EventArgs e)
		{
			if (this.VisualStyleChanged != null) this.VisualStyleChanged(this, e);
		}

		/// <summary>
		/// Occurs before a RibbonControlHost starts loading from XML.
		/// </summary>
		[
		C1Category("Serialization"),
		C1Description("C1StatusBar.ControlHostFromXmlNode", "Occurs before a RibbonControlHost starts loading from XML.")
		]
		public event EventHandler<ControlHostFromXmlNodeEventArgs> ControlHostFromXmlNode;

		/// <summary>
		/// Raises the <see cref="ControlHostFromXmlNode"/> event.
		/// </summary>
		/// <param name="e">A ControlHostFromXmlNodeEventArgs that contains the event data.</param>
		protected virtual void OnControlHostFromXmlNode(ControlHostFromXmlNodeEventArgs e)
		{
			if (ControlHostFromXmlNode != null) 
				ControlHostFromXmlNode(this, e);
		}

		/// <summary>
		/// Occurs when the C1StatusBar control is loaded from XML.
		/// </summary>
		[
		C1Category("Serialization"),
		C1Description("C1StatusBar.StatusBarDeserialized", "Occurs when the C1StatusBar control is loaded from XML.")
		]
		public event EventHandler<EventArgs> StatusBarDeserialized;

		/// <summary>
		/// Raises the <see cref="StatusBarDeserialized"/> event.
		/// </summary>
		/// <param name="e">An <see cref="EventArgs"/> object that contains the event data.</param>
		protected virtual void OnStatusBarDeserialized(EventArgs e)
		{
			if (StatusBarDeserialized != null) 
				StatusBarDeserialized(this, e);
		}

		/// <summary>
		/// Occurs when a RibbonItem is loaded from XML.
		/// </summary>
		[
		C1Category("Serialization"),
		C1Description("C1StatusBar.ItemDeserialized", "Occurs when a RibbonItem is loaded from XML.")
		]
		public event EventHandler<ItemDeserializedEventArgs> ItemDeserialized;

		/// <summary>
		/// Raises the <see cref="ItemDeserialized"/> event.
		/// </summary>
		/// <param name="e">An <see cref="ItemDeserializedEventArgs"/> object that contains the event data.</param>
		protected virtual void OnItemDeserialized(ItemDeserializedEventArgs e)
		{
			if (ItemDeserialized != null) 
				ItemDeserialized(this, e);
		}

		#region Hide events

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler BackColorChanged
		{
			add
			{
			}
			remove
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler BackgroundImageChanged
		{
			add
			{
			}
			remove
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler BackgroundImageLayoutChanged
		{
			add
			{
			}
			remove
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler DockChanged
		{
			add
			{
			}
			remove
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler ForeColorChanged
		{
			add
			{
			}
			remove
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event ControlEventHandler ControlAdded
		{
			add
			{
			}
			remove
			{
			}
		}

		/// <summary>
		/// Not applicable to StatusBar.
		/// </summary>
		[Browsable(false), 
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event ControlEventHandler ControlRemoved
		{
			add
			{
			}
			remove
			{
			}
		} 

		#endregion

		#endregion // events

		#region public methods

		/// <summary>
		/// These are standard Win32 message and hit-test codes.
		/// </summary>
		private const int WM_SETREDRAW = 0x000B;
		private const int WM_ERASEBKGND = 0x0014;
		private const int WM_NCHITTEST = 0x0084;
		private const int WM_LBUTTONDOWN = 0x0201;
		private const int HTTRANSPARENT = -1;
		private const int HTBOTTOMLEFT = 16;
		private const int HTBOTTOMRIGHT = 17;

		/// <summary>
		/// Performs multiple property changes at once.
		/// It is usually called when a batch set of permanent <see cref="RibbonItem"/> objects are to be initialized at run time. 
		/// Calling the <see cref="BeginUpdate"/> method at the start of initialization,
		/// changing desired properties and then calling the <see cref="EndUpdate"/> method at the end of initialization can improve performance.
		/// </summary>
		public void BeginUpdate()
		{
			// Only the outermost BeginUpdate sends WM_SETREDRAW with 0 to stop the window from
			// redrawing. Inner calls only raise the count.
			if (this.updateState > 0)
			{
				this.updateState++;
			}
			else
			{
				this.updateState = 1;
				if (this.IsHandleCreated)
				{
					// A control without a handle is still counted. Only the redraw message is
					// skipped.
					Win32.SendMessage(this.Handle, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero);
				}
			}
		}

		/// <summary>
		/// Lets the control resume logic of the paining and property changing.
		/// It is usually called when a batch set of permanent <see cref="RibbonItem"/> objects are to be initialized at run time.
		/// Calling the <see cref="BeginUpdate"/> method at the start of initialization,
		/// changing desired properties and then calling the <see cref="EndUpdate"/> method at the end of initialization can improve performance.
		/// </summary>
		public void EndUpdate()
		{
			// Each EndUpdate undoes one BeginUpdate. Only the call that brings the count from 1 to
			// 0 turns redraw back on and relayouts. Calls made while the count is 0 do nothing.
			if (this.updateState > 1)
			{
				this.updateState--;
			}
			else
			{
				if (this.updateState != 0)
				{
					this.updateState = 0;
					if (this.IsHandleCreated)
					{
						Win32.SendMessage(this.Handle, WM_SETREDRAW, new IntPtr(1), IntPtr.Zero);
						// The redraw lock suppressed painting, so the control and its children are
						// invalidated in full.
						this.Invalidate(true);
					}
					this.RequestLayout(true, true);
				}
			}
		}

		/// <summary>
		/// Gets an item by its name from the <see cref="LeftPaneItems"/> collection or the <see cref="RightPaneItems"/> collection.
		/// </summary>
		/// <param name="name">The name of the item to locate.</param>
		/// <returns>An item whose name matches the specified <paramref name="name"/> argument, if an item is located; null otherwise.</returns>
		public System.ComponentModel.Component GetItemByName(string name)
		{
			System.ComponentModel.Component tmp = null;

			// A null or empty name returns null without a search. The left pane is searched before
			// the right, so on a duplicate name the left item wins.
			if (!string.IsNullOrEmpty(name))
			{
				if (RibbonUtilities.FindItemByName(name, this.leftItems, ref tmp))
				{
					return tmp;
				}

				if (RibbonUtilities.FindItemByName(name, this.rightItems, ref tmp))
				{
					return tmp;
				}
			}

			return null;
		}

		/// <summary>
		/// Gets an item by its unique ID in the <see cref="LeftPaneItems"/> collection or the <see cref="RightPaneItems"/> collection.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Component GetItemByID(string ID)
		{
			// Item IDs are looked up as names.
			return this.GetItemByName(ID);
		}

		/// <summary>
		/// Returns the C1StatusBar's item or element displayed at the specified point.
		/// </summary>
		/// <param name="point">The position in client coordinates.</param>
		/// <returns>
		/// The C1StatusBar's item at the specified point; otherwise, null.
		/// To get the actual item object, check the returned type.
		/// </returns>
		public System.ComponentModel.Component GetItemAt(System.Drawing.Point point)
		{
			Element elem = this.HitTest(point);
			// The walk goes up from the hit element to the nearest one holding a ribbon element.
			// Inner parts of an item then resolve to the item.
			for (; elem != null; elem = elem.Parent)
			{
				if (elem is IRibbonElementHolder)
				{
					break;
				}
			}

			System.ComponentModel.Component result = null;

			if (elem != null)
			{
				IRibbonElement element = ((IRibbonElementHolder)elem).Element2;

				if ((object)element is RibbonItem)
				{
					result = element as RibbonItem;
				}
			}

			// A point on the bar but not on any item returns the status bar itself. A point
			// outside the client area returns null.
			if (result == null)
			{
				if (this.ClientRectangle.Contains(point))
				{
					result = this;
				}
			}

			return result;
		}

		/// <summary>
		/// Returns the C1StatusBar's item or element displayed at the specified point.
		/// </summary>
		/// <param name="x">The x-coordinate of the item, in client coordinates.</param>
		/// <param name="y">The y-coordinate of the item, in client coordinates.</param>
		/// <returns>
		/// The C1StatusBar's item at the specified point; otherwise, null.
		/// To get the actual item object, check the returned type.
		/// </returns>
		public System.ComponentModel.Component GetItemAt(int x, int y)
		{
			return this.GetItemAt(new Point(x, y));
		}

		/// <summary>
		/// Returns the bounding rectangle for the specified item, in client coordinates.
		/// </summary>
		/// <param name="item">The item for which to get the client coordinates.</param>
		/// <exception cref="System.ArgumentNullException">The specified item is null.</exception>
		/// <returns>
		/// A <see cref="Rectangle"/> that represents the bounding rectangle for the specified item,
		/// if the rectangle can be determined; otherwise, Rectangle.Empty.
		/// </returns>
		public System.Drawing.Rectangle GetItemBounds(System.ComponentModel.Component item)
		{
			if (item == null)
			{
				throw new ArgumentNullException("item");
			}

			Element rawElem = null;
			if (item is RibbonItem)
			{
				rawElem = ((RibbonItem)item).element;
			}

			// Bounds are reported only for an item whose element is hosted by this control. Items
			// on another host give Rectangle.Empty.
			if (rawElem != null && rawElem.HostControl == this)
			{
				return this.GetBounds(rawElem);
			}

			return System.Drawing.Rectangle.Empty;
		}

		#endregion // public methods

		#region AccessibilityObject

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override AccessibleObject CreateAccessibilityInstance()
		{
			return new C1StatusBarAccessibleObject(this);
		}

		#endregion // AccessibilityObject

		#region windows messages

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override bool IsMouseInsideXView()
		{
			return DpiHelper.IsWindowUnderMouse(this.Handle);
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void OnFontChanged(EventArgs e)
		{
			base.OnFontChanged(e);

			// A font change marks the appearance dirty and every element for remeasuring, because
			// text sizes change.
			this.base_flags[1024] = true;

			if (this.statusBar != null)
			{
				RibbonUtilities.MarkDirtyRecursive(this.statusBar);
			}

			this.InvalidateAllState();
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void CreateHandle()
		{
			// Handle creation runs under the shared RibbonUtilities lock, between the layout and
			// render notifications.
			RibbonUtilities.NotifyLayoutPass(4);

			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(4);

				base.CreateHandle();
			}

			RibbonUtilities.NotifyRenderPass(4);
		}

		/// <summary>
		///  Not a public API.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			// When the control is in the locked and painting state, do not check the redrawance
			if (this.updateState != 0)
			{
				return;
			}

			RibbonUtilities.NotifyLayoutPass(5);

			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(5);

				// The pending work is done in a fixed order: tooltip and RTL, then style, then
				// grip and size. Style must be applied before the client size is recomputed.
				if (this.base_flags[32])
				{
					this.base_flags[32] = false;
					this.UpdateToolTip();
					this.statusBar.RightToLeft = this.IsRightToLeftLayout;
				}

				if (this.base_flags[8])
				{
					this.base_flags[8] = false;
					this.statusBar.ApplyCurrentStyle();
				}

				if (this.base_flags[16])
				{
					this.statusBar.UpdateSizingGrip();
					// The relayout flag is cleared before RefreshClientSize. A resize raised from
					// there can then set it again for the next paint instead of being lost.
					this.base_flags[16] = false;

					this.RefreshClientSize();
				}

				base.OnPaint(e);
			}

			RibbonUtilities.NotifyRenderPass(5);
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		[System.Security.Permissions.SecurityPermissionAttribute(System.Security.Permissions.SecurityAction.LinkDemand, Flags = System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)]
		protected override void WndProc(ref Message m)
		{
			// While updates are locked, the erase is reported as done, so the background is not
			// cleared with nothing painted over it.
			if (m.Msg == WM_ERASEBKGND && this.updateState != 0)
			{
				m.Result = new IntPtr(1);
				return;
			}

			if (m.Msg == WM_LBUTTONDOWN)
			{
				// A click on the bar closes any key tips open on the owner's ribbon.
				this.CloseRibbonKeyTips();
			}

			if (m.Msg == WM_NCHITTEST)
			{
				// The lParam holds screen coordinates. That is why the grip rectangle is converted
				// with RectangleToScreen.
				int x = Win32.GET_X_LPARAM(m.LParam);
				int y = Win32.GET_Y_LPARAM(m.LParam);

				if (this.statusBar.IsSizingGripVisible)
				{
					Rectangle rect = this.GetBounds(this.statusBar.SizingGripElement);
					if (this.RectangleToScreen(rect).Contains(x, y))
					{
						// Reporting the grip as a bottom corner makes Windows resize the form from
						// it. The corner is left-hand in right-to-left layouts.
						m.Result = new IntPtr(this.IsRightToLeftLayout ? HTBOTTOMLEFT : HTBOTTOMRIGHT);
						return;
					}
				}

				// A strip along the bottom of the owner form reports HTTRANSPARENT, so hits there
				// go to the window beneath. The strip is the corner radius high, or 1 or 0 pixels
				// when the owner reports Checked.
				if (this.rawElement != null && this.rawElement.IsDisabled && !this.rawElement.IsPressed)
				{
					Rectangle rect = ((Form)this.rawElement).Bounds;

					int statusBarHeigth = RibbonThemeResources.BottomCornerRadius;
					if (this.rawElement.IsChecked)
					{
						statusBarHeigth = this.rawElement.IsHot ? 1 : 0;
					}

					rect = new Rectangle(rect.X, rect.Bottom - statusBarHeigth, rect.Width, statusBarHeigth);

					if (rect.Contains(x, y))
					{
						m.Result = new IntPtr(HTTRANSPARENT);
						return;
					}
				}
			}

			base.WndProc (ref m);
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void OnMouseUp(MouseEventArgs e)
		{
			if (!this.IsDisposed)
			{
				base.OnMouseUp(e);
			}
		}

		#endregion // wm

		#region Inner Event Handlers

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void OnEnabledChanged(EventArgs e)
		{
			// The panel's Enabled state is set before base handlers run, so they see it already
			// updated.
			this.statusBar.Enabled = this.Enabled;

			base.OnEnabledChanged(e);

			this.RequestRepaint(false);
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void OnVisibleChanged(EventArgs e)
		{
			base.OnVisibleChanged (e);

            if (this.rawElement != null && this.rawElement.IsDisabled)
            {
                this.rawElement.Hover();
            }
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void OnRightToLeftChanged(EventArgs e)
		{
			base.OnRightToLeftChanged (e);

			this.InvalidateAllState();
		}

		/// <summary>
		/// Not a public API.
		/// </summary>
		protected override void OnParentChanged(EventArgs e)
		{
			base.OnParentChanged (e);

			// Handlers are moved from the old parent to the new one so a former parent does not
			// keep this control alive.
			if (this.lastParent != null)
			{
				this.lastParent.Resize -= new System.EventHandler(this.C1StatusBarOnXView_ParentResized);
				this.lastParent.VisibleChanged -= new System.EventHandler(this.C1StatusBarOnXView_ParentVisibleChanged);
			}

			this.lastParent = this.Parent;

			if (this.lastParent != null)
			{
				this.lastParent.Resize += new System.EventHandler(this.C1StatusBarOnXView_ParentResized);
				this.lastParent.VisibleChanged += new System.EventHandler(this.C1StatusBarOnXView_ParentVisibleChanged);

				// A control created in code and never initialized through ISupportInitialize is
				// initialized the first time it gets a parent. Otherwise all state is invalidated
				// for the new parent.
				if (!this.base_flags[2] && !this.base_flags[4])
				{
					((ISupportInitialize)this).BeginInit();
					((ISupportInitialize)this).EndInit();
				}
				else
				{
					this.InvalidateAllState();
				}
			}
		}

		private void C1StatusBarOnXView_ParentResized(object sender, System.EventArgs e)
		{
			Form f = this.FindForm();
			// When the form is minimized, any open popup is closed and the hover state cleared.
			if (f != null && f.WindowState == FormWindowState.Minimized)
			{
				if (PopupWindow.ActivePopup != null)
				{
					PopupWindow.ActivePopup.CloseOnUiThread();
				}
				this.OnMouseLeave(EventArgs.Empty);
			}

			this.RequestLayout(false, true);
		}

		private void C1StatusBarOnXView_ParentVisibleChanged(object sender, System.EventArgs e)
		{
			this.RequestLayout(true, true);
		}

		private void OnInnerTooltipLinkClicked(object sender, C1SuperLabelLinkClickedEventArgs e)
		{
			this.HandleTooltipLinkClicked(sender, e);
		}

		private void OnChangeImageList(object sender, System.EventArgs e)
		{
			this.RequestLayout(true, true);
		}

		private void OnDisposeSmallImages(object sender, System.EventArgs e)
		{
			// The handlers are detached and the reference dropped, so the bar never draws from a
			// disposed list.
			if (this.smallImages != null)
			{
				this.smallImages.RecreateHandle -= new System.EventHandler(this.OnChangeImageList);
				this.smallImages.Disposed -= new System.EventHandler(this.OnDisposeSmallImages);
				this.smallImages = null;
			}
		}

		private void OnDisposeLargeImages(object sender, System.EventArgs e)
		{
			if (this.largeImages != null)
			{
				this.largeImages.RecreateHandle -= new System.EventHandler(this.OnChangeImageList);
				this.largeImages.Disposed -= new System.EventHandler(this.OnDisposeLargeImages);
				this.largeImages = null;
			}
		}

		#endregion // Inner Event Handlers

		#region Inner helper

		internal StatusBarPanel RootElement
		{
			get
			{
				return this.statusBar;
			}
		}

		private bool ownsRibbonStyle
		{
			get
			{
				return this.base_flags[128];
			}
			set
			{
				this.base_flags[128] = value;
			}
		}

		private void DisposeStyle()
		{
			if (this.ribbonStyle != null)
			{
				this.ribbonStyle.StyleChanged -= new System.EventHandler(this.ribbonStyle_StyleChanged);
				// Only styles created here (see ThemeChanged) are disposed. Shared or
				// caller-supplied styles are only detached.
				if (this.ownsRibbonStyle)
				{
					this.ownsRibbonStyle = false;
					this.ribbonStyle.Dispose();
				}
				this.ribbonStyle = null;
			}
		}

		internal bool NeedsTooltipRefresh
		{
			get
			{
				return this.base_flags[1024];
			}
			set
			{
				this.base_flags[1024] = value;
			}
		}

		internal bool HasOwnerRibbon
		{
			get
			{
				return this.rawElement != null;
			}
		}

		internal bool CompactMode
		{
			get
			{
				return this.base_flags[1];
			}
			set
			{
				this.base_flags[1] = value;
			}
		}

		internal bool IsFloatingLayout
		{
			get
			{
				// The floating layout applies only with the Windows 7 theme, and either with no
				// owner or with an owner that reports Disabled and not Hot.
				return RibbonThemeResources.IsWindows7Style && (this.rawElement == null || (this.rawElement.IsDisabled && !this.rawElement.IsHot));
			}
		}

		internal bool IsRightToLeftLayout
		{
			get
			{
				return this.RightToLeft == RightToLeft.Yes && (this.rawElement == null || this.rawElement.IsExpanded);
			}
		}

		internal void RequestRepaint(bool structuralChange)
		{
			// A non-structural repaint is skipped for the Custom style. Structural changes always
			// repaint.
			if (structuralChange || this.statusBar.VisualStyle != VisualStyle.Custom)
			{
				// Nothing is queued while updates are locked or before the control has a parent.
				// EndUpdate and OnParentChanged request the work later.
				if (this.updateState == 0 && this.lastParent != null)
				{
					this.base_flags[8] = true;
					base.Invalidate();
				}
			}
		}

		internal void RequestLayout(bool paintChange, bool structuralChange)
		{
			if (this.updateState == 0 && this.lastParent != null)
			{
				if (paintChange)
				{
					this.base_flags[8] = true;
				}

				if (structuralChange)
				{
					this.base_flags[16] = true;
				}

				base.Invalidate();
			}
		}

		internal void InvalidateAllState()
		{
			// The tooltip refresh flag is kept even when the rest is skipped, so the next paint
			// still rebuilds the tooltip.
			this.base_flags[32] = true;

			if (this.updateState == 0 && this.lastParent != null)
			{
				this.base_flags[8] = true;
				this.base_flags[16] = true;

				base.Invalidate();
			}
		}

		private void UpdateToolTip()
		{
			ToolTipSettings ve = this.toolTipSettings;
			if (this.statusBar.VisualStyle != VisualStyle.Custom)
			{
				// Gradient
				switch (this.statusBar.VisualStyle)
				{
					case VisualStyle.Office2007Black:
					case VisualStyle.Office2010Black:
					case VisualStyle.Windows7:
						// Only these styles set a gradient. Other non-custom styles keep the
						// previous gradient.
						ve.InternalBackgroundGradient = ToolTipGradient.Vista;
						break;
					case VisualStyle.Office2007Blue:
					case VisualStyle.Office2010Blue:
						ve.InternalBackgroundGradient = ToolTipGradient.Blue;
						break;
					case VisualStyle.Office2007Silver:
					case VisualStyle.Office2010Silver:
						ve.InternalBackgroundGradient = ToolTipGradient.Silver;
						break;
				}

				//Font
				ve.InternalFont = this.Font; // tooltip wants to recalculate the font, so do not remove this line

				ve.ResetInternalBackColor();
				ve.ResetInternalForeColor();
				ve.ResetInternalBorderColor();
				ve.ResetInternalBorder();
				ve.ResetInternalShadow();
				ve.ResetInternalRoundedCorners();
				ve.ResetInternalUseFading();
			}
			else
			{
				// for custom style
				RibbonStyle rs = this.RibbonStyle;

				//Gradient
				ve.InternalBackgroundGradient = (ToolTipGradient)rs.ConstSet[StyleConst.TooltipGradient];

				// Font
				ve.InternalFont = rs.FontSet[StyleFont.Tooltip].GetFont(this.Font);

				// BackColor
				ve.InternalBackColor = DpiHelper.EnsureOpaque(rs.ColorSet[StyleColor.TooltipBackground]);

				// ForeColor
				ve.InternalForeColor = rs.ColorSet[StyleColor.TooltipText];

				// BorderColor
				ve.InternalBorderColor = rs.ColorSet[StyleColor.TooltipBorder];

				// ShowBorder
				ve.InternalBorder = rs.FlagSet[StyleFlag.TooltipBorder];

				// ShowShadow
				ve.InternalShadow = rs.FlagSet[StyleFlag.TooltipShadow];

				// RoundedCorners
				ve.InternalRoundedCorners = rs.FlagSet[StyleFlag.TooltipRoundedCorners];

				// FadingEffect
				ve.InternalUseFading = rs.FlagSet[StyleFlag.TooltipUseFading];
			}
		}

		private void RefreshClientSize()
		{
			Size v = this.ClientSize;
			if (this.statusBar.VisualStyle == VisualStyle.Custom)
			{
				// For the Custom style the height comes from the style. Otherwise it is 23 logical
				// pixels, or one less in the floating layout.
				v.Height = this.RibbonStyle.ConstSet[StyleConst.StatusBarHeight];
			}
			else
			{
				v.Height = DpiHelper.ToDevice(23);
                if (this.IsFloatingLayout)
                {
                    v.Height -= 1;
                }
			}
			this.ClientSize = v;
			// The client width may have changed, so the right pane width is capped again.
			this.UpdateRightPaneWidth();
		}

		internal void UpdateRightPaneWidth()
		{
			if (this.rightPaneWidthSetting >= 0)
			{
				// A fixed width is capped to the available width. For example, a setting of 200
				// with 150 available gives 150.
				this.statusBar.ViewControlsArea.Width = Math.Min(this.rightPaneWidthSetting, this.statusBar.AvailableWidth);
			}
			else
			{
				bool sizeToContent = false;
				// In design mode, a right pane with no visible items gets 50 logical pixels so it
				// stays visible and can be targeted.
				if (this.DesignMode)
				{
					sizeToContent = true;
					foreach (RibbonItem item in this.rightItems)
					{
						if (!item.IsDisposed && item.Visible)
						{
							sizeToContent = false;
							break;
						}
					}
				}

				if (sizeToContent)
				{
					this.statusBar.ViewControlsArea.Width = DpiHelper.ToDevice(50);
				}
				else
				{
					this.statusBar.ViewControlsArea.SetFlags(Element.ElementFlags.SizeToContent, true);
				}
			}
		}

		internal void EnterCompactMode() 
		{
			if (!this.base_flags[1])
			{
				this.base_flags[1] = true;
				this.RequestRepaint(true);
			}
		}
		internal void ExitCompactMode()
		{
			if (this.base_flags[1])
			{
				this.base_flags[1] = false;
				this.RequestRepaint(true);
			}
		}

		#endregion // Inner helper

		#region mnemonic

		/// <summary>
		/// Not a public API.
		/// </summary>
		[System.Security.Permissions.UIPermission(
		   System.Security.Permissions.SecurityAction.LinkDemand,
		   Window = System.Security.Permissions.UIPermissionWindow.AllWindows)]
		 protected override bool ProcessMnemonic(char charCode)
		{
			// Mnemonics are ignored unless this control and all its parents are visible, and they
			// need Alt to be held.
			if (!RibbonUtilities.IsControlChainVisible(this))
			{
				return false;
			}

			if ((Control.ModifierKeys & Keys.Alt) != 0)
			{
				IMnemonicElement fre = this.FindMnemonicElement(this.statusBar, charCode);
				if (fre != null)
				{
					return fre.HandleMnemonic();
				}
            }

			return false;
		}

		char cacheCharCode = (char)0;
		IEnumerator<IMnemonicElement> cacheEtors = null;
		IMnemonicElement FindMnemonicElement(Element leafElem, char charCode)
		{
			// Avoid enumeration overhead by caching the enumerators when the charCode is the same.
			if (this.cacheCharCode != charCode || this.cacheEtors == null)
			{
				this.cacheCharCode = charCode;
				this.cacheEtors = this.CacheEnumerator(leafElem, charCode);
			}

			while (this.cacheEtors.MoveNext())
			{
				// Find the first usable element.
				if (((Element)this.cacheEtors.Current).IsVisible)
				{
					return this.cacheEtors.Current;
				}
			}

			// Use a new enumerator if we do not get what we want.
			this.cacheEtors = this.CacheEnumerator(leafElem, charCode);
			while (this.cacheEtors.MoveNext())
			{
				// Find the first usable element.
				if (((Element)this.cacheEtors.Current).IsVisible)
				{
					return this.cacheEtors.Current;
				}
			}

			return null;
		}
		IEnumerator<IMnemonicElement> CacheEnumerator(Element leafElem, char charCode)
		{
			// The elements are copied into a list so the saved enumerator does not depend on the
			// element tree being unchanged between key presses.
			List<IMnemonicElement> l = new List<IMnemonicElement>(RibbonUtilities.EnumerateMnemonicElements(leafElem, charCode));
			return l.GetEnumerator();
		}

		#endregion

		#region F10

		internal bool HasF10Shortcut()
		{
			for (int i = 0; i < this.hostControlShortcuts.Count; i++)
			{
				// F10 counts only if some element of the group is attached to a parent and
				// enabled.
				if (this.hostControlShortcuts[i] == Keys.F10)
				{
					foreach (RibbonElement elem in this.hostControls[i].items)
					{
						if (elem.Parent != null && elem.IsEnabled)
						{
							return true;
						}
					}
				}
			}

			return false;
		}

		#endregion // F10

		#region Shortcuts

		internal bool TryProcessShortcut(ref Message msg, Keys k)
		{
			for (int i = 0; i < this.hostControlShortcuts.Count; i++)
			{
				if (this.hostControlShortcuts[i] == k)
				{
					RibbonItemGroup group = this.hostControls[i];

					RibbonElement elem = null;
					// Only the first element attached to a parent is used. Its enabled state
					// decides the result.
					foreach (RibbonElement elem2 in group.items)
					{
						if (elem2.Parent != null)
						{
							elem = elem2;
							break;
						}
					}

					if (elem != null && elem.IsEnabled)
					{
						if (elem is RibbonButtonElement)
						{
							this.CloseRibbonKeyTips();
							((RibbonButtonElement)elem).RaiseClick();
						}
						else if (elem is SplitButtonElement)
						{
							this.CloseRibbonKeyTips();
							((SplitButtonElement)elem).RaiseClick();
						}

						// The key is reported as handled for any enabled element, even one that is
						// not a button or split button.
						return true;
					}
				}
			}

			return false;
		}

		private void CloseRibbonKeyTips()
		{
			if (this.rawElement is C1RibbonForm)
			{
				C1Ribbon tmp = ((C1RibbonForm)this.rawElement).Ribbon;
				if (tmp != null && tmp.Visible)
				{
					tmp.CloseKeyTips();
				}
			}
		}

		internal void ClearKeyShortcuts()
		{
			this.hostControls.Clear();
			this.hostControlShortcuts.Clear();
		}

		internal void RegisterKeyShortcut(RibbonItemGroup itemOrInputControl, Keys shortcut)
		{
			// Keys.None unregisters the shortcut.
			if (shortcut == Keys.None)
			{
				this.UnregisterKeyShortcut(itemOrInputControl);
				return;
			}

			bool hit = false;

			// A control already registered has its shortcut replaced, so each control holds at
			// most one entry.
			for (int i = 0; i < this.hostControls.Count; i++)
			{
				if (this.hostControls[i] == itemOrInputControl)
				{
					this.hostControlShortcuts[i] = shortcut;
					hit = true;
					break;
				}
			}

			if (!hit)
			{
				this.hostControls.Add(itemOrInputControl);
				this.hostControlShortcuts.Add(shortcut);
			}
		}

		internal void UnregisterKeyShortcut(RibbonItemGroup itemOrInputControl)
		{
			// The match is overwritten with the last entry and the last slot is removed. Removal
			// costs O(1), but the order of the lists is not kept.
			for (int i = this.hostControls.Count - 1, r = 0; r <= i; r++)
			{
				if (this.hostControls[r] ==  itemOrInputControl)
				{
					if (r < i)
					{
						this.hostControls[r] = this.hostControls[i];
						this.hostControlShortcuts[r] = this.hostControlShortcuts[i];
					}
					this.hostControls.RemoveAt(i);
					this.hostControlShortcuts.RemoveAt(i);

					break;
				}
			}
		}

		#endregion

		#region Theme Engine Implementations
		/// <summary>
		/// Changes the theme of the control
		/// </summary>
		/// <param name="newTheme">The new Theme</param>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void ThemeChanged(object newTheme)
		{
			ThemeReader ini = null;

			// A null theme resets the control to the standard theme appearance.
			if (newTheme != null)
			{
				ini = new ThemeReader(newTheme);

				// VisualStyle
				VisualStyle vs = ini.GetEnum("C1Ribbon\\VisualStyle", VisualStyle.Custom);
				if (vs != this.VisualStyle)
				{
					this.VisualStyle = vs;
				}

				// A built-in visual style needs no RibbonStyle, so the method stops here.
				if (vs != VisualStyle.Custom)
				{
					return;
				}
			}

			RibbonStyle rs = this.ribbonStyle;
			bool createStyle = false;
			// A new style is created whenever the current one is not owned, so a shared or
			// caller-supplied style is never changed here.
			if (rs == null || !this.ownsRibbonStyle)
			{
				rs = new RibbonStyle();
				createStyle = true;
			}

			if (ini == null)
			{
				rs.Refresh(RibbonStyle.InitFlagsStandardThemeSupport, RibbonStyle.InitFlagsAllAppearanceTemplates, false);
			}
			else
			{
				RibbonStyleLoader.ApplyStyle(rs, ini);
			}

			if (createStyle)
			{
				// The style is assigned before ownsRibbonStyle is set. The setter's DisposeStyle
				// clears the flag for the old style, and the new style is then marked as owned.
				this.RibbonStyle = rs;
				this.ownsRibbonStyle = true;
			}
		}
		#endregion // Theme Engine Implementations

	}
}
