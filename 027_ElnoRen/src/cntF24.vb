' Wraps a Windows Forms user control as a COM-visible ActiveX control whose only business work is
' handing off to two exporters in the FENF24 library. A host first sets Server, Database, UserID,
' PWD and IDUtente. Each export call then builds a fresh FENF24 object from those stored values
' and runs the matching method with the caller's arguments. The rest keeps the control usable
' inside a COM container: click events are raised again as COM events, and colours travel as OLE
' integers. Focus, activation and validation are driven from window messages and from handlers on
' child controls.
Imports System.Math
Imports System.ComponentModel
Imports System
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Data.Odbc

''' <summary>
''' The three GUID constants fix the COM class, interface and event identities that clients bind to,
''' so changing any of them makes this a different COM class for already registered hosts.
''' </summary>
<ComClass(cntF24.ClassId, cntF24.InterfaceId, cntF24.EventsId)> _
Public Class cntF24
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Connection details are only stored here and handed unchanged to the FENF24 objects; this
    ''' control never opens a connection itself.
    ''' </summary>
    Private m_Server As String
    Private m_Database As String
    Private m_UserID As String
    Private m_PWD As String
    ''' <summary>
    ''' Held as text even though IDUtente is exposed as an Integer, so every set and get of that
    ''' property goes through an implicit conversion.
    ''' </summary>
    Private m_IDUtente As String

    Public Const ClassId As String = "38793a89-15ce-4ecc-86bb-760d8eb7dde3"
    Public Const InterfaceId As String = "f5be1c61-fb14-4734-8110-a048ff843bcc"
    Public Const EventsId As String = "6be4c071-5478-4868-9d97-df4742c2af22"

    ''' <summary>
    ''' COM-visible events, raised from the base Click and DoubleClick handlers below, for hosts
    ''' that see only the COM event interface.
    ''' </summary>
    Public Event Click()
    Public Event DblClick()

    <EditorBrowsable(EditorBrowsableState.Never), _
        ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never), _
        ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Public Property Server() As String

        Get
            Return m_Server
        End Get

        Set(ByVal value As String)
            m_Server = value
        End Set
    End Property

    Public Property Database() As String
        Get
            Return m_Database
        End Get

        Set(ByVal value As String)
            m_Database = value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return m_UserID
        End Get

        Set(ByVal value As String)
            m_UserID = value
        End Set
    End Property

    Public Property PWD() As String
        Get
            Return m_PWD
        End Get

        Set(ByVal value As String)
            m_PWD = value
        End Set
    End Property

    Public Property IDUtente() As Integer
        Get
            Return m_IDUtente
        End Get

        Set(ByVal value As Integer)
            m_IDUtente = value
        End Set
    End Property

    Public Overloads Property Visible() As Boolean
        Get
            Visible = MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Public Overloads Property Enabled() As Boolean
        Get
            Enabled = MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' COM callers pass and receive colours as OLE integers; ActiveXControlHelpers converts to and
    ''' from the base Color in both directions.
    ''' </summary>
    Public Overloads Property ForegroundColor() As Integer
        Get
            ForegroundColor = ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property 'ForegroundColor

    Public Overloads Property BackgroundColor() As Integer
        Get
            BackgroundColor = ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property 'BackgroundColor

    ''' <summary>
    ''' Always reports no image: the setter clears the base image whatever it receives and shows a
    ''' notice only when the value is not Nothing.
    ''' </summary>
    Public Overloads Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get

        Set(ByVal Value As Image)
            If Value IsNot Nothing Then
                'What you are doing in this code block is not supported
                MsgBox("Setting the background image of an Interop " & "UserControl is not supported, please use a PictureBox " & "instead.", vbInformation)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property 'BackgroundImage

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    ''' <summary>
    ''' OnCreateControl is called directly, once the designer code has built the child controls, so
    ''' creation-time work runs as part of construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        OnCreateControl()
    End Sub

    ''' <summary>
    ''' WM_SETFOCUS raises Enter. A left or right button press on a child, reported through
    ''' WM_PARENTNOTIFY, raises Enter only when focus is not already inside. WM_DESTROY disposes the
    ''' control, guarded by IsDisposed and Disposing so a destroy arriving during disposal does not
    ''' call Dispose again.
    ''' </summary>
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_DESTROY As Integer = &H2
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        If m.Msg = WM_SETFOCUS Then
            OnEnter(New System.EventArgs)
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) Then
            'Activate the control
            If Not (ContainsFocus) Then _
            OnEnter(New System.EventArgs)
        ElseIf (m.Msg = WM_DESTROY) Then
            If (Not IsDisposed AndAlso Not Disposing) Then
                Dispose()
            End If
        End If
        ' Every message, including those handled above, still goes to the base handler, so normal
        ' Windows Forms processing is kept.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Each child added to the control gets ValidationHandler attached through
    ''' ActiveXControlHelpers, letting the control raise its own Leave and validation events from
    ''' its children.
    ''' </summary>
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ''' <summary>
    ''' Does nothing while focus is still inside the control. Otherwise it raises Leave and, when
    ''' CausesValidation is set, Validating. If a handler cancels and a child is active, focus goes
    ''' back to that child and Validated is skipped. If it cancels with no active child, Validated
    ''' is still raised.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (ContainsFocus) Then
            Return
        End If
        OnLeave(e)
        If (Me.CausesValidation) Then
            Dim c As New CancelEventArgs
            OnValidating(c)
            If c.Cancel AndAlso Not (ActiveControl Is Nothing) Then _
            ActiveControl.Focus() Else OnValidated(e)
        End If
    End Sub

    ''' <summary>
    ''' Server, Database, UserID, PWD and IDUtente must be set first, because their current values
    ''' go straight into the clsCBI constructor. All arguments, including the two optional flags
    ''' that default to False, are passed through unchanged.
    ''' </summary>
    Public Sub SupportoTelematicoF24CBI(ByVal ElencoE As String, ByVal Destinazione As String, ByVal AnnoMese As String, Optional ByVal Archivia As Boolean = False, Optional ByVal AbilitaWEB As Boolean = False)

        Dim oCBI As FENF24.clsCBI = New FENF24.clsCBI(m_Server, m_Database, m_UserID, m_PWD, m_IDUtente)
        oCBI.SupportoTelematicoF24CBI(ElencoE, Destinazione, AnnoMese, Archivia, AbilitaWEB)
        ' Only drops the reference; the object is not disposed here.
        oCBI = Nothing

    End Sub

    ''' <summary>
    ''' Same pattern as the CBI export, using FENF24.clsEntratel and its SupportoTelematicoF24E
    ''' method.
    ''' </summary>
    Public Sub SupportoTelematicoF24E(ByVal ElencoE As String, ByVal Destinazione As String, ByVal AnnoMese As String, Optional ByVal Archivia As Boolean = False, Optional ByVal AbilitaWEB As Boolean = False)

        Dim oENT As FENF24.clsEntratel = New FENF24.clsEntratel(m_Server, m_Database, m_UserID, m_PWD, m_IDUtente)
        oENT.SupportoTelematicoF24E(ElencoE, Destinazione, AnnoMese, Archivia, AbilitaWEB)
        oENT = Nothing

    End Sub

End Class
