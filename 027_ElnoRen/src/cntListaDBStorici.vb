Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

<ComClass(cntListaDBStorici.ClassId, cntListaDBStorici.InterfaceId, cntListaDBStorici.EventsId)> _
Public Class cntListaDBStorici
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' These GUIDs are the COM identity of the class; registered hosts find the control by them.
    ''' </summary>
    Public Const ClassId As String = "156d1e64-3ff5-460a-9ff1-fbb3fcc52701"
    Public Const InterfaceId As String = "37dbbaab-3346-4937-955f-e5cab14ab49c"
    Public Const EventsId As String = "5123ca01-06ac-4a85-84d8-b0e76d5fe6dd"


#Region "Component Category & Registration"
    ''' <summary>
    ''' Registers the specified control category in the registry as an "Insertable .NET Control"
    ''' so that Visual Basic 6 can find the control.
    ''' </summary>
    ''' <param name="t"></param>
    ''' <remarks>This function is called automatically when the control is registered as a COM object.</remarks>
    <ComRegisterFunction()> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub
    ''' <summary>
    ''' Unregisters the specified control category.
    ''' </summary>
    ''' <param name="t"></param>
    ''' <remarks>This function is called automatically when the control is unregistered 
    ''' as a COM object.</remarks>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub
#End Region
#Region "COM Event Wiring"
    Public Delegate Sub ClickEventHandler()
    Public Event Click As ClickEventHandler

    Private Sub InteropUserControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Public Delegate Sub DblClickEventHandler()
    Public Event DblClick As DblClickEventHandler


    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region

    Public Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property


    ''' <summary>
    ''' Colors cross COM as OLE color integers and are converted both ways.
    ''' </summary>
    Public Overloads Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property


    Public Overloads Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property


    Public Overloads Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            ' The image is always cleared, and the getter always returns Nothing.
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Private m_ConnString As String
    Private GlobERO As New SqlConnection
    Public Property ParametriConnessione As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set

    End Property
    Public Property DBSelezionato As String
        Get
            Return cmbDB.Text
        End Get
        Set(ByVal value As String)
            ' The combo is a DropDownList, so the text must name an item already loaded by
            ' CaricaDBStorici to be selected.
            cmbDB.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Refreshes the appearance of the control.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub


    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Me.OnCreateControl()
    End Sub

    ' Mostly taken from MSDN VB 
    <System.Security.Permissions.SecurityPermissionAttribute(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
      Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'Listen for operating system messages.
        Select Case m.Msg
            Case &H7
                ' The WM_SETFOCUS message is sent before the 
                ' IOleInPlaceActiveObject::OnFrameWindowActivate 
                ' method is called. Because of this, extenders 
                ' could be confused by receiving GotFocus and 
                ' LostFocus events in the wrong order 
                '(it should be reversed: LostFocus is raised 
                ' before Gotfocus) 
                ' To solve this issue, it is suggested to raise 
                ' the OnEnter event in response to the WM_SETFOCUS message, 
                ' as illustrated by the following example: 
                Me.OnEnter(New System.EventArgs)
            ' WM_PARENTNOTIFY for a left or right button press on a child raises Enter, unless
            ' focus is already inside the control.
            Case &H210
                Select Case m.WParam.ToInt32()
                    Case &H201, &H204
                        If Me.ContainsFocus Then Exit Select
                        Me.OnEnter(New System.EventArgs)
                End Select
            ' WM_DESTROY from the host disposes the control once; the guard keeps a second destroy
            ' from disposing again. The base handler still runs afterwards.
            Case &H2
                'this code lets us check for and handle destroy before 
                'you can override OnDestroy here as well if you use a FORM 
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    Me.Dispose()
                End If
                'Call to let form do any default work for when the component 
                'is destroyed... 
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ' Every added child is wired, so leaving any child reaches ValidationHandler.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This only acts when focus has left the whole control. A cancelled validation puts focus
        ' back on the active child and skips Validated.
        If Me.ContainsFocus Then Return
        Me.OnLeave(e)
        If Me.CausesValidation Then
            Dim args As New CancelEventArgs
            Me.OnValidating(args)
            If args.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
                Return
            End If
            Me.OnValidated(e)
        End If
    End Sub

    Public Sub CaricaDBStorici()
        Using con As New SqlConnection(m_ConnString)
            Dim i As Integer
            Dim rs As SqlDataReader = Nothing
            Dim st As String = ""
            Try
                ' Items are removed from the end so the remaining indexes stay valid while the
                ' list shrinks.
                For i = cmbDB.Items.Count - 1 To 0 Step -1
                    cmbDB.Items.RemoveAt(i)
                Next
                ' EseguiSQLRS runs its query on GlobERO, so this connection must be open before
                ' the query. On failure it returns Nothing after its own message; rs then stays
                ' Nothing, and Read throws into the Catch below.
                If GlobERO IsNot Nothing Then GlobERO.Dispose()
                GlobERO = ImpostaConnOleDb()
                st = "SELECT name FROM sys.databases ORDER BY name"
                EseguiSQLRS(st, rs)
                Do While rs.Read()
                    ' The length test runs first so Substring(0, 10) never throws on a name
                    ' shorter than the ten-character prefix; such names are skipped.
                    If Len(rs("name")) >= 10 AndAlso rs("name").ToString.Substring(0, 10) = "APWSTORICO" Then
                        cmbDB.Items.Add(rs("name"))
                    End If
                Loop
                rs.Close()
                ' Selecting the first item makes DBSelezionato return a listed name right after
                ' loading. With no match, nothing is selected.
                If cmbDB.Items.Count > 0 Then cmbDB.SelectedIndex = 0
            Catch ex As Exception
                MessageBox.Show("Unable to connect.", "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    Private Function ImpostaConnOleDb() As SqlConnection
        Dim conn As New SqlConnection
        Try
            ' ParametriConnessione is a SqlClient string, without a Provider entry.
            conn.ConnectionString = m_ConnString
            conn.Open()
            Return conn
        Catch ex As Exception
            MsgBox(ex.Message + " in procedure ImpostaConnOleDb")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' If the command fails, rs is left as it came in, so a caller passing Nothing gets Nothing
    ''' back. The caller owns the reader and must close it.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)
        Dim cmdr As New SqlCommand
        Try
            With cmdr
                .CommandText = stSQL
                ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
                ' readers are open several at once.
                .Connection = New SqlClient.SqlConnection(m_ConnString)
                .Connection.Open()
                rs = .ExecuteReader(CommandBehavior.CloseConnection)
            End With
        Catch ex As Exception
            MsgBox(ex.Message + " in EseguiSQLRS")
        End Try
    End Sub


    Private Sub cntListaDBStorici_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub cntListaDBStorici_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If GlobERO IsNot Nothing Then GlobERO.Dispose()
    End Sub
End Class
