' A Windows Forms user control, exposed to COM, lets a host pick a municipality from a combo box
' and read back its name, code, postal code and province. The host sets ParametriConnessione first
' and then calls CaricaDati to fill DataSet1.Comuni. Each change of selection looks the code up in
' CO_Anagrafica, stores the result in the private Indirizzo structure and raises SceltaEffettuata,
' after which the host reads Comune, Coco, CAP and Prov. WndProc, the ControlAdded wiring and
' ValidationHandler drive the control's own Enter, Leave and validation events when it runs inside
' a COM host.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.InteropFormTools

''' <summary>
''' The three GUID constants below form the control's COM identity, so changing any of them changes
''' what hosts register and create.
''' </summary>
<ComClass(cntComune.ClassId, cntComune.InterfaceId, cntComune.EventsId)> _
Public Class cntComune
    Inherits UserControl
    Public Const ClassId As String = "69a33eae-f57d-442c-a3a0-15e8173d49a0"
    Public Const InterfaceId As String = "ca731fea-72c3-432f-bf56-d687fcf0dc47"
    Public Const EventsId As String = "77bd5e88-5645-482d-abc3-da8cca8d927a"

    ''' <summary>
    ''' Of these fields, the control itself writes only Comune, Coco, CAP and Prov; the others are
    ''' carried along untouched.
    ''' </summary>
    Public Structure T_Indirizzo
        Public CodErogante As Long
        Public CodDipendente As Long
        Public Indirizzo As String
        Public Comune As String
        Public Prov As String
        Public CAP As String
        Public Coco As String
        Public Blocco As Boolean
        Public DataInizio As Date
        Public DataFine As Date
    End Structure

    Private m_ConnString As String
    ''' <summary>
    ''' Each selection change closes and replaces this connection with a freshly opened one, and
    ''' EseguiSQL runs on whatever connection it holds at that moment.
    ''' </summary>
    Private GlobERO As New SqlClient.SqlConnection
    Public Event SceltaEffettuata()
    Public Event DoppioClick()
    Dim NClick As Integer = 0

    Private Indirizzo As T_Indirizzo

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        OnCreateControl()

    End Sub

    ' This method processes Windows-based messages.
    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Listen for operating system messages.
        Select Case m.Msg
            ' The base handler below still receives this message after OnEnter.
            Case &H7
                ' The WM_SETFOCUS message is sent to a window after it has gained the keyboard focus.
                OnEnter(New EventArgs())
                Exit Select
            ' For this message, OnEnter is raised only when wParam holds one of the two listed
            ' values and focus is not already inside the control, so Enter is not raised again
            ' while focus stays within it.
            Case &H210
                Select Case m.WParam.ToInt32()
                    Case &H201, &H204
                        ' This Exit Select leaves only the inner Select, so the outer Exit Select
                        ' and MyBase.WndProc still run.
                        If ContainsFocus Then Exit Select
                        OnEnter(New EventArgs())
                        Exit Select
                End Select
                Exit Select
            ' The guard keeps the control from disposing twice or re-entering a dispose already
            ' under way, and the message is still passed to the base handler.
            Case &H2
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    Me.Dispose()
                End If
                Exit Select
        End Select

        ' Pass messages on to the underlying control.
        MyBase.WndProc(m)
    End Sub

    ' Implements basic Validation handling for any child controls. 
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Every child control that is added gets ValidationHandler wired to it by the helper, so
        ' the child events it hooks can drive the control-level Leave and validation sequence.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ''' <summary>
    ''' Leave is raised only once focus has left the whole control. Validating follows only when
    ''' CausesValidation is set. If Validating is cancelled, focus returns to the active child and
    ''' Validated is skipped. If it is cancelled but no child is active, Validated is still raised.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        If ContainsFocus Then Exit Sub

        OnLeave(e)

        If CausesValidation Then
            Dim args As New CancelEventArgs()
            OnValidating(args)
            If args.Cancel AndAlso Not ActiveControl Is Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns an open connection, or Nothing after a message box. ParametriConnessione is a
    ''' SqlClient string, without a provider.
    ''' </summary>
    Private Function ImpostaConnOleDb() As SqlClient.SqlConnection

        ' The caller owns the returned connection and must close it.
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = m_ConnString
            cn.Open()
            Return cn

        Catch ex As Exception

            MsgBox(ex.Message & " in procedure ImpostaConnOleDb")
            Return Nothing

        End Try
    End Function
    ''' <summary>
    ''' Errors are reported in a message box and give False, so they do not reach the caller as
    ''' exceptions.
    ''' </summary>
    Public Function EseguiSQL(ByVal stSQL As String) As Boolean
        Dim gmCommand As New SqlClient.SqlCommand

        Try
            gmCommand.CommandText = stSQL
            gmCommand.Connection = GlobERO
            gmCommand.ExecuteNonQuery()
            gmCommand = Nothing
            Return True
        Catch ex As Exception

            MsgBox(ex.Message & " in EseguiSQL")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On failure, rs keeps whatever value it was passed after the message box, so callers must
    ''' test it. Closing the reader also closes its connection, through CloseConnection.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlClient.SqlDataReader)
        Dim gmCommand As New SqlClient.SqlCommand

        Try
            gmCommand.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            gmCommand.Connection = New SqlClient.SqlConnection(m_ConnString)
            gmCommand.Connection.Open()
            rs = gmCommand.ExecuteReader(CommandBehavior.CloseConnection)

        Catch ex As Exception

            MsgBox(ex.Message & " in EseguiSQLRS")
        End Try
    End Sub

    ''' <summary>
    ''' The adapter's connection string is rewritten from ParametriConnessione on every call, and
    ''' the wait cursor is reset on both the success and the error path.
    ''' </summary>
    Public Sub CaricaDati()

        Try

            Cursor = Cursors.WaitCursor
            ComuniTableAdapter.Connection.ConnectionString = m_ConnString
            ComuniTableAdapter.Fill(Me.DataSet1.Comuni)

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message & " - in CaricaDati of cntComune", MsgBoxStyle.Exclamation)


        End Try
    End Sub

    ''' <summary>
    ''' The other three fields are blanked first, so a code with no matching row yields Comune equal
    ''' to the combo text and empty Coco, CAP and Prov; a matching row overwrites all four. Any
    ''' exception, including one caused by ImpostaConnOleDb returning Nothing, ends the handler
    ''' without raising SceltaEffettuata.
    ''' </summary>
    Private Sub cmbComune_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbComune.SelectedIndexChanged

        Dim SQL As String
        Dim rsComune As SqlClient.SqlDataReader = Nothing
        Try

            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb()
            Indirizzo.Comune = Me.cmbComune.Text
            Indirizzo.Coco = ""
            Indirizzo.CAP = ""
            Indirizzo.Prov = ""


            SQL = "SELECT * FROM CO_Anagrafica WHERE Codice = @Codice"

            Dim cmdComune As New SqlClient.SqlCommand(SQL, GlobERO)
            ' Appending "" turns a Nothing SelectedValue into an empty code.
            cmdComune.Parameters.AddWithValue("@Codice", CStr(Me.cmbComune.SelectedValue & ""))
            rsComune = cmdComune.ExecuteReader()

            If rsComune.Read Then

                Me.Indirizzo.Comune = Nz(rsComune.Item("Comune"), "")
                Me.Indirizzo.Coco = Nz(rsComune.Item("Codice"), "")
                Me.Indirizzo.CAP = Nz(rsComune.Item("CAP"), "")
                Me.Indirizzo.Prov = Nz(rsComune.Item("Provincia"), "")

            End If

            ' Only the reader is closed here; GlobERO stays open until the next selection change.
            rsComune.Close()

            RaiseEvent SceltaEffettuata()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A code that changes the selected index runs the selection handler, which fills the fields
    ''' and raises SceltaEffettuata.
    ''' </summary>
    Public Sub ImpostaComune(ByVal CodiceComune As String)
        Me.cmbComune.SelectedValue = CodiceComune
    End Sub
    ''' <summary>
    ''' These colour methods change only the combo's background, not the control's own BackColor.
    ''' </summary>
    Public Sub ComboGialla()
        Me.cmbComune.BackColor = Color.Yellow
    End Sub
    Public Sub ComboBianca()
        Me.cmbComune.BackColor = Color.White
    End Sub
    Public Sub ComboRossa()
        Me.cmbComune.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' These run when the assembly is registered or unregistered for COM, and ComRegistration adds
    ''' or removes the entries for the type as a control.
    ''' </summary>
    <ComRegisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ''' <summary>
    ''' This parameterless Click shadows the base event and is raised from the base Click handler
    ''' below.
    ''' </summary>
    Public Shadows Event [Click]()
    Public Event [DblClick]()

#Region "Control Exposed Events "


    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent [Click]()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DoubleClick
        RaiseEvent [DblClick]()
    End Sub


#End Region

#Region "Control Exposed Properties"

    ''' <summary>
    ''' The value is read at each use, so a change takes effect on the next CaricaDati call,
    ''' selection lookup or EseguiSQLRS call.
    ''' </summary>
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property
    ''' <summary>
    ''' These properties read and write the selection structure directly. Setting one neither moves
    ''' the combo nor queries the database, and the next selection overwrites it.
    ''' </summary>
    Public Property Comune() As String
        Get
            Return Indirizzo.Comune
        End Get
        Set(ByVal Value As String)
            Indirizzo.Comune = Value
        End Set
    End Property
    Public Property Coco() As String
        Get
            Return Indirizzo.Coco
        End Get
        Set(ByVal Value As String)
            Indirizzo.Coco = Value
        End Set
    End Property
    Public Property Prov() As String
        Get
            Return Indirizzo.Prov
        End Get
        Set(ByVal Value As String)
            Indirizzo.Prov = Value
        End Set
    End Property
    Public Property CAP() As String
        Get
            Return Indirizzo.CAP
        End Get
        Set(ByVal Value As String)
            Indirizzo.CAP = Value
        End Set
    End Property

    ''' <summary>
    ''' Visible and Enabled are declared again in this class but simply pass through to the base
    ''' control.
    ''' </summary>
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


#End Region
#Region "Intercept interesting properties as per guidelines"

    ''' <summary>
    ''' The helper converts between the integer OLE colour used by COM hosts and the control's
    ''' Color, in both directions.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(ForeColor)
        End Get
        Set(ByVal value As Integer)
            ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(BackColor)
        End Get
        Set(ByVal value As Integer)
            BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns Nothing and the setter always clears the base image, showing a
    ''' notice only when a non-null image is offered.
    ''' </summary>
    Public Overloads Overrides Property BackgroundImage() As System.Drawing.Image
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


#End Region

#Region "Overridden Methods and Events"


    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub


    ''' <summary>
    ''' On losing focus, the helper is handed the control so it can deal with focus on the host's
    ''' side.
    ''' </summary>
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region


End Class
