/*
 * Hosts a Windows Forms control inside an XView element. Assigning Control hooks the control's
 * focus, click, key and validation events so they are forwarded to this element, and each Render
 * calls UpdateControlBounds to parent and place the control over the element's on-screen area. The
 * control is detached from its parent when the element is hidden, has no XView host, or is clipped
 * below 2 pixels while not holding focus. Enter and Validated raise EditFinished uncancelled,
 * while Escape raises it with Cancel set.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.Calendar
{
	// <summary>
	// Represents visual element that hosts a control in the C1.Framework.XView.
	// </summary>
	internal class EditControlElement : Element, IControlHostElement
	{
		private Control control;
		private Rectangle lastBounds;
		private bool hiddenBoundsSet;

		// Summary:
		// Initializes a new instance of the EditControlElement class.
		public EditControlElement() : base()
		{
			this.Focusable = true;
			this.Style = new Style();
		}

		// Summary:
		// Gets or sets associated control.
		public Control Control
		{
			get
			{
				return this.control;
			}
			set
			{
				if (value != this.control)
				{
					// The previous control is hidden and unhooked before the swap, so it stops
					// forwarding its events to this element.
					if (this.control != null)
					{
						this.control.Visible = false;
						this.control.Tag = null;
						this.control.Enter -= new EventHandler(this.OnEditorEnter);
						this.control.Leave -= new EventHandler(this.OnEditorLeave);
						this.control.Click -= new EventHandler(this.OnEditorClick);
						this.control.DoubleClick -= new EventHandler(this.OnEditorDoubleClick);
						this.control.KeyDown -= new KeyEventHandler(this.OnEditorKeyDown);
						this.control.Validated -= new EventHandler(this.OnEditorValidated);
					}
					this.control = value;
					if (this.control != null)
					{
						// The new control starts far outside any visible area and stays there
						// until UpdateControlBounds gives it real bounds.
						this.control.Location = new Point(-32000, -32000);
						this.control.Tag = this;
						this.control.Enter += new EventHandler(this.OnEditorEnter);
						this.control.Leave += new EventHandler(this.OnEditorLeave);
						this.control.Click += new EventHandler(this.OnEditorClick);
						this.control.DoubleClick += new EventHandler(this.OnEditorDoubleClick);
						this.control.KeyDown += new KeyEventHandler(this.OnEditorKeyDown);
						this.control.Validated += new EventHandler(this.OnEditorValidated);
						// Clearing lastBounds and hiddenBoundsSet makes the next
						// UpdateControlBounds write the bounds and show the control.
						this.lastBounds = Rectangle.Empty;
						this.hiddenBoundsSet = false;
						// With AutoSize, the element takes the control's size grown by the render
						// style's insets, so the control fits its content area.
						if (this.AutoSize)
						{
							Rectangle d = this.ContentBounds;
							d.Size = this.control.Size;
							d = this.RenderStyle.Inflate(d);
							this.SetSize(d.Size);
						}
					}
				}
			}
		}

		// Summary:
		// Renders the element.
		public override void Render(System.Drawing.Graphics g, System.Drawing.Rectangle r)
		{
			base.Render(g, r);
			// Bounds are refreshed on every render, so the control follows the element through
			// scrolling and layout changes.
			this.UpdateControlBounds();
		}

		// Summary:
		// Updates the control.
		public virtual void UpdateControlBounds()
		{
			XView host = this.HostControl as XView;
			Control editor = this.Control;
			if (editor == null)
				return;

			if (host == null || !this.IsVisible)
			{
				editor.Parent = null;
				return;
			}

			Rectangle bounds = host.GetBounds(this, true, true);
			Rectangle visibleBounds = bounds;
			// Walks up from the host, shifting the rectangle into each parent's coordinates and
			// clipping it to each control's bounds, so visibleBounds ends as the part that is
			// actually on screen.
			for (Control c = host; c.Parent != null; c = c.Parent)
			{
				visibleBounds.Offset(c.Left, c.Top);
				visibleBounds.Intersect(c.Bounds);
			}

			const int MinVisibleWidth = 2;
			// Example: if only 1 pixel of width shows, an unfocused editor is detached; a focused
			// editor keeps its parent and gets its bounds only once, so it does not lose focus.
			if (visibleBounds.Width < MinVisibleWidth || visibleBounds.Height < MinVisibleWidth)
			{
				if (!editor.ContainsFocus)
				{
					editor.Parent = null;
					return;
				}

				if (!this.hiddenBoundsSet)
				{
					editor.Bounds = bounds;
					this.hiddenBoundsSet = true;
				}
				return;
			}

			// A reparented editor has lastBounds cleared, so the check below always writes its
			// bounds.
			if (!ReferenceEquals(editor.Parent, host) && editor.Handle != IntPtr.Zero)
			{
				editor.Parent = host;
				this.lastBounds = Rectangle.Empty; // invalidate last bounds
			}

			// Bounds are written only when they changed, after a hidden placement, or when the
			// editor is not visible, which skips redundant moves on each render; the editor then
			// takes focus if it lacks it.
			if (this.lastBounds != bounds || this.hiddenBoundsSet || !editor.Visible)
			{
				this.lastBounds = bounds;
				this.hiddenBoundsSet = false;

				editor.Bounds = bounds;
				editor.Visible = true;
				if (!editor.ContainsFocus)
				{
					editor.Focus();
				}
			}
		}

		// Summary:
		// Occurs when editing finished.
		public event CancelEventHandler EditFinished;

		// Summary:
		// Raises the E:EditFinished event.
		protected void RaiseFinishedEdit(System.ComponentModel.CancelEventArgs e)
		{
			// Handlers may set Cancel on the arguments; this method does not read it back.
			if (this.EditFinished != null)
				this.EditFinished(this, e);
		}

		// Summary:
		// Called when editor is validated.
		private void OnEditorValidated(object sender, System.EventArgs e)
		{
			this.RaiseFinishedEdit(new CancelEventArgs());
		}

		// Summary:
		// Called when editor gets focus.
		private void OnEditorEnter(object sender, System.EventArgs e)
		{
			// Focus changes in the editor are reported as this element's own focus events.
			this.OnGotFocus(e);
		}

		// Summary:
		// Called when editor loses focus.
		private void OnEditorLeave(object sender, System.EventArgs e)
		{
			this.OnLostFocus(e);
		}

		// Summary:
		// Called when a key is pressed in the editor.
		private void OnEditorKeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			// KeyData includes modifiers, so only plain Enter and Escape match; Shift+Enter, for
			// example, does not end the edit.
			switch (e.KeyData)
			{
				case Keys.Enter:
					this.RaiseFinishedEdit(new CancelEventArgs());
					break;
				case Keys.Escape:
					this.RaiseFinishedEdit(new CancelEventArgs() { Cancel = true });
					break;
			}
		}

		// Summary:
		// Called when editor is clicked.
		private void OnEditorClick(object sender, System.EventArgs e)
		{
			this.OnClick(e);
		}

		// Summary:
		// Called when editor is double-clicked.
		private void OnEditorDoubleClick(object sender, System.EventArgs e)
		{
			this.OnDoubleClick(e);
		}
	}
}
