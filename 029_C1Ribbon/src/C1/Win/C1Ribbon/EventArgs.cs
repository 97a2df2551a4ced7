/*
 * Three RibbonItemGroup subclasses each keep one set of settings for a family of ribbon elements
 * and mirror those settings onto the elements in the inherited items collection. Most property
 * setters store the value in a private field and then write it to each element. ApplySettings
 * instead copies the whole stored set onto one element and then calls the base class, so the
 * private fields are the state both paths share. RibbonNumericBox2 also copies typed text between
 * its elements and commits pending edits. Its events, and the one in RibbonSpinRange, keep
 * handlers in private delegate fields that the Get...Handler methods return to callers.
 */
using System;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Holds the settings shared by a set of NumericBoxElement items. Every loop here casts each
	/// item to NumericBoxElement, so an item of any other type makes the foreach throw
	/// InvalidCastException.
	/// </summary>
	internal class RibbonNumericBox2 : RibbonItemGroup
	{
		#region Private vars and constructor
		/// <summary>
		/// Kept between 0 and 80 inclusive by the GapBeforeTextArea setter, and never
		/// DPI-converted.
		/// </summary>
		private int labelIndent;
		private System.Windows.Forms.HorizontalAlignment textAlignment;
		private System.Windows.Forms.ContextMenuStrip contextMenu;
		private bool inputLocked;
		/// <summary>
		/// Keeps the last value even while isEmpty is true, so the value can be sent again when the
		/// empty state is cleared.
		/// </summary>
		private decimal currentValue;	
		private decimal minValue;
	
		private string label = string.Empty;
		private string pendingText = string.Empty;
		/// <summary>
		/// Stored in logical units. Any negative input becomes -1, and only positive widths are
		/// converted with DpiHelper.ToDevice on their way to an element.
		/// </summary>
		private int labelWidth = -1;
		/// <summary>
		/// Kept between 1 and 2000 by the GroupSizing setter.
		/// </summary>
		private int textBoxWidth = 60;
		private string textBoxTag = string.Empty;
		/// <summary>
		/// Starts true, so a new element gets IsEmpty instead of a value until IsActive is set or
		/// IsInQat is set to false.
		/// </summary>
		private bool isEmpty = true;
		private decimal maxValue = 100;
		private decimal step = 1;
		private string formatSpec = string.Empty;
		private int percentPattern = -1;
		private string currencySymbol = string.Empty;
		private int positivePattern = -1;
		private int negativePattern = -1;
		private int spinDelay = 500;
		private int spinInterval = 150;

		/// <summary>
		/// No setup happens here, so every setting keeps its field-initializer default until a
		/// setter runs.
		/// </summary>
		internal RibbonNumericBox2(NumericBoxElement element) : base(element)
		{
		}
		#endregion

		#region Copying settings
		/// <summary>
		/// Casts the target to NumericBoxElement, which throws InvalidCastException for any other
		/// element type. It then copies every stored setting and calls base.ApplySettings last.
		/// </summary>
		internal override void ApplySettings(RibbonElement element)
		{
			NumericBoxElement box = (NumericBoxElement)element;
			box.Label = this.label;
			// A width of zero or less is passed through unchanged, and only a positive width is
			// converted. For example, a stored 80 becomes DpiHelper.ToDevice(80), while a stored
			// -1 arrives as -1. This is the same rule the DecimalPlaces setter uses.
			box.LabelWidth = (this.labelWidth <= 0) ? this.labelWidth : DpiHelper.ToDevice(this.labelWidth);
			box.PendingText = this.pendingText;
			box.LabelIndent = this.labelIndent;
			box.TextBoxWidth = this.textBoxWidth;
			box.TextBoxTag = this.textBoxTag;
			box.TextAlignment = this.textAlignment;
			// The menu goes onto the element's inner TextBox, not onto the element, just as in the
			// Resizable setter.
			box.TextBox.ContextMenuStrip = this.contextMenu;
			box.IsInputLocked = this.inputLocked;
			// SuppressEditorUpdate stays raised only while the stored empty flag or value is copied, and it is
			// lowered again before the range and format settings. Keep the value step between
			// these two lines so the flag covers it and nothing else.
			box.SuppressEditorUpdate = true;
			// The empty flag takes priority over the stored value. The value is not written, but
			// it stays in currentValue for later use.
			if (this.isEmpty)
			{
				box.IsEmpty = true;
			}
			else
			{
				box.Value2 = this.currentValue;
			}
			box.SuppressEditorUpdate = false;
			// The range, step, format and spin settings are copied as stored, with no check here
			// that the minimum does not exceed the maximum.
			box.MinValue = this.minValue;
			box.MaxValue = this.maxValue;
			box.Step = this.step;
			box.FormatSpec = this.formatSpec;
			box.PercentPattern = this.percentPattern;
			box.CurrencySymbol = this.currencySymbol;
			box.PositivePattern = this.positivePattern;
			box.NegativePattern = this.negativePattern;
			box.SpinDelay = this.spinDelay;
			box.SpinInterval = this.spinInterval;
			base.ApplySettings(element);
		}
		#endregion

		#region Properties

		/// <summary>
		/// A null input is turned into an empty string, so the field never holds null. The value is
		/// sent to the elements only when it differs from the stored one.
		/// </summary>
		internal string Label
		{
			get
			{
				return this.label;
			}
			set
			{
				if (value == null)
				{
					value = string.Empty;
				}
				if (this.label != value)
				{
					this.label = value;
					foreach (NumericBoxElement box in this.items)
					{
						box.Label = value;
					}
				}
			}
		}
        
		/// <summary>
		/// Holds the label width in logical units. For example, setting -7 stores -1, and setting
		/// 90 stores 90 but sends DpiHelper.ToDevice(90) to each element. The comparison runs
		/// before any conversion, so setting the same logical width again does nothing.
		/// </summary>
		internal int DecimalPlaces
		{
			get
			{
				return this.labelWidth;
			}
			set
			{
				if (value < 0)
				{
					value = -1;
				}
				if (this.labelWidth != value)
				{
					this.labelWidth = value;
					// Zero and -1 are sent unconverted, which matches the rule in ApplySettings.
					if (value > 0)
						value = DpiHelper.ToDevice(value);
					foreach (NumericBoxElement box in this.items)
						box.LabelWidth = value;
				}
			}
		}

		/// <summary>
		/// The input is upper-cased with the current culture before it is compared. So "kg" after
		/// "KG" counts as no change, and the getter returns the upper-case form. A null input
		/// becomes an empty string.
		/// </summary>
		internal string DisplayUnit
		{
			get
			{
				return this.pendingText;
			}
			set
			{
				if (value != null)
					value = value.ToUpper(System.Globalization.CultureInfo.CurrentCulture);
				else
					value = string.Empty;
				if (this.pendingText != value)
				{
					this.pendingText = value;
					foreach (NumericBoxElement box in this.items)
						box.PendingText = value;
				}
			}
		}

		/// <summary>
		/// Accepts 0 through 80. For example, 80 is stored, while 81 goes to ThrowMustBeLessOrEqual
		/// under the name "RibbonNumericBox.GapBeforeTextArea". The range checks run only when the
		/// value differs from the stored one. The value is not DPI-converted, unlike the label
		/// width.
		/// </summary>
		internal int GapBeforeTextArea
		{
			get
			{
				return this.labelIndent;
			}
			set
			{
				if (this.labelIndent != value)
				{
					if (value < 0)
					{
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonNumericBox.GapBeforeTextArea", value, 0);
					}
					if (value > 80)
					{
						DpiHelper.ThrowMustBeLessOrEqual("RibbonNumericBox.GapBeforeTextArea", value, 80);
					}
					this.labelIndent = value;
					foreach (NumericBoxElement box in this.items)
						box.LabelIndent = value;
				}
			}
		}

		/// <summary>
		/// Holds the text box width, which must be between 1 and 2000 and is reported under the
		/// name "RibbonNumericBox.TextAreaWidth". Neither this setter nor ApplySettings passes the
		/// width through DpiHelper.ToDevice.
		/// </summary>
		internal int GroupSizing
		{
			get
			{
				return this.textBoxWidth;
			}
			set
			{
				if (this.textBoxWidth != value)
				{
					if (value < 1)
					{
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonNumericBox.TextAreaWidth", value, 1);
					}
					if (value > 2000)
					{
						DpiHelper.ThrowMustBeLessOrEqual("RibbonNumericBox.TextAreaWidth", value, 2000);
					}
					this.textBoxWidth = value;
					foreach (NumericBoxElement box in this.items)
						box.TextBoxWidth = value;
				}
			}
		}

		/// <summary>
		/// Holds the text box tag. A null input becomes an empty string, as in Label, and the tag
		/// is sent only on change.
		/// </summary>
		internal string Tag
		{
			get
			{
				return this.textBoxTag;
			}
			set
			{
				if (value == null)
				{
					value = string.Empty;
				}
				if (this.textBoxTag != value)
				{
					this.textBoxTag = value;
					foreach (NumericBoxElement box in this.items)
						box.TextBoxTag = value;
				}
			}
		}

		/// <summary>
		/// Holds the text alignment. It is an enum value, so nothing is normalized, and it is sent
		/// to each element only when it changes.
		/// </summary>
		internal System.Windows.Forms.HorizontalAlignment Order
		{
			get
			{
				return this.textAlignment;
			}
			set
			{
				if (this.textAlignment != value)
				{
					this.textAlignment = value;
					foreach (NumericBoxElement box in this.items)
						box.TextAlignment = value;
				}
			}
		}

		/// <summary>
		/// The same ContextMenuStrip instance is assigned to every element's TextBox. Changes are
		/// detected by reference.
		/// </summary>
		internal System.Windows.Forms.ContextMenuStrip Resizable
		{
			get
			{
				return this.contextMenu;
			}
			set
			{
				if (this.contextMenu != value)
				{
					this.contextMenu = value;
					foreach (NumericBoxElement box in this.items)
						box.TextBox.ContextMenuStrip = value;
				}
			}
		}

		/// <summary>
		/// The getter returns inputLocked, and the setter sends the flag to each element as
		/// IsInputLocked only when it changes.
		/// </summary>
		internal bool Enabled
		{
			get
			{
				return this.inputLocked;
			}
			set
			{
				if (this.inputLocked != value)
				{
					this.inputLocked = value;
					foreach (NumericBoxElement box in this.items)
						box.IsInputLocked = value;
				}
			}
		}

		/// <summary>
		/// Reads the source's Text once and assigns that same string to the TextBox of every other
		/// element. The source is skipped by reference, so a group that holds only the source
		/// changes nothing.
		/// </summary>
		internal void SyncTextToPeers(NumericBoxElement source)
		{
			// update value on others
			string text = source.Text;
			foreach (RibbonElement item in this.items)
			{
				// An item that is not a NumericBoxElement makes this cast throw
				// InvalidCastException.
				NumericBoxElement grp = (NumericBoxElement)item;
				if (grp != source)
				{
					// InternalTextChange is raised only around the assignment and then restored to its earlier
					// value rather than cleared. This way a flag that was already set by an outer
					// call survives.
					bool old = grp.InternalTextChange;
					grp.InternalTextChange = true;
					grp.TextBox.Text = text;
					grp.InternalTextChange = old;
				}
			}
		}

		/// <summary>
		/// Reads and writes currentValue. Setting it also clears the empty state and sends Value2
		/// to each element without an equality check, so the same value is sent again. Reading it
		/// while the group is empty returns the last stored value.
		/// </summary>
		internal decimal IsActive
		{
			get
			{
				return this.currentValue;
			}
			set
			{
				this.isEmpty = false;
				this.currentValue = value;
				foreach (NumericBoxElement box in this.items)
					box.Value2 = value;
			}
		}

		/// <summary>
		/// Updates only the field, and leaves isEmpty and the elements untouched. For example, on
		/// an empty group, SetFixedValueSilently(5) followed by IsInQat = false sends 5 to each
		/// element. ApplySettings also picks the value up once isEmpty is false.
		/// </summary>
		internal void SetFixedValueSilently(decimal newValue)
		{
			this.currentValue = newValue;
		}

		/// <summary>
		/// Calls CommitPendingEdit() on every copy whose IsEditing flag is set. Returns true if at least one copy was
		/// handled, and false for an empty group.
		/// </summary>
		internal bool CommitPending()
		{
			bool result = false;
			foreach (NumericBoxElement grp in this.items)
			{
				if (grp.IsEditing)
				{
					grp.CommitPendingEdit();
					result = true;
				}
			}
			return result;
		}

		/// <summary>
		/// The getter returns isEmpty. Setting true puts each element into the empty state but
		/// keeps currentValue. Setting false sends currentValue again, which is 0 if no value was
		/// ever stored. Both branches write to the elements without an equality check.
		/// </summary>
		internal bool IsInQat
		{
			get
			{
				return this.isEmpty;
			}
			set
			{
				if (value)
				{
					this.isEmpty = true;
					foreach (NumericBoxElement box in this.items)
						box.IsEmpty = true;
				}
				else
				{
					this.isEmpty = false;
					foreach (NumericBoxElement box in this.items)
						box.Value2 = this.currentValue;
				}
			}
		}

		/// <summary>
		/// Holds the minimum. It is sent to every element on each assignment, even an unchanged
		/// one, and it is not compared with the maximum.
		/// </summary>
		internal decimal Font
		{
			get
			{
				return this.minValue;
			}
			set
			{
				this.minValue = value;
				foreach (NumericBoxElement box in this.items)
					box.MinValue = value;
			}
		}

		/// <summary>
		/// Holds the maximum, which defaults to 100. Like the minimum, it is sent on every
		/// assignment with no range check.
		/// </summary>
		internal decimal TextColor
		{
			get
			{
				return this.maxValue;
			}
			set
			{
				this.maxValue = value;
				foreach (NumericBoxElement box in this.items)
					box.MaxValue = value;
			}
		}

		/// <summary>
		/// Holds the step, which defaults to 1. It is sent to the elements only when it changes,
		/// and its sign is not checked.
		/// </summary>
		internal decimal Step
		{
			get
			{
				return this.step;
			}
			set
			{
				if (this.step != value)
				{
					this.step = value;
					foreach (NumericBoxElement box in this.items)
						box.Step = value;
				}
			}
		}

		/// <summary>
		/// Holds the format specification. Unlike Label, a null input is stored and sent as null.
		/// </summary>
		internal string Prefix
		{
			get
			{
				return this.formatSpec;
			}
			set
			{
				this.formatSpec = value;
				foreach (NumericBoxElement box in this.items)
					box.FormatSpec = value;
			}
		}

		/// <summary>
		/// Holds the percent pattern, which defaults to -1. It is sent to each element as given,
		/// with no range check here.
		/// </summary>
		internal int ImageIndex
		{
			get
			{
				return this.percentPattern;
			}
			set
			{
				this.percentPattern = value;
				foreach (NumericBoxElement box in this.items)
					box.PercentPattern = value;
			}
		}

		/// <summary>
		/// Holds the currency symbol. As with Prefix, null is not normalized.
		/// </summary>
		internal string ImageName
		{
			get
			{
				return this.currencySymbol;
			}
			set
			{
				this.currencySymbol = value;
				foreach (NumericBoxElement box in this.items)
					box.CurrencySymbol = value;
			}
		}

		/// <summary>
		/// Holds the positive pattern, which defaults to -1 and is sent on every assignment.
		/// </summary>
		internal int LargeImageIndex2
		{
			get
			{
				return this.positivePattern;
			}
			set
			{
				this.positivePattern = value;
				foreach (NumericBoxElement box in this.items)
					box.PositivePattern = value;
			}
		}

		/// <summary>
		/// Holds the negative pattern, which defaults to -1 and is sent on every assignment.
		/// </summary>
		internal int SmallImageIndex2
		{
			get
			{
				return this.negativePattern;
			}
			set
			{
				this.negativePattern = value;
				foreach (NumericBoxElement box in this.items)
					box.NegativePattern = value;
			}
		}

		/// <summary>
		/// Holds the spin delay, which defaults to 500. Negative values are not rejected here.
		/// </summary>
		internal int RepeatDelay
		{
			get
			{
				return this.spinDelay;
			}
			set
			{
				this.spinDelay = value;
				foreach (NumericBoxElement box in this.items)
					box.SpinDelay = value;
			}
		}

		/// <summary>
		/// Holds the spin interval, which defaults to 150. It is not validated here.
		/// </summary>
		internal int RepeatInterval
		{
			get
			{
				return this.spinInterval;
			}
			set
			{
				this.spinInterval = value;
				foreach (NumericBoxElement box in this.items)
					box.SpinInterval = value;
			}
		}
		#endregion

		#region Event handling
		
		/// <summary>
		/// Handlers for this event live in the GotFocus field. The add accessor reads the current
		/// delegate and builds the combined delegate. CompareExchange installs it only if the field
		/// still holds what was read. If another thread changed the field in between, handler2 gets
		/// the newer delegate and the loop tries again.
		/// </summary>
		internal event System.EventHandler MouseEntered {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.GotFocus;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.GotFocus, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		// Works like add but uses Delegate.Remove. Removing a handler that is not
            		// present leaves the list unchanged, and removing the last handler leaves the
            		// field null.
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.GotFocus;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.GotFocus, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current delegate, or null when no handler is attached. A caller must check
		/// for null before invoking it.
		/// </summary>
		internal System.EventHandler GetEnterHandler()
		{
			return this.GotFocus;
		}
		private System.EventHandler GotFocus;
		/// <summary>
		/// Stores its handlers in the LostFocus field, using the same compare-and-retry loop.
		/// </summary>
		internal event System.EventHandler MouseLeft {
    	  		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.LostFocus;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.LostFocus, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
               			System.EventHandler handler1;
                		System.EventHandler handler2 = this.LostFocus;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.LostFocus, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the LostFocus delegate, which is null when the event has no handlers.
		/// </summary>
		internal System.EventHandler GetLeaveHandler()
		{
			return this.LostFocus;
		}
		private System.EventHandler LostFocus;
		/// <summary>
		/// Backed by the KeyDown field with the KeyEventHandler type. The loop only finishes once
		/// CompareExchange sees the delegate it started from.
		/// </summary>
		internal event System.Windows.Forms.KeyEventHandler KeyDown2 {
            		add { 
                		System.Windows.Forms.KeyEventHandler handler1;
                		System.Windows.Forms.KeyEventHandler handler2 = this.KeyDown;
                		do {
                   	 		handler1 = handler2;
                    			System.Windows.Forms.KeyEventHandler handler3 = (System.Windows.Forms.KeyEventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.KeyDown, handler3, handler1);
                		} while (handler2 != handler1);
            		}
           		remove { 
                		System.Windows.Forms.KeyEventHandler handler1;
                		System.Windows.Forms.KeyEventHandler handler2 = this.KeyDown;
                		do {
                    			handler1 = handler2;
                    			System.Windows.Forms.KeyEventHandler handler3 = (System.Windows.Forms.KeyEventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.KeyDown, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current KeyDown delegate, or null.
		/// </summary>
		internal System.Windows.Forms.KeyEventHandler GetKeyDownHandler()
		{
			return this.KeyDown;
		}
		private System.Windows.Forms.KeyEventHandler KeyDown;
		/// <summary>
		/// Keeps its handlers in the KeyPress field, using the same lock-free add and remove.
		/// </summary>
		internal event System.Windows.Forms.KeyPressEventHandler KeyPress2 {
			add { 
				System.Windows.Forms.KeyPressEventHandler handler1;
				System.Windows.Forms.KeyPressEventHandler handler2 = this.KeyPress;
				do {
					handler1 = handler2;
					System.Windows.Forms.KeyPressEventHandler handler3 = (System.Windows.Forms.KeyPressEventHandler)System.Delegate.Combine(handler1, value);
					handler2 = System.Threading.Interlocked.CompareExchange(ref this.KeyPress, handler3, handler1);
				} while (handler2 != handler1);
			}
			remove { 
				System.Windows.Forms.KeyPressEventHandler handler1;
				System.Windows.Forms.KeyPressEventHandler handler2 = this.KeyPress;
				do {
					handler1 = handler2;
					System.Windows.Forms.KeyPressEventHandler handler3 = (System.Windows.Forms.KeyPressEventHandler)System.Delegate.Remove(handler1, value);
					handler2 = System.Threading.Interlocked.CompareExchange(ref this.KeyPress, handler3, handler1);
				} while (handler2 != handler1);
			}
		}
		/// <summary>
		/// Returns the current KeyPress delegate, or null.
		/// </summary>
		internal System.Windows.Forms.KeyPressEventHandler GetKeyPressHandler()
		{
			return this.KeyPress;
		}
		private System.Windows.Forms.KeyPressEventHandler KeyPress;
		/// <summary>
		/// Backed by the KeyUp field and uses the same retry loop as KeyDown2.
		/// </summary>
		internal event System.Windows.Forms.KeyEventHandler KeyUp2 {
            		add { 
                		System.Windows.Forms.KeyEventHandler handler1;
                		System.Windows.Forms.KeyEventHandler handler2 = this.KeyUp;
                		do {
                    			handler1 = handler2;
                    			System.Windows.Forms.KeyEventHandler handler3 = (System.Windows.Forms.KeyEventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.KeyUp, handler3, handler1);
                		} while (handler2 != handler1);
            		}
           		remove { 
                		System.Windows.Forms.KeyEventHandler handler1;
                		System.Windows.Forms.KeyEventHandler handler2 = this.KeyUp;
                		do {
                    			handler1 = handler2;
                   			System.Windows.Forms.KeyEventHandler handler3 = (System.Windows.Forms.KeyEventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.KeyUp, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current KeyUp delegate, or null.
		/// </summary>
		internal System.Windows.Forms.KeyEventHandler GetKeyUpHandler()
		{
			return this.KeyUp;
		}
		private System.Windows.Forms.KeyEventHandler KeyUp;
		/// <summary>
		/// Stores its handlers in the TextChanged field.
		/// </summary>
		internal event System.EventHandler TextChanged2 {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.TextChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.TextChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.TextChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.TextChanged, handler3, handler1);
                		} while (handler2 != handler1);
           		}
        	}
		/// <summary>
		/// Returns the current TextChanged delegate, or null.
		/// </summary>
		internal System.EventHandler GetTextChangedHandler()
		{
			return this.TextChanged;
		}
		private System.EventHandler TextChanged;
		/// <summary>
		/// Stores its handlers in the ChangeCommitted field.
		/// </summary>
		internal event System.EventHandler ChangeCommitted2 {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ChangeCommitted;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ChangeCommitted, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ChangeCommitted;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ChangeCommitted, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current ChangeCommitted delegate, or null.
		/// </summary>
		internal System.EventHandler GetChangeCommittedHandler()
		{
			return this.ChangeCommitted;
		}
		private System.EventHandler ChangeCommitted;
		/// <summary>
		/// Stores its handlers in the ChangeCanceled field.
		/// </summary>
		internal event System.EventHandler ChangeCanceled2 {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ChangeCanceled;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ChangeCanceled, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ChangeCanceled;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ChangeCanceled, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current ChangeCanceled delegate, or null.
		/// </summary>
		internal System.EventHandler GetChangeCanceledHandler()
		{
			return this.ChangeCanceled;
		}
		private System.EventHandler ChangeCanceled;
		/// <summary>
		/// Despite the event's name, its handlers go into the ValueChanged field, which
		/// GetValueChangedHandler returns.
		/// </summary>
		internal event System.EventHandler LargeImage {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ValueChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ValueChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ValueChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ValueChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		internal System.EventHandler GetValueChangedHandler()
		{
			return this.ValueChanged;
		}
		private System.EventHandler ValueChanged;
		/// <summary>
		/// Its handlers are PrepareNumberFormatEventHandler delegates kept in the
		/// PrepareNumberFormat field.
		/// </summary>
		internal event C1.Win.C1Ribbon.PrepareNumberFormatEventHandler SmallImage {
            		add {
               	 		C1.Win.C1Ribbon.PrepareNumberFormatEventHandler handler1;
                		C1.Win.C1Ribbon.PrepareNumberFormatEventHandler handler2 = this.PrepareNumberFormat;
                		do {
                    			handler1 = handler2;
                    			C1.Win.C1Ribbon.PrepareNumberFormatEventHandler handler3 = (C1.Win.C1Ribbon.PrepareNumberFormatEventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.PrepareNumberFormat, handler3, handler1);
                		} while (handler2 != handler1);
            		}
           		remove {
                		C1.Win.C1Ribbon.PrepareNumberFormatEventHandler handler1;
                		C1.Win.C1Ribbon.PrepareNumberFormatEventHandler handler2 = this.PrepareNumberFormat;
                		do {
                    			handler1 = handler2;
                    			C1.Win.C1Ribbon.PrepareNumberFormatEventHandler handler3 = (C1.Win.C1Ribbon.PrepareNumberFormatEventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.PrepareNumberFormat, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		internal C1.Win.C1Ribbon.PrepareNumberFormatEventHandler GetPrepareNumberFormatHandler()
		{
			return this.PrepareNumberFormat;
		}
		private C1.Win.C1Ribbon.PrepareNumberFormatEventHandler PrepareNumberFormat;
		/// <summary>
		/// Its handlers are kept in the FormatChanged field.
		/// </summary>
		internal event System.EventHandler LargeImageIndex {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.FormatChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.FormatChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.FormatChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.FormatChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		internal System.EventHandler GetFormatChangedHandler()
		{
			return this.FormatChanged;
		}
		private System.EventHandler FormatChanged;
		/// <summary>
		/// Its handlers are SpinButtonClickEventHandler delegates kept in the SpinButtonClick
		/// field.
		/// </summary>
		internal event C1.Win.C1Ribbon.SpinButtonClickEventHandler SmallImageIndex {
            		add { 
                		C1.Win.C1Ribbon.SpinButtonClickEventHandler handler1;
                		C1.Win.C1Ribbon.SpinButtonClickEventHandler handler2 = this.SpinButtonClick;
                		do {
                    			handler1 = handler2;
                    			C1.Win.C1Ribbon.SpinButtonClickEventHandler handler3 = (C1.Win.C1Ribbon.SpinButtonClickEventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.SpinButtonClick, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		C1.Win.C1Ribbon.SpinButtonClickEventHandler handler1;
                		C1.Win.C1Ribbon.SpinButtonClickEventHandler handler2 = this.SpinButtonClick;
                		do {
                    			handler1 = handler2;
                    			C1.Win.C1Ribbon.SpinButtonClickEventHandler handler3 = (C1.Win.C1Ribbon.SpinButtonClickEventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.SpinButtonClick, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current SpinButtonClick delegate, or null when the event has no handlers.
		/// </summary>
		internal C1.Win.C1Ribbon.SpinButtonClickEventHandler GetSpinButtonClickHandler()
		{
			return this.SpinButtonClick;
		}
		private C1.Win.C1Ribbon.SpinButtonClickEventHandler SpinButtonClick;
		#endregion
	}

	/// <summary>
	/// Holds settings for a set of ProgressBarItem elements and pushes them through casts that
	/// throw for any other element type.
	/// </summary>
	internal class RibbonSpinRange : RibbonItemGroup
	{
		#region Private vars and constructor
		/// <summary>
		/// Defaults to 0. ApplySettings and the MouseLeft setter write it to each element's
		/// HasVisibleChildren.
		/// </summary>
		private int baseValue;
		private int minimum;
		/// <summary>
		/// Backing field for the MouseEntered event below.
		/// </summary>
		private System.EventHandler ValueChanged;
		private int maximum = 100;
		/// <summary>
		/// Defaults to 10. Only StepSize reads or writes it, and it is neither copied by
		/// ApplySettings nor sent to the elements.
		/// </summary>
		private int step = 10;
		/// <summary>
		/// The bar height and width are stored in logical units and converted with
		/// DpiHelper.ToDevice each time they are written to an element.
		/// </summary>
		private int barHeight = 14;
		private int barWidth = 100;

		internal RibbonSpinRange(ProgressBarItem element) : base(element)
		{
		}
		#endregion

		#region Copying settings
		/// <summary>
		/// Copies baseValue to HasVisibleChildren, the maximum to BottomMargin and the minimum to
		/// Value3. It then converts both bar sizes and calls base.ApplySettings last. The bar sizes
		/// are always converted here, unlike the numeric box label width, which skips values of
		/// zero or less.
		/// </summary>
		internal override void ApplySettings(RibbonElement element)
		{
			ProgressBarItem bar = (ProgressBarItem)element;
			bar.HasVisibleChildren = this.baseValue;
			bar.BottomMargin = this.maximum;
			bar.Value3 = this.minimum;
			bar.BarHeight = DpiHelper.ToDevice(this.barHeight);
			bar.BarWidth = DpiHelper.ToDevice(this.barWidth);
			base.ApplySettings(element);
		}
		#endregion

		#region Properties

		/// <summary>
		/// Sends the value to every element on each assignment, even when it has not changed.
		/// </summary>
		internal int MouseLeft
		{
			get
			{
				return this.baseValue;
			}
			set
			{
				this.baseValue = value;
				foreach (RibbonElement item in this.items)
					((ProgressBarItem)item).HasVisibleChildren = value;
			}
		}

		/// <summary>
		/// Sends the value to each element's BottomMargin with no check against the minimum.
		/// </summary>
		internal int MaximumValue
		{
			get
			{
				return this.maximum;
			}
			set
			{
				this.maximum = value;
				foreach (RibbonElement item in this.items)
					((ProgressBarItem)item).BottomMargin = value;
			}
		}

		/// <summary>
		/// Sends the value to each element's Value3, with no equality or range check.
		/// </summary>
		internal int MinimumValue
		{
			get
			{
				return this.minimum;
			}
			set
			{
				this.minimum = value;
				foreach (RibbonElement item in this.items)
					((ProgressBarItem)item).Value3 = value;
			}
		}

		/// <summary>
		/// Only stores the value, and no element sees it.
		/// </summary>
		internal int StepSize
		{
			get
			{
				return this.step;
			}
			set
			{
				this.step = value;
			}
		}

		/// <summary>
		/// Holds the bar height. The comparison uses the logical value, so setting 14 again on the
		/// default does nothing, while a new value is converted for each element.
		/// </summary>
		internal int LabelWidth
		{
			get
			{
				return this.barHeight;
			}
			set
			{
				if (this.barHeight != value)
				{
					this.barHeight = value;
					foreach (RibbonElement item in this.items)
						((ProgressBarItem)item).BarHeight = DpiHelper.ToDevice(value);
				}
			}
		}

		/// <summary>
		/// Holds the bar width, defaulting to 100, and follows the same compare-then-convert rule
		/// as LabelWidth.
		/// </summary>
		internal int TextWidth
		{
			get
			{
				return this.barWidth;
			}
			set
			{
				if (this.barWidth != value)
				{
					this.barWidth = value;
					foreach (RibbonElement item in this.items)
						((ProgressBarItem)item).BarWidth = DpiHelper.ToDevice(value);
				}
			}
		}
		#endregion

		#region Event handling
		
		/// <summary>
		/// Uses the same compare-and-retry add and remove pattern, with the ValueChanged field
		/// declared above as its backing store.
		/// </summary>
		internal event System.EventHandler MouseEntered {
            		add { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ValueChanged;
                		do {
                    			handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Combine(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ValueChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
            		remove { 
                		System.EventHandler handler1;
                		System.EventHandler handler2 = this.ValueChanged;
                		do {
                   	 		handler1 = handler2;
                    			System.EventHandler handler3 = (System.EventHandler)System.Delegate.Remove(handler1, value);
                    			handler2 = System.Threading.Interlocked.CompareExchange(ref this.ValueChanged, handler3, handler1);
                		} while (handler2 != handler1);
            		}
        	}
		/// <summary>
		/// Returns the current ValueChanged delegate, or null when no handler is attached.
		/// </summary>
		internal System.EventHandler GetValueChangedHandler()
		{
			return this.ValueChanged;
		}
		#endregion
	}

	/// <summary>
	/// Holds one flag for a set of SeparatorItem elements.
	/// </summary>
	internal class RibbonCheckBox2 : RibbonItemGroup
	{
		#region Private vars and constructor

		/// <summary>
		/// Defaults to false and reaches each element through SetHidden.
		/// </summary>
		private bool hidden;

		internal RibbonCheckBox2(SeparatorItem element) : base(element)
		{
		}
		#endregion

		#region Copying settings
		/// <summary>
		/// Applies the stored flag with SetHidden before calling base.ApplySettings.
		/// </summary>
		internal override void ApplySettings(RibbonElement element)
		{
			((SeparatorItem)element).SetHidden(this.hidden);
			base.ApplySettings(element);
		}
		#endregion
		#region Properties

		/// <summary>
		/// Reads and writes the hidden flag. It calls SetHidden on each item only when the value
		/// changes, so setting the same value twice does nothing the second time.
		/// </summary>
		internal bool MouseEntered
		{
			get
			{
				return this.hidden;
			}
			set
			{
				if (this.hidden != value)
				{
					this.hidden = value;
					foreach (RibbonElement item in this.items)
						((SeparatorItem)item).SetHidden(value);
				}
			}
		}
		#endregion
	}
}
