' Exposes a list picker as a COM‑visible ActiveX user control: a host sets ParametriConnessione,
' calls Init, and then reads CodDipendente and CoNo after each SceltaEffettuata event. CaricaDati
' fills DataSet1.C_Anagrafica through the table adapter in one of three display modes, and
' cmdAlfCod cycles through those modes. txtPerc's selection and focus‑loss handler copies the
' selected code and text into the backing fields and raises SceltaEffettuata. The rest bridges
' WinForms behaviour to COM hosts: it converts colours, forwards Click and DblClick, and turns
' window messages and child events into Enter, Leave and validation events.
Imports System.Runtime.InteropServices
Imports System.ComponentModel

<ComClass(IoSelPercCert.ClassId, IoSelPercCert.InterfaceId, IoSelPercCert.EventsId)> _
Partial Public Class IoSelPercCert

#Region "Registrazione COM"
    ''' <summary>
    ''' These GUIDs identify the class, its interface and its event interface to COM clients, so
    ''' changing them breaks bindings made by hosts already registered against them.
    ''' </summary>
    Public Const ClassId As String = "1c453a49-669f-48be-9959-4f17799d3b74"
    Public Const InterfaceId As String = "00dd40d2-f4da-4071-b5d0-621c64c9b167"
    Public Const EventsId As String = "c7cd25e2-5f60-4195-9af2-2d42be2eef60"

    <ComRegisterFunction()> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction()> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)

    End Sub
#End Region

