/*
 * Presents a dock panel to accessibility clients as a spin button belonging to an owner ribbon
 * element. The accessible object is created on first request and then reused, the state is read
 * from the owner each time, and the name, value and description are fixed. The reported children
 * are the panel's first two child elements, so the panel is expected to hold at least two.
 */
using System.Collections;
using System.Windows.Forms;
using System.ComponentModel;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	internal class UpDownPanel : DockPanel, IAccessibleElement
	{
		private RibbonElement _owner;
		/// <summary>
		/// Created on the first AccessibilityObject read and kept for later reads.
		/// </summary>
		private TabAccessibleObject _accObj;

		internal UpDownPanel(RibbonElement owner)
		{
			_owner = owner;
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
				if (_accObj == null)
				{
					_accObj = new TabAccessibleObject(this);
				}
				return _accObj;
			}
		}

		AccessibleRole IAccessibleElement.Role
		{
			get
			{
				return AccessibleRole.SpinButton;
			}
		}

		string IAccessibleElement.Label2
		{
			get
			{
                return "Up-Down";
			}
		}

		string IAccessibleElement.Value
		{
			get
			{
				return string.Empty;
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
				// Reads the owner's current state on each call, so the panel follows the owner's
				// enabled and visible changes; the owner must implement IAccessibleElement or this
				// cast throws.
				return ((IAccessibleElement)_owner).AccessibilityState;
			}
		}

		ArrayList IAccessibleElement.AccessibleChildren
		{
			get
			{
				// Reports exactly the first two children; any further children are not exposed.
				return new ArrayList(new object[] { Children[0], Children[1] });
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
		}
		void IAccessibleElement.Deactivate()
		{
			// Not allowed.
		}
		#endregion

	}
}
