Imports System.Windows.Forms.UserControl
Imports System.Runtime.InteropServices
Imports System.ComponentModel


''' <summary>
''' The three GUIDs are the COM class, interface and events identities and must equal ClassId,
''' InterfaceId and EventsId below. Changing any of them gives the control a new COM identity, so
''' hosts built against the old ones no longer find it.
''' </summary>
<Microsoft.VisualBasic.ComClass("4370eac3-cee5-4e56-9999-284cc2b1e7b6", "f5b1f13b-4ccb-47f5-8737-1ab13faee53e", "67b6acf4-7d9e-41d3-988d-31e35389daff")> _
Public Class IOSelFile

    Public Const ClassId As String = "4370eac3-cee5-4e56-9999-284cc2b1e7b6"
    Public Const InterfaceId As String = "f5b1f13b-4ccb-47f5-8737-1ab13faee53e"
    Public Const EventsId As String = "67b6acf4-7d9e-41d3-988d-31e35389daff"

    ''' <summary>
    ''' Stays Nothing until Init has run once. After that it is "" when the dialog is cancelled.
    ''' </summary>
    Dim m_FileSelezionato As String
    ''' <summary>
    ''' Stays Nothing until Init has run once.
    ''' </summary>
    Dim m_FileSelezionati() As String

    ' Events are not supported, but in previous releases would throw an exception if a publicly exposed event had a parameter.
    ' Clearing the parameters allows it to compile with events, although the client must be built with Interop Forms Toolkit 2.0 or greater.
    Public Delegate Sub ClickEventHandler()
    ''' <summary>
    ''' Shadows is needed because UserControl already declares Click. This parameterless version is
    ''' the one COM hosts see.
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
        ' Regasm calls this during registration so the ActiveX control entries are written for
        ' this type.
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
    ''' Runs the modal file dialog and stores the result. The previous result is cleared first, so a
    ''' cancelled dialog leaves FileSelezionato as "" and never a stale path.
    ''' </summary>
    Sub Init(Optional TipoFile As String = "", Optional FileName As String = "", Optional DefaultFolder As String = "", Optional Titolo As String = "", Optional CheckFileExists As Boolean = True, Optional MultiSelect As Boolean = False)
        With OpenFileDialog1
            m_FileSelezionato = ""
            ' This gives an array of length 1 holding Nothing, not an empty array, so after a
            ' cancel callers see one element.
            ReDim m_FileSelezionati(0)

            ' The dialog is reused across calls, so an empty DefaultFolder keeps whatever
            ' InitialDirectory was last set.
            If DefaultFolder <> "" Then .InitialDirectory = DefaultFolder

            If TipoFile <> "" Then
                ' TipoFile must be whole "description|pattern" pairs or Filter throws. For example
                ' "Testo (*.txt)|*.txt" lists that entry plus the appended all-files entry.
                .Filter = TipoFile & "|Tutti i file (*.*)|*.*"
            Else
                .Filter = "Tutti i file (*.*)|*.*"
            End If

            ' FileName is always overwritten. This stops the designer default "OpenFileDialog1" or
            ' the last choice from appearing as the preselected name.
            If FileName <> "" Then .FileName = FileName Else .FileName = ""
            ' An empty Title makes the dialog show its system default caption instead of the last
            ' title.
            If Titolo <> "" Then .Title = Titolo Else .Title = ""
            .CheckFileExists = CheckFileExists
            .Multiselect = MultiSelect

            ' ShowDialog blocks until the user closes the dialog. Only OK updates the stored
            ' results.
            If DialogResult.OK = .ShowDialog() Then
                m_FileSelezionato = .FileName
                ' With MultiSelect False this array holds a single path equal to FileName.
                m_FileSelezionati = .FileNames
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
            ' COM hosts pass colours as Integer OLE colours, so both properties convert to and
            ' from System.Drawing.Color.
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
    Public ReadOnly Property FileSelezionato() As String
        Get
            Return m_FileSelezionato

        End Get
    End Property
    
    ' @tag:Required for ActiveX Compatibility
    Public ReadOnly Property FileSelezionati() As String()
        Get
            ' This returns the stored array itself, so a caller that changes its elements changes
            ' what later reads return.
            Return m_FileSelezionati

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

            ' The image is cleared whatever value was passed, so the getter always returns
            ' Nothing.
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
                ' When validation is cancelled, focus goes back to the active child and Validated
                ' is not raised.
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

End Class
