Imports System.Windows.Forms.UserControl
Imports System.Runtime.InteropServices
Imports System.ComponentModel

''' <summary>
''' These GUIDs must equal the constants below. Changing any of them breaks hosts registered against
''' the current COM identity.
''' </summary>
<Microsoft.VisualBasic.ComClass("31488c87-9be7-4d7c-9556-f91d2b11ac6e", "d252be55-4612-47c2-8ffb-8b65af413aa9", "a0775301-e341-49ac-a5ba-3c1d1f6d4af7")> _
Public Class IoSelFolder

    Public Const ClassId As String = "31488c87-9be7-4d7c-9556-f91d2b11ac6e"
    Public Const InterfaceId As String = "d252be55-4612-47c2-8ffb-8b65af413aa9"
    Public Const EventsId As String = "a0775301-e341-49ac-a5ba-3c1d1f6d4af7"

    ''' <summary>
    ''' Stays Nothing until Init has run once. After that it is "" when the dialog is cancelled.
    ''' </summary>
    Dim m_CartellaSelezionata As String

    ' Events are not supported, but in previous releases would throw an exception if a publicly exposed event had a parameter.
    ' Clearing the parameters allows it to compile with events, although the client must be built with Interop Forms Toolkit 2.0 or greater.
    Public Delegate Sub ClickEventHandler()
    ''' <summary>
    ''' Shadows hides UserControl.Click so COM hosts get this parameterless event.
    ''' </summary>
    Public Shadows Event Click As ClickEventHandler
    Public Delegate Sub DblClickEventHandler()
    Public Event DblClick As DblClickEventHandler


    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OnCreateControl()
    End Sub


    ' @tag:Required for ActiveX Compatibility
    <ComRegisterFunction()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Private Shared Sub Register(ByVal t As Type)
        ' Called by regasm so the ActiveX control registry entries are written for this type.
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ' Publicly exposed events must be manually wired to the appropriate base class event.
    Private Shadows Sub InteropUserControl_Click(sender As Object, e As System.EventArgs) _
     Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    Private Shadows Sub InteropUserControl_DoubleClick(sender As Object, e As System.EventArgs) _
    Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    ''' <summary>
    ''' Shows the modal folder dialog and stores the chosen path.
    ''' </summary>
    Sub Init(Optional Titolo As String = "")
        ' Cleared before the dialog opens, so a cancelled dialog yields "" and not the previous
        ' folder.
        m_CartellaSelezionata = ""

        With FolderBrowserDialog1
            ' The dialog is reused, so an empty Titolo keeps the Description from the previous
            ' call. Unlike the file control, it is not reset.
            If Titolo <> "" Then .Description = Titolo

            If DialogResult.OK = .ShowDialog() Then
                ' Only an OK result stores the path.
                m_CartellaSelezionata = .SelectedPath
            End If
        End With
    End Sub


    ' @tag:Required for ActiveX Compatibility
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible()
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    ' @tag:Required for ActiveX Compatibility
    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled()
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ' @tag:Required for ActiveX Compatibility
    Public Property ForegroundColor() As Integer
        Get
            ' COM hosts exchange colours as Integer OLE colours, so the getter and setter convert
            ' to and from System.Drawing.Color.
            Return GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = GetColorFromOleColor(value)
        End Set
    End Property

    ' @tag:Required for ActiveX Compatibility
    Public Property BackgroundColor() As Integer
        Get
            Return GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = GetColorFromOleColor(value)
        End Set
    End Property

    ' @tag:Required for ActiveX Compatibility
    Public ReadOnly Property CartellaSelezionata() As String
        Get
            ' Returns "" after a cancel and Nothing if Init was never called.
            Return m_CartellaSelezionata
        End Get
    End Property

    ' The background image may not be set on an interop control.
    ' In previous versions, setting this would throw an exception, but that is no longer necessary.
    ' Visual Basic does not allow MustOverride properties to be used with ComClass,
    ' so this is redeclared as Overridable property, but does nothing. Use a
    ' PictureBox to work-around this issue.
    Public Overrides Property BackgroundImage() As Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Drawing.Image)
            If value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If

            ' Any image passed in is discarded, so BackgroundImage always reads as Nothing.
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    ' @tag:Required for ActiveX Compatibility
    ' Without this, the UserControl will retain the focus rectangle after it loses the focus,
    ' which doesn't happen in a typical VB6 control.
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MyBase.LostFocus
        ' Clears the focus rectangle that would otherwise stay drawn after focus leaves.
        HandleFocus(Me)
    End Sub

    ' @tag:Required for ActiveX Compatibility
    ' UserControls don't get Enter or Leave events when used as COM controls.
    ' These handlers are the best way we've found to do this.
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Handle legacy OLE [WM_SETFOCUS] message...
        If m.Msg = &H7 Then

            ' Raise public Enter event...
            Me.OnEnter(New EventArgs())

        ' Inspect for [WM_PARENTNOTIFY] mouse-button messages...
        ElseIf m.Msg = &H210 AndAlso (m.WParam.ToInt32 = &H201 OrElse m.WParam.ToInt32 = &H204) Then

            ' Inspect if one of our children already contains focus...
            If Not Me.ContainsFocus Then

                ' Raise public Enter event...
                Me.OnEnter(New EventArgs())
            End If

        ' Handle legacy OLE [WM_DESTROY] message...
        ElseIf m.Msg = &H2 Then

            ' If not already disposed, dispose now...
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then Me.Dispose()
        End If

        ' Pass message to default handler...
        MyBase.WndProc(m)
    End Sub

    ' @tag:Required for ActiveX Compatibility
    ' Raise GotFocus/Enter when an control enters the control hierarchy
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child added gets ValidationHandler wired, so leaving the control raises Leave and
        ' validation.
        WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ' @tag:Required for ActiveX Compatibility
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Suppress calling LostFocus/Leave when transitioning inside the control hierarchy
        If Me.ContainsFocus Then Exit Sub

        ' Don't bother doing anything special if called directly...
        Me.OnLeave(e)

        ' Only bother handling the events if CausesValidation is set to True...
        If Me.CausesValidation Then

            ' Get ready to track validation...
            Dim valArgs As New ComponentModel.CancelEventArgs

            ' Hook into validation...
            Me.OnValidating(valArgs)

            ' Check if we need to cancel...
            If valArgs.Cancel AndAlso Me.ActiveControl IsNot Nothing Then
                ' A cancelled Validating keeps focus on the active child, and Validated is
                ' skipped.
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

End Class
