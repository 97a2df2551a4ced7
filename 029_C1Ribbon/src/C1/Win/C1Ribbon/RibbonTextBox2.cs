/*
 * RibbonTextBox2 wraps a single-line TextBox in a ribbon element and serves it to an owning
 * focusable item, passing accessibility label, value and state through to that owner. Layout sizes
 * the element from a sample string and the WidthChars setting, and ApplyStyle pushes enabled,
 * read-only, colors, font and any pending cue banner onto the TextBox. Cue text is sent to the
 * window at once when a handle exists; otherwise _fireHintChanged defers it to the next
 * ApplyStyle. The nested RibbonTextBoxControl reports mouse enter and leave to the host, records
 * which control had focus before it, and can paint through an offscreen bitmap. It also sends
 * clipboard messages to a NumericBoxElement owner.
 */
using System;
namespace C1.Win.C1Ribbon
{
	using C1.Framework;
	using System;
	using System.Collections;
	using System.CodeDom.Compiler;
	using System.ComponentModel;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Runtime.Versioning;
	using System.Security.Permissions;
	using System.Security.Policy;
	using System.Windows.Forms;
	using System.Windows.Forms.VisualStyles;
	using System.Windows.Forms.Design;
	using C1.Util.Win;
	internal partial class RibbonTextBox2 : TextBoxElement, IAccessibleElement
	{
		// Fields
		private IFocusableItem _owner;
		private TabAccessibleObject _accObj;

		// Methods
		internal RibbonTextBox2(IFocusableItem owner)
		{
			this._owner = owner;
			TextBox box = (TextBox) base.Control;
			box.MaxLength = 250;
			box.Multiline = false;
			box.AcceptsReturn = false;
			box.AcceptsTab = false;
			box.TabStop = false;
			this.HitTestable = true;
		}

		/// <summary>
		/// The base class hosts whatever control this returns, so the nested control's message
		/// handling applies to every instance.
		/// </summary>
		protected override TextBox CreateTextBoxControl()
		{
			return new RibbonTextBoxControl();
		}

		#region IAccessibleElement

		Element IAccessibleElement.Element
		{
			get
			{
				return this;
			}
		}

		/// <summary>
		/// The accessible object is created on first request, and the same instance is returned
		/// after that.
		/// </summary>
		AccessibleObject IAccessibleElement.AccessibilityObject
		{
			get
			{
				if (this._accObj == null)
				{
					this._accObj = new TabAccessibleObject(this);
				}
				return this._accObj;
			}
		}

		AccessibleRole IAccessibleElement.Role
		{
			get
			{
				return AccessibleRole.Text;
			}
		}

		/// <summary>
		/// Label2 and Value are passed to the owner, so the owner must also implement
		/// IAccessibleElement or the cast throws.
		/// </summary>
		string IAccessibleElement.Label2
		{
			get
			{
				return ((IAccessibleElement)this._owner).Label2;
			}
		}

		string IAccessibleElement.Value
		{
			get
			{
				return ((IAccessibleElement)this._owner).Value;
			}
			set
			{
				((IAccessibleElement)this._owner).Value = value;
			}
		}

		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get
			{
				// Focusable is added to the owner's state, so the box always reports as focusable.
				return ((IAccessibleElement)this._owner).AccessibilityState | AccessibleStates.Focusable;
			}
		}

		ArrayList IAccessibleElement.AccessibleChildren
		{
			get
			{
				return null;
			}
		}

		string IAccessibleElement.Description
		{
			get
			{
				return string.Empty;
			}
		}

		void IAccessibleElement.Activate()
		{
			// Activation focuses the box and selects all its text, but only when it is enabled
			// and visible.
			if (this.IsEnabled && this.IsVisible)
			{
				this.FocusAndSelectAll();
			}
		}

		void IAccessibleElement.Deactivate()
		{
		}
		#endregion

		internal IFocusableItem Owner
		{
			get
			{
				return this._owner;
			}
		}

		/// <summary>
		/// This flag makes the nested control invalidate after input and paint through
		/// RaiseWmPaint.
		/// </summary>
		internal bool IsHighlighted
		{
			get
			{
				return ((RibbonTextBoxControl)base.Control).HighlightEnabled;
			}
			set
			{
				((RibbonTextBoxControl)base.Control).HighlightEnabled = value;
			}
		}

