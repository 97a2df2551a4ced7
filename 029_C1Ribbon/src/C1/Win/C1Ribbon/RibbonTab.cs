using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.Windows.Forms;
using System.Xml;
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon.Design;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	///<summary>
	/// Represents a tab within a <see cref='C1.Win.C1Ribbon.C1Ribbon'/>.
	///</summary>
	///<remarks>
	/// <para>Each tab within a ribbon contains a list of groups.  The groups on the tab can be accessed
	/// through the <see cref='C1.Win.C1Ribbon.RibbonTab.Groups'/> collection.  Each group contains a
	/// list of items.  In order for a ribbon tab to appear on the ribbon, it must be added to
	/// the <see cref='C1.Win.C1Ribbon.C1Ribbon.Tabs'/> collection.</para>
	///</remarks>
	[DesignTimeVisible(false)]
	[ToolboxItem(false)]
	[Designer(typeof(RibbonTabDesigner))]
	public partial class RibbonTab : Component, IRibbonElement
	{
		#region Constructors
		///<summary>
		/// Initializes a new instance of the <see cref='RibbonTab'/> class.
		///</summary>
		public RibbonTab() : this(string.Empty) {}

		///<summary>
		/// Initializes a new instance of the <see cref='RibbonTab'/> class with the specified text.
		///</summary>
		///<param name='text'>The text shown on the tab.</param>
		public RibbonTab(string text)
		{
			_element = new RibbonTabElement(this);
			_groups = new RibbonGroupCollection(this);
            Text = text;
		}
		#endregion

		#region Internal
		#region Methods

		/// <summary>
		/// Idempotent: the _contentDisposed flag makes a second call a no-op, so both Dispose and
		/// any earlier explicit detach can call it.
		/// </summary>
		internal void DetachAndClearGroups()
		{
			if(!_contentDisposed)
			{
				if(_ribbon != null)
				{
					// The floatie owner must be unregistered from the notifier before the groups
					// are disposed, otherwise the notifier would keep a reference to this tab's
					// element.
					ChangeNotifier notifier = _ribbon.Notifier;
					if(notifier != null)
						notifier.RemoveFloatieOwner(_element);
				}
				_groups.ClearAndDisposeGroups();
				_contentDisposed = true;
			}
		}

		/// <summary>
		/// Groups are cleared before base disposal, and the _disposed flag makes the removal from
		/// the parent collection and the element reset run at most once even if Dispose is called
		/// again.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if(disposing)
				DetachAndClearGroups();
			base.Dispose (disposing);
			
			if (!_disposed)
			{
				if(disposing)
				{
					RibbonTabCollection parentTabs = null;
					if(_iowner is C1Ribbon)
						parentTabs = ((C1Ribbon)_iowner).Tabs;
					else if(_iowner is RibbonContextualTabGroup)
						parentTabs = ((RibbonContextualTabGroup)_iowner).Tabs;

					// The Count check skips Remove when the parent collection is already empty, as
					// happens when the whole collection is being cleared or disposed.
					if(parentTabs != null && parentTabs.Count > 0)
						parentTabs.Remove(this);

					_element.ResetContent();
				}
				_disposed = true;
			}
		}

		internal void ApplyLocalizedText()
		{
			this.Text = Localization.Strings.MiscStrings.Tab;
		}
        #endregion
		#region IRibbonElement Members

		/// <summary>
		/// Returns IsDetached, so this is true when there is no ribbon, the ribbon is in design
		/// mode, or the tab is disposed.
		/// </summary>
		bool IRibbonElement.IsVisible
		{
			get
			{
				return IsDetached;
			}
		}

        string IRibbonElement.Caption
        {
            get { return this.Name; }
        }

        RibbonHost IRibbonElement.Renderer
        {
            get
            {
				return _ribbon;
            }
            set
            {
                SetHost(value);
            }
        }

        /// <summary>
        /// A tab counts as selected for display only when it is Visible and its owner, if any, is
        /// selected; a tab without an owner depends on Visible alone.
        /// </summary>
        bool IRibbonElement.IsSelected
        {
            get 
            {
                if(!Visible)
                    return false;

                return _iowner == null || _iowner.IsSelected;
            }
        }

		void IRibbonElement.Refresh()
		{
			UpdateVisibility();
		}

        IRibbonElement IRibbonElement.Parent2
        {
            get { return _iowner; }
        }

        /// <summary>
        /// Called when the tab is added to or removed from a collection; a null owner means
        /// removal, so the tab unregisters from the current ribbon and clears it.
        /// </summary>
        void IRibbonElement.AddItemsTo(IRibbonElement owner, CollectionBase ownerColl)
        {
            _iowner = owner;
            _ribbonTabCollection = (RibbonTabCollection)ownerColl;

            if (owner != null)
            {
				SetHost(owner.Renderer);
            }
            else if (_ribbon != null)
            {
                ChangeNotifier notifier = _ribbon.Notifier;
                if (notifier != null)
                    notifier.RemoveFloatieOwner(_element);
                _ribbon = null;
            }

            UpdateVisibility();
        }

        ItemKind IRibbonElement.Children
        {
            get { return ItemKind.Tab2; }
        }

		Element IRibbonElement.Surface
		{
			get { return _element; }
		}

        string IRibbonElement.Tooltip
        {
            get 
            {
                return Text;
            }
        }

        #endregion

        #region Item Lists
        RibbonItemCollectionBase IRibbonElement.GetItemCollection(ItemCollectionKind type)
        {
            return null;
        }

        ElementList IRibbonElement.GetElements(ItemCollectionKind type)
        {
            return null;
        }
        Type[] IRibbonElement.GetItemTypes(ItemCollectionKind elementType)
        {
            return null;
        }
        bool IRibbonElement.CanAccept(IRibbonElement owner, ItemCollectionKind type)
        {
            return false;
        }
        string IRibbonElement.GetItemName(ItemCollectionKind type)
        {
            return null;
        }
        #endregion
        #endregion

        #region Public
        #region Properties
        #region Behavior

        ///<summary>
		/// Gets the component that owns this tab.
		///</summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public System.ComponentModel.Component Owner
		{
			get
			{
				if(!(_iowner is Component))
					return null;

				return (Component)_iowner;
			}
		}

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool IsDisposed
		{
			get
			{
				return _disposed;
			}
		}

        ///<summary>
        /// Gets or sets the name of the object.
        ///</summary>
        [Browsable(false)]
        public string Name
        {
            // When sited by a designer the site name wins over the stored name, so Name and ID can
            // differ while sited.
            get
            {
                if (this.Site == null)
                {
                    return _name;
                }
                return this.Site.Name;
            }
            set
            {
                // Use an empty string so that ID is never null.
                _name = (value != null) ? value : string.Empty;
            }
        }
        /// <summary>
        /// Name is persisted at run time and ID at design time; the two ShouldSerialize methods are
        /// exact opposites so only one of them is written.
        /// </summary>
        protected bool ShouldSerializeName()
        {
            return _ribbon == null || !_ribbon.IsDesignTime;
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string ID
        {
            get
            {
                return _name;
            }
            set
            {
                Name = value;
            }
        }

        protected bool ShouldSerializeID()
        {
            return _ribbon != null && _ribbon.IsDesignTime;
        }

		///<summary>
		/// Gets or sets the text for this tab.
		///</summary>
		[
		C1Description("RibbonTab.Text", "Gets or sets the text for this tab."),
		C1Category("Appearance"),
		Localizable(true),
		DefaultValue("")
		]
		public string Text
		{
			get
			{
				return _element.Text;
			}
			set
			{
				_element.Text = value;
			}
		}

		///<summary>
		/// Gets or sets the KeyTip providing keyboard access to a ribbon tab.
		///</summary>
		[
		C1Description("RibbonTab.KeyTip", "Gets or sets the KeyTip providing keyboard access to a ribbon tab."),
		C1Category("Behavior"),
		Localizable(true),
		DefaultValue("")
		]
		public string KeyTip
		{
			get
			{
				return _element.UpperCaseText;
			}
			set
			{
				_element.UpperCaseText = value;
			}
		}

		///<summary>
		/// The color of the ribbon tab.
		///</summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.Color", "The color of the ribbon tab."),
		C1Category("Appearance"),
		DefaultValue(RibbonTabColor.Default)
		]
		public RibbonTabColor Color
		{
			get
			{
				return _element.TabColor;
			}
			set
			{
				_element.TabColor = value;
			}
		}

		///<summary>
		/// The <see cref="Font"/> used by the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		///</summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.Font", "The Font used by the RibbonTab."),
		C1Category("Appearance"),
		Localizable(true),
		DefaultValue(null)
		]
		public Font Font
		{
			get
			{
				return _element.TabFont;
			}
			set
			{
				_element.TabFont = value;
			}
		}

		///<summary>
		/// Specifies whether the RibbonTab should use padding to avoid text clipping.
		///</summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.FontPadding", "Specifies whether the RibbonTab should use padding to avoid text clipping."),
		C1Category("Appearance"),
		DefaultValue(FontPadding.Inherit)
		]
		public FontPadding FontPadding
		{
			get
			{
				return _element.FontPadding;
			}
			set
			{
				_element.FontPadding = value;
			}
		}

		///<summary>
		/// The <see cref="Color"/> used to display disabled
		/// text in the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		///</summary>
		/// <value>
		/// The <see cref="Color"/> used to display disabled text in
		/// the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		/// </value>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.ForeColorDisabled", "The Color used to display disabled text in the RibbonTab."),
		C1Category("Appearance")
		]
		public Color ForeColorDisabled
		{
			get
			{
				return _element.BorderColor;
			}
			set
			{
				_element.BorderColor = value;
			}
		}

		///<summary>
		/// Gets whether the <see cref="ForeColorDisabled"/> property deserves being persisted.
		///</summary>
		///<returns>
		/// <see langword="true"/> if the control's <see cref="ForeColorDisabled"/> property
		/// should be persisted; otherwise, <see langword="false"/>.
		/// </returns>
		protected bool ShouldSerializeForeColorDisabled()
		{
			return ForeColorDisabled != System.Drawing.Color.Transparent;
		}

		/// <summary>
		/// Resets the <see cref="ForeColorDisabled"/> property to its default value.
		/// </summary>
		protected void ResetForeColorDisabled()
		{
			ForeColorDisabled = System.Drawing.Color.Transparent;
		}

		///<summary>
		/// The <see cref="Color"/> used to display inner text in
		/// the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		///</summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.ForeColorInner", "The Color used to display inner text in the RibbonTab."),
		C1Category("Appearance")
		]
		public Color ForeColorInner
		{
			get
			{
				return _element.HotColor;
			}
			set
			{
				_element.HotColor = value;
			}
		}

		///<summary>
		/// Gets whether the <see cref="ForeColorInner"/> property deserves being persisted.
		///</summary>
		///<returns>
		/// <see langword="true"/> if the control's <see cref="ForeColorInner"/> property
		/// should be persisted; otherwise, <see langword="false"/>.
		/// </returns>
		protected bool ShouldSerializeForeColorInner()
		{
			return ForeColorInner != System.Drawing.Color.Transparent;
		}

		/// <summary>
		/// Resets the <see cref="ForeColorInner"/> property to its default value.
		/// </summary>
		protected void ResetForeColorInner()
		{
			ForeColorInner = System.Drawing.Color.Transparent;
		}

		///<summary>
		/// The <see cref="Color"/> used to display menu item text in
		/// the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		///</summary>
		/// <value>
		/// The <see cref="Color"/> used to display menu item text in
		/// the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		/// </value>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.ForeColorMenuItem", "The Color used to display menu item text in the RibbonTab."),
		C1Category("Appearance")
		]
		public Color ForeColorMenuItem
		{
			get
			{
				return _element.PressedColor;
			}
			set
			{
				_element.PressedColor = value;
			}
		}

		///<summary>
		/// Gets whether the <see cref="ForeColorMenuItem"/> property deserves being persisted.
		///</summary>
		///<returns>
		/// <see langword="true"/> if the control's <see cref="ForeColorMenuItem"/> property
		/// should be persisted; otherwise, <see langword="false"/>.
		/// </returns>
		protected bool ShouldSerializeForeColorMenuItem()
		{
			return ForeColorMenuItem != System.Drawing.Color.Transparent;
		}

		/// <summary>
		/// Resets the <see cref="ForeColorMenuItem"/> property to its default value.
		/// </summary>
		protected void ResetForeColorMenuItem()
		{
			ForeColorMenuItem = System.Drawing.Color.Transparent;
		}

		///<summary>
		/// The <see cref="Color"/> used to display outer text in
		/// the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		///</summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.ForeColorOuter", "The Color used to display outer text in the RibbonTab."),
		C1Category("Appearance")
		]
		public Color ForeColorOuter
		{
			get
			{
				return _element.CheckedColor;
			}
			set
			{
				_element.CheckedColor = value;
			}
		}

		///<summary>
		/// Gets whether the <see cref="ForeColorOuter"/> property deserves being persisted.
		///</summary>
		///<returns>
		/// <see langword="true"/> if the control's <see cref="ForeColorOuter"/> property
		/// should be persisted; otherwise, <see langword="false"/>.
		/// </returns>
		protected bool ShouldSerializeForeColorOuter()
		{
			return ForeColorOuter != System.Drawing.Color.Transparent;
		}

		/// <summary>
		/// Resets the <see cref="ForeColorOuter"/> property to its default value.
		/// </summary>
		protected void ResetForeColorOuter()
		{
			ForeColorOuter = System.Drawing.Color.Transparent;
		}

		///<summary>
		/// The <see cref="Color"/> used to display editable text in
		/// the <see cref='C1.Win.C1Ribbon.RibbonTab'/>.
		///</summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		C1Description("RibbonTab.ForeColorTextBox", "The Color used to display editable text in the RibbonTab."),
		C1Category("Appearance")
		]
		public Color ForeColorTextBox
		{
			get
			{
				return _element.DisabledColor;
			}
			set
			{
				_element.DisabledColor = value;
			}
		}

		///<summary>
		/// Gets whether the <see cref="ForeColorTextBox"/> property deserves being persisted.
		///</summary>
		///<returns>
		/// <see langword="true"/> if the control's <see cref="ForeColorTextBox"/> property
		/// should be persisted; otherwise, <see langword="false"/>.
		/// </returns>
		protected bool ShouldSerializeForeColorTextBox()
		{
			return ForeColorTextBox != System.Drawing.Color.Transparent;
		}

		/// <summary>
		/// Resets the <see cref="ForeColorTextBox"/> property to its default value.
		/// </summary>
		protected void ResetForeColorTextBox()
		{
			ForeColorTextBox = System.Drawing.Color.Transparent;
		}

		///<summary>
		/// User-defined data associated with the ribbon tab.
		///</summary>
		[
		C1Description("RibbonTab.Tag", "User-defined data associated with the RibbonTab."),
		C1Category("Data"),
		DefaultValue(null),
		TypeConverter(typeof(StringConverter))
		]
		public object Tag
		{
			get
			{
				return _tag;
			}
			set
			{
				_tag = value;
			}
		}

		///<summary>
		/// The small image (16 x 16) that appears on the tab.
		///</summary>
		/// <value>
		/// The small image (16 x 16) that appears on the tab.
		/// </value>
		[
		C1Description("RibbonTab.Image", "The small image (16 x 16) that appears on the tab."),
		C1Category("Appearance"),
		RefreshProperties(RefreshProperties.Repaint),
		Editor("C1.Win.C1Ribbon.Design.SmallImageUITypeEditor", typeof(UITypeEditor)),
		DefaultValue(null)
		]
		public Image Image
		{
			get
			{
				return _element.CustomImage;
			}
			set
			{
				_element.CustomImage = value;
			}
		}

		///<summary>
		/// The small image list from the ribbon.
		///</summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public ImageList SmallImageList
		{
			get
			{
				if(_ribbon != null)
					return _ribbon.SmallImageList;
				return null;
			}
		}

		///<summary>
		/// The index of the image in the <see cref="SmallImageList"/>.
		///</summary>
		[
		C1Description("RibbonTab.SmallImageIndex", "The index of the image in the SmallImageList."),
		C1Category("Appearance"),
		Localizable(true),
		RefreshProperties(RefreshProperties.Repaint),
		RelatedImageList("SmallImageList"),
		TypeConverter(typeof(ImageIndexConverter)),
		Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor)),
		DefaultValue(-1)
		]
		public int SmallImageIndex
		{
			get
			{
				return _element.ImageIndex;
			}
			set
			{
				_element.ImageIndex = value;
			}
		}

		///<summary>
		/// The image key in the <see cref="SmallImageList"/>.
		///</summary>
		[
		C1Description("RibbonTab.SmallImageKey", "The image key in the SmallImageList."),
		C1Category("Appearance"),
		Localizable(true),
		RefreshProperties(RefreshProperties.Repaint),
		RelatedImageList("SmallImageList"),
		TypeConverter(typeof(ImageKeyConverter)),
		Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor)),
		DefaultValue("")
		]
		public string SmallImageKey
		{
			get
			{
				return _element.ImageKey;
			}
			set
			{
				_element.ImageKey = (value != null) ? value : string.Empty;
			}
		}

		///<summary>
		/// Gets or sets the ToolTip string.
		///</summary>
		[
		C1Description("RibbonTab.ToolTip", "Gets or sets the ToolTip string."),
		C1Category("Behavior"),
		Localizable(true),
		Editor("C1.Win.C1Ribbon.Design.ToolTipEditor", typeof(UITypeEditor)),
		DefaultValue("")
		]
		public string ToolTip
		{
			get
			{
				return _element.ToolTipText;
			}
			set
			{
				_element.SetToolTip(value);
			}
		}

		///<summary>
		/// Specifies whether it is allowed to click this tab.
		///</summary>
		[
		C1Description("RibbonTab.Clickable", "Specifies whether it is allowed to click this tab."),
		C1Category("Behavior"),
		DefaultValue(true)
		]
		public bool Clickable
		{
			get
			{
				return _element.Enabled;
			}
			set
			{
				_element.Enabled = value;
			}
		}

		///<summary>
		/// Gets or set whether the contents of this tab are enabled.
		///</summary>
		[
		C1Description("RibbonTab.Enabled", "Gets or set whether the contents of this tab are enabled."),
		C1Category("Behavior"),
		DefaultValue(true)
		]
		public bool Enabled
		{
			get
			{
				return _element.ContentPanel.Enabled;
			}
			set
			{
				// All three parts are updated together and only on an actual change, so Enabled
				// reads back from the content panel alone.
				if (Enabled != value)
				{
					_element.TextElement.Enabled = value;
					_element.TabImage.Enabled = value;
					_element.ContentPanel.Enabled = value;

					// Repaint is only requested when attached; a detached tab has no ribbon
					// control to invalidate.
					if (!IsDetached)
					{
						((Control)_ribbon).Invalidate();
					}
				}
			}
		}

		///<summary>
		/// Gets or sets whether this tab is visible.
		///</summary>
		[
		C1Description("RibbonTab.Visible", "Gets or sets whether this tab is visible."),
		C1Category("Behavior"),
		DefaultValue(true)
		]
		public bool Visible
		{
			get
			{
				return _element.ContentEnabled;
			}
			set
			{
				if (Visible != value)
				{
					_element.ContentEnabled = value;
					UpdateVisibility();
				}
			}
		}

		///<summary>
		/// Gets or sets whether the tab is currently selected in the ribbon.
		///</summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool Selected
		{
			get
			{
				return _element.Checked;
			}
			set
			{
				// Setting false does nothing; a tab can only be selected by simulating a click,
				// and deselection happens when another tab is selected.
				if (value && !Selected)
					_element.PerformClick();
			}
		}
		#endregion
		#region Data

		///<summary>
		/// Gets the collection of item groups on this tab.
		///</summary>
		[
		C1Description("RibbonTab.Groups", "Gets the collection of item groups on this tab."),
		C1Category("Behavior"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public RibbonGroupCollection Groups
		{
			get
			{
				return _groups;
			}
		}

		protected bool ShouldSerializeGroups()
		{
			return _groups.Count > 0;
		}

		///<summary>
		/// The ribbon that owns this tab.
		///</summary>
		/// <value>
		/// The <see cref="C1Ribbon"/> that owns this tab.
		/// </value>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public C1Ribbon Ribbon
		{
			get
			{
				return (C1Ribbon)this._ribbon;
			}
		}

		///<summary>
		/// Gets the collection that contains this tab.
		///</summary>
		/// <value>
		/// The collection that contains this tab.
		/// </value>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonTabCollection OwnerCollection
		{
			get
			{
				return _ribbonTabCollection;
			}
		}
		#endregion
		#endregion
        #region Events
        #region Behavior

        ///<summary>
		/// Occurs after a Ribbon tab is selected.
		///</summary>
		[
		C1Description("RibbonTab.Select", "Occurs after a Ribbon tab is selected."),
		C1Category("Behavior"),
		]
		public event EventHandler Select;

		///<summary>
		/// Raises the <see cref="Select"/> event.
		///</summary>
		protected virtual void OnSelect(EventArgs e)
		{
			if (Select != null)
			{
				Select(this, e);
			}
		}

		/// <summary>
		/// Events are suppressed after disposal; the typed event fires first, then the ribbon-level
		/// event, which is skipped when detached.
		/// </summary>
		internal void RaiseSelect()
		{
			if (!IsDisposed)
			{
				OnSelect(System.EventArgs.Empty);
				RaiseEvent(RibbonEventType.SelectTab);
			}
		}

		///<summary>
		/// Occurs after a Ribbon tab is deselected.
		///</summary>
		[
		C1Description("RibbonTab.Deselect", "Occurs after a Ribbon tab is deselected."),
		C1Category("Behavior"),
		]
		public event EventHandler Deselect;

		///<summary>
		/// Raises the <see cref="Deselect"/> event.
		///</summary>
		protected virtual void OnDeselect(EventArgs e)
		{
			if (Deselect != null)
			{
				Deselect(this, e);
			}
		}

		internal void RaiseDeselect()
		{
			if (!IsDisposed)
			{
				OnDeselect(System.EventArgs.Empty);
				RaiseEvent(RibbonEventType.DeselectTab);
			}
		}
		#endregion
		#region Action

		///<summary>
		/// Occurs when a Ribbon tab is double clicked.
		///</summary>
		[
		C1Description("RibbonTab.DoubleClick", "Occurs when a Ribbon tab is double clicked."),
		C1Category("Action"),
		]
		public event EventHandler DoubleClick;

		///<summary>
		/// Raises the <see cref="DoubleClick"/> event.
		///</summary>
		protected virtual void OnDoubleClick(EventArgs e)
		{
			if (DoubleClick != null)
			{
				DoubleClick(this, e);
			}
		}

		internal void RaiseDoubleClick()
		{
			if (!IsDisposed)
			{
				// Mouse capture is released before handlers run, so a handler that opens a dialog
				// or changes focus does not leave the mouse captured.
				Win32.ReleaseCapture();
				OnDoubleClick(System.EventArgs.Empty);
			}
		}
		#endregion
		#region Mouse

		///<summary>
		/// Occurs when the mouse enters the tab header.
		///</summary>
		[
		C1Description("RibbonTab.MouseEnter", "Occurs when the mouse enters the tab header."),
		C1Category("Mouse"),
		]
		public event EventHandler MouseEnter;

		///<summary>
		/// Raises the <see cref="MouseEnter"/> event.
		///</summary>
		protected virtual void OnMouseEnter(EventArgs e)
		{
			if (MouseEnter != null)
			{
				MouseEnter(this, e);
			}
		}

		internal void RaiseMouseEnter()
		{
			if (!IsDisposed)
			{
				OnMouseEnter(System.EventArgs.Empty);
				RaiseEvent(RibbonEventType.MouseEnter);
			}
		}

		///<summary>
		/// Occurs when the mouse leaves the tab header.
		///</summary>
		[
		C1Description("RibbonTab.MouseLeave", "Occurs when the mouse leaves the tab header."),
		C1Category("Mouse"),
		]
		public event EventHandler MouseLeave;

		///<summary>
		/// Raises the <see cref="MouseLeave"/> event.
		///</summary>
		protected virtual void OnMouseLeave(EventArgs e)
		{
			if (MouseLeave != null)
			{
				MouseLeave(this, e);
			}
		}

		internal void RaiseMouseLeave()
		{
			if (!IsDisposed)
			{
				OnMouseLeave(System.EventArgs.Empty);
				RaiseEvent(RibbonEventType.MouseLeave);
			}
		}
		#endregion
		#endregion
		#endregion

		#region Fields
		private RibbonTabElement _element;
        private RibbonGroupCollection _groups;
		private RibbonHost _ribbon;
        private IRibbonElement _iowner;

		private object _tag;

		private bool _disposed;
		private bool _contentDisposed;
		private RibbonTabCollection _ribbonTabCollection;
        private string _name = string.Empty;
        #endregion
		#region Methods
		#region Internal
		#region Properties

		internal RibbonTabElement TabElementInternal
		{
			get
			{
				return _element;
			}
		}

		internal bool IsDetached
		{
			get
			{
				return _ribbon == null || _ribbon.InDesignMode || _disposed;
			}
		}
			#endregion

        /// <summary>
        /// Recomputes whether the tab element should be shown from Visible and the owner's
        /// selection state, and only acts when that result changes.
        /// </summary>
        private void UpdateVisibility()
        {
            bool visible = ((IRibbonElement)this).IsSelected;
            if (_element.Visible != visible)
            {
                // Group items are released before the element's visibility flips so that they are
                // rebuilt for the new state.
                _groups.ReleaseItems();
                _element.Visible = visible;

                // A tab with no ribbon, a ribbon in design mode, or a disposed tab only updates
                // its own element; the active-tab bookkeeping and the refresh below are skipped.
                if (IsDetached)
                    return;

                C1Ribbon r = (C1Ribbon)_ribbon;
                RibbonLayout rs = r.RootElementLazy;
                RibbonTabElement ssElement = rs.ActiveTab;
                // When the ribbon layout is hidden the active tab is left alone and only a refresh
                // is requested.
                if (!rs.IsHidden)
				{
					if (visible)
					{
						// A newly shown tab becomes active only if no tab is active yet; it never
						// takes over from an existing active tab.
						if (ssElement == null)
						{
							rs.SetActiveTab(_element, null);
						}
					}
					else
					{
						// Hiding the active tab asks the ribbon to pick another tab so the ribbon
						// does not keep an invisible active tab.
						if (ssElement == _element)
							r.SelectFallbackTab(this);
					}
				}

                r.RequestRefresh(false, true);
            }
        }

        private void RaiseEvent(RibbonEventType eventType)
        {
            if (!IsDetached)
			    _ribbon.RaiseEvent(this, eventType);
        }

		/// <summary>
		/// A null host is ignored; detaching is handled by AddItemsTo with a null owner instead.
		/// </summary>
		internal void SetHost(RibbonHost ribbon)
		{
			if (ribbon != null)
			{
				ChangeNotifier notifier;
				// Registers the tab with the new host's notifier and passes the host down to the
				// groups; re-assigning the same host returns early so the tab is not registered
				// twice.
				if (_ribbon != null)
				{
					// Nothing to do if the tab already belongs to this ribbon
					if (_ribbon == ribbon)
						return;

					notifier = _ribbon.Notifier;
					if (notifier != null)
					{
						// Detach the tab from the previous ribbon.
						notifier.RemoveFloatieOwner(_element);
					}
				}

				// Assign the new ribbon
				_ribbon = ribbon;

				notifier = ribbon.Notifier;
				if (notifier != null)
					notifier.AddTabFloatieOwner(this);
                _groups.SetRibbon(_ribbon);
			}
		}
		#endregion

		#region Public

		#region Serialization

		/// <summary>
		/// Every property is reset to its default when its attribute is missing, so loading
		/// overwrites the previous state instead of merging with it. Image is the exception and is
		/// kept when no image is stored.
		/// </summary>
		internal void ReadXml(System.Xml.XmlNode node, RibbonHost owner)
		{
			Text = XmlUtil.Read(node, "text", string.Empty);
			string tag = XmlUtil.Read(node, "tag", string.Empty);
			if (tag.Length > 0)
				this.Tag = tag;
			KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
			tag = XmlUtil.Read(node, "color", string.Empty);
			// Enum.Parse throws on a name that is not a RibbonTabColor member; the value is
			// case-sensitive as written by WriteXml.
			if (tag.Length > 0)
				Color = (RibbonTabColor) Enum.Parse(typeof(RibbonTabColor), tag);
			else
				Color = RibbonTabColor.Default;
			Visible = XmlUtil.Read(node, "visible", true);
			Clickable = XmlUtil.Read(node, "clickable", true);
			Enabled = XmlUtil.Read(node, "enabled", true);
			ToolTip = XmlUtil.Read(node, "toolTip", string.Empty);
            tag = XmlUtil.Read(node, "font", string.Empty);
            if (tag.Length == 0)
                Font = null;
            else
            {
                // The invariant culture must match the one used in WriteXml, otherwise font sizes
                // with decimal separators would not round-trip across locales.
                TypeConverter c = TypeDescriptor.GetConverter(typeof(Font));
                Font = (Font)c.ConvertFromString(null, System.Globalization.CultureInfo.InvariantCulture, tag);
            }
			tag = XmlUtil.Read(node, "fontPadding", string.Empty);
			if (tag.Length > 0)
				FontPadding = (FontPadding)Enum.Parse(typeof(FontPadding), tag);
			else
				FontPadding = FontPadding.Inherit;
			// The "0x" attribute holds hex ARGB and is preferred; the plain attribute is a decimal
			// integer read as a fallback. For example "FFFF0000" and "-65536" both give the same
			// ARGB value.
			tag = XmlUtil.Read(node, "foreColorDisabled0x", string.Empty);
			if (tag.Length > 0)
				ForeColorDisabled = RibbonColorPalette.Convert(int.Parse(tag, NumberStyles.AllowHexSpecifier));
			else
			{
				tag = XmlUtil.Read(node, "foreColorDisabled", string.Empty);
				if (tag.Length > 0)
					ForeColorDisabled = RibbonColorPalette.Convert(int.Parse(tag));
				else
					ResetForeColorDisabled();
			}
			tag = XmlUtil.Read(node, "foreColorInner0x", string.Empty);
			if (tag.Length > 0)
				ForeColorInner = RibbonColorPalette.Convert(int.Parse(tag, NumberStyles.AllowHexSpecifier));
			else
			{
				tag = XmlUtil.Read(node, "foreColorInner", string.Empty);
				if (tag.Length > 0)
					ForeColorInner = RibbonColorPalette.Convert(int.Parse(tag));
				else
					ResetForeColorInner();
			}
			tag = XmlUtil.Read(node, "foreColorMenuItem0x", string.Empty);
			if (tag.Length > 0)
				ForeColorMenuItem = RibbonColorPalette.Convert(int.Parse(tag, NumberStyles.AllowHexSpecifier));
			else
			{
				tag = XmlUtil.Read(node, "foreColorMenuItem", string.Empty);
				if (tag.Length > 0)
					ForeColorMenuItem = RibbonColorPalette.Convert(int.Parse(tag));
				else
					ResetForeColorMenuItem();
			}
			tag = XmlUtil.Read(node, "foreColorOuter0x", string.Empty);
			if (tag.Length > 0)
				ForeColorOuter = RibbonColorPalette.Convert(int.Parse(tag, NumberStyles.AllowHexSpecifier));
			else
			{
				tag = XmlUtil.Read(node, "foreColorOuter", string.Empty);
				if (tag.Length > 0)
					ForeColorOuter = RibbonColorPalette.Convert(int.Parse(tag));
				else
					ResetForeColorOuter();
			}
			tag = XmlUtil.Read(node, "foreColorTextBox0x", string.Empty);
			if (tag.Length > 0)
				ForeColorTextBox = RibbonColorPalette.Convert(int.Parse(tag, NumberStyles.AllowHexSpecifier));
			else
			{
				tag = XmlUtil.Read(node, "foreColorTextBox", string.Empty);
				if (tag.Length > 0)
					ForeColorTextBox = RibbonColorPalette.Convert(int.Parse(tag));
				else
					ResetForeColorTextBox();
			}
			SmallImageIndex = XmlUtil.Read(node, "smallImageIndex", -1);
			SmallImageKey = XmlUtil.Read(node, "smallImageKey", string.Empty);
			Image image = XmlUtil.ReadImage(node, "image");
			if (image != null)
				Image = image;

			// Groups:
			_groups.ClearAndDisposeGroups();
			foreach (System.Xml.XmlNode groupNode in node.SelectNodes("group"))
			{
				RibbonGroup gr = new RibbonGroup();
				gr.Name = XmlUtil.Read(groupNode, "id", string.Empty);
				// The group is added to the collection before it is deserialized so that it
				// already has this tab and its ribbon while reading its items.
				_groups.Add(gr);
				gr.Deserialize(groupNode, owner);
			}

			// Raised only after all groups are loaded, so handlers see the complete tab.
			owner.RaiseDeserializedEvent(new TabDeserializedEventArgs(this));
		}

        internal void WriteXml(System.Xml.XmlWriter writer)
        {
			writer.WriteStartElement("tab");
			XmlUtil.Write(writer, "id", Name, string.Empty);
			XmlUtil.Write(writer, "text", Text, string.Empty);
			// Only string tags are written, so a non-string Tag is lost on a save and load cycle.
			if(this.Tag is string)
				XmlUtil.Write(writer, "tag", (string)Tag, string.Empty);
			XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);
			if (Color != RibbonTabColor.Default)
				writer.WriteAttributeString("color", Color.ToString());
			XmlUtil.Write(writer, "visible", Visible, true);
			XmlUtil.Write(writer, "clickable", Clickable, true);
			XmlUtil.Write(writer, "enabled", Enabled, true);
			XmlUtil.Write(writer, "toolTip", ToolTip, string.Empty);
            if (Font != null)
            {
                TypeConverter c = TypeDescriptor.GetConverter(typeof(Font));
                string f = c.ConvertToString(null, System.Globalization.CultureInfo.InvariantCulture, Font);
                writer.WriteAttributeString("font", f);
            }
			if (FontPadding != FontPadding.Inherit)
				writer.WriteAttributeString("fontPadding", FontPadding.ToString());
			if (ShouldSerializeForeColorDisabled())
				writer.WriteAttributeString("foreColorDisabled0x", ForeColorDisabled.ToArgb().ToString("X8"));
			if (ShouldSerializeForeColorInner())
				writer.WriteAttributeString("foreColorInner0x", ForeColorInner.ToArgb().ToString("X8"));
			if (ShouldSerializeForeColorMenuItem())
				writer.WriteAttributeString("foreColorMenuItem0x", ForeColorMenuItem.ToArgb().ToString("X8"));
			if (ShouldSerializeForeColorOuter())
				writer.WriteAttributeString("foreColorOuter0x", ForeColorOuter.ToArgb().ToString("X8"));
			if (ShouldSerializeForeColorTextBox())
				writer.WriteAttributeString("foreColorTextBox0x", ForeColorTextBox.ToArgb().ToString("X8"));
			XmlUtil.Write(writer, "smallImageIndex", SmallImageIndex, -1);
			XmlUtil.Write(writer, "smallImageKey", SmallImageKey, string.Empty);
			XmlUtil.WriteImage(writer, "image", Image);

			// The cast assumes the collection holds only RibbonGroup instances.
			foreach(object o in _groups)
				((RibbonGroup)o).Serialize(writer);

			writer.WriteEndElement();
        }

		#endregion
		#endregion
		#endregion
        System.ComponentModel.IContainer IRibbonElement.Components
        {
            get { return this.Container; }
        }
    }
}
