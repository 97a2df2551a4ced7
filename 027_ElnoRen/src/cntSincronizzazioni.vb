Imports System.Runtime.InteropServices
Imports Microsoft.InteropFormTools

<ComClass(cntSincronizzazioni.ClassId, cntSincronizzazioni.InterfaceId, cntSincronizzazioni.EventsId)> _
Partial Public Class cntSincronizzazioni

    Private m_ConnString As String

    

    Private GlobERO As New SqlClient.SqlConnection  'Connessione Enti Erogati
    ' <snippet2>
#Region "COM Registration"

    ' These  routines perform the additional COM registration needed by 
    ' UserControls that are looking to be sited on a browser.
    ' If this control is not destined to be used in a browser, this is not needed.
    ' Feel free to change the control categories to suit your own needs. If none of 
    '  the standard categories suits your needs, you can also come up with your own 
    ' and use that instead. 
    '

#End Region
    ' </snippet2>
#Region "Component Category Registration"

    'Identifies the current control as an ActiveX Control to the browser
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    'Undoes what was done in the Register routine
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#End Region

    ' <snippet3>
#Region "UserControl Specifics"
    ' Some Ambient and Stock Properties need to be explicitly handled 
    ' InteropUserControl exposes events generated from base class. 

    ' ProgIds uniquely identify a CoClass
    Public Const ClassId As String = "2fd4cfe4-6948-4756-bf46-58af629b26ef"

    ' Interface Ids uniquely identify the interface for an application
    ' By exposing an interface, one language can use another language's code
    Public Const InterfaceId As String = "43e927e7-0ed7-4a6b-bf71-034223cce94b"

    ' Event IDs uniquely identify a coclass that implements connectionpoints
    Public Const EventsId As String = "ad91b7f8-dc16-4917-a898-c35d811fedef"

#Region "Events"
    ' Exposed Events that may be available in Browser.
    'Handle events that are raised from base UserControl Class

    Public Delegate Sub ClickEventHandler()
    Public Shadows Event Click As ClickEventHandler

    Public Delegate Sub DblClickEventHandler()
    Public Event DblClick As DblClickEventHandler


    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

#End Region

    'Ambient and StockProperties
#Region "Properties"
    'Expose ambient properties directly or explicitly by declaring default property values
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property

    Public Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    'Expose ambient properties directly or explicitly by declaring default property values
    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ' OLE_COLOR is a 32 bit unsigned integer in the range
    '&H80000000-&H8000001F, or a standard 24 bit RGB color value
    ' The return value for OLE_COLOR is always an unsigned hexadecimal 
    ' corresponding to a valid ActiveX color value.
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)

        End Set
    End Property

    Public Overloads Overrides Property BackgroundImage() As Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Drawing.Image)
            'Provide a runtime warning if someone tries to set the background of a control using
            ' the background image property.
            If value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

#End Region

    'Object Methods
#Region "Methods"

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region

#End Region
    ' </snippet3>
    ' <snippet4>
#Region "Initialization Handler"

    Public Sub New()
        InitializeComponent()
        Me.OnCreateControl()
    End Sub

#End Region
    ' </snippet4>
    ' <snippet5>
#Region "Win32 Message Handlers"

    'Note: This block of code is standard code to support use of a UserControl
    ' in containers where focus is managed by Interop. Please don't modify the code


    ' Lost focus event is often treated as a validation event. This event handler
    ' forces the container to re-validate on tab out.
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region
    ' </snippet5>
    ' <snippet6>
#Region "WndProc"

    ' This code in the WndProc override  executes for every Win32 message being 
    ' pumped to the UserControl. You might want to do additional processing in
    ' this method.

    ' This overriden method is executed for every Win32 Message being pumped to 
    ' this control.

    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_DESTROY As Integer = &H2
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_LBUTTONDOWN As Integer = &H201 'LBUTTON down message
        Const WM_RBUTTONDOWN As Integer = &H204 'RBUTTON down message

        ' This is required to forward focus to the correct area of the control
        ' when tabbing into it.
        If m.Msg = WM_SETFOCUS Then
            MyBase.OnEnter(New System.EventArgs)
            ' Interop container. Clicking on a control does not set the focus.
            ' Manually set Focus to container on a child focus.
        ElseIf m.Msg = WM_PARENTNOTIFY Then
            If m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse _
               m.WParam.ToInt32 = WM_RBUTTONDOWN Then
                If Not Me.ContainsFocus Then
                    MyBase.OnEnter(New System.EventArgs)
                End If
            End If
        ElseIf m.Msg = WM_DESTROY Then
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                Dispose()
            End If
        End If

        MyBase.WndProc(m)
    End Sub