		internal string CueText
		{
			get
			{
				return _hint;
			}
			// When there is no handle yet, the change is only flagged, and ApplyStyle sends
			// EM_SETCUEBANNER once a handle exists.
			set
			{
				if (_hint != value)
				{
					_hint = value;
					Control ctrl = this.Control;
					if (ctrl != null && ctrl.IsHandleCreated)
						Win32.SendMessage(ctrl.Handle, /*EM_SETCUEBANNER*/0x1501, IntPtr.Zero, _hint);
					else
						_fireHintChanged = true;
				}
			}
		}
		private string _hint = string.Empty;

		/// <summary>
		/// The nested control calls this after it creates its handle, because a new window has not
		/// yet received the banner.
		/// </summary>
		internal void MarkCueTextDirty()
		{
			_fireHintChanged = true;
		}
		private bool _fireHintChanged = false;

		internal int WidthChars
		{
			get { return _maxWidthInChars; }
			// Zero, negative and unchanged values are ignored; any other value marks the element
			// dirty, so the next Layout uses it.
			set 
			{
				if (_maxWidthInChars == value) return;
				if (value <= 0) return;
				_maxWidthInChars = value;
				this.SetDirty();
			}
		}
		private int _maxWidthInChars = 80;

		internal bool ReadOnly
		{
			get
			{
				return _readOnly;
			}
			// The value reaches the TextBox only when there is no owner or the owner is enabled;
			// while the owner is disabled, ApplyStyle keeps the box read-only.
			set
			{
				if (_readOnly != value)
				{
					_readOnly = value;
					if (this._owner == null || ((RibbonElement)this._owner).IsEnabled)
						base.TextBox.ReadOnly = value;
				}
			}
		}
		private bool _readOnly;

		internal void SelectAllText()
		{
			if (base.Visible)
				base.TextBox.SelectAll();
		}

		internal void FocusAndSelectAll()
		{
			// Nothing happens while hidden, and Focus is called only when the box is not already
			// focused.
			if (base.Visible)
			{
				if (!base.TextBox.Focused)
					base.TextBox.Focus();
				base.TextBox.SelectAll();
			}
		}

		/// <summary>
		/// Only a dirty element is measured. With AutoSize, the height comes from measuring
		/// SIZING_TEXT, the width is replaced by WidthChars converted through DpiHelper.ToDevice,
		/// and style.Inflate grows the result. The dirty flag is cleared even when AutoSize is off.
		/// </summary>
		public override void Layout(Graphics g)
		{
			if (base.IsDirty)
			{
				if (base.AutoSize)
				{
					Style style = this.RenderStyle;
					Rectangle rc = Rectangle.Empty;

					rc.Size = this.Measure(style, g, SIZING_TEXT, -1);
					rc.Width = DpiHelper.ToDevice(this._maxWidthInChars);

					rc = style.Inflate(rc);
					
					this.SetSize(rc.Size);
				}
				base.SetDirty(false);
			}
		}

		public override void UpdateControlBounds()
		{
            // The parent is checked before and after the base call. If this call gave the control
            // its first parent while the owner is focused, focus is moved into the TextBox.
            bool hadParent = base.Control.Parent != null;
			base.UpdateControlBounds();
			if (this._owner.Focused && hadParent == false && base.Control.Parent != null)
                base.Control.Focus();
		}

		public override void ApplyStyle()
		{
			TextBox textbox = this.TextBox;
			if (this._owner != null && textbox != null)
			{
				bool enabled = ((RibbonElement)this._owner).IsEnabled;
				// A disabled owner must not keep keyboard focus in the box, so focus is handed to
				// the renderer view with Focus(null) and then Focus().
				if (!enabled && textbox.Focused)
				{
					XView view = ((IRibbonElement)this._owner.Element2).Renderer as XView;
					if (view != null)
					{
						view.Focus(null);
						view.Focus();
					}
				}
				textbox.ReadOnly = !enabled || ReadOnly;

				// Alpha is forced to 255 because a TextBox rejects a transparent BackColor, so
				// translucent style colors become opaque.
				textbox.ForeColor = Color.FromArgb(255, GetForeColor(false));
				textbox.BackColor = Color.FromArgb(255, GetBackColor());
				// SettingFont guards against ApplyStyle being re-entered while the font is being
				// assigned.
				if (!this.SettingFont)
				{
					this.SettingFont = true;
					textbox.Font = this.GetFont();
					this.SettingFont = false;
				}

				if (_fireHintChanged && textbox.IsHandleCreated)
				{
					Win32.SendMessage(textbox.Handle, /*EM_SETCUEBANNER*/0x1501, IntPtr.Zero, _hint);
					_fireHintChanged = false;
				}

				this.UpdateAlignment();
			}
		}

