' Shows a message-box style prompt inside a Windows Forms user control that is also registered for
' COM as an ActiveX control. A caller invokes Init, which stores the message, style flags, default
' button and optional captions in fields. Init then calls CaricaMsgBox to pick the icon and panel
' colour and to lay out five button slots on Pulsantiera. When Pulsantiera raises TastoPremuto,
' the slot number becomes a MsgBoxResult held in Risultato and SceltaEffettuata is raised, after
' which the host reads TastiPremuti and RipetiSuTutti. The remaining members forward focus,
' validation, click and colour behaviour between the control and its host.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.ControlChars
<ComClass(IoMsgBox.ClassId, IoMsgBox.InterfaceId, IoMsgBox.EventsId)> _
Public Class IoMsgBox
    Inherits UserControl


    Private mMex As String
    Private mButton As MsgBoxStyle
    Private mTitolo As String
    ''' <summary>
    ''' Holds the MsgBoxResult set by the last mapped button press; TastiPremuti exposes it as an
    ''' Integer.
    ''' </summary>
    Private Risultato As MsgBoxResult
    Private mTutti As Boolean
    ''' <summary>
    ''' Selects which Pulsantiera child gets focus, through the name cmd_ followed by this number.
    ''' </summary>
    Private mTastoDefault As Integer
    Private mTestoBtn1 As String
    Private mTestoBtn2 As String
    Private mTestoBtn3 As String
    Private mTestoBtn4 As String
    Private mTestoBtn5 As String
    Private mLarghezzaTasto As Integer

#Region "Implemented interface"

    ''' <summary>
    ''' These three GUID strings are passed to ComClass above and fix the COM class, interface and
    ''' event interface identities, so changing them makes registered hosts see a different
    ''' component.
    ''' </summary>
    Public Const ClassId As String = "b55f7299-86c0-4e58-8397-05f82114577e"
    Public Const InterfaceId As String = "3c93dd03-a0c9-4427-954f-c1933826bf72"
    Public Const EventsId As String = "497a4345-1ccd-40b0-a7f2-029f402fe936"

#End Region

#Region "Constructors, Destructor, Initialization"


    Public Sub New()
        MyBase.new()

        'The Windows Forms Designer requires the following call.
        InitializeComponent()

        OnCreateControl()
    End Sub

#End Region

