using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Xml;
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents a gallery item for the <see cref="RibbonGallery"/>.
	/// </summary>
	[DefaultEvent("Click")]
	public partial class RibbonGalleryItem : RibbonGalleryBaseItem
	{
        #region ** Constructor
        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonGalleryItem"/> class.
        /// </summary>
        public RibbonGalleryItem()
        { 
        }
        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonGalleryItem"/> class.
        /// </summary>
        /// <param name="text">Text of the ribbon gallery item.</param>
        public RibbonGalleryItem(string text)
            : this(text, null)
        { 
        }
        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonGalleryItem"/> class.
        /// </summary>
        /// <param name="text">Text of the ribbon gallery item.</param>
        /// <param name="largeImage">Gallery item large image.</param>
        public RibbonGalleryItem(string text, Image largeImage)
            : base()
        {
            this.Text = text;
            this.LargeImage = largeImage;
        }
        #endregion

        #region ** IRibbonLinkedItem implementation
        /// <summary>
        /// Gets the small image. This property is not used in this class.
        /// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Image SmallImage
        {
            // The small-image members always report fixed empty values and ignore assignments,
            // because the item shows only its large image.
            get { return null; }
            set { }
        }
        /// <summary>
        /// Gets the index of the small image. This property is not used in this class.
        /// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int SmallImageIndex
        {
            get { return -1; }
            set { }
        }
        /// <summary>
        /// Gets the key accessor for the small image.
        /// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string SmallImageKey
        {
            get { return string.Empty; }
            set { }
        }
        /// <summary>
        /// Gets value indicating the relation between <see cref="RibbonGalleryBaseItem.Text"/> and <see cref="RibbonGalleryBaseItem.SmallImage"/>.
        /// This property is not used in this class.
        /// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override TextImageRelation TextImageRelation
        {
            get { return TextImageRelation.Automatic; }
            set { }
        }
        /// <summary>
        /// Gets a value indicating how item can resize itself when size of the group changed.
        /// This property is not used in this class.
        /// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override SupportedGroupSizing SupportedGroupSizing
        {
            get { return SupportedGroupSizing.Any; }
            set { }
        }
        #endregion

        #region ** object model

        internal override void InitializeStorage()
        {
            // Both State and LinkHandler cast the fields set here, so these two overrides must
            // keep creating these exact types.
            element = new GalleryItemElement(this);
        }

        internal override void InitializeEvents()
        {
            // Builds the link handler on the element from InitializeStorage, so storage must be
            // initialized first.
            state = new ButtonItem(State);
        }

        /// <summary>
		/// Gets or sets a value indicating whether the text should appear below the image.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonGalleryItem.VerticalLayout", "Indicates whether the text should appear below the image.")]
		[DefaultValue(true)]
		public bool VerticalLayout
		{
			// Vertical layout is kept as the link handler's ShowDescription flag, not in a field
			// of its own.
			get { return LinkHandler.ShowDescription; }
			set { LinkHandler.ShowDescription = value; }
		}

        #endregion

        #region ** design-time support

        internal override void OnAddedToCollection(RibbonItemCollection owner)
        {
            // Gives an item added to a collection a default picture and caption, replacing any
            // text or large image set in the constructor.
            LargeImage = ImageResources.OtherOptionsImage;
            Text = Strings.MiscStrings.GalleryItem;
        }

        #endregion

        #region ** ISupportsRuntimeSerialization

        internal override ItemKind GetDisplayMode()
        {
            return ItemKind.GalleryItem;
        }

        internal override void LoadCustomXml(XmlNode node, RibbonHost host)
        {
            // Reads the common settings first, then this item's own values; missing attributes
            // fall back to an empty caption and vertical layout.
            LoadFromXml(node);
            this.Text = XmlUtil.Read(node, "text", string.Empty);
            this.VerticalLayout = XmlUtil.Read(node, "verticalLayout", true);
            LoadImageSettings(node);
        }
        internal override void SaveCustomXml(XmlWriter writer)
        {
            // The element must be closed by WriteEndElement after every attribute and the image
            // settings are written.
            writer.WriteStartElement("galleryItem");
            
            SaveToXml(writer);
            // Values equal to their defaults are passed along with those defaults, matching the
            // fallbacks used when loading.
            XmlUtil.Write(writer, "text", this.Text, string.Empty);
            XmlUtil.Write(writer, "verticalLayout", this.VerticalLayout, true);

            SaveImageSettings(writer);
            writer.WriteEndElement();
        }
        #endregion

        #region ** miscellaneous

        /// <summary>
		/// Gets or sets a value indicating whether the item is selected.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool Selected
		{
            get
            {
				// Outside a RibbonGallery the item is never selected, and setting Selected does
				// nothing.
				RibbonGallery gallery = parentContainer as RibbonGallery;
				if (gallery != null)
				{
					// A negative index means the item is not in the gallery's list, so it is never
					// reported as selected even if SelectedIndex is also negative.
					int idx = gallery.Items.IndexOfItem(this);
					if (idx >= 0 && gallery.SelectedIndex == idx)
						return true;
				}
				return false;
			}
            set 
			{
				RibbonGallery gallery = parentContainer as RibbonGallery;
				if (gallery != null)
				{
					// Setting true when the item is not in the gallery's list passes IndexOfItem's
					// result straight to SelectedIndex.
					if (value)
						gallery.SelectedIndex = gallery.Items.IndexOfItem(this);
					else if (Selected)
						gallery.SelectedIndex = -1;
				}
			}
		}

		#endregion

		#region ** Click event
		/// <summary>
		/// Occurs when the item is clicked.
		/// </summary>
		[C1Category("Action")]
		[C1Description("RibbonGalleryItem.Click", "Occurs when the item is clicked.")]
        public event EventHandler Click
        {
            // Click is stored as the link handler's MouseEntered subscription, and OnClick reads
            // it back through GetActivatedHandler, so the two must keep using the same slot.
            add { LinkHandler.MouseEntered += value; }
            remove
            {
                // Removal tolerates a missing link handler, but adding does not, so subscribing
                // before the handler exists throws.
                if (LinkHandler != null)
                    LinkHandler.MouseEntered -= value;
            }
        }
		/// <summary>
		/// Raises the Click event.
		/// </summary>
		/// <param name="e">A <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnClick(EventArgs e)
		{
            EventHandler handler = LinkHandler.GetActivatedHandler();
            if (handler != null)
                handler(this, e);
		}
		internal void DoClick()
		{
			if (!IsDisposed)
			{
				// Releases mouse capture before the gallery's selection changes and before Click
				// handlers run.
				Win32.ReleaseCapture();

				RibbonGallery gallery = parentContainer as RibbonGallery;
				if (gallery != null)
					gallery.SelectedIndex = gallery.Items.IndexOfItem(this);
			}

			// Checked again because the selection change above can run handlers that dispose this
			// item; Click and the owner notification are then skipped.
			if (!IsDisposed)
			{
				OnClick(EventArgs.Empty);
				NotifyOwner(RibbonEventType.Click);
			}
		}
		#endregion

		#region ** ShowContextMenu event
		/// <summary>
		/// Occurs when the context menu should be displayed.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGalleryItem.ShowContextMenu", "Occurs when the context menu should be displayed.")]
		public event MouseEventHandler ShowContextMenu
        {
            // ShowContextMenu is stored as the link handler's MouseLeft subscription and read back
            // through GetContextMenuHandler.
            add { LinkHandler.MouseLeft += value; }
            remove
            {
                if (LinkHandler != null)
                    LinkHandler.MouseLeft -= value;
            }
        }
		/// <summary>
		/// Raises the ShowContextMenu event.
		/// </summary>
		/// <param name="e">A <see cref="MouseEventArgs"/> that contains the event data.</param>
		protected virtual void OnShowContextMenu(MouseEventArgs e)
		{
            MouseEventHandler handler = LinkHandler.GetContextMenuHandler();
            if (handler != null)
                handler(this, e);
		}
		internal void RaiseShowContextMenu(MouseEventArgs args)
		{
			if (!IsDisposed)
				OnShowContextMenu(args);
		}
		#endregion

		#region ** private properties
        internal GalleryItemElement State
        {
            get { return (GalleryItemElement)element; }
        }
        private ButtonItem LinkHandler
        {
            get { return (ButtonItem)state; }
        }
        #endregion
    }
}
