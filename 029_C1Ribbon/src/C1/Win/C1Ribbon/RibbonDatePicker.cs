using System;
using System.Xml;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Drawing.Imaging;
using System.Globalization;

namespace C1.Win.C1Ribbon
{
    #region RibbonDatePicker

    /// <summary>
    /// Represents a ribbon element in which the user can select a date as their
    /// input.
    /// </summary>
    [DefaultEvent("ValueChanged")]
    public partial class RibbonDatePicker : RibbonDropDownBase
    {
        #region Constructors

        // ** ctor
        /// <summary>
        /// Creates a new ribbon element in which the user can select a date as
        /// their input.
        /// </summary>
        public RibbonDatePicker()
        {

        }

        #endregion Constructors
        #region Methods

        /// <summary>
        /// The element created here is what Element casts back to DatePickerItem, so it must stay a
        /// DatePickerItem or every Element access throws InvalidCastException.
        /// </summary>
        internal override void InitializeStorage()
        {
            element = new DatePickerItem(this);
        }

        internal override void InitializeEvents()
        {
            // Replaces the base RibbonDropDownBase2 state with RibbonDatePicker2; Model casts
            // state to that type, so the two must match. Element is read here, so
            // InitializeStorage has to have run first.
            state = new RibbonDatePicker2(Element);
        }

        /// <summary>
        /// Left empty on purpose relative to the base: no drop-down ItemStore is created, so
        /// ItemStore stays null for this class.
        /// </summary>
        internal override void InitializeDefaults()
        {
        }

        /// <summary>
        /// Kept empty because the base version calls ItemStore.DisposeItems, which would throw on
        /// the null ItemStore.
        /// </summary>
        internal override void ReleaseResources()
        {
        }

        /// <summary>
        /// Kept empty because the base version walks and disposes ItemStore, which is null here.
        /// </summary>
        internal override void OnFloatieHostChanged(ChangeNotifier notifier)
        {
        }

        /// <summary>
        /// Kept empty because the base version copies the source's Items, and this class exposes
        /// Items as null.
        /// </summary>
        internal override void OnCloned(RibbonItem source)
        {
        }

        /// <summary>
        /// Each time the picker joins a collection its Label is reset to the localized default
        /// text, overwriting any earlier label.
        /// </summary>
        internal override void OnAddedToCollection(RibbonItemCollection collection)
        {
            Label = Strings.MiscStrings.DatePicker;
        }

        #endregion Methods
        internal override ItemKind GetDisplayMode()
        {
            return ItemKind.DatePicker;
        }

        /// <summary>
        /// Returns null for every location since this element holds no child collection.
        /// </summary>
        internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind location)
        {
            return null;
        }

        internal override ElementList GetElements(ItemCollectionKind location)
        {
            return RibbonUtilities.EmptyElements;
        }

        internal override Type[] GetItemTypes(ItemCollectionKind location)
        {
            return null;
        }

        /// <summary>
        /// Rejects every element at every location, so nothing can be dropped into this picker.
        /// </summary>
        internal override bool CanAccept(IRibbonElement element, ItemCollectionKind location)
        {
            return false;
        }

        internal override string GetDisplayText()
        {
            return Label;
        }

        // inherited documentation.
        internal override void LoadCustomXml(XmlNode node, RibbonHost context)
        {
            // Common settings are read first; the picker-specific attributes below then override
            // anything they share.
            LoadFromXml(node);

            string text = XmlUtil.Read(node, "value", string.Empty);
            // An absent or empty value attribute means the date is null, not a default date.
            if (text.Length > 0)
            {
                // Parsed with the invariant culture to match SaveCustomXml, so a file saved under
                // one culture loads under another. A malformed value throws FormatException.
                Value = DateTime.Parse(text, CultureInfo.InvariantCulture);
            }
            else
            {
                ResetValue();
            }

            // Each attribute falls back to the same default that SaveCustomXml omits, so a round
            // trip keeps every value. Note textAreaWidth defaults to 80 here while the property
            // attribute says 70.
            Label = XmlUtil.Read(node, "label", string.Empty);
            LabelWidth = XmlUtil.Read(node, "labelWidth", -1);
            KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
            CueBanner = XmlUtil.Read(node, "cueBanner", string.Empty);
            GapBeforeTextArea = XmlUtil.Read(node, "gapBeforeTextArea", 0);
            TextAreaWidth = XmlUtil.Read(node, "textAreaWidth", 80);
            ReadOnly = XmlUtil.Read(node, "readOnly", false);

            text = XmlUtil.Read(node, "textAlign", string.Empty);
            if (text.Length > 0)
            {
                // Enum.Parse is case-sensitive here and throws ArgumentException on an unknown
                // name.
                TextAlign = (HorizontalAlignment)Enum.Parse(typeof(HorizontalAlignment), text);
            }
            else
            {
                TextAlign = HorizontalAlignment.Left;
            }

            text = XmlUtil.Read(node, "dropDownAlign", string.Empty);
            if (text.Length > 0)
            {
                DropDownAlign = (DropDownAlignment)Enum.Parse(typeof(DropDownAlignment), text);
            }
            else
            {
                DropDownAlign = DropDownAlignment.Default;
            }

            // An empty format means the short date pattern "d" is used; see StandardFormat.
            Format = XmlUtil.Read(node, "format", string.Empty);
            ShowToday = XmlUtil.Read(node, "showToday", true);

            LoadImageSettings(node);
        }

