using XmlLoadContext = RibbonHost;
namespace C1.Win.C1Ribbon
{
	using System;
	using System.ComponentModel;
	using System.Globalization;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Windows.Forms;
	using System.Windows.Forms.Design;
	using System.Xml;
	using C1.Win.C1Ribbon.Localization;
	using StringList = System.Collections.Specialized.StringCollection;
	using RibbonItemType = C1.Win.C1Ribbon.ItemKind;
	using C1.Framework;

	/// <summary>
	/// Represents a numeric box that lets the user select a numeric value.
	/// </summary>
	[DefaultEvent("ValueChanged")]
	public partial class RibbonNumericBox : RibbonItem
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonNumericBox"/> class.
		/// </summary>
		public RibbonNumericBox()
		{
		}

		/// <summary>
		/// The editor element has to exist before InitializeEvents runs, because the state is built
		/// around it.
		/// </summary>
		internal override void InitializeStorage()
		{
			this.element = new NumericTextEditor(this);
		}

		internal override void InitializeEvents()
		{
			this.state = new NumericBoxState(this.NumericEditor);
		}

		internal override void OnAddedToCollection(RibbonItemCollection collection)
		{
			// Each newly added box gets the localized default label, which replaces any label set
			// earlier.
			this.Label = Localization.Strings.MiscStrings.NumericBox;
		}

		internal override RibbonItemType GetDisplayMode()
		{
			return RibbonItemType.NumericBox;
		}

		internal override string GetDisplayText()
		{
			return this.Label;
		}

		internal override void LoadCustomXml(XmlNode node, XmlLoadContext context)
		{
			this.LoadFromXml(node);

			// Minimum and Maximum must load before Value, because the Value setter throws outside
			// the current range. Each attribute that is missing falls back to the default its
			// Reset method sets.
			string str = XmlUtil.Read(node, "minimum", string.Empty);
			if (str.Length > 0)
			{
				this.Minimum = decimal.Parse(str, CultureInfo.InvariantCulture);
			}
			else
			{
				this.ResetMinimum();
			}
			str = XmlUtil.Read(node, "maximum", string.Empty);
			if (str.Length > 0)
			{
				this.Maximum = decimal.Parse(str, CultureInfo.InvariantCulture);
			}
			else
			{
				this.ResetMaximum();
			}
			str = XmlUtil.Read(node, "value", string.Empty);
			if (str.Length > 0)
			{
				this.Value = decimal.Parse(str, CultureInfo.InvariantCulture);
			}
			else
			{
				this.ResetValue();
			}
			str = XmlUtil.Read(node, "increment", string.Empty);
			if (str.Length > 0)
			{
				this.Increment = decimal.Parse(str, CultureInfo.InvariantCulture);
			}
			else
			{
				this.ResetIncrement();
			}
			this.Label = XmlUtil.Read(node, "label", string.Empty);
			// The value -1 means the label width is calculated automatically.
			this.LabelWidth = XmlUtil.Read(node, "labelWidth", -1);
			this.KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
			this.CueBanner = XmlUtil.Read(node, "cueBanner", string.Empty);
			this.GapBeforeTextArea = XmlUtil.Read(node, "gapBeforeTextArea", 0);
			this.TextAreaWidth = XmlUtil.Read(node, "textAreaWidth", 60);
			this.ReadOnly = XmlUtil.Read(node, "readOnly", false);
			str = XmlUtil.Read(node, "textAlign", string.Empty);
			if (str.Length > 0)
			{
				// This parse is case-sensitive and expects the enum name written by SaveCustomXml,
				// such as "Right". Any other text throws.
				this.TextAlign = (HorizontalAlignment)Enum.Parse(typeof(HorizontalAlignment), str);
			}
			else
			{
				this.TextAlign = HorizontalAlignment.Left;
			}
			this.Format = XmlUtil.Read(node, "format", string.Empty);
			this.DecimalPlaces = XmlUtil.Read(node, "decimalPlaces", -1);
			this.CurrencySymbol = XmlUtil.Read(node, "currencySymbol", string.Empty);
			this.PositivePattern = XmlUtil.Read(node, "positivePattern", -1);
			this.NegativePattern = XmlUtil.Read(node, "negativePattern", -1);
			this.SpinButtonPressDelay = XmlUtil.Read(node, "spinButtonPressDelay", 500);
			this.SpinButtonPressInterval = XmlUtil.Read(node, "spinButtonPressInterval", 150);

			this.LoadImageSettings(node);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			writer.WriteStartElement("numericBox");

			this.SaveToXml(writer);

			// Attributes are written only when they differ from their defaults, and LoadCustomXml
			// restores exactly those defaults when an attribute is absent. The default values in
			// the two methods must be kept in step.
			if (this.ShouldSerializeMinimum())
				writer.WriteAttributeString("minimum", this.Minimum.ToString(CultureInfo.InvariantCulture));
			if (this.ShouldSerializeMaximum())
				writer.WriteAttributeString("maximum", this.Maximum.ToString(CultureInfo.InvariantCulture));
			if (this.ShouldSerializeValue())
				writer.WriteAttributeString("value", this.Value.ToString(CultureInfo.InvariantCulture));
			if (this.ShouldSerializeIncrement())
				writer.WriteAttributeString("increment", this.Increment.ToString(CultureInfo.InvariantCulture));
			XmlUtil.Write(writer, "label", this.Label, string.Empty);
			XmlUtil.Write(writer, "labelWidth", this.LabelWidth, -1);
			XmlUtil.Write(writer, "keyTip", this.KeyTip, string.Empty);
			XmlUtil.Write(writer, "cueBanner", this.CueBanner, string.Empty);
			XmlUtil.Write(writer, "gapBeforeTextArea", this.GapBeforeTextArea, 0);
			XmlUtil.Write(writer, "textAreaWidth", this.TextAreaWidth, 60);
			XmlUtil.Write(writer, "readOnly", this.ReadOnly, false);
			// Left is the default alignment, so it is never written, and a missing attribute loads
			// back as Left.
			if (this.TextAlign != HorizontalAlignment.Left)
			{
				writer.WriteAttributeString("textAlign", this.TextAlign.ToString());
			}
			XmlUtil.Write(writer, "format", this.Format, string.Empty);
			XmlUtil.Write(writer, "decimalPlaces", this.DecimalPlaces, -1);
			XmlUtil.Write(writer, "currencySymbol", this.CurrencySymbol, string.Empty);
			XmlUtil.Write(writer, "positivePattern", this.PositivePattern, -1);
			XmlUtil.Write(writer, "negativePattern", this.NegativePattern, -1);
			XmlUtil.Write(writer, "spinButtonPressDelay", this.SpinButtonPressDelay, 500);
			XmlUtil.Write(writer, "spinButtonPressInterval", this.SpinButtonPressInterval, 150);

			this.SaveImageSettings(writer);

			writer.WriteEndElement();
		}

