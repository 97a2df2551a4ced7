Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions

''' <summary>
''' ComClass takes the class GUID from ClassId.
''' </summary>
<ComClass(cntAvanzamentoRidotta.ClassId, cntAvanzamentoRidotta.InterfaceId, cntAvanzamentoRidotta.EventsId)> _
Public Class cntAvanzamentoRidotta

#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "eaa3df37-c63c-4a98-a909-6adf8855939c"
    Public Const InterfaceId As String = "86326e5c-5044-458f-b650-1921d0e05aad"
    Public Const EventsId As String = "f1708527-e110-4fdd-9a94-edf99aec2e92"
#End Region

    ' A creatable COM class must have a Public Sub New() 
    ' with no parameters, otherwise, the class will not be 
    ' registered in the COM registry and cannot be created 
    ' via CreateObject.

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs when the assembly is registered for COM; the toolkit helper adds the entries that
        ' let hosts site the class as an ActiveX control.
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#Region "COM Events for Click and DblClick"

    ''' <summary>
    ''' These parameterless events are what COM hosts receive; their names match the members of the
    ''' events interface that ComClass declares.
    ''' </summary>
    Public Event Click()
    Public Event DblClick()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region

#Region "Miscellaneous Properties"
    ''' <summary>
    ''' Redeclared so the property is a member of this class itself, which ComClass uses to build
    ''' the COM interface.
    ''' </summary>
    Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property


    ''' <summary>
    ''' Hosts pass colors as OLE color integers, converted to and from the .NET color on every get
    ''' and set.
    ''' </summary>
    Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns Nothing and the setter always clears the base image; a non-null
    ''' value also shows a blocking message box.
    ''' </summary>
    Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If (Value IsNot Nothing) Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If

            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' Every LostFocus is handed to the toolkit's focus helper for ActiveX hosting.
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Call OnCreateControl to ensure this virtual function is always called.
        ' With .Net framework 1.1 this is not automatically called.
        OnCreateControl()
    End Sub


#Region "Interop Validation Handling - Runs OnEnter, Validation, Validated, OnLeave when focus changes inside a VB6 Form."


    ' Description: This is a general purpose Interop WndProc 
    ' for .net user controls.  It can be reused in all
    ' user controls to ensure events that do not work
    ' properly with Interop work properly.
    '
    ' 1) Ensures Validate / Validating events fire when focus changes 
    ' with a VB6 form.  Validate / Validating  otherwise do not fire when  focus changes
    ' from a VB.net control host on a VB6 form to another VB6 control.
    '
    ' 2) Ensures controls are disposed of properly when the VB6 form
    ' is disposed.
    '
    ' Usage: Add the following function to each user control used on
    ' a VB6 form and add  Me.ControlAdded controlevent to the
    ' constructor of the user control after the InitializeComponent loads
    ' to ensure Validate / Validating events fire properly when focus changes.
    '
    ' HandleFocus is needed so Enter and Leave events do not fire when focus
    ' changes inside the control, but within the larger user control.
    '
    <SecurityPermissionAttribute(SecurityAction.LinkDemand, _
        Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Processes Windows/Interop messages before the control does.
        If m.Msg = 7 Then
            ' VB6 form has garained focus back after focus left for a control not inside the .NET control.
            Me.OnEnter(New System.EventArgs)

        ElseIf m.Msg = 528 AndAlso (m.WParam.ToInt32 = 513 OrElse m.WParam.ToInt32 = 516) Then
            ' Exception case: if the focus is transferred to something
            ' outside the VB6 form 
            If Not Me.ContainsFocus Then
                ' User clicked outside the VB6 form on a control not on the .NET control.
                Me.OnEnter(New System.EventArgs)
            End If

        ElseIf m.Msg = &H2 AndAlso Me.IsDisposed = False AndAlso Me.Disposing = False Then
            ' All of your normal message processing goes here. 
            ' VB6 is disposing the form.
            Me.Dispose()
        End If

        ' This calls the .NET Controls normal WndProc code by default.
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' Every child added to this control gets its Enter, Leave and Validating events routed to
    ''' ValidationHandler, which raises the user control's own events.
    ''' </summary>
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' These events do not fire properly with Interop when Focus is changed. 

        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

#End Region

#Region "Interop Validation Handler"
    'Description: The handler all childcontrols of the user control
    '             are wired up to (including the user control). 
    '
    ' This handler runsOnEnter, Validation, Validated, OnLeave -- while .net normally runs   
    ' Validating, Validated, Leave but not Enter -- does not run Enter, Leave, Validating,
    ' and Validated when focus is changed inside an Interop Form.  This handler 
    ' is wired up to each control's Enter, Leave and Validating events inside the 
    ' user control.  It manually calls the UserControl .Net OnEnter, OnLeave, 
    ' and OnValidating events ensuring these methods are called properly 
    ' when focus is changed inside a VB6 Form with .Net controls.
    '
    ' If a control has its CausesValidation property set, and its validation code
    ' requires that the focus is not shifted, then the .NET UserControl calls  
    ' focus on its ActiveControl to reset the focus back to the correct control.
    '
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Focus moving between children inside this control returns here early, so Leave and
        ' validation run only when focus has left the whole control.
        If Me.ContainsFocus Then Exit Sub ' The form or another control inside this user control has focus.

        '
        ' VB6 code has transferred the focus to another control.
        '
        Me.OnLeave(e) ' Pass control to .NET OnLeave

        ' OnLeave has already run above, so in this path Leave is raised before Validating and
        ' Validated.
        If Me.CausesValidation Then
            ' OnLeave fires after OnValidated.
            ' Validating and Validated fire in .NET even if the control shifts focus 
            ' internally and the .NET Control does not loose focus from the perspective of the VB6 Form.

            Dim ValidationArgs As New CancelEventArgs
            Me.OnValidating(ValidationArgs) ' Pass control to .NET OnValidating
            ' When validation is cancelled and a child is active, focus goes back to that child
            ' and Validated is not raised.
            If ValidationArgs.Cancel AndAlso (Not Me.ActiveControl Is Nothing) Then
                ' Parent Control of control code that caused the cancel would
                ' set focus on itself in it's validation code if needed.
                ' This sets the focus to the correct control and 
                ' fires Enter events in .Net but not in interopt.
                '
                Me.ActiveControl.Focus() ' Sets focus on control if 
            Else
                Me.OnValidated(e) ' Pass control to .NET OnValidated
            End If
        End If

    End Sub
#End Region


End Class
