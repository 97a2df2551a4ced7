' Hosts a pair of labelled progress bars in a user control that is registered for COM so that
' VB6-style clients can embed it. Init must be called first: it stores the operation type, resets
' both bars and asks SettaBarre for the caption prefixes. The caller then advances a bar and
' updates its label with IncBar during the work. The type number stored in LocType decides which
' prefixes are shown and whether the second bar stays visible. The remaining members adapt colors,
' events, focus and validation so that a COM host sees standard behaviour.
Imports System.Runtime.InteropServices

<ComClass("e0164908-f366-48a4-9a0f-924d726f75b5", "bb9cb40c-6eea-433a-92b4-b22dfc1da007", "4e81d9ce-a3cd-4699-8c09-1237a2c85d14")> _
Public Class cntAvanzamento

    <ComRegisterFunction(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs during COM registration of the assembly, so the control's registry entries are
        ' written there through the shared helper.
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#Region "Component Interop Support"
    ' Properties and methods with primitive parameters are exposed
    ' automatically via inheritance. Events and properties with
    ' colors or images are wrapped here for VB6 clients.
    Public Const ClassId As String = "e0164908-f366-48a4-9a0f-924d726f75b5"
    Public Const InterfaceId As String = "bb9cb40c-6eea-433a-92b4-b22dfc1da007"
    Public Const EventsId As String = "4e81d9ce-a3cd-4699-8c09-1237a2c85d14"

    ' The Click Event
    Public Shadows Event Click()

    ''' <summary>
    ''' Re-raises the base Click as the parameterless Click declared above, since COM event sinks
    ''' cannot take the .NET sender and EventArgs arguments.
    ''' </summary>
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    ' The DoubleClick Event
    Public Event DblClick()

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    ''' <summary>
    ''' Re-declared only so that the COM interface exposes the property; the value is still held by
    ''' the base control.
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

    ''' <summary>
    ''' COM clients pass colors as OLE color integers, so each access converts to and from the
    ''' control's ForeColor.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(Me.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            Me.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(Me.BackColor)
        End Get
        Set(ByVal Value As Integer)
            Me.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    ''' <summary>
    ''' The getter always reports no image, and the setter clears the base image whatever is passed,
    ''' so no background image is ever kept.
    ''' </summary>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' The background image is not supported for interop use.
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region
    ''' <summary>
    ''' Operation type stored by Init and read by SettaBarre. It is set nowhere else, so it stays 0
    ''' until Init runs.
    ''' </summary>
    Private LocType As Integer

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' OnCreateControl is called directly so that creation logic runs even under a COM host.
        OnCreateControl()
    End Sub

    ' This method allows us to tell when the control has really received
    ' Focus, regardless of whether it has child controls or not.
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Listen for operating system messages
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204
        Select Case m.Msg
            Case WM_SETFOCUS
                ' The window itself gained focus, so Enter is raised by hand, since the host may
                ' not raise it.
                Me.OnEnter(New EventArgs)
            Case WM_PARENTNOTIFY
                ' For WM_PARENTNOTIFY, wParam holds the child's message, so a left or right click
                ' on a child counts as entering the control, unless focus is already inside.
                If m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN Then
                    If Not Me.ContainsFocus Then
                        Me.OnEnter(New EventArgs)
                    End If
                End If
            Case WM_DESTROY
                ' The host may destroy the window without disposing the control, so it is disposed
                ' here once. The guards stop a second Dispose while disposal is already under way.
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    Me.Dispose()
                End If
        End Select
        ' The base handler always runs afterwards, so the extra handling above only adds to normal
        ' message processing.
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child added gets ValidationHandler attached, so leaving from any child can trigger
        ' the control's own Leave and validation.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ' Support properly raising the Validating and Validated events
    ' for controls that contain child controls.
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Validation only applies when focus is leaving the control, not when focus moves
        ' from one child control to another.  So bail if we still contain the focus.
        If Me.ContainsFocus Then
            Return
        End If

        ' Leave is raised before Validating, matching the normal Windows Forms order.
        Me.OnLeave(e)

        ' Only do validation if the CausesValidation flag is set to true, the same
        ' as standard Windows Forms validation.
        If CausesValidation Then

            Dim ev As New System.ComponentModel.CancelEventArgs()
            Me.OnValidating(ev)

            ' Do not raise the Validated event if Validating has been cancelled.
            If ev.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                ' When validation is cancelled, focus goes back to the active child and Validated
                ' is not raised.
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns through the ByRef arguments the caption prefixes for the two bars, chosen by
    ''' LocType. Some types also hide the second bar and its companion control. Both strings are
    ''' cleared first, so a type with no case, or any type from 13 to 100, gives two empty prefixes
    ''' and leaves visibility unchanged.
    ''' </summary>
    Private Sub SettaBarre(ByRef s1 As String, ByRef s2 As String)
        Try
            s1 = ""
            s2 = ""
            Select Case LocType
                Case 0
                    s1 = "Eroganti"
                    s2 = "Percipienti"
                Case 1
                    s1 = "Voci"
                    s2 = "Istruzioni"
                Case 2
                    s1 = "Files"
                    ' The types that hide the second bar leave it hidden; Init shows it again
                    ' before calling SettaBarre, so a later two-bar type displays it.
                    OPPerc.Visible = False
                    PBPerc.Visible = False
                Case 3
                    s1 = "Righe"
                    OPPerc.Visible = False
                    PBPerc.Visible = False
                Case 4
                    s1 = "Collocamento"
                    s2 = "ENPALS"
                Case 5
                    s1 = "Percipienti"
                    OPPerc.Visible = False
                    PBPerc.Visible = False
                Case 6
                    s1 = "Fogli"
                    OPPerc.Visible = False
                    PBPerc.Visible = False
                Case 7
                    s1 = "Verifica INDICI"
                    s2 = "Aggiornamento VERSIONI"
                Case 8
                    s1 = "Eroganti"
                    OPPerc.Visible = False
                    PBPerc.Visible = False
                Case 9
                    s1 = "Eroganti"
                    s2 = "Numerazioni"
                Case 10
                    s1 = "Tabelle"
                    s2 = "Record"
                Case 11
                    s1 = "Produzione"
                    s2 = "Percipiente"
                Case 12
                    s1 = "Eroganti"
                    s2 = "Operazione"
                Case 101
                    s1 = ""
                    OPPerc.Visible = False
                    PBPerc.Visible = False
                Case 13 To 100
                    'In questo caso non gestisco niente (è tutto in esecuzione gestito su altro form)
                Case 102
                    s1 = ""
                    s2 = ""
                Case Else
                    'Niente da fare
            End Select
        Catch ex As Exception
            ' Any error is only shown in a message box. The strings keep whatever was assigned
            ' before the failure.
            MsgBox("Errore " + ex.Message + " - in procedure SettaBarre of Form ZalberixFrmAvanzamento")
        End Try
    End Sub

    ''' <summary>
    ''' Advances the bar named by Bar ("E" for the first, "P" for the second) by valore, default 1,
    ''' and replaces that bar's label only when the matching text argument is non-empty. Any other
    ''' Bar value does nothing.
    ''' </summary>
    Public Sub IncBar(ByVal Bar As String, Optional ByVal valore As Integer = 1, Optional ByVal SE As String = "", Optional ByVal sP As String = "")
        Dim V As Integer
        Dim S1 As String = ""
        Dim S2 As String = ""

        Select Case Bar
            Case "E"
                V = PBErog.Value
                ' The step is applied only if the result stays strictly between 0 and Maximum.
                ' After Init(10, 0) the maximum is 11, so from value 10 a step of 1 gives 11 and
                ' is skipped, and a step of -5 from 5 gives 0 and is skipped.
                If V + valore < PBErog.Maximum And V + valore > 0 Then
                    PBErog.Value += valore
                End If
                If SE <> "" Then
                    ' SettaBarre is called again here only to recompute the prefix for the current
                    ' type. With type 0 and SE "X", the label becomes "Eroganti - X". With an
                    ' empty prefix, the label is just "X".
                    SettaBarre(S1, S2)
                    If S1 <> "" Then
                        S1 &= " - "
                    End If
                    Me.lblErog.Text = S1 + SE
                    ' Lets the UI repaint the label while the caller's work keeps the UI thread
                    ' busy.
                    Application.DoEvents()
                End If
            Case "P"
                V = PBPerc.Value
                ' Only the upper limit is checked for the second bar. Its maximum is 100 after
                ' Init, so from 99 a step of 1 is skipped and the value stays at 99.
                If (V + valore) < PBPerc.Maximum Then
                    PBPerc.Value += valore
                End If
                If sP <> "" Then
                    SettaBarre(S1, S2)
                    If S2 <> "" Then
                        S2 &= " - "
                    End If
                    Me.lblPerc.Text = S2 & sP
                    Application.DoEvents()
                End If
            Case Else
                'Fare nulla
        End Select


    End Sub



    ''' <summary>
    ''' Must run before IncBar. It sets LocType and resets both bars to 0, and it overwrites any
    ''' range set earlier through the properties below.
    ''' </summary>
    Public Sub Init(ByVal NErog As Integer, ByVal Tipo As Integer)
        Dim S1 As String = ""
        Dim s2 As String = ""

        LocType = Tipo
        'Parametri iniziali per avanzamento
        Me.PBErog.Minimum = 0
        ' The extra 1 over NErog means NErog steps of 1 from 0 reach NErog without hitting the
        ' Maximum that IncBar refuses to reach.
        Me.PBErog.Maximum = NErog + 1
        Me.PBErog.Value = 0
        Me.PBPerc.Minimum = 0
        Me.PBPerc.Maximum = 100
        Me.PBPerc.Value = 0
        ' Both second-bar controls are made visible before SettaBarre, so that only the current
        ' type decides whether they end up hidden.
        Me.OPPerc.Visible = True
        Me.PBPerc.Visible = True
        SettaBarre(S1, s2)
        ' The labels start with the bare prefixes and get detail text later from IncBar.
        Me.lblErog.Text = S1
        Me.lblPerc.Text = s2
        Application.DoEvents()
    End Sub

#Region "Interop.ElnoRen.cntAvanzamento"
    ''' <summary>
    ''' These properties expose each bar's range and value directly to COM clients. ProgressBar
    ''' rejects a Value outside Minimum..Maximum, so the range should be set before the value.
    ''' </summary>
    Public Property PBErogMin() As Integer
        Get
            Return PBErog.Minimum
        End Get
        Set(ByVal Value As Integer)
            PBErog.Minimum = Value
        End Set
    End Property
    Public Property PBErogMax() As Integer
        Get
            Return PBErog.Maximum
        End Get
        Set(ByVal Value As Integer)
            PBErog.Maximum = Value
        End Set
    End Property
    Public Property PBErogValue() As Integer
        Get
            Return PBErog.Value
        End Get
        Set(ByVal Value As Integer)
            PBErog.Value = Value
        End Set
    End Property
    Public Property PBPercMin() As Integer
        Get
            Return PBPerc.Minimum
        End Get
        Set(ByVal Value As Integer)
            PBPerc.Minimum = Value
        End Set
    End Property
    Public Property PBPercMax() As Integer
        Get
            Return PBPerc.Maximum
        End Get
        Set(ByVal Value As Integer)
            PBPerc.Maximum = Value
        End Set
    End Property
    Public Property PBPercValue() As Integer
        Get
            Return PBPerc.Value
        End Get
        Set(ByVal Value As Integer)
            PBPerc.Value = Value
        End Set
    End Property

#End Region

End Class
