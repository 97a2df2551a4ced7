Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
''' <summary>
''' These GUIDs must stay equal to ClassId, InterfaceId and EventsId below. Changing any of them
''' breaks existing COM clients until they are re-registered.
''' </summary>
<ComClass("8c7d52ee-9ce8-404a-8079-560fca36823c", "a510c458-7df8-4c36-8313-39a61527cd16", "7a5ef944-9b1e-417b-9342-df1f6d10e510")> _
Public Class IoSelErog
    Inherits System.Windows.Forms.UserControl

    Dim VariaCerca As Boolean

    Dim UCCodErog As Integer
    Dim UCErog As String
    Dim UCEnabled As Boolean
    Dim operazione As Integer
    Dim Codice As Integer
    Dim CodUtente As Long
    Dim m_ConnString As String

    Public Event SceltaEffettuata()

    Dim GlobERO As New SqlClient.SqlConnection

    'Registration and UnRegistration of the COM Control.
#Region "Registration and UnRegistration of the COM Control"
    Public Const ClassId As String = "8c7d52ee-9ce8-404a-8079-560fca36823c"
    Public Const InterfaceId As String = "a510c458-7df8-4c36-8313-39a61527cd16"
    Public Const EventsId As String = "7a5ef944-9b1e-417b-9342-df1f6d10e510"

    ' These routines perform the additional COM registration needed by Visual Basic Control
    ' These prevent the default COM Control registration from running since it may
    ' not select the proper .NET Framework.

    <ComRegisterFunction(), EditorBrowsableAttribute(EditorBrowsableState.Never)> Private Shared Sub Register(ByVal t As Type)
        ' Custom registration replaces the default COM control registration.
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction(), EditorBrowsableAttribute(EditorBrowsableState.Never)> Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#End Region

    ' ******************************************************************
    ' * Cross-Version Compatibility
    ' ******************************************************************

    'this is an Interop Control (for Cross-Version Compatibility)
    'This control has been written to facilitate cross-version COM compatibility. 
    'The original semantics of the UserControl and Circle controls has been preserved, 
    'while using better implementation internally to better suit .NET semantics. 
    'To maintain compatibility, small amounts of code have been incorporated to aid 
    'in interoperation between the Extensibility Interfaces and Active Scripting Engines 
    'of different versions. For more information concerning cross-version COM compatibility 
    'please see http://go.microsoft.com/fwlink/?LinkId=45766. Controls of this nature usually 
    'have restricted extensibility due to the added responsibility to preserve backward interop. 

    ' The following events have to be declared outside of the regions 
    ' they are surfaced to VB6 because they wouldn't be raised properly 
    ' to the VB6 container due to the fact that they have dependencies
    ' on the automatically-inserted InteropUserControl.Click handlers
    Public Shadows Event Click()
    Public Event DblClick()

    ' ******************************************************************
    ' * Explicitly-Defined Control Events
    ' ******************************************************************
#Region "Explicitly-Defined Control Events"

#Region "Click Event"
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
#End Region

#Region "DblClick Event"
    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region

#End Region 'of Explicitly-Defined Control Events Region

    ' ******************************************************************
    ' * Abstracted Interop Properties
    ' ******************************************************************


#Region "New Down-level Properties"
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

#End Region

#Region "Styles-Hidden or Renamed Properties"
    ' this property has been renamed for improved semantics for .NET
    ' this property is exposed to localization
    Public Property ForegroundColor() As Integer
        Get
            ' VB6 hosts exchange colors as integer OLE_COLOR values, converted here to and from
            ' System.Drawing.Color.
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

#End Region

#Region "Standard Up-level Properties"
    ' This property has overrides in .Net that alter default semantics.
    ' as such, by different code paths interpret the semantics.
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If value IsNot Nothing Then
                ' The image is never stored, so the getter always returns Nothing.
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

#End Region

    Public Property CodErogante() As Integer
        Get
            Return UCCodErog
        End Get
        Set(ByVal value As Integer)
            UCCodErog = value
            For i As Integer = 0 To Cerca0.Items.Count - 1
                If Val(Cerca0.GetItemText(Cerca0.Items(i))) = UCCodErog Then
                    Cerca0.SelectedIndex = i
                    ' The index is set before the flag. The SelectedIndexChanged raised by that
                    ' assignment runs with the flag's previous value. If no item matches, the
                    ' stored code changes but the selection does not.
                    VariaCerca = True
                    Exit For
                End If
            Next
        End Set
    End Property

    Public Property Erogante() As String
        Get
            Return UCErog
        End Get
        Set(ByVal value As String)
            UCErog = value
            Cerca1.Text = Erogante
        End Set
    End Property

