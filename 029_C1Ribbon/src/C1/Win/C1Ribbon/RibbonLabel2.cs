/*
 * Text element for ribbon label text that can draw it as glowing text through DpiHelper, and
 * exposes itself to accessibility as read-only static text. Its accessible label, value and state
 * are read from the owner object given to the constructor, while the accessibility object itself
 * is created lazily on first request.
 */
using System.Collections;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;
using System.Drawing;
using System.ComponentModel;
using C1.Win.C1Ribbon;
using C1.Framework;
using Microsoft.Win32;
using C1.Util.Win;

namespace C1.Win.C1Ribbon
{
	internal partial class RibbonLabel2 : TextElement, IAccessibleElement
	{
		private object _ownerForm;
		private TabAccessibleObject _accessibleObject;
		private bool _glassText;
		private bool _fixAlignment;

		internal RibbonLabel2(object ownerForm)
		{
			this._ownerForm = ownerForm;
		}

		#region IAccessibleElement

		Element IAccessibleElement.Element
		{
			get
			{
				return this;
			}
		}

		AccessibleObject IAccessibleElement.AccessibilityObject
		{
			get
			{
				if (_accessibleObject == null)
					_accessibleObject = new TabAccessibleObject(this);
				return _accessibleObject;
			}
		}

		AccessibleRole IAccessibleElement.Role
		{
			get
			{
				return AccessibleRole.StaticText;
			}
		}

		string IAccessibleElement.Label2
		{
			get
			{
				// The owner object must implement IAccessibleElement or this cast throws; the
				// state below always gains ReadOnly.
				return ((IAccessibleElement)_ownerForm).Label2;
			}
		}

		string IAccessibleElement.Value
		{
			get
			{
				return ((IAccessibleElement)_ownerForm).Value;
			}
			set
			{
				// Not allowed.
			}
		}

		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get
			{
				return ((IAccessibleElement)_ownerForm).AccessibilityState | AccessibleStates.ReadOnly;
			}
		}

		System.Collections.ArrayList IAccessibleElement.AccessibleChildren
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
			// Not allowed.
		}
		void IAccessibleElement.Deactivate()
		{
			// Not allowed.
		}
		#endregion

		internal bool UseVisualStyles
		{
			get { return _glassText; }
			set { _glassText = value; }
		}
		internal bool InsetEnabled
		{
			get { return _fixAlignment; }
			set { _fixAlignment = value; }
		}

		public override void RenderContent(Graphics g, Rectangle r)
		{
			// Falls back to base rendering unless UseVisualStyles is on and visual styles are
			// supported.
			if (!_glassText || !VisualStyleRenderer.IsSupported)
			{
				base.RenderContent(g, r);
				return;
			}

			// Access key markers are stripped first; if no text remains, nothing is drawn.
			string text = DpiHelper.RemoveAccessKeyMarkers(this.Text);
			if (text.Length == 0)
				return;

			Style style = this.Style;

			RibbonLayout layout = (RibbonLayout)this.GetParentOfType(typeof(RibbonLayout));

			// sf is the alignment code passed to DrawGlowText: 0 near, 1 centre, 2 far, and centre
			// when there is no style.
			int sf = 1;
			if (_fixAlignment)
			{
				// With InsetEnabled the rectangle grows 4 pixels on each side and 2 at top and
				// bottom, and the style's alignment is ignored, so sf stays 1.
				r.Inflate(4, 2);
			}
			else if (style != null)
			{
				if (style.HorizontalAlignment == Alignment.Center)
					sf = 1;
				else if (style.HorizontalAlignment == Alignment.Near)
					sf = 0;
				else if (style.HorizontalAlignment == Alignment.Far)
					sf = 2;
			}
			// Right alignment is true only when a RibbonLayout ancestor exists and reports
			// IsRightAligned.
			DpiHelper.DrawGlowText(g, text, this.GetFont(), r, sf, this.GetForeColor(false), _fixAlignment, layout != null ? layout.IsRightAligned : false);
		}
	}
}