		/// <summary>
		/// Both focus overrides do nothing, so the base element's focus handling is skipped.
		/// </summary>
		public override void OnGotFocus(EventArgs e)
		{
			return;
		}
		public override void OnLostFocus(EventArgs e)
		{
			return;
		}
		public override void OnMouseLeave(EventArgs e)
		{
			this.IsHot = false;
		}

		/// <summary>
		/// Only the measured height of this sample is kept; Layout overwrites its width.
		/// </summary>
		private static readonly string SIZING_TEXT = "00000000";

		private class RibbonTextBoxControl : TextBoxWithTabHandling
		{
			private bool _passThrough;
			internal bool HighlightEnabled
			{
				get
				{
					return this._passThrough;
				}
				set
				{
					this._passThrough = value;
				}
			}

			/// <summary>
			/// The owning item is reached through Tag, and this returns null when Tag is not a
			/// RibbonTextBox2.
			/// </summary>
			private IFocusableItem _RefElement
			{
				get
				{
					RibbonTextBox2 owner = Tag as RibbonTextBox2;
					if (owner == null)
						return null;
					return owner._owner;
				}
			}

			protected override void CreateHandle()
			{
				// Handle creation is wrapped in layout, state-change and render notifications, and
				// the state change and creation run under RibbonUtilities.SyncRoot.
				RibbonUtilities.NotifyLayoutPass(WM_PAINT);
				lock (RibbonUtilities.SyncRoot)
				{
					RibbonUtilities.NotifyStateChange(WM_PAINT);
					base.CreateHandle();
				}
				RibbonUtilities.NotifyRenderPass(WM_PAINT);

				RibbonTextBox2 element = Tag as RibbonTextBox2;
				if(element != null)
					element.MarkCueTextDirty();
			}

			/// <summary>
			/// Hovering tells the host to set focus from the text box element, and OnMouseLeave
			/// undoes it.
			/// </summary>
			protected override void OnMouseEnter(EventArgs e)
			{
				base.OnMouseEnter(e);

				RibbonElement element = this._RefElement as RibbonElement;
				if (element != null)
				{
					RibbonHost host = element.Element2.Renderer;
					if (host != null)
						host._SetFocusFromTextBoxElement();
				}
			}

			protected override void OnMouseLeave(EventArgs e)
			{
				base.OnMouseLeave(e);

				RibbonElement element = this._RefElement as RibbonElement;
				if (element != null)
				{
					RibbonHost host = element.Element2.Renderer;
					if (host != null)
						host._KillFocusFromTextBoxElement();
				}
			}

			/// <summary>
			/// While _passThrough is set, mouse presses, drags, key presses and text changes
			/// invalidate the control, so the next WM_PAINT goes through RaiseWmPaint.
			/// </summary>
			protected override void OnMouseDown(MouseEventArgs e)
			{
				base.OnMouseDown (e);
				if (this._passThrough)
				{
					this.Invalidate();
				}
			}

			protected override void OnMouseUp(MouseEventArgs e)
			{
				base.OnMouseUp (e);
				if (this._passThrough)
				{
					this.Invalidate();
				}
			}
			protected override void OnMouseMove(MouseEventArgs e)
			{
				base.OnMouseMove (e);
				if (this._passThrough && e.Button != MouseButtons.None)
				{
					this.Invalidate();
				}
			}

			protected override void OnKeyDown(KeyEventArgs e)
			{
				base.OnKeyDown (e);
				if (this._passThrough)
				{
					this.Invalidate();
				}
			}

			protected override void OnTextChanged(EventArgs e)
			{
				base.OnTextChanged (e);
				if (this._passThrough)
				{
					this.Invalidate();
				}
			}

