Imports Microsoft.InteropFormTools
Imports System.Data.SqlClient

<ComClass(cntFlagPresenzeWEB.ClassId, cntFlagPresenzeWEB.InterfaceId, cntFlagPresenzeWEB.EventsId)> _
Partial Public Class cntFlagPresenzeWEB
    Inherits System.Windows.Forms.UserControl

#Region " ActiveX Designer generated code"

    ''' <summary>
    ''' These GUIDs identify the COM class to registered clients and must stay fixed.
    ''' </summary>
    Public Const ClassId As String = "1cebcdb4-36d0-405e-82e9-20af6c431bf0"
    Public Const InterfaceId As String = "ce5e4272-8fef-4a53-ba8f-59f0e75be9fb"
    Public Const EventsId As String = "859e9d16-ca1c-4d45-bf57-e61f16480a4e"

    'required for DCOM registration of the control
    <System.Runtime.InteropServices.ComRegisterFunction(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    'required for DCOM unregistration of the control
    <System.Runtime.InteropServices.ComUnregisterFunction(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    'This event is raised when the control is clicked. The COM client must hook up a
    'handler for this event, to be notified when the event occurs.
    Public Event Click()

    'This event is raised when the control is double-clicked. The COM client must hook up a
    'handler for this event, to be notified when the event occurs.
    Public Event DblClick()

    'Raise the .NET click event from the ActiveX Control Container

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    'Raise the .NET double-click event from the ActiveX Control Container

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    'Expose the "Visible" property to the ActiveX Control Container. 

    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    'Expose the "Enabled" property to the ActiveX Control Container. 

    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    'Expose the "ForeColor" property as an integer (OLE_COLOR).

    Public Property ForegroundColor() As Integer
        Get
            ' COM hosts pass colors as OLE_COLOR integers, so both directions convert.
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    'Expose the "BackColor" property as an integer (OLE_COLOR).

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    'Expose the "BackgroundImage" property to the ActiveX Control Container. 
    'Note: UserControls do not support this property.

    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' Always Nothing; any image that is set is discarded.
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If Not value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

#End Region
    Private m_ConnString As String

    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

    ''' <summary>
    ''' This only repaints; the flag image changes only when CambiaFlag runs.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyBase.Refresh()

    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call OnCreateControl()
    End Sub
    'Raise OnEnter when focus set to UserControl or a child
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
     Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Message 7 is WM_SETFOCUS. The host may not raise Enter itself, so it is raised here.
        If m.Msg = 7 Then
            MyBase.OnEnter(New EventArgs)
        ElseIf m.Msg = 528 Then 'WM_PARENTNOTIFY
            If m.WParam.ToInt32 = 513 OrElse m.WParam.ToInt32 = 516 Then 'WM_LBUTTONDOWN = 513  WM_RBUTTONDOWN = 516
                If Not Me.ContainsFocus Then 'Avoid to call OnEnter twice
                    MyBase.OnEnter(New EventArgs)
                End If
            End If
        ElseIf m.Msg = 2 AndAlso Not IsDisposed AndAlso Not Disposing Then
            Dispose()
        End If

        ' The base handler still runs for every message, including the ones handled above.
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        'wireup any new controls with the interop validation handler of the parent interop user control
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Focus moving between children inside this control is not a Leave.
        If Me.ContainsFocus Then
            Return
        End If
        Me.OnLeave(e)

        If Me.CausesValidation Then
            Dim ec As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(ec)
            ' A cancelled validation sends focus back to the child that had it, and Validated is
            ' not raised.
            If ec.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)
        Dim cmd As New SqlCommand
        Try
            cmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            cmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            cmd.Connection.Open()
            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch err As Exception
            MsgBox(err.Message & " in EseguiSQLRS of cntFlagPresenzeWEB")
        End Try
    End Sub

    Private Sub EseguiSQLRSPeri(ByVal stSQL As String, ByRef rs As SqlDataReader, ByVal Peri As String)
        Dim cmd As New SqlCommand
        Try
            cmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            cmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            cmd.Connection.Open()
            ' A Nothing period is
            ' sent as an empty string, so the parameter always has a value.
            cmd.Parameters.AddWithValue("@Peri", If(Peri, ""))

            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch err As Exception
            MsgBox(err.Message & " in EseguiSQLRS of cntFlagPresenzeWEB")
        End Try
    End Sub

    Private Function ImpostaConnOleDb() As SqlConnection
        Dim cn As New SqlConnection
        Try
            cn.ConnectionString = m_ConnString
            cn.Open()
            ImpostaConnOleDb = cn
        Catch err As Exception
            MsgBox(err.Message & " in procedure ImpostaConnOleDb of cntFlagPresenzeWEB")
            ImpostaConnOleDb = Nothing
        End Try
    End Function

    Public Sub CambiaFlag()
        Dim rs As SqlDataReader = Nothing
        Dim rs1 As SqlDataReader = Nothing
        Try
            Dim stSql As String
            ' A new connection is opened on every call. If it cannot be opened, the reader stays
            ' Nothing and the resulting exception is reported by the handler below.
            If GlobERO IsNot Nothing Then GlobERO.Dispose()
            GlobERO = ImpostaConnOleDb()

            ' m_CodErogante is an Integer, so only digits are concatenated here; the period is
            ' bound to the @Peri parameter instead.
            stSql = "SELECT * FROM P_GesPresenzeLU_Date WHERE CodErogante = " & m_CodErogante & " AND Peri = @Peri"
            EseguiSQLRSPeri(stSql, rs, m_Peri)
            ' Any row for this provider and period decides between red and green; with no rows,
            ' the provider's preferred web causes decide between red and gray.
            If rs.Read() Then
                ' Appended to the same query, so the single @Peri still receives the same period
                ' value. Red means at least one date is not yet approved.
                stSql = stSql & " AND ISNULL(Convalida, 0) = 0"
                EseguiSQLRSPeri(stSql, rs1, m_Peri)
                If rs1.Read() Then
                    PB1.Image = My.Resources.Resources.flag_red
                Else
                    PB1.Image = My.Resources.Resources.flag_green
                End If
                rs1.Close()
            Else
                ' A provider with no dates yet is flagged red if it has at least one cause marked
                ' PreferitaWeb, otherwise gray.
                stSql = "SELECT PreferitaWeb FROM P_TabCauPre WHERE CodErogante = " & m_CodErogante & " AND ISNULL(PreferitaWeb, 0) <> 0"
                EseguiSQLRS(stSql, rs1)
                If rs1.Read() Then
                    PB1.Image = My.Resources.Resources.flag_red
                Else
                    PB1.Image = My.Resources.Resources.flag_gray
                End If
                rs1.Close()
            End If

            rs.Close()
        Catch err As Exception
            MsgBox(err.Message & " in procedure CambiaFlag", MsgBoxStyle.Exclamation)
        Finally
            If rs1 IsNot Nothing Then rs1.Close()
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Sub

    Dim m_CodErogante As Integer
    Dim m_Peri As String
    Dim m_IDUtente As Integer

    ''' <summary>
    ''' This must be called, and ParametriConnessione set, before CambiaFlag; otherwise the query
    ''' uses provider 0 and no period.
    ''' </summary>
    Public Sub Init(ByVal CodErogante As Integer, ByVal Peri As String, ByVal IDUtente As Integer)
        m_CodErogante = CodErogante
        m_Peri = Peri
        m_IDUtente = IDUtente
    End Sub

    Dim GlobERO As New SqlConnection
End Class
