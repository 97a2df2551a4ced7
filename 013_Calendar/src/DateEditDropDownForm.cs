using C1.Win.Input;
using C1.Win.Input.Base;
using C1.Win.Themes;

/// <summary>
/// Drop-down form that hosts the calendar of the date edit control.
/// </summary>
internal class DateEditDropDownForm : DropDownForm
{
    public DateEditDropDownForm(C1DropDownControlBase owner) : base(owner)
    {
    }

    protected override void OnOwnerDropDownClosed()
    {
        // Base runs first. Control must be a CalendarPanelHost, or the cast throws.
        base.OnOwnerDropDownClosed();
        ((CalendarPanelHost)Control).OnDropDownClosed();
    }

    public override void ApplyStyle(BaseStyle style, int state)
    {
    }
}