#Region "Componenti Esposti"
    Dim m_CodDipendente As Long 'codice cliente/fornitore
    ''' <summary>
    ''' The setter only moves txtPerc's selection; m_CodDipendente changes when
    ''' txtPerc_SelectedIndexChanged runs, so the getter can return a stale value until then.
    ''' </summary>
    Public Property CodDipendente() As Integer
        Get
            Return CInt(m_CodDipendente)
        End Get
        Set(ByVal value As Integer)
            txtPerc.SelectedValue = value
        End Set
    End Property

    Dim m_CoNo As String 'nome e cognome o ragione sociale del cliente/fornitore
    ''' <summary>
    ''' Like CodDipendente, the setter writes to txtPerc and the getter returns the value last
    ''' captured by the selection handler.
    ''' </summary>
    Public Property CoNo() As String
        Get
            Return m_CoNo
        End Get
        Set(ByVal value As String)
            txtPerc.Text = value
        End Set
    End Property

    'Modalità di visualizzazione della lista:
    '0->alfabetico, l'utente vede il nome e cognome-> Valore di default
    '1->numerico, l'utente vede il codice -ragione sociale
    Dim m_modalita As Integer

    ''' <summary>
    ''' CaricaDati reads this before every fill, so a new value takes effect on the next reload.
    ''' </summary>
    Dim m_ConnString As String
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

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
    ''' <summary>
    ''' COM hosts pass colours as OLE integers, so both directions convert between that form and the
    ''' .NET Color.
    ''' </summary>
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
    ''' <summary>
    ''' The getter always returns Nothing and the setter always clears the base image, whatever
    ''' value is passed.
    ''' </summary>
    Public Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Image)
            If value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, " & _
                          "please use a PictureBox instead.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub
#End Region

#Region "Eventi da implementare per eventuali casi esterni"
    ''' <summary>
    ''' These shadow the base WinForms events so COM clients receive parameterless Click and
    ''' DblClick, raised from the handlers below.
    ''' </summary>
    Public Shadows Event Click()
    Public Shadows Event DblClick()
#End Region

#Region "Eventi Personalizzati"
    'Nuova scelta effettuata dalla lista percipienti
    Public Event SceltaEffettuata()
#End Region

#Region "Componenti interne"

    'La gestione della validazione è necessaria per questo controllo compound.

    Private Sub InteropUserControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    Private Sub InteropUserControl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub
    ''' <summary>
    ''' Because this also handles LostFocus, SceltaEffettuata fires whenever the list loses focus,
    ''' even with no change in selection. CLng of a Nothing SelectedValue gives 0.
    ''' </summary>
    Private Sub txtPerc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc.LostFocus, txtPerc.SelectedIndexChanged
        Me.m_CodDipendente = CLng(txtPerc.SelectedValue)
        Me.m_CoNo = txtPerc.Text
        RaiseEvent SceltaEffettuata()
    End Sub

#End Region

#Region "Inizializzazione Classe"
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'La gestione della validazione è necessaria per questo controllo compound.
        OnCreateControl()

    End Sub

    <System.Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, UnmanagedCode:=True)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' These are the standard Win32 message identifiers the override reacts to; every message
        ' is still passed to the base at the end.
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        ' Listen for operating system messages
        Select Case m.Msg
            Case WM_SETFOCUS
                OnEnter(New EventArgs())
            Case WM_PARENTNOTIFY
                Select Case m.WParam.ToInt32()
                    Case WM_LBUTTONDOWN, WM_RBUTTONDOWN
                        'A mouse click on a child control activates the UserControl
                        'when it does not have the focus yet.
                        If Not ContainsFocus Then
                            OnEnter(New EventArgs())
                        End If
                End Select
            ' When the host destroys the window, the control disposes itself unless disposal is
            ' already done or running.
            Case WM_DESTROY
                If Not IsDisposed AndAlso Not Disposing Then
                    Me.Dispose()
                End If
        End Select
        MyBase.WndProc(m)
    End Sub
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        'La gestione della validazione è necessaria per questo controllo compound.

        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf Me.ValidationHandler)
    End Sub
    'La gestione della validazione è necessaria per questo controllo compound.

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' If the UserControl contains the focus, it should now have the
        ' focus since the focused subcontrol has become disabled.
        ' Do not raise the validation events in this case. Wait until
        ' the UserControl loses focus before raising any events.
        If Me.ContainsFocus Then
            Return
        End If

        Me.OnLeave(e)

        ' Don't bother validating, since CausesValidation is not invoked in OnLeave.
        If Not Me.CausesValidation Then
            Return ' exit the routine
        End If

        ' Validating runs only after Leave. If a handler cancels it, focus goes back to the active
        ' child. If it is cancelled but there is no active child, Validated is still raised.
        Dim eventArgs As New CancelEventArgs
        Me.OnValidating(eventArgs)

        If (eventArgs.Cancel = True) AndAlso (Not IsNothing(Me.ActiveControl)) Then
            Me.ActiveControl.Focus()
        Else
            Me.OnValidated(e)
        End If
    End Sub
#End Region

#Region "Funzioni Esposte"
    ''' <summary>
    ''' This reloads and reselects repeatedly until txtPerc reports Cod as selected. The stopwatch
    ''' is paused during the check and resumed, so elapsed time accumulates across passes. For
    ''' example, with 2000 ms per load, the totals are 2000, 4000 and then 6000, so the loop exits
    ''' on the third pass. SceltaEffettuata is raised whether or not the match was reached.
    ''' </summary>
    Public Sub AggiungiNuovo(Optional ByVal Cod As Integer = 0)
        Dim cronometro = Stopwatch.StartNew()
        Dim milliseconds As Single
        Dim endTime As Long
        Do
            CaricaDati()
            txtPerc.SelectedValue = Cod

            cronometro.Stop()
            endTime = cronometro.ElapsedMilliseconds
            milliseconds = endTime.ToString()

            If milliseconds > 5000 Then   ' solo se passano piu di 5 secondi forza la scelta nella ListBox
                Exit Do
            End If
            cronometro.Start()
        Loop While txtPerc.SelectedValue <> Cod
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' This reloads the list, selects Cod and notifies the host. The CoNo argument is not read
    ''' here.
    ''' </summary>
    Public Sub AggiornaDip(ByVal CoNo As String, Optional ByVal Cod As Integer = 0)
        CaricaDati()
        txtPerc.SelectedValue = Cod
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' This reloads without choosing a selection, so the host reads whatever txtPerc selects after
    ''' the fill.
    ''' </summary>
    Public Sub EliminaPercipiente()
        CaricaDati()
        RaiseEvent SceltaEffettuata()
    End Sub
    Private Sub cmdAlfCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlfCod.Click
        ' The cycle runs 0 (alphabetical, "A") to 1 (code, "C") to 2 ("CF", with txtCono shown)
        ' and back to 0.
        Select Case m_modalita
            Case 0
                m_modalita = 1
            Case 1
                m_modalita = 2
            Case 2
                m_modalita = 0
        End Select

        CaricaDati()   ' la new selection non viene generata dal Lostfocus qundi va fittiziamente innescata
        ' Moving focus into the list means the following focus loss runs the selection handler,
        ' which raises SceltaEffettuata after the reload.
        txtPerc.Focus()
    End Sub

    Private Sub CaricaDati()
        Me.Cursor = Cursors.WaitCursor
        ' The connection string is applied before each fill, so it must be set through
        ' ParametriConnessione before the first load.
        Me.C_AnagraficaTableAdapter.Connection.ConnectionString = Me.m_ConnString
        ' Each mode sets the button label, txtCono's visibility and the fill query together,
        ' keeping the button text in step with the loaded order.
        Select Case m_modalita
            Case 0
                cmdAlfCod.Text = "A"
                txtCono.Visible = False
                C_AnagraficaTableAdapter.FillAlfabetico(Me.DataSet1.C_Anagrafica)
            Case 1
                cmdAlfCod.Text = "C"
                txtCono.Visible = False
                C_AnagraficaTableAdapter.FillNumerico(Me.DataSet1.C_Anagrafica)
            Case 2
                cmdAlfCod.Text = "CF"
                txtCono.Visible = True
                C_AnagraficaTableAdapter.FillCofi(Me.DataSet1.C_Anagrafica)
        End Select
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Hosts call this after setting ParametriConnessione to load the list for the first time.
    ''' </summary>
    Public Sub Init()
        CaricaDati()
    End Sub

#End Region

#Region "Process/Event"

    Private Sub IoSelPerc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each load starts in alphabetical mode, whatever mode was used before.
        m_modalita = 0
        txtPerc.BackColor = Utilita.txtBackColor1
        txtCono.BackColor = Utilita.txtBackColor2
    End Sub
#End Region

End Class
