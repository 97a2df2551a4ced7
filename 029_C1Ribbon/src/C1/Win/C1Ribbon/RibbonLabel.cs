using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Xml;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Represents a ribbon label element.
    /// </summary>
    /// <remarks>
    /// A Label is a text-only element that can be placed in a ribbon section. 
    /// Typically used to provide a text header or guidance above, below or beside 
    /// other ribbon elements typically in a <see cref="RibbonGroup"/>.
    /// </remarks>
    /// <example>
    /// The following example illustrates how to create a new label
    /// and set some of its commonly used properties:
    /// <code>
    /// RibbonLabel label = new RibbonLabel();
    /// label.Text = "File";
    /// </code>
    /// Alternatively, it can be created and initialized via constructor overloads:
    /// <code>
    /// RibbonLabel label = new RibbonLabel("File");
    ///	</code>
    /// </example>
    public partial class RibbonLabel : RibbonItem
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonLabel"/> class.
        /// </summary>
        public RibbonLabel()
        {
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonLabel"/> class.
        /// </summary>
        /// <param name="text">Sets associated <see cref="P:Text"/> property.</param>
        public RibbonLabel(string text)
            : this(text, null)
        {
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonLabel"/> class.
        /// </summary>
        /// <param name="text">Sets associated <see cref="P:Text"/> property.</param>
        /// <param name="smallImage">Sets associated <see cref="P:SmallImage"/> property.</param>
		public RibbonLabel(string text, Image smallImage)
		{
			// The image is assigned before the text.
			this.SmallImage = smallImage;
			this.Text = text;
		}

        #region Public Properties

        /// <summary>
        /// Gets or sets the text associated with the label.
        /// </summary>
        [
        C1Description("RibbonLabel.Text", "Gets or sets the text associated with the label."),
        C1Category("Appearance"),
        Localizable(true),
        DefaultValue("")
        ]
        public string Text
        {
            get
            {
                // Text is backed by ScriptObject, which casts state. It is therefore usable only
                // after InitializeEvents has run.
                return ScriptObject.Text;
            }
            set
            {
                ScriptObject.Text = value;
            }
        }

        /// <summary>
        /// The minimum width of label text, in pixels.
        /// </summary>
        [
        C1Description("RibbonLabel.MinTextWidth", "The minimum width of label text, in pixels."),
        C1Category("Appearance"),
        DefaultValue(0),
        Localizable(true)
        ]
        public int MinTextWidth
        {
            get
            {
                // MinTextWidth is stored in ScriptObject.MouseEntered.
                return ScriptObject.MouseEntered;
            }
            set
            {
                ScriptObject.MouseEntered = value;
            }
        }

        /// <summary>
        /// The maximum width of label text, in pixels.
        /// </summary>
        [
        C1Description("RibbonLabel.MaxTextWidth", "The maximum width of label text, in pixels."),
        C1Category("Appearance"),
        DefaultValue(0),
        Localizable(true)
        ]
        public int MaxTextWidth
        {
            get
            {
                // MaxTextWidth is stored in ScriptObject.MouseLeft.
                return ScriptObject.MouseLeft;
            }
            set
            {
                ScriptObject.MouseLeft = value;
            }
        }

        /// <summary>
        /// See <see cref="RibbonItem.LargeImage"/> for details on this property
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Image LargeImage
        {
            // A label never reports a large image; assigned values are dropped.
            get { return null; }
            set { }
        }

		/// <summary> 
		/// See <see cref="RibbonItem.LargeImageIndex"/> for details on this property
		/// </summary>
		[Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LargeImageIndex
		{
			get { return -1; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.LargeImageKey"/> for details on this property
		/// </summary>
		[Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string LargeImageKey
		{
			get { return string.Empty; }
			set { }
		}

        /// <summary> 
        /// See <see cref="RibbonItem.TextImageRelation"/> for details on this property
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override TextImageRelation TextImageRelation
        {
            get { return TextImageRelation.Automatic; }
            set { }
        }

		/// <summary> 
		/// See <see cref="RibbonItem.SupportedGroupSizing"/> for details on this property
		/// </summary>
		[Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SupportedGroupSizing SupportedGroupSizing
		{
			get { return SupportedGroupSizing.Any; }
			set { }
		}

        #endregion

        #region Virtual/Abstract Methods

        /// <summary>
        /// See <see cref="RibbonItem.InitializeStorage"/> for details on this method
        /// </summary>
        internal override void InitializeStorage()
		{
            // element must be a MenuLabelElement, because LabelElement casts to that type.
            this.element = new MenuLabelElement(this);
		}

		/// <summary>
		/// See <see cref="RibbonItem.InitializeEvents"/> for details on this method
		/// </summary>
		internal override void InitializeEvents()
		{
            // state must be a RibbonTextGroup, because ScriptObject casts to that type.
            this.state = new RibbonTextGroup(LabelElement);
		}

		/// <summary>
		/// See <see cref="RibbonItem.OnAddedToCollection"/> for details on this method
		/// </summary>
		internal override void OnAddedToCollection(RibbonItemCollection owner)
		{
			// Each time the label is added to a collection, its text is overwritten with the
			// localized default label text, including any text set earlier.
			this.Text = C1.Win.C1Ribbon.Localization.Strings.MiscStrings.Label;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetDisplayMode"/> for details on this method
		/// </summary>
		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.Label;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetDisplayText"/> for details on this method
		/// </summary>
		internal override string GetDisplayText()
		{
			// The label's own text is shown as its display text.
			return this.Text;
		}

		/// <summary>
		/// See <see cref="RibbonItem.LoadCustomXml"/> for details on this method
		/// </summary>
		internal override void LoadCustomXml(XmlNode node, RibbonHost deserializer)
		{
			this.LoadFromXml(node);

			this.LoadImageSettings(node);

			// A missing attribute falls back to the same value as the property's DefaultValue: an
			// empty string or 0.
			this.Text = XmlUtil.Read(node, "text", string.Empty);
			// MaxTextWidth is read before MinTextWidth. Both default to 0 when absent.
			this.MaxTextWidth = XmlUtil.Read(node, "maxTextWidth", 0);
			this.MinTextWidth = XmlUtil.Read(node, "minTextWidth", 0);
		}

		/// <summary>
		/// See <see cref="RibbonItem.SaveCustomXml"/> for details on this method
		/// </summary>
		internal override void SaveCustomXml(XmlWriter writer)
		{
			// The element name "labelControl" identifies the item type when the XML is read back.
			writer.WriteStartElement("labelControl");
			this.SaveToXml(writer);

			// The last argument is the default that the reader uses for the same attribute.
			XmlUtil.Write(writer, "text", this.Text, string.Empty);
			XmlUtil.Write(writer, "maxTextWidth", this.MaxTextWidth, 0);
			XmlUtil.Write(writer, "minTextWidth", this.MinTextWidth, 0);

			// Image settings are written after the text attributes, while loading reads them
			// first. Attribute order does not matter to the reader.
			this.SaveImageSettings(writer);

			writer.WriteEndElement();
		}
		#endregion
    
        private MenuLabelElement LabelElement
        {
            // The cast relies on InitializeStorage having created a MenuLabelElement.
            get { return (MenuLabelElement)this.element; }
        }

		private RibbonTextGroup ScriptObject
		{
            // The cast relies on InitializeEvents having created a RibbonTextGroup.
            get { return (RibbonTextGroup)this.state; }
		}
	}
}