		/// <summary>
		/// Determines whether the control can be added to quick access toolbar. Default value is true.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public override bool CanBeAddedToQat
		{
			get
			{
				return base.CanBeAddedToQat;
			}
			set
			{
				base.CanBeAddedToQat = value;
			}
		}

		/// <summary>
		/// Gets or sets the label used to identify this <see cref="RibbonNumericBox"/>.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonNumericBox.Label", "Gets or sets the label used to identify this RibbonNumericBox.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string Label
		{
			get
			{
				return this.NumericState.Label;
			}
			set
			{
				this.NumericState.Label = value;
			}
		}

		/// <summary>
		/// The width of the text label. Set to -1 to let the label calculate width automatically.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonNumericBox.LabelWidth", "The width of the text label. Set to -1 to let the label calculate width automatically.")]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int LabelWidth
		{
			get
			{
				return this.NumericState.LabelWidth;
			}
			set
			{
				this.NumericState.LabelWidth = value;
			}
		}

		/// <summary>
		/// Gets or sets the keytip used to identify this <see cref="RibbonNumericBox"/> through keyboard.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonNumericBox.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string KeyTip
		{
			get
			{
				return this.NumericState.KeyTip;
			}
			set
			{
				this.NumericState.KeyTip = value;
			}
		}

		/// <summary>
		/// Gets or sets the gap between the label and text area when this <see cref="RibbonNumericBox"/> appears on a <see cref="RibbonGroup"/>.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonNumericBox.GapBeforeTextArea", "Gets or sets the gap between the label and text area when this RibbonNumericBox appears on a RibbonGroup.")]
		[DefaultValue(0)]
		[Localizable(true)]
		public int GapBeforeTextArea
		{
			get
			{
				return this.NumericState.GapBeforeTextArea;
			}
			set
			{
				this.NumericState.GapBeforeTextArea = value;
			}
		}

		/// <summary>
		/// Gets or sets the width of <see cref="RibbonNumericBox"/>'s text area.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonNumericBox.TextAreaWidth", "Gets or sets the width of RibbonNumericBox's text area.")]
		[DefaultValue(60)]
		[Localizable(true)]
		public int TextAreaWidth
		{
			get
			{
				return this.NumericState.TextAreaWidth;
			}
			set
			{
				this.NumericState.TextAreaWidth = value;
			}
		}

