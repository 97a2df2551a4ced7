Imports ElnoRen.ComRegistration
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient


<Microsoft.VisualBasic.ComClass("72ad0ad4-355f-457e-b0e5-63e78ec0cbaf", "5d00cf21-0c1f-4ec2-b9ec-ab36e38393cd", "bab09c7b-352e-412e-94cc-59bff5ca9537")> _
Partial Public Class cntDuplicheDett
    Inherits UserControl
    Dim m_ConnString As String
    Dim m_CodErogante As String
    Dim m_ID As String
    Dim GlobERO As SqlConnection = New SqlConnection()


    Public Const ClassId As String = "72ad0ad4-355f-457e-b0e5-63e78ec0cbaf"
    Public Const InterfaceId As String = "5d00cf21-0c1f-4ec2-b9ec-ab36e38393cd"
    Public Const EventsId As String = "bab09c7b-352e-412e-94cc-59bff5ca9537"

#Region "InteropForms Hosting Infrastructure (DO NOT EDIT)"

#Region "COM Registration Function(s)"
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunctionAttribute()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunctionAttribute()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub
#End Region

    Public Event Click()
    Public Event DblClick()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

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

    Public Shadows Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    Public Shadows Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property
#End Region

    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property


    Public Property CodErogante() As Integer
        Get
            Return m_CodErogante
        End Get
        Set(ByVal Value As Integer)
            m_CodErogante = Value
            CaricaCombo()
        End Set
    End Property

    Public Property ID() As Integer
        Get
            Return m_ID
        End Get
        Set(ByVal value As Integer)
            m_ID = value
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Handles all of the logic for checking for whether this control has been De-Activated (using all of the flags we set in the EnterHandler)
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This call will ensure that all native Windows child controls of the Win Form UserControl have been created
        OnCreateControl()

    End Sub

    ' This overrides the native Windows Message pump that is inside the .NET Framework so that
    ' we can pre-process and alter any messages that come from Windows.
    <System.Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' In this Event we can capture Windows Messages that are being sent to our application
        ' and change their behavior before they are sent to .NET or even discard them.

        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        Select Case m.Msg

            Case WM_SETFOCUS
                Me.OnEnter(New System.EventArgs)

            Case WM_PARENTNOTIFY
                If (m.WParam.ToInt32() = WM_LBUTTONDOWN OrElse m.WParam.ToInt32() = WM_RBUTTONDOWN) Then
                    ' Only to work around a problem in FoxPro where it sends strange Notifications
                    If Not Me.ContainsFocus Then
                        Me.OnEnter(New System.EventArgs)
                    End If
                End If

            Case WM_DESTROY
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    ' Fixes problems in FoxPro where the control is released while running
                    Me.Dispose()
                End If

        End Select

        ' Pass message on to the .NET control
        MyBase.WndProc(m)

    End Sub

    ' This sets up the common Validation Handler that walks the control hierarchy checking for
    ' controls that have CausesValidation=True
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ' The common handler that walks the control hierarchy checking for controls that have CausesValidation=True
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If ContainsFocus Then
            Return
        End If
        ' When Leave is fired then Validation has succeeded
        ' Set flags to indicate the control is leaving/exiting
        Me.OnLeave(e)
        If CausesValidation Then
            Dim cancelThis As New CancelEventArgs
            Me.OnValidating(cancelThis)
            If cancelThis.Cancel AndAlso (Not ActiveControl Is Nothing) Then
                ' if CausesValidation was true, then check if Validation failed
                ' Set the control being exited as the ActiveControl so that focus
                ' remains on that control
                ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    Private Sub CaricaCombo()
        Me.Cursor = Cursors.WaitCursor
        Me.Z_TabDuplicheTableAdapter.Connection.ConnectionString = m_ConnString
        Me.Z_TabDuplicheTableAdapter.Fill(Me.DataSet1.Z_TabDupliche, m_CodErogante)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CaricaGriglia()
        Me.Cursor = Cursors.WaitCursor
        Me.Z_TabDuplicheDettTableAdapter.Connection.ConnectionString = m_ConnString
        Me.Z_TabDuplicheDettTableAdapter.Fill(Me.DataSet1.Z_TabDuplicheDett, m_CodErogante, m_ID)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmbSchema_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSchema.SelectedIndexChanged
        Me.ID = cmbSchema.SelectedValue
        CaricaGriglia()
    End Sub

    Public Sub SalvaDati()
        ZTabDuplicheDettBindingSource.EndEdit()
        Me.Z_TabDuplicheDettTableAdapter.Update(Me.DataSet1.Z_TabDuplicheDett)
        CaricaGriglia()
    End Sub

    Public Sub EliminaSchema()
        If MsgBoxResult.Yes = MsgBox("Si desidera veramente eliminare lo schema selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) Then
            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb("")
            Dim SQL As String = "DELETE FROM Z_TabDupliche WHERE CodErogante = " & m_CodErogante & " AND ID = " & m_ID
            EseguiSQL(SQL)
            SQL = "DELETE FROM Z_TabDuplicheDett WHERE CodErogante = " & m_CodErogante & " AND ID = " & m_ID
            EseguiSQL(SQL)
            CaricaCombo()
        End If
    End Sub

    Public Sub EliminaRiga()
        If MsgBoxResult.Yes = MsgBox("Si desidera veramente eliminare la riga corrente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) Then
            Dim SQL As String
            Dim oRow As DataGridViewRow
            oRow = DG1.CurrentRow()
            ' Mono's grid selects a row by its header without making it current, as .NET does: the selected row then.
            If DG1.SelectedRows.Count > 0 Then oRow = DG1.SelectedRows(0)
            If IsNumeric(oRow.Cells("Nuri").Value) Then
                If GlobERO IsNot Nothing Then GlobERO.Close()
                GlobERO = ImpostaConnOleDb("")
                SQL = "DELETE FROM Z_TabDuplicheDett WHERE CodErogante = " & m_CodErogante & " AND ID = " & m_ID & " AND Nuri =" & oRow.Cells("Nuri").Value
                EseguiSQL(SQL)
                CaricaGriglia()
            End If
            oRow = Nothing
        End If
    End Sub

    Public Sub InserisciRiga()
        Dim Nuri As Integer = 0
        Dim RS As SqlDataReader = Nothing
        Dim SQL As String = ""
        If GlobERO IsNot Nothing Then GlobERO.Close()
        GlobERO = ImpostaConnOleDb("")
        SQL = "SELECT MAX(Nuri) as M FROM Z_TabDuplicheDett WHERE CodErogante = " & m_CodErogante & " AND ID = " & m_ID
        EseguiSQLRS(SQL, RS)
        If RS.Read() Then
            Nuri = Nz(RS("M"), 0)
        End If
        RS.Close()
        SQL = "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri) SELECT " & m_CodErogante & ", " & m_ID & ", " & Nuri + 1
        EseguiSQL(SQL)
        CaricaGriglia()
    End Sub


    Function ImpostaConnOleDb(ByVal path As String, Optional ByVal Pwd As String = "", Optional ByVal tipo As Integer = 1) As Data.SqlClient.SqlConnection

        ImpostaConnOleDb = New Data.SqlClient.SqlConnection
        Try
            ImpostaConnOleDb.ConnectionString = m_ConnString
            ImpostaConnOleDb.Open()
        Catch E As Exception
            MsgBox(E.Message & " in procedure ImpostaConnOleDb" & vbCrLf & path)
            ImpostaConnOleDb = Nothing
        End Try
        Return ImpostaConnOleDb
    End Function

    Function EseguiSQL(ByVal stSQL As String) As Boolean
        Dim cmd As New Data.SqlClient.SqlCommand
        Try
            cmd.CommandText = stSQL
            cmd.Connection = GlobERO
            cmd.ExecuteNonQuery()
            cmd = Nothing
            EseguiSQL = True
        Catch E As Exception
            MsgBox(E.Message & " in EseguiSQL")
            EseguiSQL = False
        End Try
        Return EseguiSQL
    End Function

    Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlClient.SqlDataReader)
        Dim cmd As New SqlCommand
        Try
            cmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            cmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            cmd.Connection.Open()
            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch E As Exception
            MsgBox(E.Message & " in EseguiSQLRS")
        End Try
    End Sub

End Class
