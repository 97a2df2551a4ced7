' A COM-visible Windows Forms user control that an ActiveX host configures through string
' properties, then asks to send one SMTP e-mail or run SQL Server queries. InviaMail builds the
' message from the stored sender, server, port and SSL settings, adds To, CC and BCC addresses
' split on semicolons, attaches at most one file, and sends. The SQL helpers take the same stored
' connection string and report any failure in a message box rather than throwing. The rest is
' interop plumbing that forwards clicks, converts colours and raises focus and validation events
' for the host.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.IO


''' <summary>
''' The three GUIDs passed to ComClass are the class, interface and events identifiers, repeated as
''' the public constants below so both places stay equal.
''' </summary>
<ComClass("513e3afd-15f2-40e7-b8ad-825e1634abbd", "935d200a-9369-4c41-a881-c3954c421abf", "1f205330-39e2-402a-a53c-c464caadf742")> _
Public Class cntInviaEmailLogin
    Inherits UserControl


    ''' <summary>
    ''' Connection string read by both ImpostaConnOleDb and EseguiSQLRS each time they open a new
    ''' connection, so changing it affects only later calls.
    ''' </summary>
    Private m_ConnString As String
    Private m_ElencoErog As String
    Private m_ElencoPerc As String
    Private m_UserSMTPMittente As String
    Private m_MailMittente As String
    Private m_MailDestinatario As String
    Private m_MailDestinatarioCC As String
    Private m_MailDestinatarioCCn As String
    Private m_PasswordMittente As String
    Private m_Smtp As String
    ''' <summary>
    ''' Port is kept as text and converted only in InviaMail, so a bad value is not caught when it
    ''' is set.
    ''' </summary>
    Private m_PortaSmtp As String
    Private m_OggettoMail As String
    Private m_TestoMail As String
    Private m_FirmaMail As String
    ''' <summary>
    ''' Defaults to a plain connection unless the host turns SSL on.
    ''' </summary>
    Private m_SSL As Boolean = False
    Private m_FormatoHTML As Boolean = False
    Private m_NomeAllegato As String
    ''' <summary>
    ''' EseguiSQL runs its commands on this single shared connection object.
    ''' </summary>
    Private GlobERO As SqlClient.SqlConnection = New SqlClient.SqlConnection()

    Public Const ClassId As String = "513e3afd-15f2-40e7-b8ad-825e1634abbd"
    Public Const InterfaceId As String = "935d200a-9369-4c41-a881-c3954c421abf"
    Public Const EventsId As String = "1f205330-39e2-402a-a53c-c464caadf742"


    ''' <summary>
    ''' Runs when the assembly is registered for COM and hands the type to ComRegistration.
    ''' </summary>
    <System.Runtime.InteropServices.ComRegisterFunctionAttribute(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub
    ''' <summary>
    ''' Runs when the assembly is unregistered for COM, the counterpart of Register.
    ''' </summary>
    <System.Runtime.InteropServices.ComUnregisterFunctionAttribute(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    'handle the Click event and map it through to the interface
    Public Shadows Event Click()
    ''' <summary>
    ''' The base Click is re-raised as the parameterless Click event declared above, which a COM
    ''' host can handle without .NET event arguments.
    ''' </summary>
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    'handle the DblClick event and map it through to the interface
    Public Shadows Event DblClick()
    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' Colours cross the COM boundary as Integer values, converted to and from System.Drawing.Color
    ''' by the helper on each get and set.
    ''' </summary>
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

    ''' <summary>
    ''' The getter always returns Nothing, and the setter always leaves the base image empty; a
    ''' non-Nothing value only shows a message.
    ''' </summary>
    Public Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Image)
            If Not value Is Nothing Then
                'Note: we won't set the backgroundImage from Nothing to Nothing
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", vbInformation)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    ''' <summary>
    ''' A SqlClient connection string, so it names no provider.
    ''' </summary>
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property

    Public Property ElencoEroganti() As String
        Get
            Return m_ElencoErog
        End Get
        Set(ByVal Value As String)
            m_ElencoErog = Value
        End Set
    End Property

    Public Property ElencoPercipienti() As String
        Get
            Return m_ElencoPerc
        End Get
        Set(ByVal Value As String)
            m_ElencoPerc = Value
        End Set
    End Property

    Public Property MailMittente() As String
        Get
            Return m_MailMittente
        End Get
        Set(ByVal Value As String)
            m_MailMittente = Value
        End Set
    End Property
    Public Property UserSMTPMittente() As String
        Get
            Return m_UserSMTPMittente
        End Get
        Set(ByVal Value As String)
            m_UserSMTPMittente = Value
        End Set
    End Property

    Public Property MailDestinatario() As String
        Get
            Return m_MailDestinatario
        End Get
        Set(ByVal Value As String)
            m_MailDestinatario = Value
        End Set
    End Property

    Public Property MailDestinatarioCC() As String
        Get
            Return m_MailDestinatarioCC
        End Get
        Set(ByVal Value As String)
            m_MailDestinatarioCC = Value
        End Set
    End Property

    Public Property MailDestinatarioCCn() As String
        Get
            Return m_MailDestinatarioCCn
        End Get
        Set(ByVal Value As String)
            m_MailDestinatarioCCn = Value
        End Set
    End Property

    Public Property PasswordMittente() As String
        Get
            Return m_PasswordMittente
        End Get
        Set(ByVal Value As String)
            m_PasswordMittente = Value
        End Set
    End Property
    Public Property Smtp() As String
        Get
            Return m_Smtp
        End Get
        Set(ByVal Value As String)
            m_Smtp = Value
        End Set
    End Property

    Public Property NumPortaSMTP() As String
        Get
            Return m_PortaSmtp
        End Get
        Set(ByVal Value As String)
            m_PortaSmtp = Value
        End Set
    End Property
    Public Property OggettoMail() As String
        Get
            Return m_OggettoMail
        End Get
        Set(ByVal Value As String)
            m_OggettoMail = Value
        End Set
    End Property

    Public Property TestoMail() As String
        Get
            Return m_TestoMail
        End Get
        Set(ByVal Value As String)
            m_TestoMail = Value
        End Set
    End Property

    Public Property FirmaMail() As String
        Get
            Return m_FirmaMail
        End Get
        Set(ByVal Value As String)
            m_FirmaMail = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as String but stored as Boolean: the getter yields "True" or "False", and the setter
    ''' accepts only text that VB can convert to Boolean, such as "True" or "1", throwing on
    ''' anything else.
    ''' </summary>
    Public Property SSL() As String
        Get
            SSL = m_SSL
        End Get
        Set(ByVal Value As String)
            m_SSL = Value
        End Set
    End Property

    Public Property FormatoHTML() As Boolean
        Get
            Return m_FormatoHTML
        End Get
        Set(ByVal Value As Boolean)
            m_FormatoHTML = Value
        End Set
    End Property

    ''' <summary>
    ''' Full path of the single file to attach. Empty or Nothing means no attachment, because VB
    ''' compares Nothing equal to "".
    ''' </summary>
    Public Property NomeAllegato() As String
        Get
            Return m_NomeAllegato
        End Get
        Set(ByVal Value As String)
            m_NomeAllegato = Value
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub


    ''' <summary>
    ''' OnCreateControl is called directly once the designer components exist.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.OnCreateControl()

    End Sub

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Three window messages get extra handling, and every message still reaches MyBase.WndProc
        ' afterwards. Message 7 raises Enter. Message &H210 raises Enter only when WParam is &H201
        ' or &H204 and focus is not already inside the control. Message 2 disposes the control
        ' unless it is already disposed or disposing.
        Select Case m.Msg
            Case &H7
                Me.OnEnter(New EventArgs())
                Exit Select
            Case &H210
                If m.WParam.ToInt32() = &H201 OrElse m.WParam.ToInt32() = &H204 Then
                    If Not Me.ContainsFocus Then
                        Me.OnEnter(New EventArgs())
                    End If
                End If
                Exit Select
            Case &H2
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    Me.Dispose()
                End If
                Exit Select
        End Select
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Each child added to the control gets ValidationHandler wired to it, so focus changes inside
    ''' children can raise the control's own Leave and validation events.
    ''' </summary>
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles Me.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf Me.ValidationHandler)
    End Sub
    ''' <summary>
    ''' Acts only once focus has left the whole control. It raises Leave, and if CausesValidation is
    ''' set it raises Validating. A cancel with an active child sends focus back to that child;
    ''' otherwise Validated is raised.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.ContainsFocus Then
            Me.OnLeave(e)
            If Me.CausesValidation Then
                Dim args As New System.ComponentModel.CancelEventArgs()
                Me.OnValidating(args)
                If args.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                    Me.ActiveControl.Focus()
                Else
                    Me.OnValidated(e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This opens a new connection from ParametriConnessione.
    ''' It returns the open connection, which the caller must close, or Nothing after a message box.
    ''' path appears only in the error text.
    ''' </summary>
    Public Function ImpostaConnOleDb(ByVal path As String, Optional ByVal Pwd As String = "", Optional ByVal tipo As Integer = 1) As SqlConnection
        ' The stored connection string is applied when the connection is opened, so an empty or
        ' invalid string fails at Open and ends in the Catch.
        Dim tmpCnn As New SqlClient.SqlConnection()

        Try
            tmpCnn.ConnectionString = m_ConnString
            tmpCnn.Open()
            ImpostaConnOleDb = tmpCnn
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure ImpostaConnOleDb" & vbNewLine & path)
            ImpostaConnOleDb = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Returns True only when ExecuteNonQuery completes. The command uses GlobERO, which must
    ''' already be open; any exception, including a closed connection, is shown in a message box and
    ''' gives False.
    ''' </summary>
    Public Function EseguiSQL(ByVal stSQL As String) As Boolean
        Dim myExecCmd As SqlCommand = New SqlCommand()
        Try
            myExecCmd.CommandText = stSQL
            myExecCmd.Connection = GlobERO
            myExecCmd.ExecuteNonQuery()
            myExecCmd = Nothing

            EseguiSQL = True
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQL")
            EseguiSQL = False
        End Try
    End Function
    ''' <summary>
    ''' On success rs holds an open reader, and closing it also closes its connection because of
    ''' CommandBehavior.CloseConnection. On failure rs is left as the caller passed it, so the
    ''' caller must check it.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)
        Dim myExecCmd As SqlCommand = New SqlCommand()
        Try
            myExecCmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            myExecCmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            myExecCmd.Connection.Open()
            rs = myExecCmd.ExecuteReader(CommandBehavior.CloseConnection)

        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQLRS")
        End Try
    End Sub
    ''' <summary>
    ''' Returns a unless it is Nothing or DBNull, else b. For example, Nz(DBNull.Value, 0) gives 0,
    ''' Nz(Nothing) gives "", and Nz(5) gives 5. Using And rather than AndAlso is harmless here,
    ''' because both tests are safe on any value.
    ''' </summary>
    Public Function Nz(ByVal a As Object, Optional ByVal b As Object = "") As Object
        If Not IsNothing(a) And (a IsNot DBNull.Value) Then
            Nz = a
        Else
            Nz = b
        End If
    End Function
    ''' <summary>
    ''' Order of work: configure the client, set the sender, add recipient lists, set subject and
    ''' body, attach the file, then send. There is no Catch, so exceptions from Send reach the
    ''' caller after the Finally block has run.
    ''' </summary>
    Public Sub InviaMail()

        Dim Client As New SmtpClient()
        Dim Mail As New MailMessage()

        Client.Credentials = New System.Net.NetworkCredential(m_UserSMTPMittente, m_PasswordMittente)
        ' CLng turns "587" into 587. Empty or non-numeric text throws InvalidCastException, and
        ' SmtpClient.Port rejects values outside 1 to 65535, in both cases before anything is
        ' sent.
        Client.Port = CLng(m_PortaSmtp)
        Client.Host = m_Smtp
        Client.EnableSsl = m_SSL

        Mail = New MailMessage()
        ' MailAddress throws FormatException when the sender is empty or not a valid address.
        Mail.From = New MailAddress(m_MailMittente)

        ' Set the recepient address of the mail message
        IndirizziEmailTo(Mail)
        ' CC and BCC follow the same splitting rules as the To list.
        IndirizziEmailCC(Mail)
        IndirizziEmailCCn(Mail)


        ' Set the subject and body of the mail message
        Mail.Subject = m_OggettoMail
        Mail.IsBodyHtml = m_FormatoHTML
        Mail.Body = m_TestoMail

        Mail.Attachments.Clear()
        If m_NomeAllegato <> "" Then
            ' A missing or locked file throws here. The stream is handed to the Attachment and
            ' released when the attachments are disposed in the Finally block.
            Dim sr As FileStream = File.OpenRead(m_NomeAllegato)
            ' Only the file name is shown to recipients, so "C:\doc\report.pdf" is attached as
            ' "report.pdf".
            Dim mData As New Attachment(sr, Path.GetFileName(m_NomeAllegato))

            Mail.Attachments.Add(mData)
        End If

        Try
            Client.Send(Mail)
        Finally
            ' Mono's MailMessage.Dispose leaves the attachments open: they are released here.
            Mail.Attachments.Dispose()
            Mail.Dispose()
            Client.Dispose()
        End Try


    End Sub

    Private Sub IndirizziEmailTo(ByRef mail As MailMessage)
        Dim i As Integer

        If m_MailDestinatario <> "" Then
            Dim arAddr = Split(m_MailDestinatario, ";")
            ' Split returns a zero-based array, so the loop runs from 0 to the last piece.
            For i = LBound(arAddr) To UBound(arAddr)
                If arAddr(i) <> "" Then mail.To.Add(arAddr(i))
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same rule as IndirizziEmailTo, but it fills the CC collection from MailDestinatarioCC.
    ''' </summary>
    Private Sub IndirizziEmailCC(ByRef mail As MailMessage)
        Dim i As Integer

        If m_MailDestinatarioCC <> "" Then
            Dim arAddr = Split(m_MailDestinatarioCC, ";")
            For i = LBound(arAddr) To UBound(arAddr)
                If arAddr(i) <> "" Then mail.CC.Add(arAddr(i))
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same rule as IndirizziEmailTo, but it fills the Bcc collection from MailDestinatarioCCn, so
    ''' these addresses are hidden from the other recipients.
    ''' </summary>
    Private Sub IndirizziEmailCCn(ByRef mail As MailMessage)
        Dim i As Integer

        If m_MailDestinatarioCCn <> "" Then
            Dim arAddr = Split(m_MailDestinatarioCCn, ";")
            For i = LBound(arAddr) To UBound(arAddr)
                If arAddr(i) <> "" Then mail.Bcc.Add(arAddr(i))
            Next i
        End If
    End Sub
End Class