        // inherited documentation
        internal override void SaveCustomXml(XmlWriter writer)
        {
            // Unlike the base class this writes its own element wrapper and writes no child items,
            // since the picker has none.
            writer.WriteStartElement("datePicker");
            SaveToXml(writer);

            // A null date writes no value attribute, which LoadCustomXml reads back as null
            // through ResetValue.
            if (ShouldSerializeValue())
            {
                // Written with the invariant culture so LoadCustomXml can parse it on any machine
                // culture.
                writer.WriteAttributeString("value", Value.ToString(CultureInfo.InvariantCulture));
            }

            // Each attribute is written only when it differs from its default, matching the
            // defaults LoadCustomXml falls back to.
            XmlUtil.Write(writer, "label", Label, string.Empty);
            XmlUtil.Write(writer, "labelWidth", LabelWidth, -1);
            XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);
            XmlUtil.Write(writer, "cueBanner", CueBanner, string.Empty);
            XmlUtil.Write(writer, "gapBeforeTextArea", GapBeforeTextArea, 0);
            XmlUtil.Write(writer, "textAreaWidth", TextAreaWidth, 80);
            XmlUtil.Write(writer, "readOnly", ReadOnly, false);

            if (TextAlign != HorizontalAlignment.Left)
            {
                writer.WriteAttributeString("textAlign", TextAlign.ToString());
            }

            if (DropDownAlign != DropDownAlignment.Default)
            {
                writer.WriteAttributeString("dropDownAlign", DropDownAlign.ToString());
            }

            XmlUtil.Write(writer, "format", Format, string.Empty);
            XmlUtil.Write(writer, "showToday", ShowToday, true);
            SaveImageSettings(writer);

