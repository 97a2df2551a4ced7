/*
 * A check button that sits inside a RibbonMenuItemButton and mirrors its pressed and hot states
 * onto that parent, forwarding clicks to the parent's RaiseClick and showing a checked state as a
 * held-down look. The _pressed flag marks a left press that began on this element; OnMouseMove,
 * OnMouseUp and OnMouseLostCapture act on it and clear it. Whenever the parent's ribbon is
 * collapsed, the checkbox image is dropped, the base checked-change handling is skipped, and a
 * checked button is not kept pressed.
 */
using System;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Windows.Forms.VisualStyles;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Several members cast Parent to RibbonMenuItemButton, so this element works only under such a
    /// parent; any other parent throws InvalidCastException.
    /// </summary>
    internal class RibbonCheckButton : CheckButtonElement
    {
        #region ** fields

        /// <summary>
        /// Set by a left mouse-down while the element is enabled and hot; cleared by any left
        /// mouse-up or by lost capture.
        /// </summary>
        bool _pressed;              // whether pressed or not

        #endregion

        #region ** API

        private bool IsParentRibbonCollapsed
        {
            get { return ((RibbonElement)Parent).IsRibbonCollapsed; }
        }

        public override Image GetCheckboxImage(CheckBoxState states)
        {
            // The image comes from the theme set of the parent's renderer, so it follows the
            // parent's theme.
            return ((RibbonMenuItemButton)this.Parent).Element2.Renderer.ThemeSet.GetCheckBoxImage(states);
        }

        protected override Image GetCheckboxImage()
        {
            if (IsParentRibbonCollapsed)
                return null;
            else
                return base.GetCheckboxImage();
        }

        #endregion

        #region ** overrides

        // let parent control handle this
        protected override void OnClick()
        {
            ((RibbonMenuItemButton)Parent).RaiseClick();
        }

        protected override void OnCheckedChanged()
        {
            ((RibbonMenuItemButton)Parent).IsRibbonFlagged();

            // The parent's IsRibbonFlagged runs on every change, but the base handling runs only
            // when the ribbon is not collapsed.
            if (!IsParentRibbonCollapsed)
                base.OnCheckedChanged();
        }

        // override so that when we unpressed regardless whether mouse is hot or not
        public override void OnMouseLeaveHover(EventArgs e)
        {
            // Leaving the element keeps it pressed only if it is checked in an expanded ribbon,
            // whether or not a mouse button is still down.
            IsPressed = (Checked && (!IsParentRibbonCollapsed));
        }

        public override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (_pressed)
            {
                bool hasMouse = RibbonUtilities.IsPointerOverElement(this);
                // During a press, a checked button in an expanded ribbon stays pressed and only
                // its hot state tracks the pointer. Otherwise both states track it.
                if (CheckState == CheckState.Checked && (!IsParentRibbonCollapsed))
                {
                    IsHot = hasMouse;
                }
                else
                {
                    IsHot = IsPressed = hasMouse;
                }
            }
        }
        protected override void OnStateChanged(ElementFlags oldstate)
        {
            base.OnStateChanged(oldstate);
            RibbonMenuItemButton parent = (RibbonMenuItemButton)this.Parent;
            // == binds tighter than ^, so each test is true only when the flag changed. For
            // example, IsPressed false with Pressed set in oldstate gives false ^ true, which
            // pushes the new state to the parent.
            if (IsPressed ^ (oldstate & ElementFlags.Pressed) == ElementFlags.Pressed)
            {
                parent.IsPressed = IsPressed;
                parent.SyncPressedState();
            }
            if (IsHot ^ (oldstate & ElementFlags.Hot) == ElementFlags.Hot)
            {
                parent.IsHot = IsHot;
                parent.UpdateHotState();
                if (IsHot)
                {
                    // Becoming hot clears the hot state of the click target of every other button
                    // element under the parent's parent, so only one of those items looks hot.
                    foreach (Element sibling in parent.Parent.Children)
                    {
                        RibbonButtonElement button = sibling as RibbonButtonElement;
                        if (button != null && sibling != parent)
                        {
                            button.ClickTarget.IsHot = false;
                        }
                    }
                }
            }
        }

        // always capture mouse actions
        public override void OnMouseDown(MouseEventArgs e)
        {
            RibbonMenuItemButton parent = (RibbonMenuItemButton)this.Parent;
            if (this.IsEnabled)
            {
                if (IsHot)
                {
                    if (e.Button == MouseButtons.Left)
                    {
                        parent.FocusHostControl();
                        _pressed = true;
                    }
                    base.OnMouseDown(e);
                }
            }
            // Right presses reach the parent even when this element is disabled or not hot.
            if (e.Button == MouseButtons.Right)
            {
                parent.BeginPress(e);
            }
        }
        public override void OnMouseUp(MouseEventArgs e)
        {
            if (!this.IsEnabled)
            {   // go to parent
                // A release on a disabled element makes its nearest enabled ancestor hot instead.
                Element hitParent = RibbonUtilities.FindEnabledAncestor(this);
                if (hitParent != null)
                {
                    hitParent.IsHot = true;
                }
            }
            else if (IsHot)
            {
                if (e.Button == MouseButtons.Left)
                {
                    // With _pressed set, the click fires only if the pointer is still over the
                    // element at release. Either way, the pressed look is reset to match the
                    // checked state.
                    if (_pressed)
                    {
                        // call this always cause we want this item gets processed since 
                        // the mouse action is captured by this item
                        if (RibbonUtilities.IsPointerOverElement(this))
                        {
                            OnClick();
                        }
                        // keep state 'Checked' as pressed
                        IsPressed = (Checked && (!IsParentRibbonCollapsed));
                    }
                }
            }

            if (e.Button == MouseButtons.Left)
                _pressed = false;
            else if (e.Button == MouseButtons.Right)
            {
                ((RibbonElement)Parent).EndPressAndShowMenu(e);
            }
        }

        public override void OnMouseLostCapture(MouseEventArgs e)
        {
            if (_pressed)
            {
                // Losing capture in the middle of a press restores the checked look and clears
                // _pressed, so later moves stop tracking the pointer.
                IsPressed = (Checked && (!IsParentRibbonCollapsed));
                _pressed = false;
            }
        }
        #endregion
    };
}