		/// <summary>
		/// Textual cue, or tip, to prompt the user for information.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonNumericBox.CueBanner", "Textual cue, or tip, to prompt the user for information.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string CueBanner
		{
			get
			{
				return this.NumericState.CueBanner;
			}
			set
			{
				this.NumericState.CueBanner = value;
			}
		}

		/// <summary>
		/// Gets or sets how text is aligned in the <see cref="RibbonNumericBox"/>.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonNumericBox.TextAlign", "Gets or sets how text is aligned in the RibbonNumericBox.")]
		[DefaultValue(HorizontalAlignment.Left)]
		[Localizable(true)]
		public HorizontalAlignment TextAlign
		{
			get
			{
				return this.NumericState.TextAlign;
			}
			set
			{
				this.NumericState.TextAlign = value;
			}
		}

		/// <summary>
		/// Gets or sets the current numeric text displayed by the <see cref="RibbonNumericBox"/> control.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Bindable(false)]
		[Localizable(false)]
		public string Text
		{
			get
			{
				return this.NumericEditor.Text;
			}
			set
			{
				if (value == null)
					value = string.Empty;
				if (this.Text != value)
				{
					NumericTextEditor val = this.NumericEditor;
					bool flag = this.NumericState.ValueIsNull;
					decimal num = this.NumericState.Value;
					// Text change notification is held off while the new text is written and
					// parsed, so handlers never see text that has not yet been parsed. The pending
					// flag is then cleared so the assignment does not count as an unfinished user
					// edit.
					val.SuppressTextChange = true;
					val.Text = value;
					val.ParseText();
					val.SuppressTextChange = false;
					val.TextChangePending = false;
					bool flag3 = val.IsEmpty;
					decimal num2 = val.ParsedValue;
					// The value changes only when emptiness flips or, while non-empty, the parsed
					// number differs. Retyping "5.0" over 5 leaves the value alone and raises no
					// ValueChanged.
					if ((flag != flag3) || (!flag && (num != num2)))
					{
						if (flag3)
						{
							this.ValueIsNull = true;
							return;
						}
						// This goes through the Value setter, so a parsed number outside
						// Minimum..Maximum throws here instead of being stored.
						this.Value = num2;
					}
				}
			}
		}

		internal void AttachEditor(NumericTextEditor editor)
		{
			// The editor text is synchronized first, then TextChanged is raised so that listeners
			// read the synchronized text.
			this.NumericState.SyncText(editor);
			this.RaiseMouseEnter();
		}

