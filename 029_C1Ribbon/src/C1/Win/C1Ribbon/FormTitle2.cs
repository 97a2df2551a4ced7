/*
 * Lays out and paints the caption text of a C1RibbonForm. Layout places the text rectangle between
 * the caption icon and the nearest visible caption button, mirrored for right-to-left frames, and
 * Draw paints into that rectangle, so Layout must run first. The text is TitleText alone, or
 * DocumentName, " - " and TitleText when ShowDocumentName is set. Custom visual styles draw with
 * TextRenderer in style colors. Other styles use GDI+ DrawString in theme colors, and an active
 * window paints the document name in the child-form color.
 */
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel.Design;
using Microsoft.Win32;
using System.Security.Permissions;
using System.Windows.Forms.VisualStyles;


namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// This class provides a title bar for C1RibbonForms.
	/// </summary>
	internal partial class FormTitle2
	{
		// Owner Form
		private C1RibbonForm _form;

		/// <summary>
		/// Create a new instance of FormTitle2 class.
		/// </summary>
		public FormTitle2(C1RibbonForm form)
		{
			_form     = form;
		}


		/// <summary>
		/// _rcText is relative to the frame origin. It stays empty until Layout runs with caption
		/// buttons shown, and BottomEdge exposes its bottom.
		/// </summary>
		private Rectangle _rcText;
		/// <summary>
		/// Starting as an empty string lets Draw test Length safely. A null _form_Text still
		/// concatenates as empty in C#.
		/// </summary>
		private string _activeFormText = string.Empty;
		private string _form_Text;
		private bool _hasStatusBar;

		internal string TitleText
		{
			get
			{
				return _activeFormText;
			}

			set
			{
				_activeFormText = value;
			}
		}

		internal string DocumentName
		{
			get
			{
				return _form_Text;
			}

			set
			{
				_form_Text = value;
			}
		}

		internal bool ShowDocumentName
		{
			get
			{
				return _hasStatusBar;
			}

			set
			{
				_hasStatusBar = value;
			}
		}

		internal int BottomEdge
		{
			get
			{
				return _rcText.Bottom;
			}
		}

		/// <summary>
		/// Update positions of the title bar text.
		/// </summary>
		internal void Layout(Rectangle rcFrame)
		{
			// When caption buttons are not shown, the previous text rectangle is kept unchanged.
			if (!_form.ShowsCaptionButtons)
			{
				return;
			}

            int dxBorder, dxOffset, dyOffset, dWidth, dxBtns;

            if (_form.IsCustomVisualStyle)
            {
                dxBorder = _form.GetCaptionInset();
                StyleConstSet set = _form.RibbonStyle.ConstSet;
                dxOffset = set[StyleConst.FormTextOffsetX];
                dWidth = set[StyleConst.FormTitleHeight];
                dyOffset = 0;
                dxBtns = set[StyleConst.FormButtonWidth];

                // In custom styles the text top sits at the caption inset, and the button width
                // comes from the style constants.
                dyOffset += dxBorder;
            }
            else
            {
                dxBorder = RibbonThemeResources.BottomCornerRadius;
                dWidth = RibbonThemeResources.QuickAccessHeight;

                // An MDI caption frame overrides the theme values with a border of 4 and a height
                // of 24 logical pixels, scaled below.
                if (_form.NeedsMdiCaptionFrame)
                {
                    dxBorder = 4;
                    dWidth = 24;
                }

                dxBtns = RibbonThemeResources.GroupHeight;
                dxOffset = RibbonThemeResources.GroupPaddingTop;
                dyOffset = RibbonThemeResources.GroupPaddingBottom;

                // These steps tune the vertical offset by state and theme. For a normal,
                // non-classic Windows 7 style window, the -1 and +1 cancel out. A maximized window
                // on Vista or later with visual styles enabled gains +4, then +2 outside the
                // Windows 7 style.
                if (_form.CurrentWindowState == FormWindowState.Maximized)
                {
                    if (DpiHelper.IsWindowsVistaOrLater && VisualStyleInformation.IsEnabledByUser)
                    {
                        dyOffset += 4;
                    }
                    else if (RibbonThemeResources.IsClassicStyle)
                    {
                        dyOffset += 1;
                    }
                }
                else if (RibbonThemeResources.IsClassicStyle)
                {
                    dyOffset += 1;
                }
                else
                {
                    dyOffset--;
                }

                if (RibbonThemeResources.IsWindows7Style)
                {
                    dyOffset += 1;
                }
                else
                {
                    dyOffset += 2;
                }

                dWidth = DpiHelper.ToDevice(dWidth);
                dxOffset = DpiHelper.ToDevice(dxOffset);
                dyOffset = DpiHelper.ToDevice(dyOffset);
                dxBtns = DpiHelper.ToDevice(dxBtns);
            }

            int dxLeft, dxRight;

			if (!_form.RightToLeftFrame)
			{
                // The text ends at the leftmost visible caption button, checked in the order Help,
                // Minimize, Maximize, Close. With no button it ends at the frame width minus the
                // border.
                if (_form.HelpButton.IsVisible)
                {
                    dxRight = _form.HelpButton.OffsetX;
                }
                else if (_form.MinimizeButton.IsVisible)
                {
                    dxRight = _form.MinimizeButton.OffsetX;
                }
                else if (_form.MaximizeButton.IsVisible)
                {
                    dxRight = _form.MaximizeButton.OffsetX;
                }
                else if (_form.CloseButton.IsVisible)
                {
                    dxRight = _form.CloseButton.OffsetX;
                }
                else
                {
                    dxRight = rcFrame.Width - dxBorder;
                }

                dxLeft = dxOffset;
                // With a visible icon, the text starts after it. For example, dxOffset 6,
                // IconOffsetX 8 and a 16-pixel icon give dxLeft 30 at 100% scaling.
                if (_form.CaptionIcon.IsVisible)
                {
                    dxLeft += _form.CaptionIcon.IconOffsetX + DpiHelper.ToDevice(16);
                }
                else
                {
                    dxLeft += dxBorder;
                }
			}
			else
			{
                // In right-to-left frames the buttons sit on the left, so the text starts one
                // button width past the first visible button's offset.
                if (_form.HelpButton.IsVisible)
                {
                    dxLeft = _form.HelpButton.OffsetX + dxBtns;
                }
                else if (_form.MinimizeButton.IsVisible)
                {
                    dxLeft = _form.MinimizeButton.OffsetX + dxBtns;
                }
                else if (_form.MaximizeButton.IsVisible)
                {
                    dxLeft = _form.MaximizeButton.OffsetX + dxBtns;
                }
                else if (_form.CloseButton.IsVisible)
                {
                    dxLeft = _form.CloseButton.OffsetX + dxBtns;
                }
                else
                {
                    dxLeft = dxBorder;
                }

                // The right edge stops dxOffset short of the mirrored icon, or else dxOffset plus
                // the border short of the frame's right side.
                if (_form.CaptionIcon.IsVisible)
                {
                    dxRight = _form.CaptionIcon.IconOffsetX - dxOffset;
                }
                else
                {
                    dxRight = rcFrame.Width - dxOffset - dxBorder;
                }
			}

			// The width can be zero or negative when buttons crowd the caption; Draw skips any
			// width of 18 device-scaled pixels or less.
			_rcText = new Rectangle(
				dxLeft,
				dyOffset,
				dxRight - dxLeft,
				dWidth);
		}


		
		/// <summary>
		/// Paint the title bar text.
		/// </summary>
		internal void Draw(Graphics g)
		{
            Rectangle rc = _rcText;
            // Nothing is drawn when the rectangle is too narrow, or when TitleText is empty and
            // the document name is not shown.
            if (rc.Width <= DpiHelper.ToDevice(18) || (this._activeFormText.Length == 0 && !_hasStatusBar))
            {
                return;
            }

            Font textFont = _form.EffectiveCaptionFont;
            VisualStyle visualStyle = _form.VisualStyle;

            if (visualStyle == VisualStyle.Custom)
            {
                // Custom styles always draw the combined string in one call, unlike the two-part
                // drawing used for other styles.
                string s = _hasStatusBar ? (_form_Text + " - " + _activeFormText) : _activeFormText;
                bool active = _form.WindowActive;
                Color foreColor = _form.RibbonStyle.ColorSet[active? 
                    StyleColor.FormActiveCaption : StyleColor.FormInactiveCaption];

                Color colt = _form.RibbonStyle.BrushSet.GetProvider(StyleBrush.FormTitle).GetBrushColor();
                TextFormatFlags tf = TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine | TextFormatFlags.VerticalCenter;
                if (_form.RightToLeftFrame)
                    tf |= TextFormatFlags.Right | TextFormatFlags.RightToLeft;
                // A non-empty FormTitle brush color is used as the text background. Otherwise the
                // overload without a background color is used.
                if (!colt.IsEmpty)
                    TextRenderer.DrawText(g, s, textFont, rc, foreColor, colt, tf);
                else
                    TextRenderer.DrawText(g, s, textFont, rc, foreColor, tf);
                return;
            }

            Color fillColor;
            // Inactive windows use the inactive color. Active windows use the child color when the
            // form is not top-level, and the parent color otherwise.
            if (!_form.WindowActive)
                fillColor = RibbonThemeResources.InactiveFormTextColor(visualStyle);
            else if (!_form.TopLevel)
                fillColor = RibbonThemeResources.ChildFormTextColor(visualStyle);
            else
                fillColor = RibbonThemeResources.ParentFormTextColor(visualStyle);

            // Paint the text.
            SolidBrush brush = new SolidBrush(fillColor);
            RectangleF rcF = new RectangleF(rc.X, rc.Y, rc.Width, rc.Height );

            // The shared GenericTypographic format is cloned, so the flags set here don't alter
            // it; the clone is disposed at the end.
            StringFormat sf = (StringFormat) StringFormat.GenericTypographic.Clone();
            sf.FormatFlags |= StringFormatFlags.NoWrap;
            
            if (_form.RightToLeftFrame)
            {
                sf.FormatFlags |= StringFormatFlags.DirectionRightToLeft;
            }
            
            sf.LineAlignment  = StringAlignment.Center;
            sf.Trimming = StringTrimming.EllipsisCharacter;

            if (!_hasStatusBar)
            {
                g.DrawString(this._activeFormText, textFont, brush, rcF, sf);
            }
            else
            {
                // An inactive window draws the whole combined string in one brush. An active one
                // draws the document name in the child-form color, then the rest after it.
                if (!_form.WindowActive)
                {
                    g.DrawString(_form_Text + " - " + this._activeFormText, textFont, brush, rcF, sf);
                }
                else
                {
                    // The document name is measured so the rest of the title can start where it
                    // ends.
                    SizeF szfAppTitle = g.MeasureString(this._form_Text, textFont, rcF.Size, sf);

                    SolidBrush brush2 = new SolidBrush(RibbonThemeResources.ChildFormTextColor(visualStyle));
                    g.DrawString(this._form_Text, textFont, brush2, rcF, sf);
                    brush2.Dispose();

                    // The rest is drawn only if more than 18 device-scaled pixels remain. For
                    // example, width 300 with a 120-wide name leaves 180, so " - " and TitleText
                    // go at X + 120. In right-to-left frames X is not shifted, so the rest lands
                    // to the left of the name.
                    if(rc.Width - (int)(szfAppTitle.Width) > DpiHelper.ToDevice(18))
                    {
                        rcF.Width -= szfAppTitle.Width;
                        if (!_form.RightToLeftFrame)
                        {
                            rcF.X += (szfAppTitle.Width);
                        }
                        g.DrawString(" - " + this._activeFormText, textFont, brush, rcF, sf);
                    }
                }
            }
            // Both the cloned format and the brush are disposed on this path. The custom-style
            // path returns earlier without creating them.
            sf.Dispose();
            brush.Dispose();
		}
	}
}
