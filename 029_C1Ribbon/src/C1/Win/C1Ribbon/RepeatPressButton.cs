/*
 * A repeat button that works as part of an owning ribbon element. It borrows the owner's
 * accessibility state, gives keyboard focus to the owner's host control on a left press, and hands
 * right-button presses to the owner's BeginPress and EndPressAndShowMenu pair. Left presses stay
 * with the repeat-button base, while the OnClick override lets a click through only while the left
 * button is held over the element, so repeated clicks stop once the pointer leaves or the button
 * comes up. A left release then raises PressReleased.
 */
namespace C1.Win.C1Ribbon
{
    using C1.Framework;
    using C1.Util.Win;
    using System.CodeDom.Compiler;
    using System.Collections;
    using System.ComponentModel;
    using System.Drawing.Design;
    using System.Runtime.Versioning;
    using System.Security.Permissions;
    using System.Security.Policy;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;
    using System.Windows.Forms.VisualStyles;
    internal class RepeatPressButton : RepeatButtonElement, IAccessibleElement
    {
        // Fields
        public event MouseEventHandler PressReleased;
        /// <summary>
        /// Receives focus, right-button handling and accessibility queries; AccessibilityState
        /// casts it to IAccessibleElement, so an owner without that interface throws
        /// InvalidCastException there.
        /// </summary>
        private RibbonElement _owner;
        private string _accName;
        private TabAccessibleObject _accObj;
        /// <summary>
        /// True only while base.OnMouseDown runs, so a click raised during that call passes the
        /// OnClick guard even before IsPressed is set.
        /// </summary>
        private bool _releasing;

        // Methods
        internal RepeatPressButton(RibbonElement owner, string accName)
        {
            this._owner = owner;
            this._accName = accName;
        }

        AccessibleObject IAccessibleElement.AccessibilityObject
        {
            get
            {
                if (this._accObj == null)
                {
                    // Created on the first request and reused afterwards.
                    this._accObj = new TabAccessibleObject(this);
                }
                return this._accObj;
            }
        }

        AccessibleRole IAccessibleElement.Role
        {
            get
            {
                return AccessibleRole.PushButton;
            }
        }

        string IAccessibleElement.Label2
        {
            get
            {
                return this._accName;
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
            }
        }

        AccessibleStates IAccessibleElement.AccessibilityState
        {
            get
            {
                return ((IAccessibleElement)this._owner).AccessibilityState;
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
                return "Press";
            }
        }

        void IAccessibleElement.Activate()
        {
            // Accessibility activation calls base.OnClick directly, skipping this class's OnClick
            // override, which would demand a held left mouse button. A button that is not visible
            // still activates when its owner reports IsHiddenByRibbon.
            if (this.IsEnabled && (this.IsVisible || this._owner.IsHiddenByRibbon))
            {
                base.OnClick();
            }
        }
        void IAccessibleElement.Deactivate()
        {
        }

        Element IAccessibleElement.Element
        {
            get
            {
                return this;
            }
        }

        public override void OnMouseDown(MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Left)
            {
                this._owner.FocusHostControl();
            }
            this._releasing = true;
            base.OnMouseDown(e);
            this._releasing = false;
            if (e.Button == MouseButtons.Right)
            {
                // The right press is passed on after the base press has run; the matching release
                // goes to EndPressAndShowMenu in OnMouseUp.
                this._owner.BeginPress(e);
            }
        }

        public override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button == MouseButtons.Left)
            {
                // A left release with no PressReleased handler does nothing more here.
                if (this.PressReleased != null)
                {
                    this.PressReleased(this, e);
                    return;
                }
            }
            else if (e.Button == MouseButtons.Right)
            {
                this._owner.EndPressAndShowMenu(e);
            }
        }

        public override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (e.Button == MouseButtons.Left)
            {
                // While the left button is held, hot and pressed both follow the pointer, so
                // dragging off the element shows it released and dragging back presses it again.
                this.IsHot = this.IsPressed = RibbonUtilities.IsPointerOverElement(this);
            }
        }

        protected override void OnClick()
        {
            if (this._releasing || this.IsPressed)
            {
                // A click that arrives with the left button up or the pointer off the element
                // clears IsPressed instead, which ends the pressed look.
                if (((Control.MouseButtons & MouseButtons.Left) == MouseButtons.Left) && RibbonUtilities.IsPointerOverElement(this))
                {
                    base.OnClick();
                }
                else
                {
                    this.IsPressed = false;
                }
            }
        }
    }
}