		/// <summary>
		/// Gets or sets the value assigned to the <see cref="RibbonNumericBox"/> control.
		/// </summary>
		[C1Category("Data")]
		[C1Description("RibbonNumericBox.Value", "The current Decimal value in the component.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[Bindable(true)]
		public decimal Value
		{
			get
			{
				return this.NumericState.Value;
			}
			set
			{
				// The range check runs before the equality test, so an out-of-range assignment
				// throws even when the box is null.
				if (value < this.Minimum)
				{
					ArgumentValidator.ThrowMustBeGreaterOrEqual("RibbonNumericBox.Value", value, this.Minimum);
				}
				if (value > this.Maximum)
				{
					ArgumentValidator.ThrowMustBeLessOrEqual("RibbonNumericBox.Value", value, this.Maximum);
				}
				// A null value counts as different even when the stored number matches, so
				// assigning any number to a null box always raises ValueChanged.
				if (this.NumericState.ValueIsNull || (this.NumericState.Value != value))
				{
					this.SetValueInternal(false, value);
					return;
				}
				// Assigning the current value again raises no ValueChanged, but it discards any
				// edit the user has typed and not committed, and reports that as ChangeCanceled.
				if (this.NumericState.ClearPendingEdit())
				{
					this.RaiseChangeCanceled();
				}
			}
		}

		/// <summary>
		/// The single path that stores a value or nulls it and then raises ValueChanged. Callers do
		/// the range checks and the change detection.
		/// </summary>
		internal void SetValueInternal(bool makeNull, decimal newValue)
		{
			if (makeNull)
			{
				this.NumericState.ValueIsNull = true;
			}
			else
			{
				this.NumericState.Value = newValue;
			}
			this.RaiseValueChanged();
		}

		/// <summary>
		/// This method is used by CodeDom serializer to determine whether to serialize the Value property.
		/// </summary>
		/// <returns>true if the property contains some customizations; false otherwise.</returns>
		protected bool ShouldSerializeValue()
		{
			return !this.ValueIsNull;
		}

		/// <summary>
		/// This method is used by CodeDom serializer to reset the Value property.
		/// </summary>
		protected void ResetValue()
		{
			this.ValueIsNull = true;
		}

		/// <summary>
		/// Indicates whether the current value is null.
		/// </summary>
		[C1Category("Data")]
		[C1Description("RibbonNumericBox.ValueIsNull", "Indicates whether the current value is null.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(true)]
		public bool ValueIsNull
		{
			get
			{
				return this.NumericState.ValueIsNull;
			}
			set
			{
				if (this.NumericState.ValueIsNull != value)
				{
					this.NumericState.ValueIsNull = value;
					this.RaiseValueChanged();
				}
			}
		}

		/// <summary>
		/// Gets or sets a value representing the minimum value that is accepted by the component.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.Minimum", "The minimum value accepted by the component.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		public decimal Minimum
		{
			get
			{
				return this.NumericState.Minimum;
			}
			set
			{
				if (this.NumericState.Minimum != value)
				{
					this.NumericState.Minimum = value;
					// Raising Minimum above Maximum drags Maximum up to match, so Minimum <=
					// Maximum always holds. For example, with 0..100, setting Minimum to 150 gives
					// 150..150.
					if (this.Maximum < value)
					{
						this.NumericState.Maximum = value;
					}
					// A stored value below the new minimum is clamped. A null box gets the clamped
					// number silently, so it stays null and raises no event. A non-null box raises
					// ValueChanged.
					if (this.Value < value)
					{
						if (this.ValueIsNull)
						{
							this.NumericState.SetValueSilently(value);
						}
						else
						{
							this.SetValueInternal(false, value);
						}
					}
				}
			}
		}

		/// <summary>
		/// This method is used by the code serializer to determine whether the Minimum property should be serialized.
		/// </summary>
		protected bool ShouldSerializeMinimum()
		{
			return (this.Minimum != decimal.Zero);
		}

		/// <summary>
		/// This method is used by the code serializer to reset the Minimum property.
		/// </summary>
		protected void ResetMinimum()
		{
			this.Minimum = decimal.Zero;
		}

		/// <summary>
		/// Represents the maximum value that is accepted by the component.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.Maximum", "The maximum value accepted by the component.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		public decimal Maximum
		{
			get
			{
				return this.NumericState.Maximum;
			}
			set
			{
				if (this.NumericState.Maximum != value)
				{
					this.NumericState.Maximum = value;
					// This mirrors the Minimum setter. Lowering Maximum below Minimum pulls
					// Minimum down with it, and the value is clamped the same way.
					if (this.Minimum > value)
					{
						this.NumericState.Minimum = value;
					}
					if (this.Value > value)
					{
						if (this.ValueIsNull)
						{
							this.NumericState.SetValueSilently(value);
						}
						else
						{
							this.SetValueInternal(false, value);
						}
					}
				}
			}
		}

		/// <summary>
		/// This method is used by the code serializer to determine whether the Maximum property should be serialized.
		/// </summary>
		protected bool ShouldSerializeMaximum()
		{
			return (this.Maximum != 100);
		}

		/// <summary>
		/// This method is used by the code serializer to reset the Maximum property.
		/// </summary>
		protected void ResetMaximum()
		{
			this.Maximum = 100;
		}

		/// <summary>
		/// The amount by which the Value property changes when the users presses the up and down keys.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.Increment", "The amount by which the Value property changes when the users presses the up and down keys.")]
		public decimal Increment
		{
			get
			{
				return this.NumericState.Increment;
			}
			set
			{
				this.NumericState.Increment = value;
			}
		}

		/// <summary>
		/// This method is used by the code serializer to determine whether the Increment property should be serialized.
		/// </summary>
		protected bool ShouldSerializeIncrement()
		{
			return (this.Increment != decimal.One);
		}

		/// <summary>
		/// This method is used by the code serializer to reset the Increment property.
		/// </summary>
		protected void ResetIncrement()
		{
			this.Increment = decimal.One;
		}

		/// <summary>
		/// The NumberFormatInfo instance used to format the Value. This object is created on demand by the NumericBox using settings from its Format, StandardFormat, DecimalPlaces, CurrencySymbol, PositivePattern, and NegativePattern properties.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public NumberFormatInfo NumberFormat
		{
			get
			{
				return this.NumericEditor.NumberFormat;
			}
		}

		/// <summary>
		/// The format of the value dispalyed in the <see cref="RibbonNumericBox"/>.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.Format", "The format of the value dispalyed in the RibbonNumericBox.")]
		[DefaultValue("")]
		[RefreshProperties(RefreshProperties.All)]
		[Localizable(true)]
		public string Format
		{
			get
			{
				return this.NumericState.Format;
			}
			set
			{
				if (value == null)
					value = string.Empty;
				if (this.Format != value)
				{
					this.NumericState.Format = value;
					this.RaiseFormatChanged();
				}
			}
		}

		/// <summary>
		/// Sets the standard numeric format.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.StandardFormat", "Sets the standard numeric format.")]
		[RefreshProperties(RefreshProperties.All)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonNumberFormat StandardFormat
		{
			get
			{
				string s = this.Format;
				int i = s.Length;
				// One or two trailing precision digits are stripped before the letter is matched.
				// For example, "n2" maps to Number and "e10" maps to Scientific, while "n123" is
				// four characters long and maps to Custom.
				if ((i == 3) &&
					(s[2] >= '0') && (s[2] <= '9'))
				{
					s = s.Substring(0, 2);
					i = 2;
				}
				if ((i == 2) && (s[1] >= '0') && (s[1] <= '9'))
				{
					s = s.Substring(0, 1);
					i = 1;
				}
				if (i < 2)
				{
					// An empty format counts as General, which is why setting General writes "".
					if ((i == 0) || (s == "g") || (s == "G"))
						return RibbonNumberFormat.General;
					else if ((s == "c") || (s == "C"))
						return RibbonNumberFormat.Currency;
					else if ((s == "d") || (s == "D"))
						return RibbonNumberFormat.Decimal;
					else if ((s == "e") || (s == "E"))
						return RibbonNumberFormat.Scientific;
					else if ((s == "f") || (s == "F"))
						return RibbonNumberFormat.FixedPoint;
					else if ((s == "n") || (s == "N"))
						return RibbonNumberFormat.Number;
					else if ((s == "p") || (s == "P"))
						return RibbonNumberFormat.Percent;
					else if ((s == "X") || (s == "x"))
						return RibbonNumberFormat.Hexadecimal;
				}
				return RibbonNumberFormat.Custom;
			}
			set
			{
				// Setting Custom, or setting the format the box already has, leaves Format
				// untouched. A custom string has to be assigned through Format.
				if (value != this.StandardFormat)
				{
					// The cached NumberFormatInfo is dropped before Format changes, so it gets
					// rebuilt from the new format.
					this.NumericEditor.InvalidateNumberFormat();
					if (value == RibbonNumberFormat.Currency)
						this.Format = "c";
					else if (value == RibbonNumberFormat.Decimal)
						this.Format = "d";
					else if (value == RibbonNumberFormat.Scientific)
						this.Format = "e";
					else if (value == RibbonNumberFormat.FixedPoint)
						this.Format = "f";
					else if (value == RibbonNumberFormat.General)
						this.Format = "";
					else if (value == RibbonNumberFormat.Number)
						this.Format = "n";
					else if (value == RibbonNumberFormat.Percent)
						this.Format = "p";
					else if (value == RibbonNumberFormat.Hexadecimal)
						this.Format = "X";
				}
			}
		}

		/// <summary>
		/// This method is used by the code serializer to determine whether the StandardFormat property should be serialized.
		/// </summary>
		protected bool ShouldSerializeStandardFormat()
		{
			// StandardFormat is derived entirely from Format, so only Format is serialized.
			return false;
		}

		/// <summary>
		/// Gets or sets the number of decimal places to display in the <see cref="RibbonNumericBox"/>.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.DecimalPlaces", "The number of decimal places to display in the RibbonNumericBox.")]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int DecimalPlaces
		{
			get
			{
				return this.NumericState.DecimalPlaces;
			}
			set
			{
				// Any negative value is stored as -1, the "not set" marker. Values above 29 are
				// capped at 29.
				if (value < 0)
					value = -1;
				if (value > 29)
					value = 29;
				if (this.DecimalPlaces != value)
				{
					this.NumericState.DecimalPlaces = value;
					this.RaiseFormatChanged();
				}
			}
		}

		/// <summary>
		/// Gets or sets the string to use as the currency symbol.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.CurrencySymbol", "The string to use as the currency symbol.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string CurrencySymbol
		{
			get
			{
				return this.NumericState.CurrencySymbol;
			}
			set
			{
				if (value == null)
					value = string.Empty;
				if (this.CurrencySymbol != value)
				{
					this.NumericState.CurrencySymbol = value;
					this.RaiseFormatChanged();
				}
			}
		}

		/// <summary>
		/// Gets or sets the format pattern for positive values, as an integer. The meaning of the format depends on StandardFormat.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.PositivePattern", "The format pattern for positive values. The meaning depends on the StandardFormat.")]
		[TypeConverter(typeof(PositivePatternConverter))]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int PositivePattern
		{
			get
			{
				return this.NumericState.PositivePattern;
			}
			set
			{
				// Any negative value is stored as -1, meaning no explicit pattern.
				if (value < 0)
					value = -1;
				if (this.PositivePattern != value)
				{
					this.NumericState.PositivePattern = value;
					this.RaiseFormatChanged();
				}
			}
		}

		/// <summary>
		/// Gets or sets the format pattern for negative values, as an integer. The meaning of the format depends on StandardFormat.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.NegativePattern", "The format pattern for negative values. The meaning depends on the StandardFormat.")]
		[TypeConverter(typeof(NegativePatternConverter))]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int NegativePattern
		{
			get
			{
				return this.NumericState.NegativePattern;
			}
			set
			{
				if (value < 0)
					value = -1;
				if (this.NegativePattern != value)
				{
					this.NumericState.NegativePattern = value;
					this.RaiseFormatChanged();
				}
			}
		}

		/// <summary>
		/// Gets or sets the interval before the spin buttons start firing Click events, in milliseconds.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.SpinButtonPressDelay", "The interval before the spin buttons start firing click events, in milliseconds.")]
		[DefaultValue(500)]
		public int SpinButtonPressDelay
		{
			get
			{
				return this.NumericState.SpinButtonPressDelay;
			}
			set
			{
				// Negative delays are clamped to 0 ms.
				if (value < 0)
					value = 0;
				this.NumericState.SpinButtonPressDelay = value;
			}
		}

		/// <summary>
		/// Gets or sets the interval between Click events when the spin buttons are kept pressed, in milliseconds.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.SpinButtonPressInterval", "The interval between clicks when the spin buttons are kept pressed, in milliseconds.")]
		[DefaultValue(150)]
		public int SpinButtonPressInterval
		{
			get
			{
				return this.NumericState.SpinButtonPressInterval;
			}
			set
			{
				if (value < 0)
					value = 0;
				this.NumericState.SpinButtonPressInterval = value;
			}
		}

		/// <summary>
		/// Indicates whether the contents of the <see cref="RibbonNumericBox"/> can be changed.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.ReadOnly", "Indicates whether the contents of the component can be changed.")]
		[DefaultValue(false)]
		public bool ReadOnly
		{
			get
			{
				return this.NumericState.ReadOnly;
			}
			set
			{
				this.NumericState.ReadOnly = value;
			}
		}

		/// <summary>
		/// Gets or sets the <see cref="ContextMenuStrip"/> associated with the <see cref="RibbonNumericBox"/>.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public ContextMenuStrip ContextMenuStrip
		{
			get
			{
				return this.NumericState.ContextMenuStrip;
			}
			set
			{
				this.NumericState.ContextMenuStrip = value;
			}
		}

		/// <summary>
		/// Returns embedded <see cref="System.Windows.Forms.TextBox"/> instance.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public TextBox TextBox
		{
			get
			{
				return this.NumericEditor.TextBox;
			}
		}

		/// <summary>
		/// Specifies an icon displayed in large size.
		/// This property is a no-op for this item.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image LargeImage
		{
			// This item shows no large image, so the getter always returns null and assignments
			// are ignored.
			get { return null; }
			set { }
		}

		/// <summary>
		/// Specifies an index in the images collection of an icon displayed in large size.
		/// This property is a no-op for this item.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LargeImageIndex
		{
			get { return -1; }
			set { }
		}

		/// <summary>
		/// Specifies a key to an icon in the images collection of an icon displayed in large size.
		/// This property is a no-op for this item.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string LargeImageKey
		{
			get { return string.Empty; }
			set { }
		}

		/// <summary>
		/// Gets or sets whether items have text+image/image+text or text only arrangements in the toolbar.<para/>
		/// This property is a no-op for this item.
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
		/// Occurs when the <see cref="RibbonNumericBox"/> receives focus.
		/// </summary>
		[C1Category("Focus")]
		[C1Description("RibbonNumericBox.GotFocus", "Occurs when the RibbonNumericBox receives focus.")]
		public event EventHandler GotFocus
		{
			add
			{
				this.NumericState.GotFocus += value;
			}
			// The state may not exist yet during construction or teardown, so the remove accessors
			// guard against null while the add accessors do not.
			remove
			{
				if (this.NumericState != null)
					this.NumericState.GotFocus -= value;
			}
		}

		/// <summary>
		/// Raises the GotFocus event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnGotFocus(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetGotFocusHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseGotFocus()
		{
			if (!this.IsDisposed)
			{
				this.OnGotFocus(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.GotFocus);
			}
		}

		/// <summary>
		/// Occurs when the <see cref="RibbonNumericBox"/> loses focus.
		/// </summary>
		[C1Category("Focus")]
		[C1Description("RibbonNumericBox.LostFocus", "Occurs when the RibbonNumericBox loses focus.")]
		public event EventHandler LostFocus
		{
			add
			{
				this.NumericState.LostFocus += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.LostFocus -= value;
			}
		}

		/// <summary>
		/// Raises the LostFocus event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnLostFocus(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetLostFocusHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseLostFocus()
		{
			if (!this.IsDisposed)
			{
				this.OnLostFocus(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.LostFocus);
			}
		}

		/// <summary>
		/// Occurs when a key is first pressed.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonNumericBox.KeyDown", "Occurs when a key is first pressed.")]
		public event KeyEventHandler KeyDown
		{
			add
			{
				this.NumericState.KeyDown += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.KeyDown -= value;
			}
		}

		/// <summary>
		/// Raises the KeyDown event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnKeyDown(KeyEventArgs e)
		{
			KeyEventHandler handler = this.NumericState.GetKeyDownHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseKeyDown(KeyEventArgs e)
		{
			if (!this.IsDisposed)
			{
				this.OnKeyDown(e);
			}
		}

		/// <summary>
		/// Occurs when the user presses and releases a key.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonNumericBox.KeyPress", "Occurs when the user presses and releases a key.")]
		public event KeyPressEventHandler KeyPress
		{
			add
			{
				this.NumericState.KeyPress += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.KeyPress -= value;
			}
		}

		/// <summary>
		/// Raises the KeyPress event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnKeyPress(KeyPressEventArgs e)
		{
			KeyPressEventHandler handler = this.NumericState.GetKeyPressHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseKeyPress(KeyPressEventArgs e)
		{
			if (!this.IsDisposed)
			{
				this.OnKeyPress(e);
			}
		}

		/// <summary>
		/// Occurs when a key is released.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonNumericBox.KeyUp", "Occurs when a key is released.")]
		public event KeyEventHandler KeyUp
		{
			add
			{
				this.NumericState.KeyUp += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.KeyUp -= value;
			}
		}

		/// <summary>
		/// Raises the KeyUp event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnKeyUp(KeyEventArgs e)
		{
			KeyEventHandler handler = this.NumericState.GetKeyUpHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseKeyUp(KeyEventArgs e)
		{
			if (!this.IsDisposed)
			{
				this.OnKeyUp(e);
			}
		}

		/// <summary>
		/// Event raised when the text is changed.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("RibbonNumericBox.TextChanged", "Event raised when the text is changed.")]
		public event EventHandler TextChanged
		{
			add
			{
				this.NumericState.TextChanged += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.TextChanged -= value;
			}
		}

		/// <summary>
		/// Raises the TextChanged event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnTextChanged(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetTextChangedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		/// <summary>
		/// In spite of its name, this raises TextChanged and notifies the owner of a text change.
		/// </summary>
		internal void RaiseMouseEnter()
		{
			if (!this.IsDisposed)
			{
				this.OnTextChanged(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.TextChanged);
			}
		}

		/// <summary>
		/// Occurs when the user commits changes to the <see cref="RibbonNumericBox"/>.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.ChangeCommitted", "Occurs when the user commits changes to the RibbonNumericBox.")]
		public event EventHandler ChangeCommitted
		{
			add
			{
				this.NumericState.ChangeCommitted += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.ChangeCommitted -= value;
			}
		}

		/// <summary>
		/// Raises the ChangeCommitted event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnChangeCommitted(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetChangeCommittedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		/// <summary>
		/// In spite of its name, this raises ChangeCommitted and notifies the owner.
		/// </summary>
		internal void ContainerRef()
		{
			if (!this.IsDisposed)
			{
				this.OnChangeCommitted(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.ChangeCommitted);
			}
		}

		/// <summary>
		/// Occurs when the user cancels changes to the <see cref="RibbonNumericBox"/>.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.ChangeCanceled", "Occurs when the user cancels changes to the RibbonNumericBox.")]
		public event EventHandler ChangeCanceled
		{
			add
			{
				this.NumericState.ChangeCanceled += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.ChangeCanceled -= value;
			}
		}

		/// <summary>
		/// Raises the ChangeCanceled event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnChangeCanceled(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetChangeCanceledHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseChangeCanceled()
		{
			if (!this.IsDisposed)
			{
				this.OnChangeCanceled(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.ChangeCanceled);
			}
		}

		/// <summary>
		/// Fires when the Value property changes.
		/// </summary>
		[C1Category("Action")]
		[C1Description("RibbonNumericBox.ValueChanged", "Fires when the Value property changes.")]
		public event EventHandler ValueChanged
		{
			add
			{
				this.NumericState.ValueChanged += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.ValueChanged -= value;
			}
		}

		/// <summary>
		/// Raises the ValueChanged event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnValueChanged(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetValueChangedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseValueChanged()
		{
			if (!this.IsDisposed)
			{
				this.OnValueChanged(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.ValueChanged);
			}
		}

		/// <summary>
		/// Fires when the NumberFormat property is recreated.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonNumericBox.PrepareNumberFormat", "Fires when the NumberFormat property is recreated.")]
		public event PrepareNumberFormatEventHandler PrepareNumberFormat
		{
			add
			{
				this.NumericState.PrepareNumberFormat += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.PrepareNumberFormat -= value;
			}
		}

		/// <summary>
		/// Raises the PrepareNumberFormat event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnPrepareNumberFormat(PrepareNumberFormatEventArgs e)
		{
			PrepareNumberFormatEventHandler handler = this.NumericState.GetPrepareNumberFormatHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaisePrepareNumberFormat()
		{
			if (!this.IsDisposed)
			{
				this.OnPrepareNumberFormat(new PrepareNumberFormatEventArgs(this.NumberFormat));
			}
		}

		/// <summary>
		/// Fires when the Format property changes.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("RibbonNumericBox.FormatChanged", "Fires when the Format property changes.")]
		public event EventHandler FormatChanged
		{
			add
			{
				this.NumericState.FormatChanged += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.FormatChanged -= value;
			}
		}

		/// <summary>
		/// Raises the FormatChanged event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnFormatChanged(EventArgs e)
		{
			EventHandler handler = this.NumericState.GetFormatChangedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		/// <summary>
		/// Unlike the other Raise methods, this one does not notify the owner.
		/// </summary>
		internal void RaiseFormatChanged()
		{
			if (!this.IsDisposed)
			{
				this.OnFormatChanged(EventArgs.Empty);
			}
		}

		/// <summary>
		/// Fires when the up/down buttons are clicked, before their built-in processing.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonNumericBox.SpinButtonClick", "Fires when the up/down buttons are clicked, before their built-in processing.")]
		public event SpinButtonClickEventHandler SpinButtonClick
		{
			add
			{
				this.NumericState.SpinButtonClick += value;
			}
			remove
			{
				if (this.NumericState != null)
					this.NumericState.SpinButtonClick -= value;
			}
		}

		/// <summary>
		/// Raises the SpinButtonClick event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected virtual void OnSpinButtonClick(SpinButtonClickEventArgs e)
		{
			SpinButtonClickEventHandler handler = this.NumericState.GetSpinButtonClickHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		internal void RaiseSpinButtonClick(SpinButtonClickEventArgs e)
		{
			if (!this.IsDisposed)
			{
				this.OnSpinButtonClick(e);
			}
		}

		/// <summary>
		/// Programatically repeats the Spinner's Up Button behavior. <see cref="RibbonNumericBox"/> value is increased by the Increment.
		/// </summary>
		public void UpButton()
		{
			// Programmatic spins do nothing while the element is not effectively enabled, which
			// matches what a click would do.
			if (RibbonUtilities.IsEffectivelyEnabled(this.element))
			{
				this.NumericEditor.SpinUp();
			}
		}

		/// <summary>
		/// Programatically repeats the Spinner's Down Button behavior. <see cref="RibbonNumericBox"/> value is decreased by the Increment.
		/// </summary>
		public void DownButton()
		{
			if (RibbonUtilities.IsEffectivelyEnabled(this.element))
			{
				this.NumericEditor.SpinDown();
			}
		}

		private NumericTextEditor NumericEditor
		{
			get
			{
				return (NumericTextEditor)this.element;
			}
		}

		private NumericBoxState NumericState
		{
			get
			{
				return (NumericBoxState)this.state;
			}
		}
	}
}