			// Important: Keep links demand. It prevents malicious subclasses.
			[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
			protected override void WndProc(ref Message m)
			{
				// A clipboard handler that returns true consumes the message, and base.WndProc is
				// skipped. WM_SETFOCUS is recorded and then still passed to the base.
				switch (m.Msg)
				{
					// Always repaint text.
					case 0xB1:   // EM_SETSEL
						if (this._passThrough)
						{
							this.Invalidate();
						}
						break;

					// Fix focus.
					case 0x7:   // WM_SETFOCUS
						this.OnSetFocus(ref m);
						break;

					// Fix pass through.
					case 0xF:   // WM_PAINT
						if (this._passThrough)
						{
							RaiseWmPaint(ref m);
							return ;
						}
						break;

					// Clipboard messages.
					case 0x302: // WM_PASTE
						if (this.OnPaste())
							return;
						break;
					case 0x303: // WM_CLEAR
						if (this.OnClear())
							return;
						break;
					case 0x300: // WM_CUT
						if (this.OnCut())
							return;
						break;
					case 0x301: // WM_COPY
						if (this.OnCopy())
							return;
						break;
				}
				base.WndProc(ref m);
			}

			const int WM_PAINT = 0xF;
			/// <summary>
			/// In WM_SETFOCUS, WParam holds the window that lost focus. It is ignored when it is
			/// not a managed control, or when it is a Form, ribbon, status bar, popup, key filter
			/// or another element-backed TextBox. Any other control is stored as the host's
			/// FormerFocus.
			/// </summary>
			private void OnSetFocus(ref Message m)
			{
				if (m.WParam != IntPtr.Zero)
				{
					Control prevCtrl = Control.FromHandle(m.WParam);

					if (prevCtrl == null || prevCtrl is Form || prevCtrl is C1Ribbon || prevCtrl is C1StatusBar || prevCtrl is PopupWindow || prevCtrl is RibbonKeyFilter || (prevCtrl is TextBox && ((TextBox)prevCtrl).Tag is Element))
					{
						return;
					}

					IFocusableItem ownerElem = this._RefElement;
					if (ownerElem != null && ownerElem.Element2 != null)
					{
						RibbonHost host = ((IRibbonElement)ownerElem.Element2).Renderer;
						if (host != null)
							host.FormerFocus = prevCtrl;
					}
				}
			}

			const int WM_PRINTCLIENT = 0x318;
			const int PRF_CLIENT = 0x4;

			/// <summary>
			/// The client area is drawn into a premultiplied 32-bit bitmap with WM_PRINTCLIENT and
			/// PRF_CLIENT, then copied to the window in one DrawImage call. DefWindowProc then
			/// still runs the default handling for the message.
			/// </summary>
			private void RaiseWmPaint(ref Message m)
			{
				Rectangle r = this.ClientRectangle;
				Bitmap backImage = new Bitmap(r.Width, r.Height, System.Drawing.Imaging.PixelFormat.Format32bppPArgb);
				Graphics g = Graphics.FromImage(backImage);
				IntPtr hdc = g.GetHdc();
				Win32.SendMessage(this.Handle, WM_PRINTCLIENT, hdc, (IntPtr)PRF_CLIENT);
				g.ReleaseHdcInternal(hdc);
				g.Dispose();

				// copy content to target area without flicker.
				hdc = Win32.GetDC(m.HWnd);
				Graphics g2 = Graphics.FromHdc(hdc);
				g2.DrawImage(backImage, new Point(0,0));
				g2.Dispose();
				Win32.ReleaseDC(m.HWnd, hdc);
				backImage.Dispose();

				Win32.DefWindowProc(m.HWnd, m.Msg, m.WParam, m.LParam);
			}

			/// <summary>
			/// Clipboard handling is taken over only for a NumericBoxElement owner. Paste, clear
			/// and cut also need the box to be writable, while copy does not, and cut is copy
			/// followed by clear. Returning false leaves the message to the standard TextBox.
			/// </summary>
			private bool OnPaste()
			{
				NumericBoxElement element = this._RefElement as NumericBoxElement;
				if (element != null && !this.ReadOnly)
				{
					element.PasteText();
					return true;
				}
				return false;
			}

			private bool OnClear()
			{
				NumericBoxElement element = this._RefElement as NumericBoxElement;
				if (element != null && !this.ReadOnly)
				{
					element.ClearText();
					return true;
				}
				return false;
			}

			private bool OnCut()
			{
				NumericBoxElement element = this._RefElement as NumericBoxElement;
				if (element != null && !this.ReadOnly)
				{
					element.CopyText();
					element.ClearText();
					return true;
				}
				return false;
			}

			private bool OnCopy()
			{
				NumericBoxElement element = this._RefElement as NumericBoxElement;
				if (element != null)
				{
					element.CopyText();
					return true;
				}
				return false;
			}
		}
	}
}
