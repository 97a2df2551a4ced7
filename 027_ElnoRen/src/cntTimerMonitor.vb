Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Windows.Forms
''' <summary>
''' COM exposes this class under ClassId and InterfaceId, and the events declared below under
''' EventsId as the source interface.
''' </summary>
<ComClass(cntTimerMonitor.ClassId, cntTimerMonitor.InterfaceId, cntTimerMonitor.EventsId)> _
Public Class cntTimerMonitor

    ''' <summary>
    ''' OnCreateControl is called here so that Load-time work also runs when a COM host never
    ''' creates the control the usual way.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Raise the Load event
        Me.OnCreateControl()
    End Sub

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "3d50457e-188f-41f9-bdb3-f153028e8e13"
    Public Const InterfaceId As String = "33495bf9-f503-4539-8145-8251d63a8df4"
    Public Const EventsId As String = "2ab5c81c-f824-4015-b4b1-f40bfc5628ff"
#End Region

#Region " COM Registration Function "

    ' This function is called when registering the assembly, e.g.
    ' with Regasm. It is not needed when using this UserControl through
    ' the VS.NET Windows Forms Designer on the clients machine.
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    ' This function is called when unregistering the assembly.
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#End Region

#Region " COM Events "
#Region " Hidden events and Their event Handlers "
    ''' <summary>
    ''' Click is shadowed with no arguments so COM clients get a parameterless event; the handlers
    ''' below forward the base events to it.
    ''' </summary>
    Public Shadows Event Click()
    Public Event DblClick()
#End Region

    ''' <summary>
    ''' Raised on every tick while the code stays in the list, so a handler must call
    ''' RimuoviAttivita to stop repeats.
    ''' </summary>
    Public Event AttivitaTerminata(ByVal CodiceSessione As String)


    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()

    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region

#Region " Hidden Properties "

    'COM Exposed
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    'COM Exposed
    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    'COM Exposed
    Public Shadows Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        ' Using the Oleconverters will work with the ActiveXControlHelpers
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    'COM Exposed
    Public Shadows Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    'COM Exposed
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", _
                    MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    ''' <summary>
    ''' A SqlClient connection string, without a provider.
    ''' It is read only when a connection is opened.
    ''' </summary>
    Dim m_ConnString As String
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region

#Region " Wiring up Constituent Control Focus Events "

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region

#Region " Manually Simulating Control Events that Fail When Site Comes from COM Control Host "
#Region "Hosted in IE applies only, this is not COM specific."

    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' MyBase.WndProc is always called last, so these branches only add Enter handling and
        ' disposal on top of normal processing.
        If m.Msg = Win32.WM_SETFOCUS Then
            OnEnter(New EventArgs())
        ElseIf m.Msg = Win32.WM_PARENTNOTIFY Then
            If m.WParam.ToInt32 = Win32.WM_LBUTTONDOWN _
                    OrElse m.WParam.ToInt32 = Win32.WM_RBUTTONDOWN Then
                If Not ContainsFocus Then
                    OnEnter(New EventArgs)
                End If
            End If
        ElseIf m.Msg = Win32.WM_DESTROY Then
            If Not IsDisposed Then
                If Not Disposing Then
                    Dispose()
                End If
            End If
        End If
        MyBase.WndProc(m)
    End Sub

#End Region

#End Region
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles MyBase.ControlAdded

        'fix for hosted scenarios
        ActiveXControlHelpers.WireUpHandlers(e.Control, _
            AddressOf ValidationHandler)
        'end fix for hosted scenarios
    End Sub

    'fix for the lack of Validation events in COM Controls
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus moving between child controls is not a leave of this control.
        If ContainsFocus Then
            Return
        End If
        OnLeave(e)
        If CausesValidation Then
            Dim ea As New CancelEventArgs()
            OnValidating(ea)
            ' If validation is cancelled but no child is active, Validated is still raised.
            If ea.Cancel AndAlso Not ActiveControl Is Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keyed by session code, so adding the same code twice throws.
    ''' </summary>
    Dim ListaAttivita As New Collection
    Dim GlobGEN As New Data.SqlClient.SqlConnection


    Public Sub AggiungiAttivita(ByVal CodiceSessione As String)
        Dim myException As Exception
        Try
            ' A duplicate code throws here and the exception is swallowed, so the connection and
            ' timer steps are skipped for that call.
            ListaAttivita.Add(CodiceSessione, CodiceSessione)
            ' The connection is opened lazily and shared by every poll. If opening fails it stays
            ' Nothing until the next call here.
            If GlobGEN Is Nothing OrElse GlobGEN.State <> ConnectionState.Open Then
                GlobGEN = ImpostaConnOleDb()
            End If
            Timer1.Enabled = True
        Catch myException
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim K As String = ""
        Dim rs As Data.SqlClient.SqlDataReader = Nothing
        Dim Y As Object
        Dim myException As Exception
        ' Without an open connection polling is stopped; AggiungiAttivita reopens it and restarts the timer.
        If GlobGEN Is Nothing Then
            Timer1.Enabled = False
            Exit Sub
        End If
        Try
            For Each Y In ListaAttivita
                K = CStr(Y)
                ' A row counts as finished when Stato is neither 0 nor 1000.
                EseguiSQLRS("SELECT * FROM Y_ChiamateServer WHERE CodiceSessione = @CodiceSessione AND NOT Stato IN (0, 1000)", rs, K)
                If rs.Read Then
                    RaiseEvent AttivitaTerminata(K)
                End If
                ' The reader is closed before the next query because a connection allows only one
                ' open reader.
                rs.Close()
            Next
            rs = Nothing
            ' The timer stops itself once the list is empty; RimuoviAttivita does not stop it.
            If ListaAttivita.Count = 0 Then
                Timer1.Enabled = False
            End If
        Catch myException
        Finally
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Removing a code that is not in the list throws to the caller.
    ''' </summary>
    Public Sub RimuoviAttivita(ByVal CodiceSessione As String)
        ListaAttivita.Remove(CodiceSessione)
    End Sub
    ''' <summary>
    ''' The caller owns the returned reader and must close it. If the query fails, rs is left
    ''' unchanged.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As Data.SqlClient.SqlDataReader)
        EseguiSQLRS(stSQL, rs, Nothing)
    End Sub

    Private Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As Data.SqlClient.SqlDataReader, ByVal Parametro As String)
        Dim Command As New Data.SqlClient.SqlCommand
        Try
            Command.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            Command.Connection = New SqlClient.SqlConnection(m_ConnString)
            Command.Connection.Open()
            If Parametro IsNot Nothing Then
                Command.Parameters.AddWithValue("@CodiceSessione", Parametro)
            End If
            rs = Command.ExecuteReader(CommandBehavior.CloseConnection)
        Catch myException As Exception
            MsgBox(myException.Message & " in EseguiSQLRS")
        End Try
    End Sub

    ''' <summary>
    ''' This local shadows the field. The new connection is returned to the caller, or Nothing after
    ''' a message box.
    ''' </summary>
    Private Function ImpostaConnOleDb() As Data.SqlClient.SqlConnection
        Dim GlobGEN As New Data.SqlClient.SqlConnection
        Dim myException As Exception
        Try
            GlobGEN.ConnectionString = m_ConnString
            GlobGEN.Open()
            ImpostaConnOleDb = GlobGEN
        Catch myException
            MsgBox(myException.Message & " in procedure ImpostaConnOleDb")
            ImpostaConnOleDb = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The argument is inverted: True stops polling.
    ''' </summary>
    Public Sub AbilitaDisabilitaTimer(ByVal Disabilita As Boolean)
        Timer1.Enabled = Not Disabilita
    End Sub
End Class
