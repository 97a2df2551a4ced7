// Missing half of 013_Calendar's CalendarPanelBuilder: the member that DateEditDropDownForm calls
// when the drop-down closes.

internal partial class CalendarPanelBuilder
{
    /// <summary>After the drop-down closed: hotkey display and keyboard state start afresh next time.</summary>
    void CalendarPanelHost.OnDropDownClosed()
    {
        ((CalendarPanelHost)this).ResetState();
    }
}
