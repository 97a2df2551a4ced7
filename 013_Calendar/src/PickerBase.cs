/*
 * Shared base for the drop-down date pickers of a CalendarControl. Subclasses build the item map
 * and convert between the selected item and a date. This class styles the items from the owner's
 * theme, raises EditEnded after a selection, lets a popup open only while the owner allows layout,
 * and exposes the picker to accessibility as a combo box.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Framework.Accessibility;
using C1.Win.Calendar;

internal abstract partial class PickerBase : DropDownListPanel, NavigatorBase, IAccessibleElement, IDisposable
{
    private int _currentIndex;
    private bool _displayFormattedString;
    private CalendarControl _datePicker;

    public abstract DateTime GetDateFromSelection();

    protected abstract Dictionary<int, string> InitDateItems();
    public abstract void SetSelectionFromDate(DateTime date);

    public PickerBase(CalendarControl datePicker, bool displayFormattedString)
    {
        AccessibleObject = new C1.Framework.Accessibility.ElementAccessibleObject(this);
        this.Owner = datePicker;
        this.UseShortText = displayFormattedString;
    }

    /// <summary>
    /// Raised by OnEditEnded after every SetSelectedIndex: a value picked from the list ends the edit.
    /// </summary>
    public event EventHandler EditEnded;

    protected void OnEditEnded()
    {
        EditEnded?.Invoke(this, EventArgs.Empty);
    }

    /// <summary>
    /// The reference date comes from the selected value in selection format, otherwise from the
    /// context's current time.
    /// </summary>
    protected DateTime BaseDate
    {
        get
        {
            return Owner.Context.IsSelectionFormat ? Owner.Context.DateValue : Owner.Context.Now;
        }
    }

    protected int Index
    {
        get { return this._currentIndex; }
        set { this._currentIndex = value; }
    }

    protected bool UseShortText
    {
        get { return this._displayFormattedString; }
        private set { this._displayFormattedString = value; }
    }

    protected CalendarControl Owner
    {
        get
        {
            return this._datePicker;
        }
        private set
        {
            this._datePicker = value;
        }
    }

    public bool IsActive
    {
        get
        {
            return IsPopupOpen;
        }
    }

    /// <summary>
    /// Each item gets a new style whose hot copy takes the theme's selected-day colours; the panel
    /// and its scroll arrows use the common and navigation-button theme.
    /// </summary>
    protected override void RefreshItems()
    {
        base.RefreshItems();
        C1.Win.Calendar.UI.DayStyle selected = this.Owner.Theme.Day.Selected;
        C1.Win.Calendar.UI.DayStyle ordinary = this.Owner.Theme.Day.Ordinary;

        foreach (C1.Framework.Element item in this.ItemsPanel.Items)
        {
            item.Style = new C1.Framework.Style();
            item.Style.FontPadding = true;
            item.Style.HorizontalAlignment = C1.Framework.Alignment.Center;
            item.Style.Padding = new C1.Framework.Thickness(6, 0);

            item.Style.Hot = item.Style.Clone();
            item.Style.Hot.BackColor = selected.BackColor;
            item.Style.Hot.ForeColor = selected.ForeColor;
        }
        C1.Win.Calendar.UI.CommonStyle common = this.Owner.Theme.Common;
        this.ItemsPanel.Style.Font = common.Font;
        this.ItemsPanel.Style.BackColor = common.BackColor;
        this.ItemsPanel.Style.ForeColor = ordinary.ForeColor;

        C1.Win.Calendar.UI.NavigationButtonsTheme arrows = this.Owner.Theme.NavigationButtons;
        this.ItemsPanel.ArrowDown.Image = this.Owner.CreateImage("ArrowDown", arrows.ArrowNext.ForeColor);
        this.ItemsPanel.ArrowUp.Image = this.Owner.CreateImage("ArrowUp", arrows.ArrowPrevious.ForeColor);
    }

    /// <summary>
    /// The event is raised only after the base selection has been applied, so handlers see the new
    /// index.
    /// </summary>
    internal override void SetSelectedIndex(int index)
    {
        base.SetSelectedIndex(index);
        OnEditEnded();
    }

    /// <summary>
    /// The request is ignored while the owner has LayoutEnabled set to false.
    /// </summary>
    internal override void TogglePopup()
    {
        if (this.Owner.LayoutEnabled)
        {
            base.TogglePopup();
        }
    }

    /// <summary>
    /// Only closes the popup; the next argument is not used here.
    /// </summary>
    public virtual void SetActive(bool next)
    {
        IsPopupOpen = false;
    }

    protected virtual string PickerName
    {
        get{
            return "Date picker";
        }
    }

    #region IAccessibleElement Members

    C1.Framework.Element IAccessibleElement.Element
    {
        get { return this; }
    }

    public AccessibleObject AccessibleObject
    {
        get;
    }

    AccessibleRole IAccessibleElement.Role
    {
        get { return AccessibleRole.ComboBox; }
    }

    string IAccessibleElement.Name
    {
        get { return PickerName; }
    }

    /// <summary>
    /// Get formats the selected date with DateTime.ToString; set applies a value only when
    /// DateTime.TryParse succeeds, so unparsable text is ignored.
    /// </summary>
    string IAccessibleElement.Value
    {
        get { 
            return this.GetDateFromSelection().ToString(); }
        set
        {
            DateTime date;
            if (DateTime.TryParse(value, out date))
            {
                this.SetSelectionFromDate(date);
            }
        }
    }

    /// <summary>
    /// Reports Focused only when the picker is focusable and its owning calendar has focus.
    /// </summary>
    AccessibleStates IAccessibleElement.State
    {
        get
        {
            AccessibleStates state = AccessibleStates.None;

            if (Focusable)
            {
                state |= AccessibleStates.Focusable;

                if (Owner.Focused)
                {
                    state |= AccessibleStates.Focused;
                }
            }

            return state;
        }
    }

    List<IAccessibleElement> IAccessibleElement.Children
    {
        get { return null; }
    }

    string IAccessibleElement.DefaultAction
    {
        get { return "Click"; }
    }

    /// <summary>
    /// Acts as a single left click at the picker's Location.
    /// </summary>
    void IAccessibleElement.DoDefaultAction()
    {
        var loc = Location;
        this.OnMouseDown(new MouseEventArgs(MouseButtons.Left, 1, loc.X, loc.Y, 1));
    }

    void IAccessibleElement.Focus()
    {
        base.Focus();
    }

    #endregion
}
