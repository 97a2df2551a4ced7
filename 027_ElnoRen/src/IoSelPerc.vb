' Shows a drop-down list of people tied to one erogante code and exposes it as a COM control.
' Setting CodErogante, or calling AggiungiNuovo, AggiornaDip or EliminaPercipiente, reloads the
' list through CaricaDati. CaricaDati fills the dataset in one of three orderings chosen by
' m_modalita, which the cmdAlfCod button cycles. When the combo's selection changes, the chosen
' code and text are cached and SceltaEffettuata is raised for the host. ParametriConnessione must
' be set before any reload, because CaricaDati copies it into the table adapter on every call.
Imports System.Data.SqlClient
<Microsoft.VisualBasic.ComClass("f10a47e1-b6c5-4074-9260-f9bf7fc3a9be", _
"a1f92716-9028-4ea4-8fb0-c389a9c5d6df", "cad0c4d2-257b-4dd7-9a92-4e10248c99ee")> _
Public Class IoSelPerc

    ''' <summary>
    ''' These three constants repeat the GUIDs in the ComClass attribute and must stay equal to
    ''' them, so the class, interface and event interface keep the identity they were registered
    ''' with.
    ''' </summary>
    Public Const ClassId As String = "f10a47e1-b6c5-4074-9260-f9bf7fc3a9be"
    Public Const InterfaceId As String = "a1f92716-9028-4ea4-8fb0-c389a9c5d6df"
    Public Const EventsId As String = "cad0c4d2-257b-4dd7-9a92-4e10248c99ee"

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.OnCreateControl()
    End Sub
    '----------
    Private GlobERO As New SqlConnection
    '------------membri privati che conterranno la conoscenza dei clienti scelti
    Private m_CodErogante As Integer
    ''' <summary>
    ''' Starts at 0, so if the first selection's value is 0 it matches the cache and raises no
    ''' SceltaEffettuata.
    ''' </summary>
    Private m_CodDipendente As Long
    Private m_CoNo As String
    Private m_Cofi As String
    ''' <summary>
    ''' List ordering: 0 alphabetic, 1 by code, 2 by codice fiscale. Load sets it to 0 and cmdAlfCod
    ''' cycles it.
    ''' </summary>
    Private m_modalita As Integer
    Private m_ConnString As String

    '------------evento click reinviato
    Public Event Click()

    '------------evento double - click reinviato
    Public Event DblClick()

    '------------evento per scelta percipiente
    Public Event SceltaEffettuata()

    '-------- Gestione degli eventi di ActiveX
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.Runtime.InteropServices.ComRegisterFunctionAttribute()> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs during COM registration of the assembly and passes the control-specific
        ' registration work to ComRegistration.
        ComRegistration.RegisterControl(t)
    End Sub
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.Runtime.InteropServices.ComUnregisterFunctionAttribute()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ' Re-raised without arguments, so the COM host receives a plain Click event.
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    ''' <summary>
    ''' Also handles LostFocus, so a value committed when leaving the combo is caught. Because the
    ''' new value is compared with the cache, SceltaEffettuata fires once per real change, and
    ''' leaving without a change raises nothing.
    ''' </summary>
    Private Sub txtPerc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc.SelectedIndexChanged, txtPerc.LostFocus
        If Me.m_CodDipendente <> Me.txtPerc.SelectedValue Then
            Me.m_CodDipendente = Me.txtPerc.SelectedValue
            Me.m_CoNo = Me.txtPerc.Text
            RaiseEvent SceltaEffettuata()
        End If
    End Sub

    '------------membri pubblici per l'accettazione dell'informazione
    Public Property CodErogante() As Integer
        Get
            Return Me.m_CodErogante
        End Get
        Set(ByVal Value As Integer)
            Me.m_CodErogante = Value
            ' Changing the erogante reloads the list at once, so ParametriConnessione must already
            ' hold a connection string.
            Me.CaricaDati()
        End Set
    End Property

    Public Property CodDipendente() As Integer
        Get
            Return Me.m_CodDipendente
        End Get
        Set(ByVal Value As Integer)
            ' Only moves the combo. The cached code changes through txtPerc_SelectedIndexChanged,
            ' so the getter shows the new value only after the combo accepts it.
            Me.txtPerc.SelectedValue = Value
        End Set
    End Property

    Public Property CoNo() As String
        Get
            Return Me.m_CoNo
        End Get
        Set(ByVal Value As String)
            Me.txtPerc.Text = Value
        End Set
    End Property
    Public Property CoFi() As String
        Get
            ' Read straight from the text box, with no cached copy, unlike CoNo.
            Return Me.txtCofi.Text
        End Get
        Set(ByVal Value As String)
            Me.txtCofi.Text = Value
        End Set
    End Property

    Public Property ParametriConnessione() As String
        Get
            Return Me.m_ConnString
        End Get
        Set(ByVal Value As String)
            ' Only stored here; it takes effect at the next CaricaDati.
            Me.m_ConnString = Value
        End Set
    End Property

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

    Public Overloads Property ForegroundColor() As Integer
        Get
            ' Colours cross the COM boundary as OLE colour integers and are converted in both
            ' directions.
            Return GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = GetColorFromOleColor(Value)
        End Set
    End Property

    Public Overloads Property BackgroundColor() As Integer
        Get
            Return GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = GetColorFromOleColor(Value)
        End Set
    End Property

    Public Overloads Overrides Property BackgroundImage() As Image
        Get
            ' Always reports no image. The setter warns when given a non-null image and clears the
            ' base image in every case.
            Return Nothing
        End Get
        Set(ByVal Value As Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", vbInformation)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        HandleFocus(Me)
    End Sub

    <System.Security.Permissions.SecurityPermissionAttribute(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Enter is raised from the window message itself. For message &H210, only the two listed
        ' WParam values count, and only while focus is outside the control.
        If m.Msg = &H7 Then
            Me.OnEnter(New System.EventArgs)
        End If
        If (m.Msg = &H210) Then
            If (m.WParam.ToInt32 = &H201 OrElse m.WParam.ToInt32 = &H204) Then
                If (Me.ContainsFocus = False) Then
                    Me.OnEnter(New System.EventArgs)
                End If
            End If
        End If
        ' The control disposes itself when message &H2 arrives. The guard keeps Dispose from
        ' running again while disposal is already under way.
        If m.Msg = &H2 AndAlso Not IsDisposed AndAlso Not Disposing Then
            Dispose()
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Every child added is wired to ValidationHandler, so leaving a child can run the
        ' control's own Leave and validation sequence.
        WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus moving between children inside the control is ignored. If Validating is cancelled,
        ' focus returns to the active child and Validated is not raised.
        If Me.ContainsFocus Then Exit Sub
        Me.OnLeave(e)
        If Me.CausesValidation Then
            Dim args As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(args)
            If args.Cancel AndAlso Me.ActiveControl IsNot Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads and reselects Cod until the combo accepts it or about 5 seconds have been counted,
    ''' then raises SceltaEffettuata either way. The stopwatch is paused while the loop condition is
    ''' checked, so the count covers mainly reloading and selecting. For example, if each reload
    ''' takes 2 s and Cod never appears, the checks read 2000, 4000, then 6000, and the loop exits
    ''' after three reloads.
    ''' </summary>
    Public Sub AggiungiNuovo(Optional ByVal Cod As Integer = 0)
        Dim TempoTrascorso As Stopwatch = Stopwatch.StartNew()
        Dim etichetta As Single

        Try
            Dim ElapsedMs As Long

            Do
                ' effettuo timeout a 5 secondi durante il quale riprovo a recuperare le info su dipendente
                Call Me.CaricaDati()
                Me.txtPerc.SelectedValue = Cod
                TempoTrascorso.Stop()
                ElapsedMs = TempoTrascorso.ElapsedMilliseconds
                etichetta = ElapsedMs.ToString
                If etichetta > 5000 Then
                    Exit Do
                Else
                    TempoTrascorso.Start()
                End If
            Loop Until Me.txtPerc.SelectedValue = Cod
            'ok, eseguo modfiche 
            RaiseEvent SceltaEffettuata()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in AggiungiNuovo of IoSelPerc", vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the text the combo would show for this entry: Cod padded to five digits and joined to
    ''' CoNo. For Cod 42 and CoNo "ABC", mode 1 gives "00042 - ABC" and any other mode gives "ABC -
    ''' 00042". The loop tests before reloading, so if the text already matches, nothing is
    ''' reloaded. Otherwise it keeps the same 5-second limit as AggiungiNuovo.
    ''' </summary>
    Public Sub AggiornaDip(ByVal CoNo As String, Optional ByVal Cod As Integer = 0)
        Dim TempoTrascorso As Stopwatch = Stopwatch.StartNew()
        Dim etichetta As Single
        Dim codcercato As String
        Try
            If m_modalita = 1 Then
                codcercato = Format(Cod, "00000") & " - " & CoNo
            Else
                codcercato = CoNo & " - " & Format(Cod, "00000")
            End If
            Dim ElapsedMs As Long
            Do Until Me.txtPerc.Text = codcercato
                ' effettuo timeout a 5 secondi durante il quale riprovo a recuperare le info su dipendente
                Call Me.CaricaDati()
                Me.txtPerc.SelectedValue = Cod
                TempoTrascorso.Stop()
                ElapsedMs = TempoTrascorso.ElapsedMilliseconds
                etichetta = ElapsedMs.ToString
                If etichetta > 5000 Then
                    Exit Do
                Else
                    TempoTrascorso.Start()
                End If
            Loop
            'ok, eseguo modfiche
            RaiseEvent SceltaEffettuata()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in AggiornaDip of IoSelPerc", vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the list after a removal and notifies the host. The cached code and text are left
    ''' unchanged here.
    ''' </summary>
    Public Sub EliminaPercipiente()
        Call Me.CaricaDati()
        RaiseEvent SceltaEffettuata()
    End Sub
    ''' <summary>
    ''' Cycles the ordering 0 to 1 to 2 and back to 0, reloads with the new ordering, and returns
    ''' focus to the combo.
    ''' </summary>
    Private Sub cmdAlfCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlfCod.Click
        Select Case m_modalita
            Case 0
                m_modalita = 1
            Case 1
                m_modalita = 2
            Case 2
                m_modalita = 0
        End Select
        CaricaDati()
        Me.txtPerc.Focus()
    End Sub
    Private Sub CaricaDati()
        ' The cursor is reset after the Try, so it returns to default even when a fill fails and
        ' the error is shown.
        Cursor = Cursors.WaitCursor
        Try
            ' Each mode sets the button caption to its own letter and shows txtCono only in mode
            ' 2. Every fill is filtered by m_CodErogante.
            Z_AnaDPTableAdapter.Connection.ConnectionString = Me.m_ConnString
            Select Case m_modalita
                Case 0  ' modalita Alfabetic
                    Me.cmdAlfCod.Text = "A"
                    Me.txtCono.Visible = False
                    Me.Z_AnaDPTableAdapter.FillAlfabetico(Me.DataSet1.Z_AnaDP, m_CodErogante)
                Case 1  ' modalita come da codice
                    Me.cmdAlfCod.Text = "C"
                    Me.txtCono.Visible = False
                    Me.Z_AnaDPTableAdapter.FillNumerico(Me.DataSet1.Z_AnaDP, m_CodErogante)
                Case 2  ' modalita come da codice fiscale
                    Me.cmdAlfCod.Text = "CF"
                    Me.txtCono.Visible = True
                    Me.Z_AnaDPTableAdapter.FillCofi(Me.DataSet1.Z_AnaDP, m_CodErogante)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaDati of IoSelPerc", vbExclamation)
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub IoSelPerc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every load starts in alphabetic ordering, and the text box colours come from the shared
        ' Utilita settings.
        m_modalita = 0
        Me.txtPerc.BackColor = Utilita.txtBackColor1
        Me.txtCono.BackColor = Utilita.txtBackColor2
    End Sub
End Class
