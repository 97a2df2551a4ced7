/*
 * Implements the check button part of a CheckItemButton and forwards its clicks, checked changes
 * and pressed and hot state to that parent. The mouseDown field records a left-button press that
 * began while the button was enabled and hot. MouseMove, MouseUp and MouseLostCapture read that
 * field, and MouseUp and MouseLostCapture clear it. While the ribbon is collapsed (IsReadonly), no
 * checkbox image is drawn, the base checked-change handling is skipped and the pressed look no
 * longer follows Checked. Right-button presses go through the parent's BeginPress and
 * EndPressAndShowMenu.
 */
using C1.Framework;
using C1.Win.C1Ribbon;
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;

internal class RibbonCheckButton2 : CheckButtonElement
{
    private bool mouseDown;
    /// <summary>
    /// Mirrors the parent's IsRibbonCollapsed. While it is true, the checked state is shown neither
    /// as an image nor as a pressed look.
    /// </summary>
    private bool IsReadonly
    {
        get
        {
            return ((RibbonElement)Parent).IsRibbonCollapsed;
        }
    }

    public override Image GetCheckboxImage(CheckBoxState state)
    {
        // Takes the image from the parent's Element2 renderer theme set, so the checkbox follows
        // the parent's theme.
        return ((CheckItemButton)Parent).Element2.Renderer.ThemeSet.GetCheckBoxImage(state);
    }

    protected override Image GetCheckboxImage()
    {
        if (IsReadonly)
            return null;
        return base.GetCheckboxImage();
    }

    protected override void OnClick()
    {
        ((CheckItemButton)Parent).RaiseClick();
    }

    protected override void OnCheckedChanged()
    {
        ((CheckItemButton)Parent).OnCheckedChanged();
        // The parent is told on every change, but the base handling runs only when the ribbon is
        // not collapsed.
        if (!IsReadonly)
            base.OnCheckedChanged();
    }

    public override void OnMouseLeaveHover(EventArgs e)
    {
        // The pressed look falls back to the checked state. For example, Checked true and not
        // collapsed gives IsPressed true, and a collapsed ribbon gives false.
        this.IsPressed = Checked && !IsReadonly;
    }

    public override void OnMouseMove(MouseEventArgs e)
    {
        base.OnMouseMove(e);
        // Tracking only happens during a left-button press that started on this button.
        if (mouseDown)
        {
            bool hot = RibbonUtilities.IsPointerOverElement(this);

            // A checked, non-collapsed button keeps its pressed look and only hot follows the
            // pointer. Otherwise both follow it, so dragging off releases the pressed look.
            if (CheckState == CheckState.Checked && !IsReadonly)
                IsHot = hot;
            else
                IsHot = IsPressed = hot;
        }
    }

    protected override void OnStateChanged(Element.ElementFlags flags)
    {
        base.OnStateChanged(flags);
        CheckItemButton parent = (CheckItemButton)Parent;
        // Acts only when IsPressed differs from the IsPressed bit in flags, then copies the value
        // to the parent.
        if (IsPressed != ((flags & ElementFlags.IsPressed) == ElementFlags.IsPressed))
        {
            ((Element)parent).IsPressed = IsPressed;
            parent.OnPressedChanged();
        }
        if (IsHot != ((flags & ElementFlags.IsHot) == ElementFlags.IsHot))
        {
            ((Element)parent).IsHot = IsHot;
            parent.UpdateHotState();
            // On becoming hot, clears hot on every sibling click target, so only this item shows
            // hover.
            if (IsHot)
            {
                Element siblingContainer = ((Element)parent).Parent;
                // When the parent sits in a RibbonGroup2, the search moves one level up, so the
                // group's siblings are covered.
                if (siblingContainer is RibbonGroup2)
                    siblingContainer = siblingContainer.Parent;

                foreach (Element el in siblingContainer.Children)
                {
                    if (el is RibbonButtonElement)
                    {
                        if (el != parent)
                            ((Element)((RibbonButtonElement)el).ClickTarget).IsHot = false;
                    }
                    else if (el is DropDownElementBase)
                    {
                        ((Element)((DropDownElementBase)el).CheckButton).IsHot = false;
                        if (el is SplitButtonElement)
                            ((Element)((SplitButtonElement)el).SplitButton).IsHot = false;
                    }
                    else if (el is RibbonGroup2)
                    {
                        // Every child of a nested group is cast to CheckItemButton.
                        foreach (CheckItemButton checkItem in el.Children)
                        {
                            if (checkItem != parent)
                                ((Element)((RibbonButtonElement)checkItem).ClickTarget).IsHot = false;
                        }
                    }
                }
            }
        }
    }

    public override void OnMouseDown(MouseEventArgs e)
    {
        CheckItemButton parent = (CheckItemButton)Parent;
        // Only an enabled, hot button records mouseDown and gets base handling. A right press
        // begins regardless.
        if (IsEnabled && IsHot)
        {
            if (e.Button == MouseButtons.Left)
            {
                parent.FocusHostControl();
                mouseDown = true;
            }
            base.OnMouseDown(e);
        }
        if (e.Button == MouseButtons.Right)
        {
            parent.BeginPress(e);
        }
    }

    public override void OnMouseUp(MouseEventArgs e)
    {
        if (!IsEnabled)
        {
            // When disabled, the hot state passes to the nearest enabled ancestor, if one exists.
            Element next = RibbonUtilities.FindEnabledAncestor(this);
            if (next != null)
                next.IsHot = true;
        }
        else if (IsHot && e.Button == MouseButtons.Left && mouseDown)
        {
            // The click fires only if the button is released over the element.
            if (RibbonUtilities.IsPointerOverElement(this))
                OnClick();
            IsPressed = Checked && !IsReadonly;
        }

        if (e.Button == MouseButtons.Left)
            mouseDown = false;
        else if (e.Button == MouseButtons.Right)
            ((RibbonElement)Parent).EndPressAndShowMenu(e);
    }

    public override void OnMouseLostCapture(MouseEventArgs e)
    {
        // If capture is lost mid-press, the pressed look is restored from Checked and the press is
        // dropped.
        if (mouseDown)
        {
            this.IsPressed = Checked && !IsReadonly;
            mouseDown = false;
        }
    }
}