#End Region
    ' </snippet6>
    ' <snippet7>
#Region "Validation Handlers"
    ' Wire up all validated events for container validation.

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles Me.ControlAdded
        'Hook into Validated Events
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ' validation handlers to handle focus
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Causes validation to fire on the container as well when
        ' child controls get validated
        If Me.ContainsFocus Then Exit Sub
        ' Let the container handle the event
        Me.OnLeave(e)
        If Me.CausesValidation Then
            ' Force the container validate event to fire
            Dim val As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(val)
            If val.Cancel AndAlso Me.ActiveControl IsNot Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

#End Region
    ' </snippet7>
    Private Function ImpostaConnOleDb() As SqlClient.SqlConnection
        Dim ConnOleDb As New SqlClient.SqlConnection
        Try

            'Creo la connessione aperta
            ConnOleDb.ConnectionString = m_ConnString
            ConnOleDb.Open()
            Return ConnOleDb
        Catch ex As Exception

            MsgBox(ex.Message & " in procedure ImpostaConnOleDb")
            Return Nothing
        End Try

    End Function
    Public Function EseguiSQL(ByVal stSQL As String) As Boolean
        'esegue una stSQL di Inserimento/Cancellazione/Aggiornamento
        Dim Cm As SqlClient.SqlCommand
        Cm = New SqlClient.SqlCommand
        Try
            Cm.CommandText = stSQL
            Cm.Connection = GlobERO
            Cm.ExecuteNonQuery()
            Cm = Nothing
            Return True
        Catch ex As Exception

            MsgBox(ex.Message & " in EseguiSQL")
            Return False
        End Try
    End Function

    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlClient.SqlDataReader)
        'Esegue una StSQL di Selezione e ritorna UN recordset
        Dim Cm As SqlClient.SqlCommand
        Cm = New SqlClient.SqlCommand
        Try
            Cm.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            Cm.Connection = New SqlClient.SqlConnection(m_ConnString)
            Cm.Connection.Open()
            rs = Cm.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQLRS")
        End Try
    End Sub
    Public Function Sincronizza(ByVal Tipo As Integer, Optional ByVal CodErogante As Integer = 0, Optional ByVal PeriodoDal As String = "", Optional ByVal PeriodoAl As String = "") As Boolean
        Dim Query As String = ""
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim Errore As Boolean = True
        Try
            GlobERO = ImpostaConnOleDb()
            Select Case Tipo
                Case 1
                    Query = "EXEC WEB_SincronizzaAnagrafiche"
                Case 2
                    Query = "EXEC WEB_SincronizzaPresenze"
                Case 3
                    Query = "EXEC WEB_BloccaPresenze " & CodErogante & ", '" & Replace(PeriodoDal, "'", "''") & "'"
            End Select
            EseguiSQLRS(Query, rs)
            If rs.Read Then
                Errore = Utilita.Nz(rs("Errore"), 0)
            End If
            rs.Close()
        Catch ex As Exception
            Errore = True
        Finally
            If GlobERO IsNot Nothing Then GlobERO.Close()
        End Try
        Return (Not Errore)

    End Function
    Public Function SincronizzaAsync(ByVal Tipo As Integer, Optional ByVal CodErogante As Integer = 0, Optional ByVal PeriodoDal As String = "", Optional ByVal PeriodoAl As String = "") As Boolean
        Dim Query As String = ""
        Dim Errore As Boolean = False
        Try
            GlobERO = ImpostaConnOleDb()
            Select Case Tipo
                Case 1
                    Query = "EXEC WEB_SincronizzaAnagrafiche"
                Case 2
                    Query = "EXEC WEB_SincronizzaPresenze"
                Case 3
                    Query = "EXEC WEB_BloccaPresenze " & CodErogante & ", '" & Replace(PeriodoDal, "'", "''") & "'"
            End Select
            If Not EseguiSQL(Query) Then Errore = True
        Catch ex As Exception
            Errore = True
        Finally
            If GlobERO IsNot Nothing Then GlobERO.Close()
        End Try
        Return (Not Errore)


    End Function
End Class
