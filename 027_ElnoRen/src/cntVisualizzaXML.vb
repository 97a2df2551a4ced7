Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports System.Drawing
''' <summary>
''' COM exposes this class under ClassId and InterfaceId, and its Click and DblClick events under
''' EventsId.
''' </summary>
<ComClass(cntVisualizzaXML.ClassId, cntVisualizzaXML.InterfaceId, cntVisualizzaXML.EventsId)> _
Public Class cntVisualizzaXML

    ''' <summary>
    ''' OnCreateControl is called so that Load-time work also runs under a COM host that does not
    ''' create the control normally.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Raise the Load event
        Me.OnCreateControl()
    End Sub

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "9311f20e-27ea-4158-b624-375baf7c02ca"
    Public Const InterfaceId As String = "09e659e3-210c-47c9-bc10-42ab47818b5c"
    Public Const EventsId As String = "62bf7944-21a9-4280-8ade-151b6a440973"
#End Region

#Region " COM Registration Function "

    ' This function is called when registering the assembly, e.g.
    ' with Regasm. It is not needed when using this UserControl through
    ' the VS.NET Windows Forms Designer on the clients machine.
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    ' This function is called when unregistering the assembly.
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#End Region

#Region " COM Events "
#Region " Hidden events and Their event Handlers "
    ''' <summary>
    ''' Shadowed with no arguments so COM clients get a parameterless Click; the handlers below
    ''' forward the base events to it.
    ''' </summary>
    Public Shadows Event Click()
    Public Event DblClick()
#End Region

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()

    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region

#Region " Hidden Properties "

    'COM Exposed
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    'COM Exposed
    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    'COM Exposed
    Public Shadows Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        ' Using the Oleconverters will work with the ActiveXControlHelpers
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    'COM Exposed
    Public Shadows Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    'COM Exposed
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", _
                    MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region

#Region " Wiring up Constituent Control Focus Events "

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region

#Region " Manually Simulating Control Events that Fail When Site Comes from COM Control Host "
#Region "Hosted in IE applies only, this is not COM specific."

    ''' <summary>
    ''' MyBase.WndProc is always called last. These branches add Enter on focus or on a child mouse
    ''' click, and disposal on WM_DESTROY.
    ''' </summary>
    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = Win32.WM_SETFOCUS Then
            OnEnter(New EventArgs())
        ElseIf m.Msg = Win32.WM_PARENTNOTIFY Then
            If m.WParam.ToInt32 = Win32.WM_LBUTTONDOWN _
                    OrElse m.WParam.ToInt32 = Win32.WM_RBUTTONDOWN Then
                If Not ContainsFocus Then
                    OnEnter(New EventArgs)
                End If
            End If
        ElseIf m.Msg = Win32.WM_DESTROY Then
            If Not IsDisposed Then
                If Not Disposing Then
                    Dispose()
                End If
            End If
        End If
        MyBase.WndProc(m)
    End Sub

#End Region

#End Region
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles MyBase.ControlAdded

        'fix for hosted scenarios
        ActiveXControlHelpers.WireUpHandlers(e.Control, _
            AddressOf ValidationHandler)
        'end fix for hosted scenarios
    End Sub

    'fix for the lack of Validation events in COM Controls
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Moving focus into the browser or between children is not a leave of this control.
        If ContainsFocus Then
            Return
        End If
        OnLeave(e)
        If CausesValidation Then
            Dim ea As New CancelEventArgs()
            OnValidating(ea)
            ' If validation is cancelled and no child is active, Validated is still raised.
            If ea.Cancel AndAlso Not ActiveControl Is Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Navigate accepts a file path or URL and loads asynchronously, so printing right after this
    ''' call may see the previous page.
    ''' </summary>
    Public Sub CaricaFile(ByVal FileName As String)
        WebBrowser1.Navigate(FileName)
    End Sub
    ''' <summary>
    ''' Opens the print dialog for whatever document the browser currently shows.
    ''' </summary>
    Public Sub Stampa()
        WebBrowser1.ShowPrintDialog()
    End Sub

End Class
