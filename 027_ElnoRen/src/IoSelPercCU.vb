' A COM-registered Windows Forms user control that lets an ActiveX host pick an entry from the
' txtPerc combo box, which is filled from the MOD_CU table filtered by Anno, CodErogante and
' Campo. Setting CodErogante loads the data through a table adapter whose connection string comes
' from ParametriConnessione, so that property, Anno and Campo must already hold their values. The
' cmdAlfCod button switches between modes 0 and 2, and each mode uses its own fill query. After a
' choice, the combo's value goes to CoFi, the text is parsed into CoNo and SceltaEffettuata is
' raised. The rest forwards focus, validation and destroy messages so the control behaves inside a
' COM container.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.ComponentModel

<ComClass(IoSelPercCU.ClassId, IoSelPercCU.InterfaceId, IoSelPercCU.EventsId)> _
Public Class IoSelPercCU

    Private m_CodErogante As Integer
    Private m_CodDipendente As Long
    Private m_CoNo As String
    Private m_Cofi As String
    Private m_Anno As Integer
    ''' <summary>
    ''' Only 0 and 2 are ever assigned by this code; for any other value CaricaDati loads nothing
    ''' and the selection handler leaves m_CoNo unchanged.
    ''' </summary>
    Private m_modalita As Integer   '0=Alfabetico/1=codDip/2=conocofi
    Private m_ConnString As String
    Private m_Campo As String

    ' Class Identity

    Public Const ClassId As String = "437a0154-f554-4f75-9214-c9a2ca381139"
    Public Const InterfaceId As String = "980bb3e5-fedb-4849-ae99-ed8cd7a9f415"
    Public Const EventsId As String = "43dedf05-b747-419f-89b5-b58ca6a05c62"

    'These routines perform the additional COM registration needed by ActiveX controls
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ' Events supported by the user control
    Public Event Click()
    Public Event DblClick()
    Public Event SceltaEffettuata()

    Private Sub InteropUserControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ' call the public event. 
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.DoubleClick
        ' call the public event. 
        RaiseEvent DblClick()
    End Sub


    ''' <summary>
    ''' Runs on both selection change and focus loss, so SceltaEffettuata can fire twice for one
    ''' choice. InStr is 1-based; in mode 0, "ROSSI - X" gives w1=7 and Substring(0,5)="ROSSI",
    ''' dropping the space before the dash. In mode 2, "ABC - ROSSI" gives w1=5 and
    ''' Substring(6)="ROSSI", skipping the dash and the space. With no dash or a dash in the first
    ''' two characters, m_CoNo keeps its previous value.
    ''' </summary>
    Private Sub txtPerc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPerc.LostFocus, txtPerc.SelectedIndexChanged
        Dim w1 As Long

        '*** COdFis
        m_Cofi = txtPerc.SelectedValue
        Select Case m_modalita
            Case 0
                '*** calcola CoNo
                w1 = InStr(txtPerc.Text, "-")
                If w1 > 2 Then
                    m_CoNo = txtPerc.Text.Substring(0, w1 - 2)
                End If
            Case 2
                w1 = InStr(txtPerc.Text, "-")
                If w1 > 2 Then
                    m_CoNo = txtPerc.Text.Substring(w1 + 1)
                End If

        End Select

        RaiseEvent SceltaEffettuata()


    End Sub

#Region "PROPRIETA"
    Public Property Anno() As Integer
        Get
            Anno = m_Anno
        End Get
        Set(ByVal value As Integer)
            m_Anno = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this reloads the combo at once, so it should be the last property set during
    ''' configuration.
    ''' </summary>
    Public Property CodErogante() As Integer
        Get
            CodErogante = m_CodErogante
        End Get
        Set(ByVal value As Integer)
            m_CodErogante = value
            '*** carica tariffari...
            CaricaDati()

        End Set
    End Property

    Public Property Campo As String
        Get
            Campo = m_Campo
        End Get
        Set(value As String)
            m_Campo = value
        End Set
    End Property


    ''' <summary>
    ''' The setter only writes the combo text; the getter returns m_CoNo, which changes only when
    ''' the selection handler parses the text.
    ''' </summary>
    Public Property CoNo() As String
        Get
            CoNo = m_CoNo
        End Get
        Set(ByVal value As String)
            txtPerc.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the combo's selected value captured by the selection handler, while the
    ''' setter writes to the separate txtCofi box, so reading back does not return what was set.
    ''' </summary>
    Public Property CoFi() As String
        Get
            CoFi = m_Cofi
        End Get
        Set(ByVal value As String)
            txtCofi.Text = value
        End Set
    End Property

    Public Property ParametriConnessione() As String
        Get
            ParametriConnessione = m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

    Public Shadows Property Visible() As Boolean
        Get
            Visible = MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Shadows Property Enabled() As Boolean
        Get
            Enabled = MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' The host exchanges colours as OLE integers; these convert to and from the control's
    ''' ForeColor and BackColor.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(Me.ForeColor)
        End Get
        Set(ByVal value As Integer)
            Me.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property
    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(Me.BackColor)
        End Get
        Set(ByVal value As Integer)
            Me.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property
    ''' <summary>
    ''' Always reports no image; a non-null assignment shows an information box and the image is
    ''' cleared anyway.
    ''' </summary>
    Public Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Image)
            If value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub
