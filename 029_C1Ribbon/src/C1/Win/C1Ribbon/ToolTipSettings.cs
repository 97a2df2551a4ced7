/*
 * Exposes tooltip display options by forwarding each property to a C1SuperTooltipBase instance,
 * and saves them to and loads them from XML. Several appearance values have two layers: an
 * internal default kept in a private field and changed by internal code through the Internal*
 * members, and the live value on the tooltip, which the public property sets. For gradient,
 * border, shadow, rounded corners and fading, a _custom* flag records that the public property was
 * set. For colors and font, a value counts as customized when it differs from the stored default.
 * Internal setters push a new default to the tooltip only while the value is not customized, so a
 * user's explicit choice survives later default changes. ShouldSerialize/Reset pairs and SaveToXml
 * write only customized values.
 */
using System;
using System.Xml;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;
using C1.Framework;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Win.C1SuperTooltip;
using static C1.Win.C1Ribbon.Localization.Strings;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Allows you to configure the display of tooltips.
	/// </summary>
	[TypeConverterAttribute(typeof(GenericExpandableConverter))]
	public class ToolTipSettings
	{
		/// <summary>
		/// Every public property reads from and writes to this object; apart from the internal
		/// defaults below, these settings keep no copy of their own.
		/// </summary>
		private C1SuperTooltipBase _SuperTooltip;
		/// <summary>
		/// _Font through _UseFading hold the internal defaults: the public properties compare
		/// against them or restore from them, and the Internal* members replace them.
		/// </summary>
		private Font _Font;
		private ToolTipGradient _Gradient;
		private Color _BorderColor;
		private Color _BackColor;
		private Color _ForeColor;
		private bool _Border;
		private bool _Shadow;
		private bool _RoundedCorners;
		private bool _UseFading;
		/// <summary>
		/// Each flag is set by the matching public setter and cleared by the matching Reset method;
		/// while it is set, the Internal* setter stores a new default without pushing it to the
		/// tooltip, and SaveToXml writes the attribute.
		/// </summary>
		private bool _customGradient;
		private bool _customBorder;
		private bool _customShadow;
		private bool _customRoundedCorners;
		private bool _customUseFading;

		/// <summary>
		/// Seeds the internal defaults and writes the delays, border color, gradient and font
		/// straight to the tooltip, bypassing the public setters so that no customization flag is
		/// set.
		/// </summary>
		internal ToolTipSettings(C1SuperTooltipBase superTooltip, Font font)
		{
			_Gradient = ToolTipGradient.Blue;

			_BorderColor = Color.Gray;
			_BackColor = SystemColors.Info;
			_ForeColor = SystemColors.InfoText;

			_Border = true;
			_Shadow = true;
			_RoundedCorners = true;
			_UseFading = true;

			_SuperTooltip = superTooltip;
			_Font = font;

			_SuperTooltip.AutomaticDelay = 900;
			_SuperTooltip.AutoPopDelay = 1000000;
			_SuperTooltip.BorderColor = _BorderColor;
			// The two gradient enums are converted by underlying value, so their members must keep
			// matching numbers; the same cast is used in both directions throughout.
			_SuperTooltip.BackgroundGradient = (C1.Win.C1SuperTooltip.BackgroundGradient)_Gradient;
			_SuperTooltip.Font = font;
		}

		/// <summary>
		/// Applies every setting from the attributes of node and restores the default for each
		/// missing one, so loading replaces the previous state rather than merging with it. Order
		/// matters: AutomaticDelay is set before AutoPopDelay because its setter resets
		/// AutoPopDelay to 1000000. It is also set before InitialDelay and ReshowDelay, whose
		/// defaults are derived from it.
		/// </summary>
		internal void LoadFromXml(XmlNode node)
		{
			Active = XmlUtil.Read(node, "active", true);
			AutomaticDelay = XmlUtil.Read(node, "automaticDelay", 900);
			AutoPopDelay = XmlUtil.Read(node, "autoPopDelay", 1000000);
			ShowAlways = XmlUtil.Read(node, "showAlways", false);

			// An absent or empty attribute falls back to the derived default; a present but
			// non-numeric value makes int.Parse throw.
			string strVal = XmlUtil.Read(node, "initialDelay", string.Empty);
			if (strVal.Length > 0)
				InitialDelay = int.Parse(strVal);
			else
				ResetInitialDelay();

			strVal = XmlUtil.Read(node, "reshowDelay", string.Empty);
			if (strVal.Length > 0)
				ReshowDelay = int.Parse(strVal);
			else
				ResetReshowDelay();

			// Setting the property marks the gradient as customized, while the Reset path restores
			// the internal default and clears the flag, so after loading, the presence of the
			// attribute alone decides the customized state.
			strVal = XmlUtil.Read(node, "backgroundGradient", string.Empty);
			if (strVal.Length > 0)
				BackgroundGradient = (ToolTipGradient)Enum.Parse(typeof(ToolTipGradient), strVal);
			else
				ResetBackgroundGradient();

			// The hex form written by SaveToXml is read first; for example, "FF808080" parsed with
			// AllowHexSpecifier gives the ARGB of opaque gray. The decimal attribute is consulted
			// only when the hex one is absent or empty.
			strVal = XmlUtil.Read(node, "backColor0x", string.Empty);
			if (strVal.Length > 0)
				BackColor = RibbonColorPalette.FromArgb(int.Parse(strVal, System.Globalization.NumberStyles.AllowHexSpecifier));
			else
			{
				strVal = XmlUtil.Read(node, "backColor", string.Empty);
				if (strVal.Length > 0)
					BackColor = RibbonColorPalette.FromArgb(int.Parse(strVal));
				else
					ResetBackColor();
			}

			strVal = XmlUtil.Read(node, "foreColor0x", string.Empty);
			if (strVal.Length > 0)
				ForeColor = RibbonColorPalette.FromArgb(int.Parse(strVal, System.Globalization.NumberStyles.AllowHexSpecifier));
			else
			{
				strVal = XmlUtil.Read(node, "foreColor", string.Empty);
				if (strVal.Length > 0)
					ForeColor = RibbonColorPalette.FromArgb(int.Parse(strVal));
				else
					ResetForeColor();
			}

			// Parsed with the Font type converter in the invariant culture, matching SaveToXml, so
			// a saved string reads back the same whatever the current culture's separators are.
			strVal = XmlUtil.Read(node, "font", string.Empty);
			if (strVal.Length > 0)
			{
				TypeConverter conv = TypeDescriptor.GetConverter(typeof(Font));
				Font = (Font)conv.ConvertFromString(null, System.Globalization.CultureInfo.InvariantCulture, strVal);
			}
			else
				ResetFont();

			// These four bool settings read the raw attribute rather than use XmlUtil.Read, so
			// presence rather than value decides customization: an attribute holding the default
			// value still sets the custom flag, mirroring SaveToXml, which writes them whenever
			// the flag is set.
			XmlAttribute attr = node.Attributes["shadow"];
			if (attr != null)
				Shadow = bool.Parse(attr.Value);
			else
				ResetShadow();

			attr = node.Attributes["border"];
			if (attr != null)
				Border = bool.Parse(attr.Value);
			else
				ResetBorder();

			strVal = XmlUtil.Read(node, "borderColor0x", string.Empty);
			if (strVal.Length > 0)
				BorderColor = RibbonColorPalette.FromArgb(int.Parse(strVal, System.Globalization.NumberStyles.AllowHexSpecifier));
			else
			{
				strVal = XmlUtil.Read(node, "borderColor", string.Empty);
				if (strVal.Length > 0)
					BorderColor = RibbonColorPalette.FromArgb(int.Parse(strVal));
				else
					ResetBorderColor();
			}

			// BackgroundImage has no Reset path; the result of XmlUtil.ReadImage is assigned as it
			// is.
			BackgroundImage = XmlUtil.ReadImage(node, "backgroundImage");

			// An absent attribute restores TileStretch, the one value SaveToXml omits.
			strVal = XmlUtil.Read(node, "backgroundImageLayout", string.Empty);
			if (strVal.Length > 0)
				BackgroundImageLayout = (BackgroundImageLayout)Enum.Parse(typeof(BackgroundImageLayout), strVal);
			else
				BackgroundImageLayout = BackgroundImageLayout.TileStretch;

			IsBalloon = XmlUtil.Read(node, "isBalloon", false);

			attr = node.Attributes["roundedCorners"];
			if (attr != null)
				RoundedCorners = bool.Parse(attr.Value);
			else
				ResetRoundedCorners();

			StripAmpersands = XmlUtil.Read(node, "stripAmpersands", false);

			attr = node.Attributes["useFading"];
			if (attr != null)
				UseFading = bool.Parse(attr.Value);
			else
				ResetUseFading();

			Opacity = XmlUtil.Read(node, "opacity", 1d);
			HitTestVisible = XmlUtil.Read(node, "hitTestVisible", false);
			MaximumWidth = XmlUtil.Read(node, "maximumWidth", 0);

			// The tooltip's image collection is emptied first so that entries from a previous load
			// do not remain.
			Images.Clear();
			// node is reused for the images child; every element child is read whatever its name,
			// and an entry is kept only when it has a non-empty key and an image.
			node = node.SelectSingleNode("images");
			if (node != null)
			{
				foreach (XmlNode child in node.ChildNodes)
				{
					if (child.NodeType == XmlNodeType.Element)
					{
						ImageEntry entry = new ImageEntry();
						entry.Key = XmlUtil.Read(child, "key", string.Empty);
						entry.Image = XmlUtil.ReadImage(child, "image");
						if (entry.Key.Length > 0 && entry.Image != null)
							Images.Add(entry);
					}
				}
			}
		}

		/// <summary>
		/// Writes one toolTipSettings element holding the settings as attributes, plus an optional
		/// images child. Values written through XmlUtil.Write pass the same default LoadFromXml
		/// reads with. The other attributes are written only when the matching ShouldSerialize
		/// check reports a customized value, so an unchanged setting goes back through its Reset
		/// path on load.
		/// </summary>
		internal void SaveToXml(XmlWriter writer)
		{
			writer.WriteStartElement("toolTipSettings");

			XmlUtil.Write(writer, "active", Active, true);
			XmlUtil.Write(writer, "automaticDelay", AutomaticDelay, 900);
			XmlUtil.Write(writer, "autoPopDelay", AutoPopDelay, 1000000);
			XmlUtil.Write(writer, "showAlways", ShowAlways, false);
			// InitialDelay and ReshowDelay are written only when they differ from the values
			// derived from AutomaticDelay; with AutomaticDelay 900, that means an InitialDelay
			// other than 900 or a ReshowDelay other than 180.
			if (ShouldSerializeInitialDelay())
				writer.WriteAttributeString("initialDelay", InitialDelay.ToString());
			if (ShouldSerializeReshowDelay())
				writer.WriteAttributeString("reshowDelay", ReshowDelay.ToString());
			if (ShouldSerializeBackgroundGradient())
				writer.WriteAttributeString("backgroundGradient", BackgroundGradient.ToString());
			// Colors are written as eight hex digits of ARGB, e.g. Color.Gray as FF808080, which
			// LoadFromXml reads back from the *0x attributes.
			if (ShouldSerializeBackColor())
				writer.WriteAttributeString("backColor0x", BackColor.ToArgb().ToString("X8"));
			if (ShouldSerializeForeColor())
				writer.WriteAttributeString("foreColor0x", ForeColor.ToArgb().ToString("X8"));
			// Uses the same converter and culture as LoadFromXml so the string parses back to an
			// equal font.
			if (ShouldSerializeFont())
			{
				TypeConverter conv = TypeDescriptor.GetConverter(typeof(Font));
				string strVal = conv.ConvertToString(null, System.Globalization.CultureInfo.InvariantCulture, Font);
				writer.WriteAttributeString("font", strVal);
			}
			if (ShouldSerializeShadow())
				writer.WriteAttributeString("shadow", Shadow.ToString());
			if (ShouldSerializeBorder())
				writer.WriteAttributeString("border", Border.ToString());
			if (ShouldSerializeBorderColor())
				writer.WriteAttributeString("borderColor0x", BorderColor.ToArgb().ToString("X8"));
			if (BackgroundImage != null)
				XmlUtil.WriteImage(writer, "backgroundImage", BackgroundImage);
			if (BackgroundImageLayout != BackgroundImageLayout.TileStretch)
				writer.WriteAttributeString("backgroundImageLayout", BackgroundImageLayout.ToString());
			XmlUtil.Write(writer, "isBalloon", IsBalloon, false);
			if (ShouldSerializeRoundedCorners())
				writer.WriteAttributeString("roundedCorners", RoundedCorners.ToString());
			XmlUtil.Write(writer, "stripAmpersands", StripAmpersands, false);
			if (ShouldSerializeUseFading())
				writer.WriteAttributeString("useFading", UseFading.ToString());
			XmlUtil.Write(writer, "opacity", Opacity, 1d);
			XmlUtil.Write(writer, "hitTestVisible", HitTestVisible, false);
			XmlUtil.Write(writer, "maximumWidth", MaximumWidth, 0);
			// The images element is emitted whenever the collection has any entry, even if every
			// entry is skipped below, in which case it is empty.
			if (Images.Count > 0)
			{
				writer.WriteStartElement("images");
				foreach (ImageEntry e in Images)
				{
					if (!string.IsNullOrEmpty(e.Key) && e.Image != null)
					{
						writer.WriteStartElement("imageEntry");
						writer.WriteAttributeString("key", e.Key);
						XmlUtil.WriteImage(writer, "image", e.Image);
						writer.WriteEndElement();
					}
				}
				writer.WriteEndElement();
			}

			writer.WriteEndElement();
		}

		/// <summary>
		/// Lets internal code change the default font. The customization check runs before _Font is
		/// replaced because it compares the tooltip font with the old default; the tooltip follows
		/// the new default only if it still showed the old one.
		/// </summary>
		internal Font InternalFont
		{
			get { return _Font; }
			set
			{
				if (!ShouldSerializeFont())
					_SuperTooltip.Font = value;
				_Font = value;
			}
		}

		/// <summary>
		/// Uses the _customGradient flag instead of comparing values, so a gradient explicitly set
		/// to the default value still counts as customized and is not overwritten.
		/// </summary>
		internal ToolTipGradient InternalBackgroundGradient
		{
			get { return _Gradient; }
			set
			{
				if (!_customGradient)
					_SuperTooltip.BackgroundGradient = (C1.Win.C1SuperTooltip.BackgroundGradient)value;
				_Gradient = value;
			}
		}

		/// <summary>
		/// Same order as InternalFont: the tooltip's current back color is compared with the old
		/// default before _BackColor changes.
		/// </summary>
		internal Color InternalBackColor
		{
			get { return _BackColor; }
			set
			{
				if (!ShouldSerializeBackColor())
					_SuperTooltip.BackColor = value;

				_BackColor = value;
			}
		}
		/// <summary>
		/// Each ResetInternal* method restores the constructor's default through the Internal
		/// setter, so the tooltip is updated too unless the user customized that value.
		/// </summary>
		internal void ResetInternalBackColor()
		{
			InternalBackColor = SystemColors.Info;
		}

		internal Color InternalForeColor
		{
			get { return _ForeColor; }
			set
			{
				if (!ShouldSerializeForeColor())
					_SuperTooltip.ForeColor = value;
				_ForeColor = value;
			}
		}
		internal void ResetInternalForeColor()
		{
			InternalForeColor = SystemColors.InfoText;
		}

		internal Color InternalBorderColor
		{
			get { return _BorderColor; }
			set
			{
				if (!ShouldSerializeBorderColor())
					_SuperTooltip.BorderColor = value;

				_BorderColor = value;
			}
		}
		internal void ResetInternalBorderColor()
		{
			InternalBorderColor = Color.Gray;
		}

		/// <summary>
		/// The bool Internal* members follow the gradient pattern: the tooltip takes the new
		/// default only while the matching _custom* flag is clear.
		/// </summary>
		internal bool InternalBorder
		{
			get { return _Border; }
			set
			{
				if (!_customBorder)
					_SuperTooltip.Border = value;
				_Border = value;
			}
		}
		internal void ResetInternalBorder()
		{
			InternalBorder = true;
		}

		internal bool InternalShadow
		{
			get { return _Shadow; }
			set
			{
				if (!_customShadow)
					_SuperTooltip.Shadow = value;
				_Shadow = value;
			}
		}
		internal void ResetInternalShadow()
		{
			InternalShadow = true;
		}

		internal bool InternalRoundedCorners
		{
			get { return _RoundedCorners; }
			set
			{
				if (!_customRoundedCorners)
					_SuperTooltip.RoundedCorners = value;
				_RoundedCorners = value;
			}
		}
		internal void ResetInternalRoundedCorners()
		{
			InternalRoundedCorners = true;
		}

		internal bool InternalUseFading
		{
			get { return _UseFading; }
			set
			{
				if (!_customUseFading)
					_SuperTooltip.UseFading = value;
				_UseFading = value;
			}
		}
		internal void ResetInternalUseFading()
		{
			InternalUseFading = true;
		}

		#region Properties & serialization helpers

		/// <summary>
		/// Gets or sets a value indicating whether the tooltip is currently active.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.Active", "Gets or sets a value indicating whether the tooltip is currently active.")]
		[DefaultValue(true)]
		public bool Active
		{
			// No copy is stored; the tooltip owns the state, as it does for every forwarded
			// property below.
			get { return _SuperTooltip.Active; }
			set { _SuperTooltip.Active = value; }
		}

		/// <summary>
		/// The automatic delay for the rich tooltip.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.AutomaticDelay", "The automatic delay for the rich tooltip.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[DefaultValue(900)]
		public int AutomaticDelay
		{
			get { return _SuperTooltip.AutomaticDelay; }
			set
			{
				// Negative input becomes 900 rather than being rejected.
				if (value < 0)
					value = 900;
				_SuperTooltip.AutomaticDelay = value;
				// -1 is mapped to 1000000 by the AutoPopDelay setter, so every AutomaticDelay
				// assignment resets AutoPopDelay; a caller wanting another AutoPopDelay must set
				// it afterwards. RefreshProperties.Repaint makes the property grid show that
				// change.
				AutoPopDelay = -1;
			}
		}

		/// <summary>
		/// The period of time (in milliseconds) the tooltip remains visible if the
		/// mouse pointer is stationary within a control.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.AutoPopDelay", "The period of time (in milliseconds) the tooltip remains visible if the mouse pointer is stationary within a control.")]
		[DefaultValue(1000000)]
		public int AutoPopDelay
		{
			get { return _SuperTooltip.AutoPopDelay; }
			set
			{
				if (value < 0)
					value = 1000000;
				_SuperTooltip.AutoPopDelay = value;
			}
		}

		/// <summary>
		/// Indicates whether a tooltip window is displayed even when its parent control is not active.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.ShowAlways", "Indicates whether a tooltip window is displayed even when its parent control is not active.")]
		[DefaultValue(false)]
		public bool ShowAlways
		{
			get { return _SuperTooltip.ShowAlways; }
			set { _SuperTooltip.ShowAlways = value; }
		}

		/// <summary>
		/// The time that passes before the tooltip appears.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.InitialDelay", "The time that passes before the tooltip appears.")]
		public int InitialDelay
		{
			get { return _SuperTooltip.InitialDelay; }
			set
			{
				// A negative value restores the default derived from AutomaticDelay instead of
				// being stored.
				if (value < 0)
					ResetInitialDelay();
				else
					_SuperTooltip.InitialDelay = value;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeInitialDelay()
		{
			// The designer finds these ShouldSerialize and Reset methods by name, even though they
			// are protected; they stand in for a DefaultValue attribute because the default here
			// is the current AutomaticDelay, e.g. 900.
			return InitialDelay != AutomaticDelay;
		}
		/// <exclude/>
		protected void ResetInitialDelay()
		{
			InitialDelay = AutomaticDelay;
		}

		/// <summary>
		/// The length of time that must transpire before subsequent tooltip windows appear as the mouse pointer
		/// moves from one control to another.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.ReshowDelay", "The length of time that must transpire before subsequent tooltip windows appear as the mouse pointer moves from one control to another.")]
		public int ReshowDelay
		{
			get { return _SuperTooltip.ReshowDelay; }
			set
			{
				if (value < 0)
					ResetReshowDelay();
				else
					_SuperTooltip.ReshowDelay = value;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeReshowDelay()
		{
			// The default is one fifth of AutomaticDelay by integer division, e.g. 900 gives 180,
			// and 903 also gives 180.
			return ReshowDelay != AutomaticDelay / 5;
		}
		/// <exclude/>
		protected void ResetReshowDelay()
		{
			ReshowDelay = AutomaticDelay / 5;
		}

		/// <summary>
		/// Specifies a background gradient for the tooltips.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.BackgroundGradient", "Specifies a background gradient for the tooltips.")]
		public ToolTipGradient BackgroundGradient
		{
			// Reads the live tooltip value, not _Gradient; the two differ while the gradient is
			// customized.
			get { return (ToolTipGradient)_SuperTooltip.BackgroundGradient; }
			set
			{
				_SuperTooltip.BackgroundGradient = (C1.Win.C1SuperTooltip.BackgroundGradient)value;
				_customGradient = true;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeBackgroundGradient()
		{
			return _customGradient;
		}
		/// <exclude/>
		protected void ResetBackgroundGradient()
		{
			// Clearing the flag lets later InternalBackgroundGradient changes reach the tooltip
			// again.
			_SuperTooltip.BackgroundGradient = (C1.Win.C1SuperTooltip.BackgroundGradient)_Gradient;
			_customGradient = false;
		}

		/// <summary>
		/// The background color of the tooltip window.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.BackColor", "The background color of the tooltip window.")]
		public Color BackColor
		{
			get { return _SuperTooltip.BackColor; }
			set
			{
				// Any color with alpha below 255, such as Color.Transparent, is replaced by the
				// current default back color, so the tooltip's back color stays opaque.
				if (value.A < 255)
					value = _BackColor;
				_SuperTooltip.BackColor = value;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeBackColor()
		{
			// Colors and font are judged customized by value: setting one equal to the default is
			// indistinguishable from never setting it, so such a value is neither saved nor kept
			// when the Internal setter changes the default.
			return BackColor != _BackColor;
		}
		/// <exclude/>
		protected void ResetBackColor()
		{
			BackColor = _BackColor;
		}

		/// <summary>
		/// The foreground color of the tooltip window.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.ForeColor", "The foreground color of the tooltip window.")]
		public Color ForeColor
		{
			get { return _SuperTooltip.ForeColor; }
			set { _SuperTooltip.ForeColor = value; }
		}
		/// <exclude/>
		protected bool ShouldSerializeForeColor()
		{
			return ForeColor != _ForeColor;
		}
		/// <exclude/>
		protected void ResetForeColor()
		{
			ForeColor = _ForeColor;
		}

		/// <summary>
		/// The default font used to display the tooltip.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.Font", "The default font used to display the tooltip.")]
		public Font Font
		{
			get { return _SuperTooltip.Font; }
			set { _SuperTooltip.Font = value; }
		}
		/// <exclude/>
		protected bool ShouldSerializeFont()
		{
			// Font.Equals compares the font's attributes rather than the reference, so an equal
			// font built elsewhere still counts as the default.
			return !_Font.Equals(Font);
		}
		/// <exclude/>
		protected void ResetFont()
		{
			Font = _Font;
		}

		/// <summary>
		/// Indicates whether the tooltip window should display a shadow.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.Shadow", "Indicates whether the tooltip window should display a shadow.")]
		public bool Shadow
		{
			get { return _SuperTooltip.Shadow; }
			set
			{
				// Shadow, Border, RoundedCorners and UseFading mark themselves customized on every
				// set, even when the value equals the default.
				_SuperTooltip.Shadow = value;
				_customShadow = true;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeShadow()
		{
			return _customShadow;
		}
		/// <exclude/>
		protected void ResetShadow()
		{
			_SuperTooltip.Shadow = _Shadow;
			_customShadow = false;
		}

		/// <summary>
		/// Indicates whether the tooltip window should display a solid border.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.Border", "Indicates whether the tooltip window should display a solid border.")]
		public bool Border
		{
			get { return _SuperTooltip.Border; }
			set
			{
				_SuperTooltip.Border = value;
				_customBorder = true;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeBorder()
		{
			return _customBorder;
		}
		/// <exclude/>
		protected void ResetBorder()
		{
			_SuperTooltip.Border = _Border;
			_customBorder = false;
		}

		/// <summary>
		/// The color of the border drawn around the tooltip when the Border property is set to true.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.BorderColor", "The color of the border drawn around the tooltip when the Border property is set to true.")]
		public Color BorderColor
		{
			get { return _SuperTooltip.BorderColor; }
			set { _SuperTooltip.BorderColor = value; }
		}
		/// <exclude/>
		protected bool ShouldSerializeBorderColor()
		{
			return BorderColor != _BorderColor;
		}
		/// <exclude/>
		protected void ResetBorderColor()
		{
			BorderColor = _BorderColor;
		}

		/// <summary>
		/// The background image displayed in tooltip window.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.BackgroundImage", "The background image displayed in tooltip window.")]
		[DefaultValue(null)]
		public Image BackgroundImage
		{
			get { return _SuperTooltip.BackgroundImage; }
			set { _SuperTooltip.BackgroundImage = value; }
		}

		/// <summary>
		/// The background image layout as defined in the C1.Win.C1Ribbon.BackgroundImageLayout enumeration.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.BackgroundImageLayout", "The background image layout as defined in the C1.Win.C1Ribbon.BackgroundImageLayout enumeration.")]
		[DefaultValue(BackgroundImageLayout.TileStretch)]
		public BackgroundImageLayout BackgroundImageLayout
		{
			// Converted to and from the Windows Forms ImageLayout by underlying value, so the
			// members of the two enums must keep matching numbers.
			get { return (BackgroundImageLayout)_SuperTooltip.BackgroundImageLayout; }
			set { _SuperTooltip.BackgroundImageLayout = (ImageLayout)value; }
		}

		/// <summary>
		/// Indicates whether the tooltip is shown in a balloon shape.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.IsBalloon", "Indicates whether the tooltip is shown in a balloon shape.")]
		[DefaultValue(false)]
		public bool IsBalloon
		{
			get { return _SuperTooltip.IsBalloon; }
			set { _SuperTooltip.IsBalloon = value; }
		}

		/// <summary>
		/// Indicates whether the tooltip window has rounded corners.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.RoundedCorners", "Indicates whether the tooltip window has rounded corners.")]
		public bool RoundedCorners
		{
			get { return _SuperTooltip.RoundedCorners; }
			set
			{
				_SuperTooltip.RoundedCorners = value;
				_customRoundedCorners = true;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeRoundedCorners()
		{
			return _customRoundedCorners;
		}
		/// <exclude/>
		protected void ResetRoundedCorners()
		{
			_SuperTooltip.RoundedCorners = _RoundedCorners;
			_customRoundedCorners = false;
		}

		/// <summary>
		/// Indicates whether ampersands in the text should be hidden.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.StripAmpersands", "Indicates whether ampersands in the text should be hidden.")]
		[DefaultValue(false)]
		public bool StripAmpersands
		{
			get { return _SuperTooltip.StripAmpersands; }
			set { _SuperTooltip.StripAmpersands = value; }
		}

		/// <summary>
		/// Indicates whether a fade effect should be used when displaying the tooltip.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.UseFading", "Indicates whether a fade effect should be used when displaying the tooltip.")]
		public bool UseFading
		{
			get { return _SuperTooltip.UseFading; }
			set
			{
				_SuperTooltip.UseFading = value;
				_customUseFading = true;
			}
		}
		/// <exclude/>
		protected bool ShouldSerializeUseFading()
		{
			return _customUseFading;
		}
		/// <exclude/>
		protected void ResetUseFading()
		{
			_SuperTooltip.UseFading = _UseFading;
			_customUseFading = false;
		}

		/// <summary>
		/// Gets or sets the opacity of the tooltips.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.Opacity", "Gets or sets the opacity of the tooltips.")]
		[TypeConverter(typeof(OpacityConverter))]
		[DefaultValue(1d)]
		public double Opacity
		{
			// OpacityConverter lets the property grid edit this value as a percentage.
			get { return _SuperTooltip.Opacity; }
			set { _SuperTooltip.Opacity = value; }
		}

		/// <summary>
		/// Specifies whether the tooltip is visible to the mouse.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.HitTestVisible", "Specifies whether the tooltip is visible to the mouse.")]
		[DefaultValue(false)]
		public bool HitTestVisible
		{
			get { return _SuperTooltip.HitTestVisible; }
			set { _SuperTooltip.HitTestVisible = value; }
		}

		/// <summary>
		/// The maximum width of the tooltips.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("ToolTipSettings.MaximumWidth", "The maximum width of the tooltips.")]
		[DefaultValue(0)]
		public int MaximumWidth
		{
			get { return _SuperTooltip.MaximumWidth; }
			set { _SuperTooltip.MaximumWidth = value; }
		}

		/// <summary>
		/// Collection of images that may be shown in the tooltips.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("ToolTipSettings.Images", "Collection of images that may be shown in the tooltips.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public ImageCollection Images
		{
			// Returns the tooltip's own collection, so adding or removing entries here changes the
			// tooltip directly; DesignerSerializationVisibility.Content makes the designer persist
			// the entries rather than assign the property.
			get { return _SuperTooltip.Images; }
		}
		/// <exclude/>
		protected bool ShouldSerializeImages()
		{
			// Images has no setter or Reset method, so the designer persists it only while it
			// holds at least one entry.
			return Images.Count > 0;
		}

		#endregion
	}
}
