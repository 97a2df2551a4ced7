' A COM-exposed WinForms user control that lets a host pick entries from two linked list boxes and
' returns the picks as strings. List1 is filled from D_Archiviazione by CaricaEroganti. Selecting
' exactly one List1 row fills List2 from D_ArchiviazioneP, filtered by that row's PiCf; any other
' count empties List2 through FillVoid and disables it. Each selection change rebuilds
' ElencoEroganti and ElencoPercipienti as quoted, comma-separated lists, which the host reads
' through ElencoErogV and ElencoPercV. ParametriConnessione must be set before Init or
' AggiornaLista, because every fill copies it into the adapter's connection.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.InteropFormTools

<ComClass("7712a755-dd9e-4ffa-b93d-1f3310c9c6a6", "834c51d7-8b82-4397-ac8a-87e0aeb7395a", "758420ba-8ee1-407b-8ded-9857df91e8ad")> _
Partial Public Class IoSelezioneArchiviazione


    ''' <summary>
    ''' Connection string copied into both table adapters just before each Fill or FillVoid; it
    ''' stays Nothing until ParametriConnessione is set.
    ''' </summary>
    Dim m_ConnString As String
    ''' <summary>
    ''' Set only by AggiornaLista. When True, row 0 of List2 is special: selecting it deselects
    ''' every other row and leaves ElencoPercipienti empty.
    ''' </summary>
    Dim stTutti As Boolean
    ''' <summary>
    ''' PiCf values of the selected List1 rows, each in single quotes and joined by commas, e.g. two
    ''' rows with A and B give 'A','B'; it is empty when nothing has been collected.
    ''' </summary>
    Dim ElencoEroganti As String
    ''' <summary>
    ''' Same format as ElencoEroganti, built from the Cofi values of the selected List2 rows.
    ''' </summary>
    Dim ElencoPercipienti As String
    ''' <summary>
    ''' Gate for List_Click. Handlers set it False while they change selections in a loop, so each
    ''' SetSelected does not rebuild the lists and raise SceltaEffettuata. It then returns to True;
    ''' it starts False until CaricaEroganti runs.
    ''' </summary>
    Dim AggiornaList As Boolean
    ''' <summary>
    ''' Cleared whenever the List1 selection is processed.
    ''' </summary>
    Dim testoricerca As String



#Region "COM GUID's"
    ''' <summary>
    ''' These must match the three GUIDs in the ComClass attribute above, or the registered
    ''' interfaces will disagree with the class.
    ''' </summary>
    Public Const ClassId As String = "7712a755-dd9e-4ffa-b93d-1f3310c9c6a6"
    Public Const InterfaceId As String = "834c51d7-8b82-4397-ac8a-87e0aeb7395a"
    Public Const EventsId As String = "758420ba-8ee1-407b-8ded-9857df91e8ad"
#End Region

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs during COM registration of the assembly, so the helper can register the type as an
        ' ActiveX control.
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ''' <summary>
    ''' Click and DblClick re-expose the WinForms events without arguments for COM clients;
    ''' SceltaEffettuata follows each rebuild of the selection strings in List_Click, cmdTuttiP and
    ''' cmdTuttiA.
    ''' </summary>
    Public Event Click()
    Public Event DblClick()
    Public Event SceltaEffettuata()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Public Property ParametriConnessione() As String
        Get
            ParametriConnessione = m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property
    ''' <summary>
    ''' A value set here is replaced by the next List1 selection change, cmdTuttiE or
    ''' CaricaEroganti.
    ''' </summary>
    Public Property ElencoErogV() As String
        Get
            ElencoErogV = ElencoEroganti
        End Get
        Set(ByVal value As String)
            ElencoEroganti = value
        End Set
    End Property
    Public Property ElencoPercV() As String
        Get
            ElencoPercV = ElencoPercipienti
        End Get
        Set(ByVal value As String)
            ElencoPercipienti = value
        End Set
    End Property

