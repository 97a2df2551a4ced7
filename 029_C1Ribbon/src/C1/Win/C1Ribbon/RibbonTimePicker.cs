#region Using directives

using System;
using System.Xml;
using System.Drawing;
using System.Drawing.Design;
using System.ComponentModel;
using System.Windows.Forms;
using System.Globalization;
using C1.Win.C1Ribbon.Localization;
using C1.Framework;

#endregion

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Displays a time and allows the user to select 
	/// a new time.
	/// </summary>
	[DefaultEvent("ValueChanged")]
	public partial class RibbonTimePicker : RibbonItem
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="C1.Win.C1Ribbon.RibbonTimePicker"/> class.
		/// </summary>
		public RibbonTimePicker()
		{
		}

		#region implement members of RibbonItem

		internal override void InitializeStorage()
		{
			element = new TimePickerElement(this);
		}

		/// <summary>
		/// Must run after InitializeStorage, because the state object is built from the element.
		/// </summary>
		internal override void InitializeEvents()
		{
			state = new RibbonTimePicker2(_inptr);
		}
		internal override void OnAddedToCollection(RibbonItemCollection defaultGroups)
		{
			Label = Strings.MiscStrings.TimePicker;
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.TimePicker;
		}

		internal override string GetDisplayText()
		{
			return Label;
		}

		internal override void LoadCustomXml(XmlNode node, RibbonHost host)
		{
			// Base settings are read first so the settings below override any that share a name.
			base.LoadFromXml(node);
			// An absent or empty "value" attribute leaves the time null; otherwise it is read with
			// TimeSpan.Parse, which throws on malformed text.
			string s = XmlUtil.Read(node, "value", string.Empty);
			if (s.Length > 0)
			{
				Value = TimeSpan.Parse(s);
			}
			else
			{
				ResetValue();
			}
			Label = XmlUtil.Read(node, "label", string.Empty);
			// The defaults passed here must match the ones used in SaveCustomXml, because a
			// setting equal to its default is not written and comes back only through that
			// default.
			LabelWidth = XmlUtil.Read(node, "labelWidth", -1);
			KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
			CueBanner = XmlUtil.Read(node, "cueBanner", string.Empty);
			GapBeforeTextArea = XmlUtil.Read(node, "gapBeforeTextArea", 0);
			TextAreaWidth = XmlUtil.Read(node, "textAreaWidth", 70);
			ReadOnly = XmlUtil.Read(node, "readOnly", false);
			s = XmlUtil.Read(node, "textAlign", string.Empty);
			if (s.Length > 0)
			{
				// Enum.Parse is case-sensitive here and throws on a name that is not a
				// HorizontalAlignment member.
				TextAlign = (HorizontalAlignment)Enum.Parse(typeof(HorizontalAlignment), s);
			}
			else
			{
				TextAlign = HorizontalAlignment.Left;
			}
			Format = XmlUtil.Read(node, "format", string.Empty);
			SpinButtonPressDelay = XmlUtil.Read(node, "spinButtonPressDelay", 500);
			SpinButtonPressInterval = XmlUtil.Read(node, "spinButtonPressInterval", 150);
			base.LoadImageSettings(node);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			// The element is closed after the image settings, so everything between must be
			// attributes or child content of "timePicker".
			writer.WriteStartElement("timePicker");
			base.SaveToXml(writer);
			// A null value writes no "value" attribute; LoadCustomXml then calls ResetValue, so
			// nullness survives a round trip.
			if (ShouldSerializeValue())
			{
				// TimeSpan.ToString writes the invariant constant format, which TimeSpan.Parse
				// reads back.
				writer.WriteAttributeString("value", Value.ToString());
			}
			XmlUtil.Write(writer, "label", Label, string.Empty);
			XmlUtil.Write(writer, "labelWidth", LabelWidth, -1);
			XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);
			XmlUtil.Write(writer, "cueBanner", CueBanner, string.Empty);
			XmlUtil.Write(writer, "gapBeforeTextArea", GapBeforeTextArea, 0);
			XmlUtil.Write(writer, "textAreaWidth", TextAreaWidth, 70);
			XmlUtil.Write(writer, "readOnly", ReadOnly, false);
			// Left is the default and is omitted; LoadCustomXml restores Left when the attribute
			// is absent.
			if (TextAlign != HorizontalAlignment.Left)
			{
				writer.WriteAttributeString("textAlign", TextAlign.ToString());
			}
			XmlUtil.Write(writer, "format", Format, string.Empty);
			XmlUtil.Write(writer, "spinButtonPressDelay", SpinButtonPressDelay, 500);
			XmlUtil.Write(writer, "spinButtonPressInterval", SpinButtonPressInterval, 150);
			base.SaveImageSettings(writer);
			writer.WriteEndElement();
		}

		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public override bool CanBeAddedToQat
		{
			get { return base.CanBeAddedToQat; }
			set { base.CanBeAddedToQat = value; }
		}
		#endregion

		#region Properties

		/// <summary>
		/// Gets or sets the label used to identify this <see cref="RibbonTimePicker"/>.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTimePicker.Label", "Gets or sets the label used to identify this RibbonTimePicker.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string Label
		{
			get { return _appearance.Label; }
			set { _appearance.Label = value; }
		}

		/// <summary>
		/// The width of the text label. Set to -1 to let the label calculate width automatically.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTimePicker.LabelWidth", "The width of the text label. Set to -1 to let the label calculate width automatically.")]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int LabelWidth
		{
			get { return _appearance.Increment; }
			set { _appearance.Increment = value; }
		}

		/// <summary>
		/// Gets or sets the <see cref="KeyTip"/> providing keyboard access to a <see cref="RibbonTimePicker"/>.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonTimePicker.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string KeyTip
		{
			get { return _appearance.UpperCaseText; }
			set { _appearance.UpperCaseText = value; }
		}
		/// <summary>
		/// Gets or sets the gap between the label and text area when this RibbonTimePicker appears on a RibbonGroup.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTimePicker.GapBeforeTextArea", "Gets or sets the gap between the label and text area when this RibbonTimePicker appears on a RibbonGroup.")]
		[DefaultValue(0)]
		[Localizable(true)]
		public int GapBeforeTextArea
		{
			get
			{
				return this._appearance.ImageRelation;
			}
			set
			{
				this._appearance.ImageRelation = value;
			}
		}


		/// <summary>
		/// Gets or sets the text displayed in the time picker.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Bindable(false)]
		[Localizable(false)]
		public string Text
		{
			get { return _inptr.Text; }
			set
			{
				// A null assignment is handled as empty text, which sets the value to null.
				if (value == null)
				{
					value = string.Empty;
				}
				// Assigning the text already shown does nothing, so no value event is raised for
				// it.
				if (Text != value)
				{
					DateTime d;
					// Parsing uses TimeFormat with NoCurrentDateDefault, so a time with no date
					// part lands on the minimum date and only TimeOfDay is used. Text that fails
					// to parse sets the value to null instead of throwing.
					if (value.Length > 0 && DateTime.TryParse(value, this.TimeFormat,
						DateTimeStyles.NoCurrentDateDefault, out d))
					{
						Value = d.TimeOfDay;
					}
					else
					{
						ValueIsNull = true;
					}
				}
			}
		}

		/// <summary>
		/// Syncs text with the editor element, then raises TextChanged and notifies the owner.
		/// </summary>
		internal void SetEditor(TimePickerElement p)
		{
			_appearance.SyncText(p);
			RaiseMouseEnter();
		}

		/// <summary>
		/// Gets or sets the width of <see cref="C1.Win.C1Ribbon.RibbonTimePicker"/>'s text area. 
		/// </summary>
		/// <value>An <see cref="System.Int32"/>that represents the width of 
		/// the text area.</value>
		/// <remarks>The width is measured in pixels.</remarks>
		[C1Category("Appearance")]
		[C1Description("RibbonTimePicker.TextAreaWidth", "Gets or sets the width of RibbonTimePicker's text area.")]
		[DefaultValue(70)]
		[Localizable(true)]
		public int TextAreaWidth
		{
			get { return _appearance.GroupSizing; }
			set { _appearance.GroupSizing = value; }
		}

		/// <summary>
		/// Gets or sets textual hint that appears when the user is required to input data.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTimePicker.CueBanner", "Textual cue, or tip, to prompt the user for information.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string CueBanner
		{
			get { return _appearance.Tag; }
			set { _appearance.Tag = value; }
		}

		/// <summary>
		/// Gets or sets how text is aligned in the <see cref="C1.Win.C1Ribbon.RibbonTimePicker"/>. 
		/// </summary>
		/// <value>One of the <see cref="T:System.Windows.Forms.HorizontalAlignment"/>
		/// values, the default is <see cref="System.Windows.Forms.HorizontalAlignment.Left"/>.</value>
		[C1Category("Appearance")]
		[C1Description("RibbonTimePicker.TextAlign", "Gets or sets how text is aligned in the RibbonTimePicker.")]
		[DefaultValue(HorizontalAlignment.Left)]
		[Localizable(true)]
		public HorizontalAlignment TextAlign
		{
			get { return _appearance.Order; }
			set { _appearance.Order = value; }
		}

		/// <summary>
		/// The time value assigned to the component. 
		/// </summary>
		[C1Category("Data")]
		[C1Description("RibbonTimePicker.Value", "The time value assigned to the component.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[Bindable(true)]
		public TimeSpan Value
		{
			get
			{
				return _appearance.IsActive.TimeOfDay;
			}
			set
			{
				// The value is held as a DateTime on the minimum calendar date plus the TimeSpan,
				// so only the time of day is kept; the getter reads back TimeOfDay. A TimeSpan of
				// 25 hours would roll into the next day and read back as 1 hour.
				DateTime d = DpiHelper.GetMinCalendarDate().Add(value);
				// While the value is null, even an equal stored time must be applied so that
				// ValueIsNull is cleared and ValueChanged is raised.
				if (_appearance.IsInQat || _appearance.IsActive != d)
				{
					ApplyValue(false, d);
				}
				else if (_appearance.CommitAll())
				{
					NotifyChangeCanceled();
				}
			}
		}

		/// <summary>
		/// When vn is true only the null flag is set and the stored time is left as it was;
		/// otherwise the stored time is replaced. ValueChanged is raised in both cases, with no
		/// check that anything changed.
		/// </summary>
		internal void ApplyValue(bool vn, DateTime d)
		{
			if (vn)
			{
				_appearance.IsInQat = true;
			}
			else
			{
				_appearance.IsActive = d;
			}
			NotifyValueChanged();
		}

		/// <summary>
		/// Indicates whether the <see cref="Value"/> property should be serialized.
		/// </summary>
		protected bool ShouldSerializeValue()
		{
			// A null value is not serialized, matching DefaultValue(true) on ValueIsNull.
			return !ValueIsNull;
		}

		/// <summary>
		/// Resets the <see cref="Value"/> property to null.
		/// </summary>
		protected void ResetValue()
		{
			ValueIsNull = true;
		}

		/// <summary>
		/// Indicates whether the selected time is null.
		/// </summary>
		[C1Category("Data")]
		[C1Description("RibbonTimePicker.ValueIsNull", "Indicates whether the selected time is null.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(true)]
		public bool ValueIsNull
		{
			get
			{
				return _appearance.IsInQat;
			}
			set
			{
				// ValueChanged is raised only on an actual change of the null flag.
				if (_appearance.IsInQat != value)
				{
					_appearance.IsInQat = value;
					NotifyValueChanged();
				}
			}
		}

		/// <summary>
		/// Gets a <see cref="System.Globalization.DateTimeFormatInfo"/> object that controls the format.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public DateTimeFormatInfo TimeFormat
		{
			get { return _inptr.FormatInfo; }
		}

		/// <summary>
		/// The custom time format string.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonTimePicker.Format", "The custom time format string.")]
		[DefaultValue("")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[Localizable(true)]
		public string Format
		{
			get { return _appearance.Font; }
			set
			{
				// A null format is stored as empty text, which StandardFormat reports as
				// ShortTime.
				if (value == null)
				{
					value = string.Empty;
				}
				// FormatChanged is raised only when the format text differs.
				if (Format != value)
				{
					_appearance.Font = value;
					NotifyFormatChanged();
				}
			}
		}

		/// <summary>
		/// Sets the standard time format.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonTimePicker.StandardFormat", "Sets the standard time format.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonTimeFormat StandardFormat
		{
			get
			{
				string s = Format;
				// Both empty text and "t" count as ShortTime, so either one reads back as
				// ShortTime.
				if (s.Length == 0 || s == "t")
				{
					return RibbonTimeFormat.ShortTime;
				}
				if (s == "T")
				{
					return RibbonTimeFormat.LongTime;
				}
				return RibbonTimeFormat.Custom;
			}
			set
			{
				// Choosing ShortTime keeps an explicit "t" and otherwise clears the format.
				// Choosing Custom changes nothing, because a custom format is set through Format.
				if (value == RibbonTimeFormat.ShortTime)
				{
					if (Format != "t")
					{
						Format = string.Empty;
					}
				}
				else if (value == RibbonTimeFormat.LongTime)
				{
					Format = "T";
				}
			}
		}

		// Properties for serialization

		protected bool ShouldSerializeStandardFormat()
		{
			// StandardFormat is derived from Format, so only Format is serialized.
			return false;
		}

		/// <summary>
		/// The interval before the spin buttons start firing click events, in milliseconds.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.SpinButtonPressDelay", "The interval before the spin buttons start firing click events, in milliseconds.")]
		[DefaultValue(500)]
		public int SpinButtonPressDelay
		{
			get { return _appearance.TextColor; }
			set
			{
				// Negative delays are stored as 0.
				if (value < 0)
				{
					value = 0;
				}
				_appearance.TextColor = value;
			}
		}

		/// <summary>
		/// The interval between clicks when the spin buttons are kept pressed, in milliseconds.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.SpinButtonPressInterval", "The interval between clicks when the spin buttons are kept pressed, in milliseconds.")]
		[DefaultValue(150)]
		public int SpinButtonPressInterval
		{
			get { return _appearance.DropDownHeight; }
			set
			{
				// Negative intervals are stored as 0.
				if (value < 0)
				{
					value = 0;
				}
				_appearance.DropDownHeight = value;
			}
		}

		/// <summary>
		/// Indicates whether the contents of the <see cref="C1.Win.C1Ribbon.RibbonTimePicker"/> can be changed.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.ReadOnly", "Indicates whether the contents of the component can be changed.")]
		[DefaultValue(false)]
		public bool ReadOnly
		{
			get { return _appearance.Enabled; }
			set { _appearance.Enabled = value; }
		}

		/// <summary>
		/// Gets or sets the ContextMenuStrip associated with RibbonTimePicker.
		/// </summary>
		/// <value>A System.Windows.Forms.ContextMenuStrip. </value>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public ContextMenuStrip ContextMenuStrip
		{
			get
			{
				return _appearance.Resizable;
			}
			set
			{
				_appearance.Resizable = value;
			}
		}

		/// <summary>
		/// Get the TextBox that contained in RibbonTimePicker, you could assign events to suit your needs.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public TextBox TextBox
		{
			get
			{
				return _inptr.TextBox;
			}
		}

		#region Special for RibbonItem and RibbonTimePicker

		/// <summary>
		/// Gets or sets the large image associated with this RibbonTimePicker.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image LargeImage
		{
			get
			{
				// This item shows no large image; assignments to the image members below are
				// ignored.
				return null;
			}
			set
			{
				// Do nothing
			}
		}

		/// <summary>
		/// Gets or sets the index of the icon in a ImageList to display.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LargeImageIndex
		{
			get
			{
				return -1;
			}
			set
			{
				// Do nothing
			}
		}

		/// <summary>
		/// Gets or sets the key of the icon to display.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string LargeImageKey
		{
			get
			{
				return string.Empty;
			}
			set
			{
				// Do nothing
			}
		}

		/// <summary>
		/// Gets or sets how text and image appear on a RibbonItem.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TextImageRelation TextImageRelation
		{
			get
			{
				// Value always set to Automatic
				return TextImageRelation.Automatic;
			}
			set
			{
				// Do nothing
			}
		}

		#endregion Special for RibbonItem and RibbonTimePicker

		#endregion Properties

		#region Events

		/// <summary>
		/// Occurs when the time picker receives focus.
		/// </summary>
		[C1Category("Focus")]
		[C1Description("RibbonTimePicker.GotFocus", "Occurs when the RibbonTimePicker receives focus.")]
		public event EventHandler GotFocus
		{
			add { _appearance.MouseEntered += value; }
			remove
			{
				// The null check lets handlers be removed after the state has gone, for example
				// during disposal; adding still needs the state to be present.
				if (_appearance != null)
					_appearance.MouseEntered -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="GotFocus"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnGotFocus(EventArgs e)
		{
			EventHandler eh = _appearance.GetFocusGainedHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyGotFocus()
		{
			// No event is raised and the owner is not notified once the item is disposed; the
			// notify methods below follow the same rule.
			if (!IsDisposed)
			{
				OnGotFocus(EventArgs.Empty);
				NotifyOwner(RibbonEventType.GotFocus);
			}
		}

		/// <summary>
		/// Occurs when the time picker loses focus.
		/// </summary>
		[C1Category("Focus")]
		[C1Description("RibbonTimePicker.LostFocus", "Occurs when the RibbonTimePicker loses focus.")]
		public event EventHandler LostFocus
		{
			add { _appearance.MouseLeft += value; }
			remove
			{
				if (_appearance != null)
					_appearance.MouseLeft -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="LostFocus"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnLostFocus(EventArgs e)
		{
			EventHandler eh = _appearance.GetEnterHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyLostFocus()
		{
			if (!IsDisposed)
			{
				OnLostFocus(EventArgs.Empty);
				NotifyOwner(RibbonEventType.LostFocus);
			}
		}

		/// <summary>
		/// Occurs when a key is pressed while the control has focus.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonTimePicker.KeyDown", "Occurs when a key is first pressed.")]
		public event KeyEventHandler KeyDown
		{
			add { _appearance.KeyDown += value; }
			remove
			{
				if (_appearance != null)
					_appearance.KeyDown -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="KeyDown"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.Windows.Forms.KeyEventArgs"></see> that contains the event data.</param>
		protected virtual void OnKeyDown(KeyEventArgs e)
		{
			KeyEventHandler eh = _appearance.GetLeaveHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyKeyDown(KeyEventArgs e)
		{
			if (!IsDisposed)
			{
				OnKeyDown(e);
			}
		}

		/// <summary>
		/// Occurs when a key is pressed while the control has focus.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonTimePicker.KeyPress", "Occurs when the user presses and releases a key.")]
		public event KeyPressEventHandler KeyPress
		{
			add { _appearance.KeyPress += value; }
			remove
			{
				if (_appearance != null)
					_appearance.KeyPress -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="KeyPress"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.Windows.Forms.KeyPressEventArgs"></see> that contains the event data.</param>
		protected virtual void OnKeyPress(KeyPressEventArgs e)
		{
			KeyPressEventHandler eh = _appearance.GetKeyPressHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyKeyPress(KeyPressEventArgs e)
		{
			if (!IsDisposed)
			{
				OnKeyPress(e);
			}
		}

		/// <summary>
		/// Occurs when a key is released while the control has focus.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonTimePicker.KeyUp", "Occurs when a key is released.")]
		public event KeyEventHandler KeyUp
		{
			add { _appearance.KeyUp += value; }
			remove
			{
				if (_appearance != null)
					_appearance.KeyUp -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="KeyUp"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.Windows.Forms.KeyEventArgs"></see> that contains the event data.</param>
		protected virtual void OnKeyUp(KeyEventArgs e)
		{
			KeyEventHandler eh = _appearance.GetKeyUpHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyKeyUp(KeyEventArgs e)
		{
			if (!IsDisposed)
			{
				OnKeyUp(e);
			}
		}

		/// <summary>
		/// Event raised when the text is changed.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("RibbonTimePicker.TextChanged", "Event raised when the text is changed.")]
		public event EventHandler TextChanged
		{
			add { _appearance.TextEdited += value; }
			remove
			{
				if (_appearance != null)
					_appearance.TextEdited -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="TextChanged"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnTextChanged(EventArgs e)
		{
			EventHandler eh = _appearance.GetTextChangedHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void RaiseMouseEnter()
		{
			if (!IsDisposed)
			{
				OnTextChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.TextChanged);
			}
		}

		/// <summary>
		/// Occurs when the user commits changes to the <see cref="C1.Win.C1Ribbon.RibbonTimePicker"/>.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.ChangeCommitted", "Occurs when the user commits changes to the RibbonTimePicker.")]
		public event EventHandler ChangeCommitted
		{
			add { _appearance.ChangeConfirmed += value; }
			remove
			{
				if (_appearance != null)
					_appearance.ChangeConfirmed -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="ChangeCommitted"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnChangeCommitted(EventArgs e)
		{
			EventHandler eh = _appearance.GetChangeConfirmedHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void ContainerRef()
		{
			if (!IsDisposed)
			{
				OnChangeCommitted(EventArgs.Empty);
				NotifyOwner(RibbonEventType.ChangeCommitted);
			}
		}

		/// <summary>
		/// Occurs when the user cancels changes to the <see cref="C1.Win.C1Ribbon.RibbonTimePicker"/>.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.ChangeCanceled", "Occurs when the user cancels changes to the RibbonTimePicker.")]
		public event EventHandler ChangeCanceled
		{
			add { _appearance.ChangeAborted += value; }
			remove
			{
				if (_appearance != null)
					_appearance.ChangeAborted -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="ChangeCanceled"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnChangeCanceled(EventArgs e)
		{
			EventHandler eh = _appearance.GetChangeAbortedHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyChangeCanceled()
		{
			if (!IsDisposed)
			{
				OnChangeCanceled(EventArgs.Empty);
				NotifyOwner(RibbonEventType.ChangeCanceled);
			}
		}

		/// <summary>
		/// Fires when the Value property changes.
		/// </summary>
		[C1Category("Action")]
		[C1Description("RibbonTimePicker.ValueChanged", "Fires when the Value property changes.")]
		public event EventHandler ValueChanged
		{
			add { _appearance.LargeImage += value; }
			remove
			{
				if (_appearance != null)
					_appearance.LargeImage -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="ValueChanged"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnValueChanged(EventArgs e)
		{
			EventHandler eh = _appearance.GetValueChangedHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyValueChanged()
		{
			if (IsDisposed)
				return;
			{
				OnValueChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.ValueChanged);
			}
		}

		/// <summary>
		/// Fires when the TimeFormat property is recreated.
		/// </summary>
		[C1Category("Format")]
		[C1Description("RibbonTimePicker.PrepareTimeFormat", "Fires when the TimeFormat property is recreated.")]
		public event PrepareDateTimeFormatEventHandler PrepareTimeFormat
		{
			add { _appearance.SmallImage += value; }
			remove
			{
				if (_appearance != null)
					_appearance.SmallImage -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="PrepareTimeFormat"/> event.
		/// </summary>
		/// <param name="e">A <see cref="PrepareDateTimeFormatEventArgs"/> that contains the event data.</param>
		protected virtual void OnPrepareTimeFormat(PrepareDateTimeFormatEventArgs e)
		{
			PrepareDateTimeFormatEventHandler eh = _appearance.GetTimeFormatHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifyPrepareTimeFormat()
		{
			if (!IsDisposed)
			{
				// The handler receives TimeFormat itself and can change it in place.
				OnPrepareTimeFormat(new PrepareDateTimeFormatEventArgs(TimeFormat));
			}
		}

		/// <summary>
		/// Fires when the Format property changes.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("RibbonTimePicker.FormatChanged", "Fires when the Format property changes.")]
		public event EventHandler FormatChanged
		{
			add { _appearance.LargeImageIndex += value; }
			remove
			{
				if (_appearance != null)
					_appearance.LargeImageIndex -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="FormatChanged"/> event.
		/// </summary>
		/// <param name="e">A <see cref="System.EventArgs"/> that contains the event data.</param>
		protected virtual void OnFormatChanged(EventArgs e)
		{
			EventHandler eh = _appearance.GetFormatChangedHandler();
			if (eh != null)
				eh(this, e);
		}
		/// <summary>
		/// Unlike the other notify methods, a format change is not reported to the owner.
		/// </summary>
		internal void NotifyFormatChanged()
		{
			if (!IsDisposed)
			{
				OnFormatChanged(EventArgs.Empty);
			}
		}

		/// <summary>
		/// Fires when the up/down buttons are clicked, before their built-in processing.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTimePicker.SpinButtonClick", "Fires when the up/down buttons are clicked, before their built-in processing.")]
		public event SpinButtonClickEventHandler SpinButtonClick
		{
			add { _appearance.SmallImageIndex += value; }
			remove
			{
				if (_appearance != null)
					_appearance.SmallImageIndex -= value;
			}
		}
		/// <summary>
		/// Raises the <see cref="SpinButtonClick"/> event.
		/// </summary>
		/// <param name="e">A <see cref="SpinButtonClickEventArgs"/> that contains the event data.</param>
		protected virtual void OnSpinButtonClick(SpinButtonClickEventArgs e)
		{
			SpinButtonClickEventHandler eh = _appearance.GetSpinClickHandler();
			if (eh != null)
				eh(this, e);
		}
		internal void NotifySpinButtonClick(SpinButtonClickEventArgs e)
		{
			if (!IsDisposed)
			{
				OnSpinButtonClick(e);
			}
		}

		#endregion

		#region Method
		/// <summary>
		/// Increases the value of the component.
		/// </summary>
		public void UpButton()
		{
			// Spinning does nothing while the element is not effectively enabled.
			if (RibbonUtilities.IsEffectivelyEnabled(element))
			{
				_inptr.SpinUp();
			}
		}

		/// <summary>
		/// Decreases the value of the component.
		/// </summary>
		public void DownButton()
		{
			if (RibbonUtilities.IsEffectivelyEnabled(element))
			{
				_inptr.SpinDown();
			}
		}

		#endregion

		#region Internal Properties

		/// <summary>
		/// Valid only after InitializeStorage has created the element; the cast throws if the
		/// element is of another type.
		/// </summary>
		private TimePickerElement _inptr
		{
			get
			{
				return (TimePickerElement)this.element;
			}
		}

		/// <summary>
		/// Valid only after InitializeEvents has created the state object.
		/// </summary>
		private RibbonTimePicker2 _appearance
		{
			get
			{
				return (RibbonTimePicker2)this.state;
			}
		}

		#endregion
	}

}
