/*
 * Draws a group's caption. When the owning group does not show its full label, the owner's text is
 * cut one character at a time and ended with an ellipsis until its style-inflated width fits this
 * element, and the cut is remembered so the tooltip can show the full text. Mouse presses and
 * releases are passed to the owning group.
 */
using System.Text;
using System.Drawing;
using C1.Framework;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal partial class GroupLabelElement : TextElement, IToolTipElement
{
    RibbonGroupElement _owner;
    bool _clipped;

    internal GroupLabelElement(RibbonGroupElement owner)
    {
        _owner = owner;
        HitTestable = true;
    }

    #region IToolTipElement Members

    /// <summary>
    /// Called to retrieve tool tip text for the element.
    /// </summary>
    string IToolTipElement.ToolTipText
    {
        get
        {
            if (_clipped)
            {
                return DpiHelper.RemoveAccessKeyMarkers(_owner.Text); 
            }
            else 
            {
                return string.Empty;
            }
        }
    }
    #endregion


    public override void RenderContent(Graphics g, Rectangle bounds)
    {
		// Reset on every render, so the tooltip shows only while the last drawn text was
		// shortened.
		_clipped = false;
        if (_owner.ShowsFullLabel)
        {
            base.RenderContent(g, bounds);
        }
        else
        {
            string text = _owner.Text;
            Style style = this.RenderStyle;

            StringBuilder sb = new StringBuilder(text);
			int origLen = text.Length;

			bool OK = false;
			// Stops at one character even if that still does not fit.
			while (origLen > 1 && !OK)
			{
				OK = true;
                Rectangle max_size = Rectangle.Empty;
	            max_size.Size = Measure(style, g, text, -1);
		        max_size = style.Inflate(max_size);
			    if (max_size.Width > Width)
				{
					origLen--;
					_clipped = true;
					bool escaped = true;
					// Counts the '&' characters just before the ellipsis position, and an odd
					// count drops one more character. For "Save&&As", the first pass gives
					// "Save&&…" and the next gives "Save…" rather than "Save&…".
					for (int bc = origLen - 2; bc >= 0 && sb[bc] == '&'; bc--, escaped = !escaped)
						;
					if (!escaped)
						origLen--;
					sb.Length = origLen;
					sb[origLen - 1] = '…';
					text = sb.ToString();
					OK = false;
				}
			}

            base.RenderContent(style, g, text, bounds);
        }
    }

    public override void OnMouseDown(MouseEventArgs e)
    {
        _owner.OnMouseDown(e);
    }

    public override void OnMouseUp(MouseEventArgs e)
    {
        _owner.OnMouseUp(e);
    }
}
