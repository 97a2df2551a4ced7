' Hosts a WinForms user control exposed to COM as an ActiveX control, showing a row of launcher
' buttons for add-on programs and web pages. The host sets ParametriConnessione, IDUtente,
' CodErogante and PathAPP, then calls Init with a semicolon list that decides which buttons appear
' and where. Button handlers read per-user values from A_TBConf through GetValore, or check a row
' in A_Abilitazioni through GetAbilitazione. Both open their own connection from the stored
' connection string and run the query via EseguiSQLRS. The WndProc override and ValidationHandler
' raise the focus and validation events that a hosting WinForms form would otherwise raise.
Imports System.Runtime.InteropServices
Imports System.ComponentModel


''' <summary>
''' The three GUID constants below fix the COM class, interface and events identities; changing any
''' of them makes registered COM clients see a different control.
''' </summary>
<ComClass(cntZenlario.ClassId, cntZenlario.InterfaceId, cntZenlario.EventsId)> _
Public Class cntZenlario
    Inherits System.Windows.Forms.UserControl

    'COM Registration Methods
    <ComRegisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs when the assembly is registered for COM; the shared helper writes the
        ' control-specific registration entries for type t.
        ComRegistration.RegisterControl(t)

    End Sub

    <ComUnregisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ' Runs when the assembly is unregistered for COM and removes what Register added for type
        ' t.
        ComRegistration.UnregisterControl(t)
    End Sub
    ''' <summary>
    ''' Connection string used by every query; it must be set through ParametriConnessione before
    ''' any button that reads the database is clicked.
    ''' </summary>
    Private m_ConnString As String
    Private m_IDUtente As Integer
    Private m_CodErogante As Integer
    ''' <summary>
    ''' Installation root that the relative settings paths are appended to directly, with no
    ''' separator inserted between them.
    ''' </summary>
    Private m_Path As String 'ALAKIT o ALAPAG

    ''' <summary>
    ''' Relative executable paths read from application settings when the instance is created; each
    ''' is joined to m_Path at click time.
    ''' </summary>
    Private ReadOnly APPZenlario As String = My.Settings.PathAPPeDotto
    Private ReadOnly APPGalrira As String = My.Settings.PathAPPGalrira
    ''' <summary>
    ''' This is absolute (setting PathAPPMonitor) and does not depend on PathAPP.
    ''' </summary>
    Private ReadOnly pathMonitor As String = My.Settings.PathAPPMonitor
    Private Const processNameMonitor As String = "APPMonitor"
    ''' <summary>
    ''' Codes accepted in the Init list. They are powers of two, but Init tests each entry for
    ''' equality, so a combined value such as 5 matches no case and shows no button.
    ''' </summary>
    Private Enum E_Abilitazioni As Integer
        zenlaRio = 1
        WebRoot = 2
        cmy = 4
        ZZToner = 8
        Datto = 16
        RilevPres = 32
        FattInCloud = 64
    End Enum

    ''' <summary>
    ''' FattInCloud's value, 112, is the IDProg looked up in A_Abilitazioni when its button is
    ''' clicked.
    ''' </summary>
    Private Enum E_Prodotti As Integer
        zenlaRio = -1
        WebRoot = -2
        cmy = -3
        ZZToner = -4
        Datto = -5
        RilevPres = -6
        FattInCloud = 112
    End Enum

    ' COM GUIDs
    Public Const ClassId As String = "c80f4fa2-7cea-4312-9401-9f7e77b33060"
    Public Const InterfaceId As String = "5766be96-425d-4bdd-9ad1-f285cd88ded2"
    Public Const EventsId As String = "69287138-c009-4172-9927-26120c4f3c4c"


    ''' <summary>
    ''' Parameterless events surfaced to COM clients through the events interface; the WinForms
    ''' Click and DoubleClick handlers below re-raise them.
    ''' </summary>
    Public Event Click()
    Public Event DblClick()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub


#Region "Control Properties"

    ' Visible, Enabled and BackColor work out of the box if we just define a Public property
    ' and delegate to the base class implementation, so no special action is required.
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

    ' Forecolor is specified as a color, so it will be translated into an OLE type before
    ' it is actually passed to or exposed to COM. As a result, the underlying type is "int".
    Public Shadows Property ForegroundColor() As Integer
        Get
            ' Converts between System.Drawing.Color and the integer OLE color that COM hosts use,
            ' in both directions, so a COM client never handles a Color value.
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get

        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property
    ' BackgroundColor property
    Public Shadows Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get

        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    ' BackgroundImage is specified as an Image, so it will be translated into an OLE type
    ' before it is actually passed to or exposed to COM.
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' Always reports no image; the setter clears any base image and warns only when a
            ' non-null image was passed.
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property
    Public Property IDUtente() As Integer
        Get
            Return m_IDUtente
        End Get
        Set(ByVal Value As Integer)
            m_IDUtente = Value
        End Set
    End Property
    Public Property CodErogante() As Integer
        Get
            Return m_CodErogante
        End Get
        Set(ByVal Value As Integer)
            m_CodErogante = Value
        End Set
    End Property
    Public Property PathAPP() As String
        Get
            Return m_Path  'ALAKIT o ALAPAG
        End Get
        Set(ByVal Value As String)
            m_Path = Value
        End Set
    End Property

    Public Overrides Sub Refresh()
        ' Ensures that the user control is redrawn properly
        MyBase.Refresh()
    End Sub

#End Region


#Region "Standard ActiveX UserControl behaviors"

    ' COM controls must handle the LostFocus event and ask the site to activate the
    ' next control in the tab order, as there is no parent form to do this for them.
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region


#Region "Workarounds for VB6 Auto Container Semantics"

    Public Sub New()
        MyBase.new()
        InitializeComponent()
        ' OnCreateControl is invoked explicitly right after InitializeComponent, so its handling
        ' runs as part of construction.
        OnCreateControl()
    End Sub

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case &H7
                ' We received a WM_SETFOCUS
                OnEnter(New EventArgs)
            ' Only the two button codes tested below raise OnEnter, and only when focus is not
            ' already inside the control, so a click within an already focused control does not
            ' raise Enter again.
            Case &H210
                ' We received a WM_PARENTNOTIFY
                If _
                m.WParam.ToInt32 = &H201 OrElse _
                m.WParam.ToInt32 = &H204 _
                Then
                    ' This message was sent to notify us the user clicked a mouse button.
                    If Not ContainsFocus Then OnEnter(New EventArgs)
                End If

            ' The IsDisposed and Disposing checks keep Dispose from running a second time when
            ' disposal is already under way.
            Case &H2
                ' We received a WM_DESTROY
                If _
                    Not IsDisposed AndAlso _
                    Not Disposing _
                    Then
                    ' This message was sent to notify us we are being destroyed.
                    Dispose()
                End If
        End Select

        ' In all cases, allow the base control to process the message.
        MyBase.WndProc(m)

    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each added child gets ValidationHandler wired through the helper, so focus leaving a
        ' child can raise this control's Leave and validation events.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ''' <summary>
    ''' Runs for child controls. Once focus has left the whole control it raises Leave and then, if
    ''' CausesValidation is set, Validating. A cancelled Validating returns focus to the active
    ''' child and skips Validated; otherwise Validated follows.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Focus still on this control: nothing to do.
        If ContainsFocus Then Return

        OnLeave(e)

        If CausesValidation Then
            Dim m_cea As New System.ComponentModel.CancelEventArgs()
            OnValidating(m_cea)
            If m_cea.Cancel AndAlso Not (ActiveControl Is Nothing) Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub



#End Region


    ''' <summary>
    ''' Reads one Valore from A_TBConf for Chiave, doubling any single quotes inside the SQL
    ''' literal. IDUtente filters only when above zero, so 0 matches rows for any user. With no row
    ''' the result is ValDefault. After an error a message box appears and the function returns
    ''' Nothing. Finally closes the connection in every case.
    ''' </summary>
    Public Function GetValore(ByVal Chiave As String, Optional ByVal IDUtente As Long = 0, _
                         Optional ByVal ValDefault As String = "") As String
        Dim rs As SqlClient.SqlDataReader
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = m_ConnString
            cn.Open()
            Dim stSQL As String = "SELECT Valore FROM A_TBConf WHERE Chiave = '" & Replace(Chiave, "'", "''") & "'"
            If IDUtente > 0 Then
                stSQL += " AND IDUtente = " & IDUtente
            End If
            ' If EseguiSQLRS fails it leaves rs as Nothing, so rs.Read throws and the Catch below
            ' shows a second message.
            EseguiSQLRS(stSQL, rs, cn)
            ' Only the first row returned is used, even when several users match.
            If rs.Read Then
                GetValore = Nz(rs("valore"), "")
            Else
                GetValore = ValDefault
            End If
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure GetValore")
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Looks up the Chiave stored for a program ID in A_Abilitazioni and returns "" when no row
    ''' exists; callers treat any non-empty result as enabled.
    ''' </summary>
    Public Function GetAbilitazione(ByVal IDProg As Integer) As String
        Dim rs As SqlClient.SqlDataReader
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = m_ConnString
            cn.Open()
            Dim stSQL As String = "SELECT Chiave FROM A_Abilitazioni WHERE IDProg = " & IDProg
            EseguiSQLRS(stSQL, rs, cn)
            If rs.Read Then
                GetAbilitazione = Nz(rs("Chiave"), "")
            Else
                GetAbilitazione = ""
            End If
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure GetValore")
        End Try
    End Function
    ''' <summary>
    ''' Runs a query on an already open connection and hands the reader back through rs. On failure
    ''' it shows the message and leaves rs as it was, and the caller reads from rs.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlClient.SqlDataReader, ByRef cn As SqlClient.SqlConnection)
        Dim objCMD As New SqlClient.SqlCommand
        Try
            objCMD.CommandText = stSQL
            objCMD.Connection = cn
            rs = objCMD.ExecuteReader()
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Executes a non-query on an already open connection and returns True on success. On failure
    ''' it shows a message and returns False rather than throwing.
    ''' </summary>
    Public Function EseguiSQL(ByVal stSQL As String, ByRef cn As SqlClient.SqlConnection) As Boolean
        Dim objCMD As New SqlClient.SqlCommand
        Try
            objCMD.CommandText = stSQL
            objCMD.Connection = cn
            objCMD.ExecuteNonQuery()
            objCMD = Nothing
            EseguiSQL = True
        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQL")
            EseguiSQL = False
        End Try
    End Function
    Public Sub Init(ByVal Abilitazioni As String)
        ' Each entry's position in the list picks its slot, not its value. Slot i sits at Left =
        ' (59 + 6) * i, so "1;0;4" puts zenlaRio at 0, leaves a gap at 65 and puts Galrira at 130.
        Dim valori() As String = Abilitazioni.Split(";")
        ' Each entry must be numeric, because the comparison with 0 converts the string. A blank
        ' entry, such as one after a trailing semicolon, raises an exception out of Init. A code
        ' with no case below leaves its slot empty.
        For i As Integer = 0 To valori.Length - 1
            If valori(i) <> 0 Then
                Select Case valori(i)
                    Case E_Abilitazioni.zenlaRio
                        Me.btneDotto.Visible = True
                        ' Every slot steps by btneDotto's width, so the spacing only lines up
                        ' while all buttons share that width.
                        Me.btneDotto.Left = (Me.btneDotto.Width + 6) * i
                    Case E_Abilitazioni.cmy
                        Me.btnGalrira.Visible = True
                        Me.btnGalrira.Left = (Me.btneDotto.Width + 6) * i
                    Case E_Abilitazioni.Datto
                        Me.btnDatto.Visible = True
                        Me.btnDatto.Left = (Me.btneDotto.Width + 6) * i
                    Case E_Abilitazioni.WebRoot
                        Me.btnWebRoot.Visible = True
                        Me.btnWebRoot.Left = (Me.btneDotto.Width + 6) * i
                    Case E_Abilitazioni.ZZToner
                        Me.btn00Toner.Visible = True
                        Me.btn00Toner.Left = (Me.btneDotto.Width + 6) * i
                    Case E_Abilitazioni.RilevPres
                        Me.btnRilevPres.Visible = True
                        Me.btnRilevPres.Left = (Me.btneDotto.Width + 6) * i
                    Case E_Abilitazioni.FattInCloud
                        Me.btnFattInCloud.Visible = True
                        Me.btnFattInCloud.Left = (Me.btneDotto.Width + 6) * i

                End Select

            End If
        Next
    End Sub

    Private Sub btneDotto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneDotto.Click
        Try
            ' Both credentials are read from A_TBConf filtered by this user. If either is empty,
            ' the button opens the web page instead of launching the program.
            Dim login As String = Me.GetValore("zenlaRioLogin", m_IDUtente, "")
            Dim password As String = Me.GetValore("zenlaRioPassword", m_IDUtente, "")
            If login <> "" And password <> "" Then
                If IO.File.Exists(m_Path & APPZenlario) Then
                    ' Arguments end with a semicolon: login a and password b give "a;b;".
                    Dim Parameter As String = login & ";" & password & ";"
                    Process.Start(m_Path & APPZenlario, Parameter)
                Else
                    MsgBox("Il file " & m_Path & "\APPEstensioni\APPeDotto\APPeDotto.exe non esiste!", MsgBoxStyle.Exclamation)
                End If
            Else
                Process.Start("http://suite.zenlario.com")
            End If
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btneDotto_Click")
        End Try
    End Sub

    Private Sub btnWebRoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRoot.Click
        Try
            ' Starting a web address goes through the shell, which opens it in the default
            ' browser.
            Process.Start("http://www.gestionale.example")
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnWebRoot_Click")
        End Try
    End Sub

    Private Sub btnGalrira_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGalrira.Click
        Try
            Dim Parameter As String
            ' PathAPP must not end with a backslash, because APPGalrira already starts with one.
            Dim FullPath As String = m_Path & APPGalrira
            If IO.File.Exists(FullPath) Then
                ' IDUtente and CodErogante are joined by a comma, so 12 and 3 give "12,3".
                Parameter = m_IDUtente & "," & m_CodErogante
                Process.Start(FullPath, Parameter)
            Else
                MsgBox("Il file " & m_Path & "\APPEstensioni\APPGalrira\APPGalrira.exe non esiste!", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnCmy_Click")
        End Try
    End Sub

    Private Sub btn00Toner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn00Toner.Click
        Try
            Process.Start("http://www.gestionale.example/servizi/00toner-brochure.pdf")
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btn00Toner_Click")
        End Try
    End Sub

    Private Sub btnDatto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatto.Click
        Try
            Process.Start("http://www.gestionale.example")
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnDatto_Click")
        End Try
    End Sub

    Private Sub btnRilevPres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRilevPres.Click
        Try
            Process.Start("http://www.gestionale.example")
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnRilevPres_Click")
        End Try
    End Sub

    Private Sub btnFattInCloud_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFattInCloud.Click
        Dim msgInfo As String
        Try
            ' A non-empty Chiave for program 112 turns the feature on; otherwise the information
            ' message below is shown.
            If GetAbilitazione(E_Prodotti.FattInCloud) <> "" Then
                ' If the monitor executable is missing, nothing happens and no message is shown.
                If IO.File.Exists(pathMonitor) Then
                    Dim AListProcess() As Process = Process.GetProcessesByName(processNameMonitor)
                    ' UBound of an empty array is -1, so this branch runs when at least one
                    ' process with that name exists. In that case only the Wakeup flag is written
                    ' to the per-user VB settings area. Otherwise the program is started first and
                    ' the flag is written after.
                    If UBound(AListProcess) >= 0 Then
                        ' bring the APPMonitor to the front and maximize it 
                        SaveSetting("ALAPAGPLUS", "Monitor", "Wakeup", "1")
                    Else
                        Process.Start(pathMonitor)
                        SaveSetting("ALAPAGPLUS", "Monitor", "Wakeup", "1")
                    End If
                End If
            Else
                msgInfo = "La funzione riepilogo attività di studio è disponibile su richiesta di attivazione." & vbCrLf & vbCrLf
                msgInfo += "Se sei interessato alle funzionalità o vuoi vedere una dimostrazione "
                msgInfo += "contattaci allo 0123.456789 oppure invia una mail a info@azienda.example"
                MsgBox(msgInfo, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnFattInCloud_Click")
        End Try
    End Sub
End Class