#Region "Registration"

    <ComRegisterFunction(), EditorBrowsableAttribute(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        'Pass the control type to the static registration method of the 
        'ComClassAttribute.
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction(), EditorBrowsableAttribute(EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        'Pass the control type to the static unregistration method of the 
        'ComClassAttribute.
        ComRegistration.UnregisterControl(t)
    End Sub

#End Region

#Region "Event Hookup & Passthrough"

    ''' <summary>
    ''' Parameterless replacements for the base Click and DoubleClick events, raised by the handlers
    ''' below; SceltaEffettuata is raised once a Pulsantiera button has been mapped to Risultato.
    ''' </summary>
    Public Shadows Event Click()
    Public Shadows Event DblClick()
    Public Event SceltaEffettuata()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub


    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

#End Region

#Region "Hidden Base Class Properties"

    ''' <summary>
    ''' Hidden from the property grid, IntelliSense and designer serialization; reads and writes go
    ''' straight to the base property.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property
#End Region

#Region "Shadow Properties"

    ''' <summary>
    ''' Exposes ForeColor as an Integer, converted to and from Color by ActiveXControlHelpers on
    ''' every get and set; BackgroundColor does the same for BackColor.
    ''' </summary>
    Public Shadows Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    Public Shadows Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns Nothing in every case, and the setter clears the base image whatever is
    ''' passed, showing a notice only when a non-null image was given.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Returns Risultato as its Integer value, for example 6 after slot 1 (Yes), 7 after slot 2
    ''' (No), 1 after slot 3 (OK) and 2 after slot 5 (Cancel); the setter lets the host overwrite it
    ''' directly.
    ''' </summary>
    Public Property TastiPremuti() As Integer
        Get
            TastiPremuti = Risultato
        End Get
        Set(ByVal value As Integer)
            Risultato = value
        End Set
    End Property

    ''' <summary>
    ''' chkTutti_CheckedChanged copies the checkbox state into this field and Init clears it; the
    ''' setter changes only the field, not chkTutti.
    ''' </summary>
    Public Property RipetiSuTutti() As Boolean
        Get
            Return mTutti
        End Get
        Set(ByVal value As Boolean)
            mTutti = value
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, _
           ByVal e As System.EventArgs) _
           Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        ' WM_SETFOCUS raises Enter for the control itself.
        If m.Msg = WM_SETFOCUS Then
            MyBase.OnEnter(New EventArgs())
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) AndAlso Not Me.ContainsFocus Then
            MyBase.OnEnter(New EventArgs())
        ElseIf m.Msg = WM_DESTROY AndAlso Not Me.IsDisposed AndAlso Not Me.Disposing Then
            Me.Dispose()
        End If

        ' Every message, including those handled above, still reaches the base WndProc afterwards.
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child added to the control is wired to ValidationHandler through
        ' ActiveXControlHelpers.WireUpHandlers.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Acts only once focus has left the whole control, raising Leave and then, if
        ' CausesValidation is set, Validating. A cancel with an active child sends focus back to
        ' that child and skips Validated; otherwise Validated is raised, including after a cancel
        ' with no active child.
        If ContainsFocus Then Return
        OnLeave(e)
        If CausesValidation Then
            Dim ce As New System.ComponentModel.CancelEventArgs()
            OnValidating(ce)
            If ce.Cancel AndAlso Not ActiveControl Is Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the button layout from the fields set by Init, so it must run after them. The arrays
    ''' use indexes 1 to 5 for the five Pulsantiera slots; index 0 is reset but never passed on.
    ''' </summary>
    Private Sub CaricaMsgBox()

        Dim Tasto() As String
        Dim StatoTasto() As Integer
        Dim mTasti As Integer
        Dim Cont As Integer

        ReDim Tasto(5)
        ReDim StatoTasto(5)

        mTasti = 1

        For Cont = LBound(Tasto) To UBound(Tasto)
            Tasto(Cont) = ""
            ' Only slots given a default caption below switch to AbilitatoVisibile. A slot captioned
            ' only through a TestoBtn argument keeps NonVisibile.
            StatoTasto(Cont) = cntPulsantiera.StatoBottone.NonVisibile
        Next Cont

        txMex.Text = mMex
        ' Order matters because the icon styles share bits: Exclamation is 48 (32 Or 16), so
        ' testing Question (32) or Critical (16) first would match it. With the default btn of 64
        ' (Information) the info icon and light blue panel are used. If no icon bit is set, PB and
        ' Panel1 keep their current image and colour.
        If (mButton And MsgBoxStyle.Information) = MsgBoxStyle.Information Then
            PB.Image = My.Resources.msgInfo
            Panel1.BackColor = Color.LightBlue
        ElseIf (mButton And MsgBoxStyle.Exclamation) = MsgBoxStyle.Exclamation Then
            PB.Image = My.Resources.msgWarning
            Panel1.BackColor = Color.LightYellow
        ElseIf (mButton And MsgBoxStyle.Question) = MsgBoxStyle.Question Then
            PB.Image = My.Resources.msgQuestion
            Panel1.BackColor = Color.LightGreen
        ElseIf (mButton And MsgBoxStyle.Critical) = MsgBoxStyle.Critical Then
            PB.Image = My.Resources.msgFail
            Panel1.BackColor = Color.IndianRed
        End If

        ' The low three bits of mButton pick the button set, so OkOnly (0), AbortRetryIgnore (2)
        ' and RetryCancel (5) keep just this OK slot.
        Tasto(3) = "OK"
        StatoTasto(3) = cntPulsantiera.StatoBottone.AbilitatoVisibile

        If (mButton And &H7) = MsgBoxStyle.YesNo Then
            Tasto(1) = "SI"
            Tasto(2) = "NO"
            Tasto(3) = ""
            StatoTasto(1) = cntPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(2) = cntPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(3) = cntPulsantiera.StatoBottone.NonVisibile
        End If


        ' Only the exact YesNoCancel button style (3) matches here. This block sets the Yes/No
        ' layout and adds the cancel slot.
        If (mButton And &H7) = MsgBoxStyle.YesNoCancel Then
            Tasto(1) = "SI"
            Tasto(2) = "NO"
            Tasto(3) = ""
            Tasto(5) = "ANNULLA"
            StatoTasto(1) = cntPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(2) = cntPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(3) = cntPulsantiera.StatoBottone.NonVisibile
            StatoTasto(5) = cntPulsantiera.StatoBottone.AbilitatoVisibile
        End If
        ' OkCancel (1) keeps the OK slot and adds ANNULLA in slot 5; for example btn = 1 Or 32
        ' shows the question icon with OK and ANNULLA.
        If (mButton And &H7) = MsgBoxStyle.OkCancel Then
            Tasto(5) = "ANNULLA"
            StatoTasto(5) = cntPulsantiera.StatoBottone.AbilitatoVisibile
        End If


        'Personalizziamo i nomi dei bottoni

        If mTestoBtn1 <> "" Then
            ' A non-empty caption replaces the default set above and an empty one keeps it; for
            ' example YesNo with TestoBtn1 "Accetta" shows Accetta and NO.
            Tasto(1) = mTestoBtn1
        End If

        If mTestoBtn2 <> "" Then
            Tasto(2) = mTestoBtn2
        End If

        If mTestoBtn3 <> "" Then
            Tasto(3) = mTestoBtn3
        End If
        If mTestoBtn4 <> "" Then
            Tasto(4) = mTestoBtn4
        End If
        If mTestoBtn5 <> "" Then
            Tasto(5) = mTestoBtn5
        End If

        'Inizializzazione pulsantiera
        With Pulsantiera
            ' Passes slots 1 to 5 as captions and states, no images, empty strings for the
            ' per-slot text argument and the button width from Init; the Integer states are
            ' narrowed to Byte.
            .Init(New String() {Tasto(1), Tasto(2), Tasto(3), Tasto(4), Tasto(5)} _
                  , New Byte() {StatoTasto(1), StatoTasto(2), StatoTasto(3), StatoTasto(4), StatoTasto(5)} _
                  , New Image() {Nothing, Nothing, Nothing, Nothing, Nothing} _
                  , New String() {"", "", "", "", ""} _
                  , Me.mLarghezzaTasto, 0, 51)
            ' Focuses the child named cmd_ plus the default number, so TastoDefault 5 gives cmd_5;
            ' this relies on Pulsantiera holding a control under that name after Init.
            .Controls("cmd_" & Me.mTastoDefault).Focus()
        End With



    End Sub
    ''' <summary>
    ''' Entry point for each message: stores the arguments, sets the title and message font, resets
    ''' chkTutti, then calls CaricaMsgBox, which reads the stored fields. btn combines an icon flag
    ''' with a button-set value as in MsgBoxStyle.
    ''' </summary>
    Public Sub Init(ByVal mex As String, Optional ByVal btn As Int32 = MsgBoxStyle.Information, _
                    Optional ByVal titolo As String = "", Optional ByVal FontSize As Single = 16, _
                    Optional ByVal MostraApplicaTutti As Boolean = False, _
                    Optional ByVal TastoDefault As Int32 = 1, Optional ByVal TestoBtn1 As String = "", _
                     Optional ByVal TestoBtn2 As String = "", Optional ByVal TestoBtn3 As String = "", _
                     Optional ByVal TestoBtn4 As String = "", Optional ByVal TestoBtn5 As String = "", _
                     Optional ByVal LarghezzaTasto As Integer = 91)


        Dim fontTxMex As System.Drawing.Font


        mMex = mex
        mButton = btn
        mTitolo = titolo
        mTastoDefault = TastoDefault

        If mTitolo = "" Then
            ' An empty title falls back to the application's product name.
            mTitolo = Application.ProductName
        End If
        lblTitolo.Text = mTitolo

        fontTxMex = txMex.Font
        ' Only the size changes; the family name comes from the current font and the style becomes
        ' regular.
        txMex.Font = New System.Drawing.Font(fontTxMex.Name, FontSize)

        chkTutti.Visible = MostraApplicaTutti
        ' Resets the box and the stored flag for each new message.
        chkTutti.Checked = False
        mTutti = False

        mLarghezzaTasto = LarghezzaTasto
        mTestoBtn1 = TestoBtn1
        mTestoBtn2 = TestoBtn2
        mTestoBtn3 = TestoBtn3
        mTestoBtn4 = TestoBtn4
        mTestoBtn5 = TestoBtn5

        CaricaMsgBox()

    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' Maps the slot numbers used by CaricaMsgBox back to results, so slots 1, 2, 3 and 5 give
        ' Yes, No, OK and Cancel whatever their captions.
        Select Case Tasto
            Case 1
                Risultato = MsgBoxResult.Yes
            Case 2
                Risultato = MsgBoxResult.No
            Case 3
                Risultato = MsgBoxResult.Ok
            Case 5
                Risultato = MsgBoxResult.Cancel
        End Select

        ' Raised after Risultato is set, so handlers can read TastiPremuti directly.
        RaiseEvent SceltaEffettuata()
    End Sub

    Private Sub chkTutti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTutti.CheckedChanged
        ' Keeps mTutti equal to the checkbox, so a host reading RipetiSuTutti after
        ' SceltaEffettuata sees the user's last choice.
        mTutti = chkTutti.Checked
    End Sub

    Private Sub IoMsgBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