            writer.WriteEndElement();
        }

        #region Properties

        // ** properties

        /// <include file='RibbonDoc.xml' path='Component/*[@name="CanBeAddedToQat"]/*'/>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public override bool CanBeAddedToQat
        {
            get { return base.CanBeAddedToQat; }
            set { base.CanBeAddedToQat = value; }
        }

        /// <summary>
        /// Gets or sets the label used to identify this <see cref="RibbonDatePicker"/>.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.Label", "Gets or sets the label used to identify this RibbonDatePicker.")]
        [DefaultValue("")]
        [Localizable(true)]
        public string Label
        {
            get { return Model.Label; }
            set { Model.Label = value; }
        }

        /// <summary>
        /// The width of the text label. Set to -1 to let the label 
        /// calculate width automatically.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.LabelWidth", "The width of the text label. Set to -1 to let the label calculate width automatically.")]
        [DefaultValue(-1)]
        [Localizable(true)]
        public int LabelWidth
        {
            get { return Model.ItemWidth; }
            set { Model.ItemWidth = value; }
        }

        /// <summary>
        /// Gets or sets the KeyTip providing keyboard access to a <see cref="RibbonDatePicker"/>.
        /// </summary>
        [C1Category("Behavior")]
        [C1Description("RibbonDatePicker.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonDatePicker.")]
        [DefaultValue("")]
        [Localizable(true)]
        public string KeyTip
        {

            // Throws NullReferenceException if Model is not a RibbonDropDownBase2;
            // RibbonDatePicker2 is expected to derive from it.
            get { return (Model as RibbonDropDownBase2).KeyTip4; }
            set { (Model as RibbonDropDownBase2).KeyTip4 = value; }
        }

        /// <summary>
        /// Gets or sets the gap between the label and text area when this
        /// <see cref="RibbonDatePicker"/> appears on a <see cref="RibbonGroup"/>.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.GapBeforeTextArea", "Gets or sets the gap between the label and text area when this RibbonDatePicker appears on a RibbonGroup.")]
        [DefaultValue(0)]
        [Localizable(true)]
        public int GapBeforeTextArea
        {
            get { return Model.GapBeforeTextArea; }
            set { Model.GapBeforeTextArea = value; }
        }

        /// <summary>
        /// Gets or sets the text updated in the text area of the element.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(false)]
        [Localizable(false)]
        public string Text
        {
            get { return Element.Text; }
            set
            {
                // Null is treated as empty text, which leads to a null date below.
                if (value == null)
                {
                    value = string.Empty;
                }

                // Only a real text change touches the value, so setting the same text raises no
                // ValueChanged.
                if (Text != value)
                {
                    DateTime val;
                    // Empty or unparsable text makes the date null instead of throwing. DateFormat
                    // is the element's current format, so text is read the way it is shown.
                    if (value.Length > 0 &&
                        DateTime.TryParse(value, DateFormat, DateTimeStyles.NoCurrentDateDefault, out val))
                    {
                        // Through Value, so the time part is dropped and ValueChanged is raised.
                        Value = val;
                    }
                    else
                    {
                        ValueIsNull = true;
                    }
                }
            }
        }

        /// <summary>
        /// Syncs the model text with the given item, then raises TextChanged and notifies the
        /// owner.
        /// </summary>
        internal void AttachElement(DatePickerItem item)
        {
            Model.SyncText(item);
            RaiseMouseEnter();
        }

        /// <summary>
        /// Gets or sets the width of <see cref="RibbonDatePicker"/>'s
        /// text area.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.TextAreaWidth", "Gets or sets the width of RibbonDatePicker's text area.")]
        [DefaultValue(70)]
        [Localizable(true)]
        public int TextAreaWidth
        {
            get { return Model.SmallImageKey; }
            set { Model.SmallImageKey = value; }
        }

        /// <summary>
        /// Gets or sets the text displayed when this <see cref="RibbonDatePicker"/> contains no text.
        /// </summary>
        /// <remarks>
        /// <para><see cref="RibbonDatePicker.CueBanner"/> is used to let the user know the purpose
        /// of the element.</para>
        /// </remarks>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.CueBanner", "Textual cue, or tip, to prompt the user for information.")]
        [DefaultValue("")]
        [Localizable(true)]
        public string CueBanner
        {
            get { return Model.ImageRelation; }
            set { Model.ImageRelation = value; }
        }

        /// <summary>
        /// Enables you to specify how text is aligned in the 
        /// <see cref="RibbonDatePicker"/>.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.TextAlign", "Gets or sets how text is aligned in the RibbonDatePicker.")]
        [DefaultValue(HorizontalAlignment.Left)]
        [Localizable(true)]
        public HorizontalAlignment TextAlign
        {
            get { return Model.GroupSizing; }
            set { Model.GroupSizing = value; }
        }

        /// <summary>
        /// Alignment of the drop-down portion of this <see cref="RibbonDatePicker"/>, relative to 
        /// this item.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDropDownBase.DropDownAlign", "Alignment of the drop-down portion relative to this component.")]
        [DefaultValue(DropDownAlignment.Default)]
        [Localizable(true)]
        public DropDownAlignment DropDownAlign
        {
            get { return (Model as RibbonDropDownBase2).Alignment; }
            set { (Model as RibbonDropDownBase2).Alignment = value; }
        }

        /// <summary>
        /// Gets or sets the date value assigned to the <see cref="RibbonDatePicker"/>
        /// </summary>
        [C1Category("Data")]
        [C1Description("RibbonDatePicker.Value", "The date value assigned to the component.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        [Bindable(true)]
        public DateTime Value
        {
            get { return Model.Resizable; }
            set
            {
                // Only the date part is kept; for example 2020-05-17 14:30 becomes 2020-05-17
                // 00:00.
                DateTime val = value.Date;
                // Assigning while the date is null always sets it, even to the same date, so the
                // null state is cleared; otherwise only a different date is stored.
                if (Model.Enabled || Model.Resizable != val)
                {
                    this.SetValueInternal(false, val);
                }
                else
                {
                    // Assigning the same non-null date changes nothing, but a ChangeCanceled may
                    // still be raised depending on the model's state.
                    if (Model.GetDropDownClosedHandler())
                    {
                        RaiseChangeCanceled();
                    }
                }
            }
        }

        /// <summary>
        /// When isNull is true only the null flag is set and the stored date stays as it was;
        /// otherwise the date is stored. ValueChanged is raised in either case without checking
        /// whether anything changed.
        /// </summary>
        internal void SetValueInternal(bool isNull, DateTime val)
        {
            if (isNull)
            {
                Model.Enabled = true;
            }
            else
            {
                Model.Resizable = val;
            }
            RaiseValueChanged();
        }

        /// <summary>
        /// Indicates whether the <see cref="Value"/> property should be serialized.
        /// </summary>
        protected bool ShouldSerializeValue()
        {
            // A null date is left out of designer and XML serialization.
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
        /// Gets or sets a value indicating whether the selected date is null.
        /// </summary>
        [C1Category("Data")]
        [C1Description("RibbonDatePicker.ValueIsNull", "Indicates whether the selected date is null.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(true)]
        public bool ValueIsNull
        {
            get { return Model.Enabled; }
            set { Model.Enabled = value; }
        }

        /// <summary>
        /// Gets the date format of the <see cref="RibbonDatePicker"/>. 
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public DateTimeFormatInfo DateFormat
        {
            get { return Element.DateFormatInfo; }
        }

        /// <summary>
        /// Gets or sets the custom date format string.
        /// </summary>
        /// <remarks>
        /// <para>When this property is not specified, the format used in the format list
        /// operations will be <b>d</b> representing the short date pattern.</para>
        /// </remarks>
        [C1Category("Format")]
        [C1Description("RibbonDatePicker.Format", "The custom date format string.")]
        [DefaultValue("")]
        [RefreshProperties(RefreshProperties.Repaint)]
        [Localizable(true)]
        public string Format
        {
            get { return Model.IsActive; }
            set
            {
                if (value == null)
                {
                    value = string.Empty;
                }

                if (Format != value)
                {
                    Model.IsActive = value;
                    RaiseFormatChanged();
                }
            }
        }

        /// <summary>
        /// Sets the standard date format, which determines how the date is displayed in the
        /// drop-down list.
        /// </summary>
        /// <remarks>
        /// <para><see cref="RibbonDateFormat.ShortDate"/> is equivalent to <b>d</b> 
        /// pattern. <see cref="RibbonDateFormat.LongDate"/> is
        /// equivalent to <b>D</b> pattern. <see cref="RibbonDateFormat.MonthDay"/> is
        /// equivalent to <b>m</b> pattern. <see cref="RibbonDateFormat.YearMonth"/> is
        /// equivalent to <b>y</b> pattern. <see cref="RibbonDateFormat.Custom"/> is returned
        /// when <see cref="Format"/> holds any other pattern; setting 
        /// <see cref="RibbonDateFormat.Custom"/> has no effect.</para>
        /// </remarks>
        [C1Category("Format")]
        [C1Description("RibbonDatePicker.StandardFormat", "Sets the standard date format.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonDateFormat StandardFormat
        {
            get
            {
                string format = Format;
                // An empty format counts as ShortDate because "d" is the pattern used when none is
                // given.
                if (format.Length == 0 || format == "d")
                {
                    return RibbonDateFormat.ShortDate;
                }
                if (format == "D")
                {
                    return RibbonDateFormat.LongDate;
                }
                // Both cases of the single-letter standard patterns are accepted, since .NET
                // treats "m"/"M" and "y"/"Y" the same.
                if (format == "m" || format == "M")
                {
                    return RibbonDateFormat.MonthDay;
                }
                if (format == "y" || format == "Y")
                {
                    return RibbonDateFormat.YearMonth;
                }

                return RibbonDateFormat.Custom;
            }
            set
            {
                // Setting the kind it already has does nothing, so FormatChanged is not raised
                // again.
                if (value != StandardFormat)
                {
                    // ShortDate is stored as an empty string, not "d", so the default format stays
                    // unserialized.
                    if (value == RibbonDateFormat.ShortDate)
                    {
                        Format = string.Empty;
                    }
                    else if (value == RibbonDateFormat.LongDate)
                    {
                        Format = "D";
                    }
                    else if (value == RibbonDateFormat.MonthDay)
                    {
                        Format = "m";
                    }
                    else if (value == RibbonDateFormat.YearMonth)
                    {
                        // Custom matches no branch, so assigning it changes nothing.
                        Format = "y";
                    }
                }
            }
        }

        /// <summary>
        /// StandardFormat only mirrors Format, so only Format is serialized.
        /// </summary>
        protected bool ShouldSerializeStandardFormat()
        {
            return false;
        }

        /// <summary>
        /// Gets or sets a value indicating whether the today date is displayed at the bottom of the Calendar.
        /// </summary>
        [C1Category("Appearance")]
        [C1Description("RibbonDatePicker.ShowToday", "Indicates whether the today date is displayed at the bottom of the Calendar.")]
        [DefaultValue(true)]
        public bool ShowToday
        {
            get { return Model.IsInQat; }
            set { Model.IsInQat = value; }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the contents of the component can be changed.
        /// </summary>
        [C1Category("Behavior")]
        [C1Description("RibbonDatePicker.ReadOnly", "Indicates whether the contents of the component can be changed.")]
        [DefaultValue(false)]
        public bool ReadOnly
        {
            get { return Model.Order; }
            set { Model.Order = value; }
        }

        /// <summary>
        /// Associates a shortcut menu with this element.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public ContextMenuStrip ContextMenuStrip
        {
            get { return Model.Tag; }
            set { Model.Tag = value; }
        }

        /// <summary>
        /// Gets a reference to the TextBox part of the element.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public TextBox TextBox
        {
            get { return Element.EditBox; }
        }

        /// <summary>
        /// Element has no items.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonItemCollection Items
        {
            // Hides the base Items; a caller holding this as RibbonDropDownBase still reaches the
            // base property, which casts the null ItemStore.
            get { return null; }
        }

        /// <summary>
        /// Element has no items.
        /// </summary>
        protected override bool ShouldSerializeItems()
        {
            // No items are ever written, matching the null Items above.
            return false;
        }

        /// <summary>
        /// Element is not a large image element.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Image LargeImage
        {
            // The setter discards values, so the picker never shows a large image.
            get { return null; }
            set { }
        }

        /// <summary>
        /// Element is not a large image element.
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
        /// Element is not a large image element.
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
        /// Text always appears beside the image.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override TextImageRelation TextImageRelation
        {
            // The setter discards values, so the relation stays Automatic.
            get { return TextImageRelation.Automatic; }
            set { }
        }

        #endregion Properties
        #region Events

        // ** events

        /// <summary>
        /// Occurs when the <see cref="RibbonDatePicker"/> receives focus.
        /// </summary>
        [C1Category("Focus")]
        [C1Description("RibbonDatePicker.GotFocus", "Occurs when the RibbonDatePicker receives focus.")]
        public new event EventHandler GotFocus
        {
            add { Model.MouseEntered += value; }
            remove
            {
                // Model may already be null during teardown, so unsubscribing is guarded while
                // subscribing is not.
                if (Model != null)
                    Model.MouseEntered -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="GotFocus"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnGotFocus(EventArgs e)
        {
            EventHandler eh = Model.GetFocusGainedHandler();
            if (eh != null)
                eh(this, e);
        }

        internal void RaiseGotFocus()
        {
            // Disposed elements raise no events and do not notify their owner. The same guard is
            // used by every Raise method below.
            if (IsDisposed == false)
            {
                OnGotFocus(EventArgs.Empty);
                base.NotifyOwner(RibbonEventType.GotFocus);
            }
        }

        /// <summary>
        /// Occurs when the <see cref="RibbonDatePicker"/> loses focus.
        /// </summary>
        [C1Category("Focus")]
        [C1Description("RibbonDatePicker.LostFocus", "Occurs when the RibbonDatePicker loses focus.")]
        public new event EventHandler LostFocus
        {
            add { Model.MouseLeft += value; }
            remove
            {
                if (Model != null)
                    Model.MouseLeft -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="LostFocus"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnLostFocus(EventArgs e)
        {
            EventHandler eh = Model.GetEnterHandler();
            if (eh != null)
                eh(this, e);
        }

        internal void RaiseLostFocus()
        {
            if (IsDisposed == false)
            {
                OnLostFocus(EventArgs.Empty);
                base.NotifyOwner(RibbonEventType.LostFocus);
            }
        }

        /// <summary>
        /// Occurs when a key is first pressed.
        /// </summary>
        [C1Category("Key")]
        [C1Description("RibbonDatePicker.KeyDown", "Occurs when a key is first pressed.")]
        public new event KeyEventHandler KeyDown
        {
            add { Model.Alignment += value; }
            remove
            {
                if (Model != null)
                    Model.Alignment -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="KeyDown"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.Windows.Forms.KeyEventArgs"/> that contains the event data.</param>
        protected virtual void OnKeyDown(KeyEventArgs e)
        {
            KeyEventHandler keh = Model.GetLeaveHandler();
            if (keh != null)
                keh(this, e);
        }

        internal void RaiseKeyDown(KeyEventArgs e)
        {
            // Key events are raised to handlers only; the owner is not notified.
            if (IsDisposed == false)
                OnKeyDown(e);
        }

        /// <summary>
        /// Occurs when the user presses and releases a key.
        /// </summary>
        [C1Category("Key")]
        [C1Description("RibbonDatePicker.KeyPress", "Occurs when the user presses and releases a key.")]
        public new event KeyPressEventHandler KeyPress
        {
            add { Model.KeyPressedChar += value; }
            remove
            {
                if (Model != null)
                    Model.KeyPressedChar -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="KeyPress"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.Windows.Forms.KeyPressEventArgs"/> that contains the event data.</param>
        protected virtual void OnKeyPress(KeyPressEventArgs e)
        {
            KeyPressEventHandler kpeh = Model.GetKeyCharacterPressedHandler();
            if (kpeh != null)
                kpeh(this, e);
        }

        internal void RaiseKeyPress(KeyPressEventArgs e)
        {
            if (IsDisposed == false)
                OnKeyPress(e);
        }

        /// <summary>
        /// Occurs when a key is released.
        /// </summary>
        [C1Category("Key")]
        [C1Description("RibbonDatePicker.KeyUp", "Occurs when a key is released.")]
        public new event KeyEventHandler KeyUp
        {
            add { Model.KeyTip4 += value; }
            remove
            {
                if (Model != null)
                    Model.KeyTip4 -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="KeyUp"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.Windows.Forms.KeyEventArgs"/> that contains the event data.</param>
        protected virtual void OnKeyUp(KeyEventArgs e)
        {
            KeyEventHandler keh = Model.GetKeyboardUpHandler();
            if (keh != null)
                keh(this, e);
        }

        internal void RaiseKeyUp(KeyEventArgs e)
        {
            if (IsDisposed == false)
                OnKeyUp(e);
        }

        /// <summary>
        /// Event raised when the text is changed.
        /// </summary>
        [C1Category("PropertyChanged", "Property Changed")]
        [C1Description("RibbonDatePicker.TextChanged", "Event raised when the text is changed.")]
        public new event EventHandler TextChanged
        {
            add { Model.TextModified += value; }
            remove
            {
                if (Model != null)
                    Model.TextModified -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="TextChanged"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnTextChanged(EventArgs e)
        {
            EventHandler eh = Model.GetTextChangedHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raises TextChanged despite the name.
        /// </summary>
        internal void RaiseMouseEnter()
        {
            if (IsDisposed == false)
            {
                OnTextChanged(EventArgs.Empty);
                base.NotifyOwner(RibbonEventType.TextChanged);
            }
        }

        /// <summary>
        /// Occurs when the user commits changes to the <see cref="RibbonDatePicker"/>.
        /// </summary>
        [C1Category("Behavior")]
        [C1Description("RibbonDatePicker.ChangeCommitted", "Occurs when the user commits changes to the RibbonDatePicker.")]
        public new event EventHandler ChangeCommitted
        {
            add { Model.ChangeAccepted += value; }
            remove
            {
                if (Model != null)
                    Model.ChangeAccepted -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="ChangeCommitted"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnChangeCommitted(EventArgs e)
        {
            EventHandler eh = Model.GetChangeAcceptedHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raises ChangeCommitted and notifies the owner.
        /// </summary>
        internal void ContainerRef()
        {
            if (IsDisposed == false)
            {
                OnChangeCommitted(EventArgs.Empty);
                base.NotifyOwner(RibbonEventType.ChangeCommitted);
            }
        }

        /// <summary>
        /// Occurs when the user cancels changes to the <see cref="RibbonDatePicker"/>.
        /// </summary>
        [C1Category("Behavior")]
        [C1Description("RibbonDatePicker.ChangeCanceled", "Occurs when the user cancels changes to the RibbonDatePicker.")]
        public new event EventHandler ChangeCanceled
        {
            add { Model.ChangeCancelled += value; }
            remove
            {
                if (Model != null)
                    Model.ChangeCancelled -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="ChangeCanceled"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnChangeCanceled(EventArgs e)
        {
            EventHandler eh = Model.GetChangeCancelledHandler();
            if (eh != null)
                eh(this, e);
        }

        internal void RaiseChangeCanceled()
        {
            if (IsDisposed == false)
            {
                OnChangeCanceled(EventArgs.Empty);
                base.NotifyOwner(RibbonEventType.ChangeCanceled);
            }
        }

        /// <summary>
        /// Fires when the <see cref="Value"/> property changes.
        /// </summary>
        [C1Category("Action")]
        [C1Description("RibbonDatePicker.ValueChanged", "Fires when the Value property changes.")]
        public event EventHandler ValueChanged
        {
            add { Model.LargeImage += value; }
            remove
            {
                if (Model != null)
                    Model.LargeImage -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="ValueChanged"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnValueChanged(EventArgs e)
        {
            EventHandler eh = Model.GetValueChangedHandler();
            if (eh != null)
                eh(this, e);
        }

        internal void RaiseValueChanged()
        {
            if (IsDisposed == false)
            {
                OnValueChanged(EventArgs.Empty);
                base.NotifyOwner(RibbonEventType.ValueChanged);
            }
        }

        /// <summary>
        /// Fires when the <see cref="DateFormat"/> property is recreated.
        /// </summary>
        [C1Category("Format")]
        [C1Description("RibbonDatePicker.PrepareTimeFormat", "Fires when the DateFormat property is recreated.")]
        public event PrepareDateTimeFormatEventHandler PrepareDateFormat
        {
            add { Model.SmallImage += value; }
            remove
            {
                if (Model != null)
                    Model.SmallImage -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="PrepareDateFormat"/> event.
        /// </summary>
        /// <param name="e">A <see cref="PrepareDateTimeFormatEventArgs"/> that
        /// contains the event data.</param>
        protected virtual void OnPrepareDateFormat(PrepareDateTimeFormatEventArgs e)
        {
            PrepareDateTimeFormatEventHandler eh = Model.GetDateFormatPreparingHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Handlers receive the live DateFormat, so changes they make affect how dates are shown
        /// and parsed. The owner is not notified.
        /// </summary>
        internal void RaisePrepareDateFormat()
        {
            if (IsDisposed == false)
            {
                OnPrepareDateFormat(new PrepareDateTimeFormatEventArgs(DateFormat));
            }
        }

        /// <summary>
        /// Fires when the <see cref="Format"/> property changes.
        /// </summary>
        [C1Category("PropertyChanged", "Property Changed")]
        [C1Description("RibbonDatePicker.FormatChanged", "Fires when the Format property changes.")]
        public event EventHandler FormatChanged
        {
            add { Model.LargeImageIndex += value; }
            remove
            {
                if (Model != null)
                    Model.LargeImageIndex -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="FormatChanged"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnFormatChanged(EventArgs e)
        {
            EventHandler eh = Model.GetFormatChangedHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raised only to handlers; the owner is not notified.
        /// </summary>
        internal void RaiseFormatChanged()
        {
            if (IsDisposed == false)
            {
                OnFormatChanged(EventArgs.Empty);
            }
        }

        // ** private
        internal DatePickerItem Element
        {
            // Throws InvalidCastException if element is not a DatePickerItem; InitializeStorage
            // guarantees it is.
            get { return (DatePickerItem)element; }
        }

        private RibbonDatePicker2 Model
        {
            // Throws InvalidCastException if state is not a RibbonDatePicker2; InitializeEvents
            // guarantees it is.
            get { return (RibbonDatePicker2)state; }
        }

        #endregion Events
    }

    #endregion
}
