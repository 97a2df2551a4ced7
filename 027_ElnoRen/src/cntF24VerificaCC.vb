' Provides a COM-visible user control that checks whether cost centres chosen by a caller already
' appear on rows of the F_F24Gen table for a given CodErogante and period. The host sets
' ParametriConnessione, a SqlClient connection string, before calling VerificaCentriCosto. That
' method opens a connection through ImpostaConnOleDb and runs its query through EseguiSQLRS, which
' gives each reader a connection of its own. The answer is the month taken from the first matching
' row, or 0. The other members repeat the ActiveX plumbing of cntF24: COM events, OLE colours, and
' focus and validation driven from window messages and child controls.
Imports System.Math
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

''' <summary>
''' The GUID constants fix the COM identities clients bind to; changing them makes this a different
''' COM class.
''' </summary>
<ComClass(cntF24VerificaCC.ClassId, cntF24VerificaCC.InterfaceId, cntF24VerificaCC.EventsId)> _
Public Class cntF24VerificaCC
    Inherits System.Windows.Forms.UserControl

    Private m_Server As String
    Private m_Database As String
    Private m_UserID As String
    Private m_PWD As String
    ''' <summary>
    ''' Held as text while IDUtente is an Integer property, so each access converts implicitly.
    ''' </summary>
    Private m_IDUtente As String
    ''' <summary>
    ''' Starts as an empty connection and is replaced on each VerificaCentriCosto call by the one
    ''' ImpostaConnOleDb opens; that call's Finally closes it. The readers do not run on it.
    ''' </summary>
    Private GlobERO As New SqlClient.SqlConnection
    ''' <summary>
    ''' Set through ParametriConnessione; ImpostaConnOleDb and EseguiSQLRS both build their
    ''' connections from it, so it must be set before VerificaCentriCosto.
    ''' </summary>
    Private m_ConnString As String

    Public Const ClassId As String = "cd16942b-9265-409a-8440-da2368d6a507"
    Public Const InterfaceId As String = "06a93af7-83d9-4d4d-a1ec-6020f2050152"
    Public Const EventsId As String = "73ca69d4-e8fa-4a5b-bf64-178137d0571c"

    <EditorBrowsable(EditorBrowsableState.Never), _
        ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never), _
        ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    Public Event Click()
    Public Event DblClick()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Public Property Server() As String

        Get
            Return m_Server
        End Get

        Set(ByVal value As String)
            m_Server = value
        End Set
    End Property

    Public Property Database() As String
        Get
            Return m_Database
        End Get

        Set(ByVal value As String)
            m_Database = value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return m_UserID
        End Get

        Set(ByVal value As String)
            m_UserID = value
        End Set
    End Property

    Public Property PWD() As String
        Get
            Return m_PWD
        End Get

        Set(ByVal value As String)
            m_PWD = value
        End Set
    End Property

    Public Property IDUtente() As Integer
        Get
            Return m_IDUtente
        End Get

        Set(ByVal value As Integer)
            m_IDUtente = value
        End Set
    End Property

    Public Overloads Property Visible() As Boolean
        Get
            Visible = MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Public Overloads Property Enabled() As Boolean
        Get
            Enabled = MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    Public Overloads Property ForegroundColor() As Integer
        Get
            ForegroundColor = ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property 'ForegroundColor

    Public Overloads Property BackgroundColor() As Integer
        Get
            BackgroundColor = ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property 'BackgroundColor

    Public Overloads Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get

        Set(ByVal Value As Image)
            If Value IsNot Nothing Then
                'What you are doing in this code block is not supported
                MsgBox("Setting the background image of an Interop " & "UserControl is not supported, please use a PictureBox " & "instead.", vbInformation)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property 'BackgroundImage

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        OnCreateControl()
    End Sub

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_DESTROY As Integer = &H2
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        If m.Msg = WM_SETFOCUS Then
            OnEnter(New System.EventArgs)
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) Then
            'Activate the control
            If Not (ContainsFocus) Then _
            OnEnter(New System.EventArgs)
        ElseIf (m.Msg = WM_DESTROY) Then
            If (Not IsDisposed AndAlso Not Disposing) Then
                Dispose()
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (ContainsFocus) Then
            Return
        End If
        OnLeave(e)
        If (Me.CausesValidation) Then
            Dim c As New CancelEventArgs
            OnValidating(c)
            If c.Cancel AndAlso Not (ActiveControl Is Nothing) Then _
            ActiveControl.Focus() Else OnValidated(e)
        End If
    End Sub

    ''' <summary>
    ''' The result is the month read from Peri of the first matching row, and 0 when nothing matches
    ''' or the selection is empty. Any exception is passed on to the caller.
    ''' </summary>
    Public Function VerificaCentriCosto(ByVal CodErogante As Integer, ByVal Periodo As String, ByVal CentriCostoSelezionati As String) As Integer
        ' The split runs before the empty check, so a Nothing argument throws here, before any
        ' connection is opened.
        Dim aCC() As String = CentriCostoSelezionati.Split(CChar(","))
        Dim Mese As Integer = 0

        Dim rsA As SqlDataReader = Nothing
        Try
            ' Opened before the empty-selection check, and the Finally closes it on every path,
            ' including that early exit. If opening fails, a message is shown, GlobERO becomes
            ' Nothing and the search still runs, because the readers open their own connections.
            GlobERO = ImpostaConnOleDb()

            ' Returns 0 through the function name; Exit Function still runs the Finally block.
            If CentriCostoSelezionati = "" Then
                VerificaCentriCosto = 0
                Exit Function
            End If

            Dim SQL As String
            ' CodErogante is an Integer, so it is appended as a number and needs no quoting.
            SQL = "SELECT Peri, CentriDiCosto FROM F_F24Gen WHERE CodErogante = " & CodErogante

            'aggiunto in data 2015-06-29 verifica solo per il periodo selezionato
            SQL = SQL & " AND left(peri,6) = '" & Replace(Periodo, "'", "''") & "'"

            ' Rows whose CentriDiCosto equals the whole selection string exactly are left out. For
            ' selection "A,B", a row holding "A,B" is skipped, but rows holding "B,A" or "B" are
            ' examined. Quotes are doubled to keep the SQL literal intact.
            SQL = SQL & " AND CentriDiCosto <> '" & Replace(CentriCostoSelezionati, "'", "''") & "'"

            Dim CC As String
            Dim Elem() As String
            Dim CCPresenti As String
            Dim strCCPres As String

            ' The same query runs once more for each selected centre, and each row's list is
            ' compared against that single centre; the first centre that finds a row ends the
            ' search.
            For Each CC In aCC
                ' On failure, EseguiSQLRS only shows a message and leaves rsA as it was, so the
                ' Read that follows throws and the exception reaches the caller.
                EseguiSQLRS(SQL, rsA)
                While rsA.Read
                    ' A NULL column goes through Utilita.Nz with an empty fallback before it is
                    ' split on commas.
                    CCPresenti = CStr(Utilita.Nz(rsA("CentriDiCosto"), ""))
                    Elem = CCPresenti.Split(CChar(","))
                    ' A row with an empty centre list matches whichever centre is being checked.
                    If Elem(0) = "" And Elem.Length = 1 Then
                        ' The month is the two characters starting at index 6 of Peri: "20150607"
                        ' gives "07" and Mese becomes 7. A Peri shorter than 8 characters throws
                        ' to the caller. A value of "00" leaves Mese at 0, so the search goes on
                        ' as if nothing matched.
                        Mese = CInt(rsA("Peri").ToString.Substring(6, 2))
                    Else
                        ' The comparison is exact and case-sensitive with no trimming, so a stored
                        ' " B" does not match a selected "B".
                        For Each strCCPres In Elem
                            If CC = strCCPres Then
                                Mese = CInt(rsA("Peri").ToString.Substring(6, 2))
                                Exit For
                            End If
                        Next
                    End If
                    ' The first hit leaves the row loop, and the check after Close ends the whole
                    ' search.
                    If Mese <> 0 Then Exit While
                End While
                ' Closing the reader also closes its connection, because EseguiSQLRS opens it with
                ' CloseConnection.
                rsA.Close()
                If Mese <> 0 Then Exit For
            Next
        Finally
            ' Covers an exception thrown while a reader is still open; after a normal pass the
            ' reader is already closed.
            If rsA IsNot Nothing AndAlso Not rsA.IsClosed Then rsA.Close()
            If GlobERO IsNot Nothing Then GlobERO.Close()
        End Try
    OutOfHere:
        ' Mese is still 0 here when no row matched for any selected centre.
        Return Mese
    End Function


    ''' <summary>
    ''' Runs stSQL on a new connection built from m_ConnString and hands the open reader back
    ''' through rs. The caller owns the reader, and closing it closes the connection. Errors are
    ''' shown in a message box and not rethrown, so rs keeps its previous value.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)
        Dim cmd As New SqlCommand
        Try
            cmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            cmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            cmd.Connection.Open()
            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch exc As Exception
            MsgBox(exc.Message & " in EseguiSQLRS")
        End Try
    End Sub

    ''' <summary>
    ''' Returns an open connection built from m_ConnString, or Nothing after a message box when
    ''' opening fails; callers must allow for Nothing.
    ''' </summary>
    Private Function ImpostaConnOleDb() As SqlClient.SqlConnection
        Dim Conn As SqlClient.SqlConnection = New SqlConnection

        Try
            Conn.ConnectionString = m_ConnString
            Conn.Open()
            ImpostaConnOleDb = Conn
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure ImpostaConnOleDb")
            ImpostaConnOleDb = Nothing
        End Try
    End Function

    ''' <summary>
    ''' A SqlClient connection string, without a Provider entry.
    ''' </summary>
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get

        Set(ByVal value As String)
            ' Each query reads this value when it opens its connection, so a change affects only
            ' queries started afterwards.
            m_ConnString = value
        End Set
    End Property

    Private Sub cntF24VerificaCC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