#End Region

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' used to notify the hosting container that focus has been lost, 
        ' to support trapping the tab key
        Call ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()
        ' required to initialize variables
        InitializeComponent()
        ' Called here so the handle-dependent setup runs even when the COM host creates the
        ' control without the usual WinForms sequence.
        OnCreateControl()
    End Sub


    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        ' The following patches focus problems related to UserControls embedded in an Active Form environment.
        If m.Msg = WM_SETFOCUS Then
            ' VB handles the WM_SETFOCUS internally and doesn't call the OnEnter event
            Me.OnEnter(New EventArgs)
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) Then
            ' the container may not honor WS_TABSTOP since it doesn't call IsInputChar; make sure focus is set
            If Not Me.ContainsFocus Then
                Me.OnEnter(New EventArgs)
            End If
        ElseIf m.Msg = WM_DESTROY AndAlso Not Me.IsDisposed AndAlso Not Me.Disposing Then
            ' the container control may be destroyed (particularly a Form); make sure the element is cleaned up
            Me.Dispose()
        End If
        ' The base handler always runs afterwards, so the extra Enter and Dispose calls add to
        ' normal processing rather than replacing it.
        MyBase.WndProc(m)
    End Sub


    Private Sub InteropUserControl_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyClass.ControlAdded
        ' Every child control added gets ValidationHandler attached, so leaving any inner control
        ' is reported as leaving the user control itself.
        Call ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf Me.ValidationHandler)
    End Sub
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' we frequently receive a Validated event for a control immediately after GotFocus
        If Me.ContainsFocus Then Return

        Me.OnLeave(e)
        ' If a Validating handler cancels and a child is active, focus goes back to it and
        ' Validated is not raised.
        If Me.CausesValidation Then
            Dim args As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(args)
            If args.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the combo and tries to select CodFisc until the selected value matches or more than
    ''' 5000 ms have accumulated; the stopwatch resumes after each check, so the time builds up over
    ''' the iterations. The Do loop always loads at least once, and SceltaEffettuata is raised
    ''' whether or not the value was found.
    ''' </summary>
    Public Sub AggiungiNuovo(Optional ByVal CodFisc As String = "")
        '*** rimane piantato qui se ricarica troppo la combo e non trova il valore
        Dim timer As Stopwatch
        Dim tempoAttesa As Single
        Dim tempo As Long
        timer = Stopwatch.StartNew()

        Do
            CaricaDati()
            txtPerc.SelectedValue = CodFisc
            timer.Stop()
            tempo = timer.ElapsedMilliseconds
            ' The string form of the elapsed time is converted back to a number for the 5000 ms
            ' comparison.
            tempoAttesa = tempo.ToString
            If tempoAttesa > 5000 Then Exit Do
            timer.Start()
        Loop Until txtPerc.SelectedValue = CodFisc

        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Compares the display text with the "CoNo - CodFisc" format, e.g. "ABC" and "X1" give "ABC -
    ''' X1". Because the While tests first, no reload happens if the text already matches; otherwise
    ''' the same 5000 ms limit as AggiungiNuovo applies.
    ''' </summary>
    Public Sub AggiornaDip(ByVal CoNo As String, Optional ByVal CodFisc As String = "")
        Dim timer As Stopwatch
        Dim tempoAttesa As Single
        Dim tempo As Long
        timer = Stopwatch.StartNew()
        Dim Perc As String
        Perc = CoNo & " - " & CodFisc

        While txtPerc.Text <> Perc
            CaricaDati()
            txtPerc.SelectedValue = CodFisc
            timer.Stop()
            tempo = timer.ElapsedMilliseconds
            tempoAttesa = tempo.ToString
            If tempoAttesa > 5000 Then Exit While
            timer.Start()
        End While

        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Reloads the data and raises SceltaEffettuata so the host can read the new selection state.
    ''' </summary>
    Public Sub EliminaPercipiente()
        CaricaDati()

        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Clears both the text and the value without raising SceltaEffettuata, and m_CoNo and m_Cofi
    ''' keep their last values.
    ''' </summary>
    Public Sub SvuotaSelettore()
        txtPerc.Text = ""
        txtPerc.SelectedValue = ""
    End Sub

    ''' <summary>
    ''' The connection string is copied on every load, so a change to ParametriConnessione takes
    ''' effect at the next reload.
    ''' </summary>
    Private Sub CaricaDati()
        Me.Cursor = Cursors.WaitCursor

        MOD_CUTableAdapter.Connection.ConnectionString = m_ConnString
        Select Case m_modalita
            Case 0 '*** alfa
                ' Mode 0 labels the button "A", hides txtCono and uses Fill; mode 2 labels it
                ' "CF", shows txtCono and uses FillCofi. Both pass the same year, code and field
                ' filters.
                cmdAlfCod.Text = "A"
                txtCono.Visible = False
                Me.MOD_CUTableAdapter.Fill(Me.DataSet1.MOD_CU, m_Anno, m_CodErogante, m_Campo)
            Case 2
                cmdAlfCod.Text = "CF"
                txtCono.Visible = True
                Me.MOD_CUTableAdapter.FillCofi(Me.DataSet1.MOD_CU, m_Anno, m_CodErogante, m_Campo)
        End Select

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub IoSelPerc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each load resets the mode to 0, whatever mode was active before.
        m_modalita = 0
        txtPerc.BackColor = txtBackColor1
        txtCono.BackColor = txtBackColor2
    End Sub

    ''' <summary>
    ''' Toggles between modes 0 and 2, then reloads the list in the new order and returns focus to
    ''' the combo.
    ''' </summary>
    Private Sub cmdAlfCod_Click(sender As Object, e As EventArgs) Handles cmdAlfCod.Click
        Select Case m_modalita
            Case 0 '*** alfa
                m_modalita = 2 '*** CodFisc
            Case 2
                m_modalita = 0 '*** alfa
        End Select
        CaricaDati()
        txtPerc.Focus()
    End Sub
End Class