#Region "ActiveX Control Methods and Event Handlers"

    ''' <summary>
    ''' Redeclared with Shadows so Visible and Enabled are members of this class itself; both simply
    ''' pass through to the base control.
    ''' </summary>
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' COM hosts pass colors as OLE color integers, so both directions go through the helper's
    ''' conversion to and from System.Drawing.Color.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property


    ''' <summary>
    ''' The getter always returns Nothing and the base image is always cleared; a non-Nothing value
    ''' also shows an information box.
    ''' </summary>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If (Not value Is Nothing) Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region
    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()

        Me.OnCreateControl()

    End Sub
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
   Protected Overrides Sub WndProc(ByRef m As Message)

        ' This is one of the ugliest bits of code ever written: The problem is that ActiveX controls receives the OLE/Activex specific MENU_ACTIVATE (value 528) message
        ' instead of the GotFocus message. Since .Net don't process these windows message, MSAccess does not receive the focus events. Therfore the following
        ' lines processes the incoming message and fires the Enter event (which in turn raises the GotFocus event) if the control did not have focus.

        ' WinXP Visual Styles-patch: On Windows XP the MENU_ACTIVATE-message is not sent when then focus is gained on the control (only when Alt is pressed).
        ' Therefore this patch listens for WM_PARENTNOTIFY-messages with the LBUTTONDOWN or RBUTTONDONW-flags. Unforunately this catches too many LBUTTONDOWN and
        ' RBUTTONDOWN messages on Vista, and will therefore cause an extra GotFocus to be fired in Access 2007.

        If (m.Msg = 7) Then
            ' WM_SETFOCUS
            Me.OnEnter(New EventArgs)
        ElseIf (m.Msg = &H210) Then ' WM_PARENTNOTIFY
            ' For WM_PARENTNOTIFY the low word of WParam carries the child's message: &H201 is
            ' left button down and &H204 is right button down. OnEnter is raised only when focus
            ' is not already inside the control, which avoids a second Enter.
            Select Case m.WParam.ToInt32
                Case &H201, &H204
                    If (Not Me.ContainsFocus) Then OnEnter(New EventArgs)
            End Select
        ElseIf (m.Msg = 2) AndAlso (Not Me.IsDisposed) AndAlso (Not Me.Disposing) Then
            ' Message 2 is WM_DESTROY. The control disposes itself when the host destroys its
            ' window, and the IsDisposed/Disposing guards stop a second Dispose.
            Dispose()
        End If

        ' Finally call WndProc on usercontrol. 
        MyBase.WndProc(m)
    End Sub





    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child control added to this one gets ValidationHandler wired in, so focus leaving
        ' any child leads to the Leave/Validating checks below.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        'This event handler is called when focus leaves a control that is sited
        'within the UserControl.

        If Me.ContainsFocus Then
            'Since the validation event is sinked for all controls on this
            'UserControl, ValidationHandler may be called when a child control
            'loses focus, but another child control gains focus.  In that case
            'don't bother raising the Validating or Validated events.
            Exit Sub
        End If

        OnLeave(e)

        If MyBase.CausesValidation() Then
            Dim cancelArgs As New CancelEventArgs()
            OnValidating(cancelArgs)

            ' If a Validating handler cancels and a child is active, focus goes back to that child
            ' and OnValidated is skipped.
            If cancelArgs.Cancel AndAlso ActiveControl IsNot Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads List1 and sets the special-row mode for List2; Tutti is untyped, so the value passed
    ''' is converted to Boolean when it is stored.
    ''' </summary>
    Public Sub AggiornaLista(Optional ByVal Tutti = False)
        stTutti = Tutti
        CaricaEroganti()
    End Sub

    Private Sub CaricaEroganti()
        ' The adapter connection is refreshed on every load, so a change to ParametriConnessione
        ' takes effect on the next fill.
        Me.D_ArchiviazioneTableAdapter.Connection.ConnectionString = m_ConnString
        Me.D_ArchiviazioneTableAdapter.Fill(Me.DataSet2.D_Archiviazione)
        ElencoEroganti = ""
        List1.SelectedIndex = -1
        ' Enables List_Click only after the reload and the cleared selection, so later user clicks
        ' rebuild the strings.
        AggiornaList = True
    End Sub

    Private Sub CaricaPercipienti(ByVal Erog As String)
        Dim ValCol As String = ""
        Me.Cursor = Cursors.WaitCursor
        ElencoPercipienti = ""
        ' A non-empty code loads only the List2 rows for that PiCf; an empty code uses FillVoid,
        ' which List_Click uses to empty List2 when zero or several List1 rows are selected.
        If Erog <> "" Then
            Me.D_ArchiviazionePTableAdapter.Connection.ConnectionString = m_ConnString
            Me.D_ArchiviazionePTableAdapter.Fill(Me.DataSet2.D_ArchiviazioneP, Erog)
        Else
            Me.D_ArchiviazionePTableAdapter.Connection.ConnectionString = m_ConnString
            Me.D_ArchiviazionePTableAdapter.FillVoid(Me.DataSet2.D_ArchiviazioneP)

        End If
        List2.SelectedIndex = -1
        txtPerc.SelectedIndex = -1
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdTuttiE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTuttiE.Click
        ElencoEroganti = ""
        ' When List2 is shown, it is emptied and disabled along with both buttons, because
        ' choosing every List1 row leaves no single row to filter List2 by.
        If List2.Visible Then
            Me.D_ArchiviazionePTableAdapter.Connection.ConnectionString = m_ConnString
            Me.D_ArchiviazionePTableAdapter.FillVoid(Me.DataSet2.D_ArchiviazioneP)
            ElencoPercipienti = ""

            List2.Enabled = False
            cmdTuttiP.Enabled = False
            cmdTuttiE.Enabled = False
        End If

        AggiornaList = False
        ' Selects every List1 row with List_Click muted and builds the PiCf list directly. Unlike
        ' the other buttons, no SceltaEffettuata event is raised here.
        For i As Long = 0 To List1.Items.Count - 1
            List1.SetSelected(i, True)
            If ElencoEroganti <> "" Then ElencoEroganti = ElencoEroganti & ","
            ElencoEroganti = ElencoEroganti & "'" & DirectCast(DirectCast(List1.Items.Item(i), DataRowView).Row, DataSet2.D_ArchiviazioneRow).PiCf & "'"
        Next
        AggiornaList = True
    End Sub

    Private Sub cmdTuttiP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTuttiP.Click
        ElencoPercipienti = ""

        ' In special-row mode, row 0 alone is selected and the list stays empty; otherwise every
        ' row is selected and the Cofi list is built from SelectedItems.
        If stTutti Then
            AggiornaList = False
            List2.SetSelected(0, True)
            For j As Long = 1 To List2.Items.Count - 1
                List2.SetSelected(j, False)

            Next
            ElencoPercipienti = ""
            AggiornaList = True
        ElseIf List2.Items.Count > 0 Then
            AggiornaList = False
            For j As Long = 0 To List2.Items.Count - 1
                List2.SetSelected(j, True)
            Next
            For Each obj As Object In List2.SelectedItems

                If ElencoPercipienti <> "" Then ElencoPercipienti = ElencoPercipienti & ","
                ElencoPercipienti = ElencoPercipienti & "'" & DirectCast(DirectCast(obj, DataRowView).Row, DataSet2.D_ArchiviazionePRow).Cofi & "'"

            Next
            AggiornaList = True
        End If
        RaiseEvent SceltaEffettuata()
    End Sub

    Private Sub cmdTuttiA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTuttiA.Click
        ElencoPercipienti = ""
        ' Clears the text box and deselects every List2 row with List_Click muted, leaving no
        ' percipienti chosen before the event is raised.
        txtPerc.Text = ""

        AggiornaList = False
        Dim i As Long
        For i = 0 To List2.Items.Count - 1
            List2.SetSelected(i, False)
        Next
        AggiornaList = True
        RaiseEvent SceltaEffettuata()

    End Sub

    Private Sub List_Click(ByVal index As Integer)
        Dim obj As Object
        Dim i As Integer = 0
        If AggiornaList = True Then

            Select Case index
                Case 0

                    ElencoEroganti = ""
                    For Each obj In List1.SelectedItems
                        i += 1
                        If ElencoEroganti <> "" Then ElencoEroganti = ElencoEroganti & ","
                        ElencoEroganti = ElencoEroganti & "'" & DirectCast(DirectCast(obj, DataRowView).Row, DataSet2.D_ArchiviazioneRow).PiCf & "'"
                    Next

                    testoricerca = ""
                    ' Exactly one row was selected, so obj still holds that row after the loop and
                    ' supplies the PiCf used to filter List2.
                    If i = 1 Then
                        Dim Erog As String = DirectCast(DirectCast(obj, DataRowView).Row, DataSet2.D_ArchiviazioneRow).PiCf
                        Call CaricaPercipienti(Erog)
                        List2.Enabled = True
                        cmdTuttiP.Enabled = True
                        cmdTuttiE.Enabled = True
                    Else
                        ElencoPercipienti = ""
                        Call CaricaPercipienti("")
                        List2.Enabled = False
                        cmdTuttiP.Enabled = False
                        cmdTuttiE.Enabled = False
                    End If
                    RaiseEvent SceltaEffettuata()

                Case 1
                    ElencoPercipienti = ""
                    ' In a multi-select list, SelectedIndex is the lowest selected index. For
                    ' example, with rows 0 and 3 selected in special-row mode, row 3 is deselected
                    ' and ElencoPercipienti stays empty.
                    If stTutti And List2.SelectedIndex = 0 Then
                        ' AggiornaList is set to False around this SetSelected so clearing the other
                        ' rows does not re-enter List_Click(1).
                        If List2.GetSelected(0) Then
                            AggiornaList = False
                            For j As Integer = 1 To List2.Items.Count() - 1
                                List2.SetSelected(j, False)
                            Next
                            AggiornaList = True
                            ElencoPercipienti = ""
                        End If
                    Else
                        ' Otherwise the Cofi list is rebuilt from every row still selected, in
                        ' list order.
                        For Each obj In List2.SelectedItems
                            If ElencoPercipienti <> "" Then ElencoPercipienti = ElencoPercipienti & ","
                            ElencoPercipienti = ElencoPercipienti & "'" & DirectCast(DirectCast(obj, DataRowView).Row, DataSet2.D_ArchiviazionePRow).Cofi & "'"
                        Next
                    End If
                    RaiseEvent SceltaEffettuata()

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the host after ParametriConnessione is set. It loads List1 without changing
    ''' stTutti.
    ''' </summary>
    Public Sub Init()
        Call CaricaEroganti()
    End Sub

    ''' <summary>
    ''' Each selection change in either list goes through List_Click with the list's index, so
    ''' AggiornaList governs both.
    ''' </summary>
    Private Sub List1_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles List1.SelectedValueChanged
        Call List_Click(0)
    End Sub

    Private Sub List2_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles List2.SelectedValueChanged
        Call List_Click(1)
    End Sub

End Class
