using System;
using System.ComponentModel;
using System.Drawing;
using System.Xml;
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents the display of a color palette.
	/// </summary>
	public partial class RibbonColorPickerItem : RibbonItem
	{
		#region Ctors

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonColorPickerItem"/> class using default values.
		/// </summary>
		public RibbonColorPickerItem()
            : base()
		{
            // The palette is built from the OfficeColorPalette value present at construction.
            // Setting OfficeColorPalette later does not rebuild Palette here.
            this.Palette = RibbonColorPalette.GetColorPalette(this.OfficeColorPalette);
		}

		#endregion

		#region Virtual class methods, properties and overrides

        internal override void InitializeStorage()
        {
            this.element = new RibbonColorPickerElement(this);
        }

		internal override void InitializeEvents()
		{
			// The state wraps the element created in InitializeStorage, so InitializeStorage must
			// run first.
			this.state = new ColorPaletteTemplate(this.ColorElement);
        }

        internal override ItemKind GetDisplayMode()
		{
            return ItemKind.ColorPickerItem;
		}

		internal override void LoadCustomXml(XmlNode node, RibbonHost context)
		{
            // Base properties
			this.LoadFromXml(node);
 
			// Specific properties
            string paletteStr = "Highlight";
            XmlAttribute att = node.Attributes["officeColorPalette"];
			if (att != null)
			{
				paletteStr = att.Value;
			}
			else // For backwards compatibility
			{
				att = node.Attributes["themes"];
				if (att != null)
				{
					paletteStr = att.Value;
				}
			}
			// Enum.Parse throws on an unknown palette name.
			this.OfficeColorPalette = (OfficeColorPalette)Enum.Parse(typeof(OfficeColorPalette), paletteStr);

            // These XML defaults match the DefaultValue attributes and the defaults passed when
            // saving, so unchanged values stay out of the XML and read back the same.
            LargeButtons = XmlUtil.Read(node, "largeButtons", true);
            ColorsPerRow = XmlUtil.Read(node, "colorsPerRow", 5);
            ExpandColors = XmlUtil.Read(node, "expandColors", false);
            ToolTipColorNames = XmlUtil.Read(node, "toolTipColorNames", true);

            // Hex "color0x" is read first, then decimal "color"; when neither is present the color
            // resets to Empty.
            paletteStr = XmlUtil.Read(node, "color0x", string.Empty);
            if (paletteStr.Length > 0)
			{
                this.Color = RibbonColorPalette.FromArgb(int.Parse(paletteStr, System.Globalization.NumberStyles.AllowHexSpecifier));
			}
			else
			{
                 paletteStr = XmlUtil.Read(node, "color", string.Empty);
                 if (paletteStr.Length > 0)
				 {
                     this.Color = RibbonColorPalette.FromArgb(int.Parse(paletteStr));
				 }
				 else
				 {
					 ResetColor();
				 }
			}
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			writer.WriteStartElement("colorPickerItem");
			SaveToXml(writer);
			XmlUtil.Write(writer, "officeColorPalette", this.OfficeColorPalette.ToString(), "Highlight");
            XmlUtil.Write(writer, "largeButtons", this.LargeButtons, true);
            XmlUtil.Write(writer, "colorsPerRow", this.ColorsPerRow, 5);
            XmlUtil.Write(writer, "expandColors", this.ExpandColors, false);
            XmlUtil.Write(writer, "toolTipColorNames", this.ToolTipColorNames, true);
			if (this.ShouldSerializeColor())
			{
                writer.WriteAttributeString("color0x", this.Color.ToArgb().ToString("X8"));
			}
			writer.WriteEndElement(); 
		}

		#endregion

		#region Properties
        /// <summary>
        /// Gets or sets a predefined color palette.
        /// </summary>
        [
        C1Category("Appearance"),
        C1Description("RibbonColorPickerItem.OfficeColorPalette", "Specifies the predefined color palette."),
        DefaultValue(OfficeColorPalette.Highlight),
        ]
        public OfficeColorPalette OfficeColorPalette
        {
            get
            {
                return this.InnerProperties.OfficeColorPalette;
            }
            set
            {
                this.InnerProperties.OfficeColorPalette = value;
            }
        }

        /// <summary>
        /// Gets or sets a predefined color palette.
        /// </summary>
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public Office2007ColorThemes Themes
        {
            get
            {
                return (Office2007ColorThemes)this.OfficeColorPalette;
            }
            set
            {
                this.OfficeColorPalette = (OfficeColorPalette)value;
            }
        }

        /// <summary>
        /// Gets or sets the color palette.
        /// </summary>
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        EditorBrowsable(EditorBrowsableState.Advanced)
        ]
        public RibbonColorPalette Palette
        {
            get
            {
                return this.InnerProperties.ColorPalette;
            }
            set
            {
                this.InnerProperties.ColorPalette = value;
            }
        }

        /// <summary>
        /// Gets or sets whether the color picker buttons should be large or small.
        /// </summary>
        [C1Category("Appearance")]
        [DefaultValue(true)]
        [C1Description("RibbonColorPickerItem.LargeButtons", "Gets or sets whether the color picker buttons should be large or small.")]
        public bool LargeButtons
        {
            get
            {
                // The InnerProperties names do not describe what they store. ShowRecentColors
                // holds LargeButtons, Columns the colors per row, ShowNoColorOption ExpandColors,
                // ShowMoreColors ToolTipColorNames, and LargeImage the selected color.
                return this.InnerProperties.ShowRecentColors;
            }
            set
            {
                this.InnerProperties.ShowRecentColors = value;
            }
        }

        /// <summary>
        /// Gets or sets the number of color elements that should be displayed per row.
        /// </summary>
        [C1Category("Appearance")]
        [DefaultValue(5)]
        [C1Description("RibbonColorPickerItem.ColorsPerRow", "Gets or sets the number of color elements that should be displayed per row.")]
        public int ColorsPerRow
        {
            get
            {
                return this.InnerProperties.Columns;
            }
            set
            {
                this.InnerProperties.Columns = value;
            }
        }

        /// <summary>
        /// Gets or sets whether the palette should be expanded.
        /// </summary>
        [C1Category("Appearance")]
        [DefaultValue(false)]
        [C1Description("RibbonColorPickerItem.ExpandColors", "Gets or sets whether the palette should be expanded.")]
        public bool ExpandColors
        {
            get
            {
                return this.InnerProperties.ShowNoColorOption;
            }
            set
            {
                this.InnerProperties.ShowNoColorOption = value;
            }
        }

        /// <summary>
        /// Gets or sets whether to show the color names in tooltips.
        /// </summary>
        [C1Category("Behavior")]
        [DefaultValue(true)]
        [C1Description("RibbonColorPickerItem.ToolTipColorNames", "Gets or sets whether to show the color names in tooltips.")]
        [Localizable(true)]
        public bool ToolTipColorNames
        {
            get
            {
                return this.InnerProperties.ShowMoreColors;
            }
            set
            {
                this.InnerProperties.ShowMoreColors = value;
            }
        }
        /// <summary>
        /// Gets or sets the currently selected color.
        /// </summary>
        [
        C1Category("Behavior"),
        C1Description("RibbonColorPickerItem.Color", "Gets or sets the currently selected color.")
        ]
        public Color Color
        {
            get
            {
                return this.InnerProperties.LargeImage;
            }
            set
            {
                // SelectedColorChanged is raised only on a real change. The picker wires Click,
                // not this event, to its selection handlers.
                if (this.Color != value)
                {
                    this.InnerProperties.LargeImage = value;
                    this.RaiseSelectedColorChanged();
                }
            }
        }

        /// <summary>Returns a value indicating whether the Color property should be persisted.</summary>
        /// <returns>true if the Color property should be persisted; otherwise, false.</returns>
        protected bool ShouldSerializeColor()
        {
            return !this.Color.IsEmpty;
        }

        /// <summary>
        /// Resets the Color property to its default value.
        /// </summary>
        protected void ResetColor()
        {
            this.Color = Color.Empty;
        }

        /// <summary>
        /// Not applicable to this type of RibbonColorPickerItem.
        /// </summary>
        [
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public Font Font
        {
            get { return null; }
            set { }
        }

        /// <summary>
        /// Not applicable to this type of RibbonColorPickerItem.
        /// </summary>
        [
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public FontPadding FontPadding
        {
            get { return FontPadding.Inherit; }
            set { }
        }

        /// <summary>
        /// Not applicable to this type of RibbonColorPickerItem.
        /// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public Color ForeColorDisabled
		{
			get { return Color.Transparent; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public Color ForeColorInner
		{
			get { return Color.Transparent; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
        public Color ForeColorMenuItem
        {
            get { return Color.Transparent; }
            set { }
        }

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public Color ForeColorOuter
		{
			get { return Color.Transparent; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public Color ForeColorTextBox
		{
			get { return Color.Transparent; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool FlipImageRtl
		{
			get { return false; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool AllowImageScaling
		{
			get { return false; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Image SmallImage
		{
			get { return null; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int SmallImageIndex
		{
			get { return -1; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string SmallImageKey
		{
			get { return String.Empty; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Image LargeImage
		{
			get { return null; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int LargeImageIndex
		{
			get { return -1; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string LargeImageKey
		{
			get { return String.Empty; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override TextImageRelation TextImageRelation
		{
			get { return TextImageRelation.Automatic; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonColorPickerItem.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override SupportedGroupSizing SupportedGroupSizing
		{
			get { return SupportedGroupSizing.Any; }
			set { }
		}
		#endregion

		#region Events

        /// <summary>
        /// Occurs when the item is clicked.
        /// </summary>
        [
        C1Category("Action"),
        C1Description("RibbonColorPickerItem.Click", "Occurs when the item is clicked.")
        ]
        public event EventHandler Click
		{
			add
			{
				// Click handlers are stored in the MouseEntered slot and read back through
				// GetClickHandlers. The remove accessor allows the state to be null.
				this.InnerProperties.MouseEntered += value;
			}
			remove
			{
				if (this.InnerProperties != null)
					this.InnerProperties.MouseEntered -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="Click"/> event.
		/// </summary>
		protected virtual void OnClick(EventArgs e)
		{
			EventHandler evt = this.InnerProperties.GetClickHandlers();
			if (evt != null)
			{
				evt(this, e);
			}
		}

		internal void Detach()
		{
			if (!this.IsDisposed)
			{
                // Mouse capture is released before Click is raised, so a handler that opens UI,
                // such as a dialog, gets normal mouse input.
                Win32.ReleaseCapture();
                this.OnClick(EventArgs.Empty);
                this.NotifyOwner(RibbonEventType.Click);
			}
		}

        /// <summary>
        /// Occurs when the <see cref="Color"/> property has changed.
        /// </summary>
        [
        C1Category("Behavior"),
        C1Description("RibbonColorPicker.SelectedColorChanged", "Occurs when the Color property has changed.")
        ]
        public event EventHandler SelectedColorChanged
        {
            add
            {
                // SelectedColorChanged handlers go in the MouseLeft slot and are read back through
                // GetColorPickedHandlers.
                this.InnerProperties.MouseLeft += value;
            }
            remove
            {
                if (this.InnerProperties != null)
                {
                    this.InnerProperties.MouseLeft -= value;
                }
            }
        }

        /// <summary>
        /// Raises the <see cref="SelectedColorChanged"/> event.
        /// </summary>
        protected virtual void OnSelectedColorChanged(EventArgs e)
        {
            var evt = this.InnerProperties.GetColorPickedHandlers();
            if (evt != null)
            {
                evt(this, e);
            }
        }

        internal void RaiseSelectedColorChanged()
        {
			if (!this.IsDisposed)
			{
				this.OnSelectedColorChanged(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.SelectedColorChanged);
			}
        }

        internal void SyncColorFromPalette()
        {
            // Copies the palette's selection into Color only while the SmallImage flag in the
            // state is false. Color then raises the change event only if the value differs.
            if ((!this.IsDisposed) && (!this.InnerProperties.SmallImage))
            {
                this.Color = this.ColorElement.Palette.SelectedColor;
            }
        }
		#endregion

		#region Internal-specific

        private RibbonColorPickerElement ColorElement
        {
            get
            {
                return (RibbonColorPickerElement)this.element;
            }
        }

        private ColorPaletteTemplate InnerProperties
        {
            get
            {
                return (ColorPaletteTemplate)this.state;
            }
        }
		#endregion
	}
}
