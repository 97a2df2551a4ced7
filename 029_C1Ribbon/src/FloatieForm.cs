/*
 * Provides a borderless popup editor for one designer component, reading and writing its
 * properties by name through `TypeDescriptor`. The component comes from the protected
 * `editedComponent`, which this class reads but never assigns. `BindContext` attaches the
 * `RibbonDesignBehavior`, then `RefreshState` reloads the controls inside a
 * `BeginUpdate`/`EndUpdate` pair, so `SetPropertyValue` ignores writes raised by the refresh
 * itself. The form moves when its caption is dragged, closes on a bare Escape or the close button,
 * and hides when it loses focus unless a combo box list is open.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;
using C1.Util.Design;
using C1.Util.Design.Floaties;
using System.IO;
using MiscStrings = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings;

internal class FloatieForm : Form
{
	#region Fields
	/// <summary>
	/// Opacity applied once a caption drag actually starts; `StopDragingMode` restores it to 1.
	/// </summary>
	private const double DragOpacity = 0.7;

	protected RibbonDesignBehavior floatieContext;
	protected IComponent editedComponent;
	/// <summary>
	/// Nesting depth of `BeginUpdate` calls. `IsUpdating` is true while it is above zero, and
	/// `SetPropertyValue` and the reset link then do nothing.
	/// </summary>
	private int m_suppressRefreshCounter;
	private DragState m_dragMode = DragState.Idle;
	private Point m_dragPoint = Point.Empty;
	/// <summary>
	/// Set while any child combo box has its list dropped down, so `OnDeactivate` skips hiding the
	/// form.
	/// </summary>
	protected bool dropDownOpen;
	/// <summary>
	/// Set in `OnClosing` so that Escape, the close button and `OnDeactivate` do not act on a form
	/// that is already closing.
	/// </summary>
	protected bool isClosing;
	private bool m_hoveredClose;
	private bool m_pressedClose;
	#endregion

	public FloatieForm()
		: base()
	{
		//
		// Required for Windows Forms Composition Designer support
		//
		SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
		SetStyle(ControlStyles.AllPaintingInWmPaint, true);
		InitializeComponent();

		resetLink.Text = MiscStrings.ResetProperties;
	}

	internal virtual void BindContext(RibbonDesignBehavior designer)
	{
		floatieContext = designer;
		// Places the reset link from the content panel's current height; with the layout height of
		// 239 it lands at y = 218.
		resetLink.Location = new Point(5, contentPanel.Height - 21);

		RefreshState();
		UpdateTitle();
	}
	internal virtual void UpdateTitle()
	{
		// Prefixes the site name to the current caption text, e.g. "button1" and "FormCaption"
		// give "button1 - FormCaption".
		if (editedComponent != null && editedComponent.Site != null)
			captionLabel.Text = string.Format("{0} - {1}", editedComponent.Site.Name, captionLabel.Text);
	}

	internal virtual void RefreshState()
	{
		// Control change events raised while `RefreshCustomState` loads values land inside this
		// bracket, so they are not written back to the component.
		BeginUpdate();
		RefreshCustomState();
		resetLink.Enabled = CanResetToDefault();
		EndUpdate();
	}

	protected virtual void RefreshCustomState()
	{
	}
	protected virtual bool CanResetToDefault()
	{
		return false;
	}
	/// <summary>
	/// For resetting all values to defaults.
	/// </summary>
	protected virtual void ResetCustomProperties()
	{
	}

	#region Helpers

	/// <summary>
	/// Each helper looks the property up by name and returns false, returns null or does nothing
	/// when there is no component or no property of that name.
	/// </summary>
	protected bool CanResetProperty(string propertyName)
	{
		if (editedComponent != null)
		{
			PropertyDescriptor pd = TypeDescriptor.GetProperties(editedComponent)[propertyName];
			if (pd != null)
				return pd.CanResetValue(editedComponent);
		}
		return false;
	}
	protected void ResetProperty(string propertyName)
	{
		if (editedComponent != null)
		{
			PropertyDescriptor pd = TypeDescriptor.GetProperties(editedComponent)[propertyName];
			if (pd != null)
				pd.ResetValue(editedComponent);
		}
	}
	protected object GetPropertyValue(string propertyName)
	{
		if (editedComponent != null)
		{
			PropertyDescriptor pd = TypeDescriptor.GetProperties(editedComponent)[propertyName];
			if (pd != null)
				return pd.GetValue(editedComponent);
		}
		return null;
	}

	/// <summary>
	/// Sets a property of the edited component and refreshes the form.
	/// </summary>
	/// <param name="propertyName">property name</param>
	/// <param name="val">new value</param>
	protected void SetPropertyValue(string propertyName, object val)
	{
		if (editedComponent != null && !this.IsUpdating)
		{
			PropertyDescriptor pd = TypeDescriptor.GetProperties(editedComponent)[propertyName];
			// An unchanged value is not written, so a no-op assignment triggers no setter and no
			// refresh. An `InvalidOperationException` from the setter is shown through the floatie
			// and the refresh is skipped.
			if ((pd != null) && !object.Equals(pd.GetValue(editedComponent), val))
			{
				try
				{
					pd.SetValue(editedComponent, val);
				}
				catch (InvalidOperationException ioe)
				{
					floatieContext.Floatie.ShowError(ioe);
					return;
				}
				this.RefreshState();
			}
		}
	}

	/// <summary>
	/// Unlike `SetPropertyValue`, this writes to any component, ignores `IsUpdating`, always calls
	/// the setter and does not refresh. Only `InvalidOperationException` is caught and reported;
	/// other exceptions propagate.
	/// </summary>
	protected bool TrySetValue(Component comp, PropertyDescriptor pd, object val)
	{
		bool res = false;
		try
		{
			pd.SetValue(comp, val);
			res = true;
		}
		catch (InvalidOperationException ioe)
		{
			floatieContext.Floatie.ShowError(ioe);
		}
		return res;
	}

	protected virtual void BeginUpdate()
	{
		this.m_suppressRefreshCounter++;
	}

	protected virtual void EndUpdate()
	{
		this.m_suppressRefreshCounter--;
	}

	protected bool IsUpdating
	{
		get
		{
			return this.m_suppressRefreshCounter > 0;
		}
	}
	#endregion

	#region Window Styles/Handlers

	protected override CreateParams CreateParams
	{
		get
		{
			CreateParams cp = base.CreateParams;
			// `floatieContext` is checked when the window handle is created, so the popup style is
			// added only if `BindContext` ran before that.
			cp.Style |= (int)0x00800000L; // WS_BORDER
			if (floatieContext != null)
				cp.Style |= unchecked((int)0x80000000L); // WS_POPUP
			return cp;
		}
	}

	protected override void OnLoad(EventArgs e)
	{
		base.OnLoad(e);
		// Hooks combo boxes at any nesting depth so `dropDownOpen` follows their lists; `OnClosed`
		// unhooks the same set.
		AttachComboHandlersRecursive(this.Controls);
	}
	protected override void OnClosing(CancelEventArgs e)
	{
		isClosing = true;
		base.OnClosing(e);
	}
	protected override void OnClosed(EventArgs e)
	{
		base.OnClosed(e);
		DetachComboHandlersRecursive(this.Controls);
	}
	protected override void OnDeactivate(EventArgs e)
	{
		if (!isClosing && !dropDownOpen)
		{
			// Losing focus hides the form instead of closing it, and tells the owning floatie that
			// the form is gone. `floatieContext` is used without a null check here, so
			// `BindContext` must have run.
			this.Hide();
			FloatieBase floatieBase = this.Owner as FloatieBase;
			if (floatieBase != null) 
				floatieBase.InOwnerDropDown = false;

			floatieContext.Floatie.AfterHideFloatieForm();
			floatieContext.Floatie.UpdateFloatieDeactivated();
		}
		
		base.OnDeactivate(e);
	}

	protected override void OnKeyDown(KeyEventArgs e)
	{
		// Only an Escape without Alt, Ctrl or Shift closes the form; with a modifier the key is
		// left unhandled.
		if ((e.KeyCode == Keys.Escape) &&
			(!e.Alt) && (!e.Control) && (!e.Shift))
		{
			e.Handled = true;
			if (!isClosing)
				Close();
		}
		
		base.OnKeyDown(e);
	}

	private void AttachComboHandlersRecursive(System.Collections.IEnumerable controls)
	{
		foreach (Control c in controls)
		{
			ComboBox comboBox = c as ComboBox;
			if (comboBox != null)
			{
				comboBox.DropDown += ComboDropDown;
				comboBox.DropDownClosed += ComboCloseUp;
			}
			AttachComboHandlersRecursive(c.Controls);
		}
	}

	private void DetachComboHandlersRecursive(System.Collections.IEnumerable controls)
	{
		foreach (Control c in controls)
		{
			ComboBox comboBox = c as ComboBox;
			if (comboBox != null)
			{
				comboBox.DropDown -= ComboDropDown;
				comboBox.DropDownClosed -= ComboCloseUp;
			}
			DetachComboHandlersRecursive(c.Controls);
		}
	}

	private void ComboDropDown(object sender, EventArgs e)
	{
		dropDownOpen = true;
	}

	private void ComboCloseUp(object sender, EventArgs e)
	{
		dropDownOpen = false;
		// Closing a combo list closes the whole form unless `FloatiesManager.FloatDemanded` is
		// set.
		if (!FloatiesManager.FloatDemanded)
			Close();
	}

	#endregion

	#region private Methods
	protected void OnResetLinkClicked(
		object sender,
		LinkLabelLinkClickedEventArgs e)
	{
		if (!IsUpdating)
		{
			this.ResetCustomProperties();
			this.RefreshState();
		}
	}

	/// <summary>
	/// Returns false when the file dialog is cancelled or the file is not a loadable image; the
	/// second case also shows a message.
	/// </summary>
	internal bool TryLoadImage(out Image image)
	{
		image = null;
		bool success = false;

		OpenFileDialog ofd = new OpenFileDialog();
		ofd.RestoreDirectory = false;
		ofd.Filter = MiscStrings.ImageFileMask;
		if (ofd.ShowDialog() == DialogResult.OK)
		{
			Stream stream;
			if ((stream = ofd.OpenFile()) != null)
			{
				try
				{
					image = Image.FromStream(stream);
					success = true;
				}
				catch
				{
					MessageBox.Show(
						MiscStrings.InvalidImageFile,
						string.Empty,
						MessageBoxButtons.OK,
						MessageBoxIcon.Hand);
				}
			}
		}
		return success;
	}

	#endregion

	#region Static Methods
	/// <summary>
	/// Draws a small cross made of dots.
	/// </summary>
	/// <param name="g"><see cref="Graphics"/></param>
	/// <param name="brush"><see cref="Brush"/></param>
	/// <param name="x"><see cref="int"/></param>
	/// <param name="y"><see cref="int"/></param>
	public static void DrawGripDots(Graphics g, Brush brush, int x, int y)
	{
		// Each step fills a 2x1 cell on the down-right diagonal and its mirror on the down-left
		// one, giving an X 8 pixels wide and 7 tall. At i = 3 both cells fall at x + 3, the
		// crossing point.
		Rectangle rect = new Rectangle(0, 0, 2, 1);
		for (int i = 0; i < 7; i++)
		{
			rect.X = x + i;
			rect.Y = y + i;
			g.FillRectangle(brush, rect);

			rect.X = x + 6 - i;
			g.FillRectangle(brush, rect);
		}
	}

	private void DrawSmallCloseButton(Graphics g, Rectangle rect, Brush fillBrush, Brush dotsBrush, Pen outline)
	{
		g.FillRectangle(fillBrush, rect);
		// Centers the 8x7 pattern in the rectangle. For a 14x15 button at device scale 1, the
		// offsets are (14-8)/2 = 3 and (15-7)/2 = 4.
		DrawGripDots(g, dotsBrush,
									rect.Left + (rect.Width - DpiHelper.ToDevice(8)) / 2,
									rect.Top + (rect.Height - DpiHelper.ToDevice(7)) / 2);
		// Width and height are reduced by 1 because `DrawRectangle` paints one pixel past them,
		// which would clip the right and bottom edges.
		if (outline != null)
			g.DrawRectangle(outline, rect.Left, rect.Top, rect.Width - 1, rect.Height - 1);
	}
	#endregion

	#region Event Handlers of special buttons
	private void btnClose_Paint(object sender, PaintEventArgs e)
	{
		Pen outline = null;
		Brush bkground = SystemBrushes.ActiveCaption;
		// The pressed colour shows only while the cursor is over the button, so moving off a held
		// button draws it as normal.
		if (m_hoveredClose)
		{
			outline = SystemPens.ActiveCaptionText;
			if (m_pressedClose)
				bkground = SystemBrushes.InactiveCaption;
		}
		DrawSmallCloseButton(e.Graphics, btnClose.ClientRectangle,
			bkground, SystemBrushes.ActiveCaptionText, outline);
	}
	private void btnClose_MouseEnter(object sender, System.EventArgs e)
	{
		m_hoveredClose = true;
		btnClose.Invalidate();
	}
	private void btnClose_MouseLeave(object sender, System.EventArgs e)
	{
		m_hoveredClose = false;
		btnClose.Invalidate();
	}
	private void btnClose_MouseDown(object sender, MouseEventArgs e)
	{
		m_pressedClose = true;
		btnClose.Invalidate();
	}
	private void btnClose_MouseUp(object sender, MouseEventArgs e)
	{
		m_pressedClose = false;
		btnClose.Invalidate();
	}
	private void btnClose_Click(object sender, System.EventArgs e)
	{
		if (!isClosing)
			Close();
	}
	#endregion

	#region Event handlers of drag caption
	private void labelCaption_MouseDown(object sender, MouseEventArgs e)
	{
		if (e.Button == MouseButtons.Left)
		{
			StartDragingMode();
		}
	}
	private void labelCaption_MouseMove(object sender, MouseEventArgs e)
	{
		ProcessDragingMode();
	}
	private void labelCaption_MouseUp(object sender, MouseEventArgs e)
	{
		if (m_dragMode != DragState.Idle)
			StopDragingMode();
	}
	#endregion

	#region Dragging Methods

	private void StartDragingMode()
	{
		// A press only records the start point; the drag begins on the first move with the left
		// button still held.
		if (m_dragMode == DragState.Idle)
		{
			m_dragMode = DragState.Pressed;
			m_dragPoint = Cursor.Position;
		}
	}
	private void ProcessDragingMode()
	{
		if (m_dragMode != DragState.Idle)
		{
			// If the left button is no longer down, a release was missed, so the drag ends here
			// instead of following the cursor.
			if (Control.MouseButtons != MouseButtons.Left)
			{
				StopDragingMode();
				return;
			}
			else if (m_dragMode == DragState.Pressed)
			{
				m_dragMode = DragState.Dragging;
				Opacity = DragOpacity;
				// Capturing the mouse on the form keeps move and release events coming after the
				// cursor leaves the caption.
				Capture = true;
			}

			Point dragPoint2 = Cursor.Position;
			// The cursor's movement since the last event is added to the form location. For
			// example, a move from (100,50) to (104,47) shifts the form by (4,-3), and saving the
			// new point makes the next step relative to it.
			int deltaX = dragPoint2.X - m_dragPoint.X;
			int deltaY = dragPoint2.Y - m_dragPoint.Y;
			m_dragPoint = dragPoint2;

			dragPoint2 = this.Location;
			dragPoint2.Offset(deltaX, deltaY);
			this.Location = dragPoint2;
		}
	}
	private void StopDragingMode()
	{
		if (m_dragMode != DragState.Idle)
		{
			Capture = false;

			if (Opacity != 1d)
				Opacity = 1d;

			m_dragPoint = Point.Empty;
			m_dragMode = DragState.Idle;
		}
	}

	/// <summary>
	/// While the form holds capture during a drag, moves and the release arrive at these overrides
	/// instead of the caption handlers.
	/// </summary>
	protected override void OnMouseDown(MouseEventArgs e)
	{
		this.StopDragingMode();
		base.OnMouseDown(e);
	}
	protected override void OnMouseMove(MouseEventArgs e)
	{
		base.OnMouseMove(e);
		this.ProcessDragingMode();
	}
	protected override void OnMouseUp(MouseEventArgs e)
	{
		base.OnMouseUp(e);
		this.StopDragingMode();
	}

	private enum DragState
	{
		Idle,
		Pressed,
		Dragging,
	}

	#endregion

	#region Design code

	protected override void Dispose(bool disposing)
	{
		if (disposing && (components != null))
			components.Dispose();

		base.Dispose(disposing);
	}

	#region Windows Form Designer generated code
	private System.ComponentModel.IContainer components = null;
	protected System.Windows.Forms.Panel captionPanel;
	protected System.Windows.Forms.Panel contentPanel;
	protected System.Windows.Forms.LinkLabel resetLink;
	protected System.Windows.Forms.Label captionLabel;
	private System.Windows.Forms.Button btnClose;

	private void InitializeComponent()
	{
		this.captionPanel = new System.Windows.Forms.Panel();
		this.captionLabel = new System.Windows.Forms.Label();
		this.btnClose = new System.Windows.Forms.Button();
		this.contentPanel = new System.Windows.Forms.Panel();
		this.resetLink = new System.Windows.Forms.LinkLabel();
		this.captionPanel.SuspendLayout();
		this.contentPanel.SuspendLayout();
		this.SuspendLayout();
		// 
		// captionPanel
		// 
		this.captionPanel.BackColor = System.Drawing.SystemColors.ActiveCaption;
		this.captionPanel.Controls.Add(this.captionLabel);
		this.captionPanel.Controls.Add(this.btnClose);
		this.captionPanel.Dock = System.Windows.Forms.DockStyle.Top;
		this.captionPanel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
		this.captionPanel.Location = new System.Drawing.Point(0, 0);
		this.captionPanel.Name = "panelCaption";
		this.captionPanel.Padding = new System.Windows.Forms.Padding(2);
		this.captionPanel.Size = new System.Drawing.Size(279, 19);
		this.captionPanel.TabIndex = 0;
		this.captionPanel.MouseDown += new System.Windows.Forms.MouseEventHandler(this.labelCaption_MouseDown);
		this.captionPanel.MouseMove += new System.Windows.Forms.MouseEventHandler(this.labelCaption_MouseMove);
		this.captionPanel.MouseUp += new System.Windows.Forms.MouseEventHandler(this.labelCaption_MouseUp);
		// 
		// captionLabel
		// 
		this.captionLabel.Dock = System.Windows.Forms.DockStyle.Fill;
		this.captionLabel.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
		this.captionLabel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
		this.captionLabel.Location = new System.Drawing.Point(2, 2);
		this.captionLabel.Name = "labFormCaption";
		this.captionLabel.Size = new System.Drawing.Size(261, 15);
		this.captionLabel.TabIndex = 2;
		this.captionLabel.Text = "FormCaption";
		this.captionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
		this.captionLabel.MouseDown += new System.Windows.Forms.MouseEventHandler(this.labelCaption_MouseDown);
		this.captionLabel.MouseMove += new System.Windows.Forms.MouseEventHandler(this.labelCaption_MouseMove);
		this.captionLabel.MouseUp += new System.Windows.Forms.MouseEventHandler(this.labelCaption_MouseUp);
		// 
		// btnClose
		// 
		this.btnClose.Dock = System.Windows.Forms.DockStyle.Right;
		this.btnClose.FlatAppearance.BorderSize = 0;
		this.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
		this.btnClose.Location = new System.Drawing.Point(263, 2);
		this.btnClose.Name = "btnClose";
		this.btnClose.Size = new System.Drawing.Size(14, 15);
		this.btnClose.TabIndex = 0;
		this.btnClose.TabStop = false;
		this.btnClose.UseVisualStyleBackColor = false;
		this.btnClose.MouseLeave += new System.EventHandler(this.btnClose_MouseLeave);
		this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
		this.btnClose.MouseDown += new System.Windows.Forms.MouseEventHandler(this.btnClose_MouseDown);
		this.btnClose.MouseEnter += new System.EventHandler(this.btnClose_MouseEnter);
		this.btnClose.Paint += new System.Windows.Forms.PaintEventHandler(this.btnClose_Paint);
		this.btnClose.MouseUp += new System.Windows.Forms.MouseEventHandler(this.btnClose_MouseUp);
		// 
		// contentPanel
		// 
		this.contentPanel.Controls.Add(this.resetLink);
		this.contentPanel.Dock = System.Windows.Forms.DockStyle.Fill;
		this.contentPanel.Location = new System.Drawing.Point(0, 19);
		this.contentPanel.Name = "panelContent";
		this.contentPanel.Size = new System.Drawing.Size(279, 239);
		this.contentPanel.TabIndex = 1;
		// 
		// resetLink
		// 
		this.resetLink.AutoSize = true;
		this.resetLink.Location = new System.Drawing.Point(3, 222);
		this.resetLink.Name = "linkResetToDefault";
		this.resetLink.Size = new System.Drawing.Size(137, 13);
		this.resetLink.TabIndex = 2;
		this.resetLink.TabStop = true;
		this.resetLink.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.OnResetLinkClicked);
		// 
		// FloatieForm
		// 
		this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
		this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		this.ClientSize = new System.Drawing.Size(279, 258);
		this.Controls.Add(this.contentPanel);
		this.Controls.Add(this.captionPanel);
		this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
		this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
		this.KeyPreview = true;
		this.MaximizeBox = false;
		this.MinimizeBox = false;
		this.Name = "BaseFloatieForm";
		this.ShowIcon = false;
		this.ShowInTaskbar = false;
		this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
		this.Text = "BaseFloatieForm";
		this.captionPanel.ResumeLayout(false);
		this.contentPanel.ResumeLayout(false);
		this.contentPanel.PerformLayout();
		this.ResumeLayout(false);

	}
	#endregion

	#endregion
}