#Region "ToString Workaround"
    'ToString Workaround
#End Region

#Region "Public Methods"
    ' ------------------------------------------
    ' Methods
    ' ------------------------------------------
    'Managed control method


    Public Overrides Sub [Refresh]()
        MyBase.Refresh()


    End Sub
#End Region

#Region "LostFocus Handler"

    ' this handles the LostFocus event to provide proper 
    ' VB6 emulation as the LostFocus event is not supported 
    ' by VB6 UserControls

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        OnCreateControl()
    End Sub

    ' VB6 UserControls raise an Enter event when the first control 
    ' receives focus and the UserControl.Enter event when any 
    ' contained controel receives focus. whereas the entire 
    ' UserControl is treated as one control when focus is taken away


    ' this overrides the subclassing code in ActiveXControlHelpers 
    ' to simulate UserControl semantics
    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_PARENTNOTIFY As Short = &H210S
        Const WM_LBUTTONDOWN As Short = &H201S
        Const WM_RBUTTONDOWN As Short = &H204S
        Const WM_SETFOCUS As Short = &H7S
        Const WM_DESTROY As Short = &H2S


        Select Case m.Msg

            ' only raise the Enter event if the UserControl itself was clicked or focused
            Case WM_PARENTNOTIFY
                ' Raises Enter only for a mouse click on a child while focus was outside the
                ' control. Clicks inside an already focused control do not raise it again.
                If m.WParam.ToInt32() = WM_LBUTTONDOWN OrElse m.WParam.ToInt32() = WM_RBUTTONDOWN Then
                    If Not Me.ContainsFocus Then
                        Me.OnEnter(New System.EventArgs)
                    End If
                End If

            Case WM_SETFOCUS
                Me.OnEnter(New System.EventArgs)

            Case WM_DESTROY
                ' Disposes when the host destroys the window. The guard keeps Dispose from running
                ' twice.
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    Me.Dispose()
                End If

        End Select
        ' Base processing always runs, whichever case matched.
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)

    End Sub

    ' ValidatingControl implements the Validating event and
    ' cancel semantics. The .NET 2.0 version of the Control class
    ' seems to properly handle the CausesValidation property, so this
    ' can be removed once the control only targets the 2.0 Framework.
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Focus moving between children is not a leave. Leave and Validating are raised only when
        ' focus exits the whole control.
        If Me.ContainsFocus Then
            Return
        End If

        OnLeave(e)

        If CausesValidation Then
            Dim ce As New CancelEventArgs()
            OnValidating(ce)
            ' A cancelled validation returns focus to the child that had it.
            If ce.Cancel AndAlso ActiveControl IsNot Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If

    End Sub


    Private Sub CaricaDati()
        Me.Cursor = Cursors.WaitCursor

        ' The connection string must be set before Fill. ClearBeforeFill makes each Fill replace
        ' the rows rather than append them.
        G_AnaErogNumTableAdapter.Connection.ConnectionString = m_ConnString
        G_AnaErogAlfaTableAdapter.Connection.ConnectionString = m_ConnString

        Me.G_AnaErogNumTableAdapter.FillNumerica(Me.DataSet1.G_AnaErogNum)
        Me.G_AnaErogAlfaTableAdapter.FillAlfabetico(Me.DataSet1.G_AnaErogAlfa)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub IoSelErog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enables syncing for the first user selection after the control loads.
        VariaCerca = True
        Cerca0.BackColor = txtBackColor1
        Cerca1.BackColor = txtBackColor2
    End Sub

    Private Sub Cerca_Aggiorna(ByVal Index As Integer)
        Try
            ' This guard is cleared before touching the other list. The SelectedIndexChanged that
            ' the change raises then skips resyncing and SceltaEffettuata. It is set True again
            ' when the update ends, whether or not a match is found.
            VariaCerca = False
            Select Case Index
                Case 0
                    For i = 0 To Cerca1.Items.Count - 1
                        ' Links the two lists by the last three characters of the name text, so
                        ' codes are assumed to be exactly three characters long.
                        If Cerca0.Text = Strings.Right(Cerca1.GetItemText(Cerca1.Items(i)), 3) Then
                            Cerca1.Text = Cerca1.GetItemText(Cerca1.Items(i))
                            VariaCerca = True
                            Exit For
                        End If
                    Next
                Case 1
                    Cerca0.Text = Strings.Right(Cerca1.Text, 3)
                    VariaCerca = True
            End Select

            ' Runs after both lists are aligned, so the period always follows the code shown in
            ' Cerca0.
            txtPeriodo.Text = CaricaPeriodoAM(Val(Cerca0.Text))

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            VariaCerca = True
        End Try
    End Sub

    'cerca num
    Private Sub Cerca0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cerca0.SelectedIndexChanged
        ' Val returns 0 for empty or non-numeric text.
        UCCodErog = Val(Cerca0.Text)
        If VariaCerca Then
            Cerca_Aggiorna(0)
            ' The item text must end in a six-character suffix whose last three characters are the
            ' code; everything before it is the name. For a 20-character text, the first 14
            ' characters are kept.
            UCErog = Strings.Left(Cerca1.Text, Math.Max(0, Len(Cerca1.Text) - 6))
            RaiseEvent SceltaEffettuata()
        End If

    End Sub
    'cerca alfa
    Private Sub Cerca1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cerca1.SelectedIndexChanged
        ' Val returns 0 for empty or non-numeric text in the last three characters.
        UCCodErog = Val(Strings.Right(Cerca1.Text, 3))
        If VariaCerca Then
            Cerca_Aggiorna(1)
            UCErog = Strings.Left(Cerca1.Text, Math.Max(0, Len(Cerca1.Text) - 6))
            RaiseEvent SceltaEffettuata()
        End If

    End Sub


    '***************************************************************************************************************
    ' FUNZIONE: 	ImpostaConnOleDb
    ' DESCRIZIONE:	apre una connessione SqlClient con la stringa di connessione del controllo
    ' ARGOMENTI:    path, pwd, e il tipo
    '***************************************************************************************************************
    Public Function ImpostaConnOleDb(ByVal path As String, Optional ByVal Pwd As String = "", Optional ByVal tipo As Integer = 1) As SqlClient.SqlConnection
        Dim ConnectionOleDb As New SqlClient.SqlConnection()
        Try

            ' m_ConnString is a SqlClient string, without a Provider key. path is used only in
            ' the error message.
            ConnectionOleDb.ConnectionString = m_ConnString
            ConnectionOleDb.Open()
            ImpostaConnOleDb = ConnectionOleDb
        Catch e As Exception
            MsgBox(e.Message + " in procedure ImpostaConnOleDb" & vbCrLf & path)
            ImpostaConnOleDb = Nothing
        End Try
    End Function

    Public Function EseguiSQL(ByVal stSQL As String) As Boolean

        Dim Cmd As New SqlClient.SqlCommand()
        Try
            Cmd.CommandText = stSQL
            ' Requires GlobERO to be open; the command does not open it.
            Cmd.Connection = GlobERO
            Cmd.ExecuteNonQuery()
            Cmd = Nothing
            EseguiSQL = True
        Catch e As Exception
            MsgBox(e.Message + " in EseguiSQL")
            EseguiSQL = False
        End Try
    End Function

    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlClient.SqlDataReader)
        Dim cmd As New SqlClient.SqlCommand()
        Try
            cmd.CommandText = stSQL
            ' On failure, rs is left unchanged and only a message box reports the error.
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            cmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            cmd.Connection.Open()
            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)

        Catch e As Exception
            MsgBox(e.Message + " in EseguiSQLRS")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the monthly period for one provider code, "Vuoto" when none is stored, or "" on
    ''' error.
    ''' </summary>
    Private Function CaricaPeriodoAM(ByVal CodErogante As Long) As String
        Dim NR As SqlClient.SqlDataReader = Nothing
        Dim DataAM As String
        Dim stSQL As String

        Try
            DataAM = "00/00/0000"
            ' The code is a Long, so only digits reach the SQL text.
            stSQL = "SELECT dat1 FROM Z_AusMeseTab WHERE CodErogante = " & CodErogante
            EseguiSQLRS(stSQL, NR)
            ' If EseguiSQLRS failed, NR is still Nothing. The resulting exception is caught below
            ' and the period is returned empty, after a second message box.
            If NR.Read Then
                DataAM = Nz(NR.Item("dat1"), "00/00/0000")
            End If
            NR.Close()
            ' "00/00/0000" marks a missing row or a null dat1, and is shown as "Vuoto".
            If DataAM = "00/00/0000" Then
                DataAM = "Vuoto"
            Else
                ' Drops the first three characters, so "dd/mm/yyyy" becomes "mm/yyyy".
                DataAM = Mid(DataAM, 4)
            End If
            CaricaPeriodoAM = DataAM
        Catch e As Exception
            CaricaPeriodoAM = ""
            MsgBox(e.Message)
        End Try

    End Function


End Class
