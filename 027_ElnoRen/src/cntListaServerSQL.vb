Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions

<ComClass(cntListaServerSQL.ClassId, cntListaServerSQL.InterfaceId, cntListaServerSQL.EventsId)> _
Public Class cntListaServerSQL

#Region "UserControl InterOp Code"

#Region "Component GUID's"
    'These GUIDs provide the COM identity for this class 
    'and its COM interfaces. If you change them, existing 
    'clients will no longer be able to access the class.
    Public Const ClassId As String = "6451e39c-9e87-4597-a9e9-f9551ac0bec3"
    Public Const InterfaceId As String = "fe376c93-9514-411f-9440-12c005af2ea4"
    Public Const EventsId As String = "d0edd01d-acf3-42b6-98ed-6a18f67a0a44"
#End Region

#Region "Event handling"
    ''' <summary>
    ''' Raised on every selection change, including the ones CaricaListaServer makes.
    ''' </summary>
    Event SceltaEffettuata()
    ' The COMRegisterFunctionAttribute causes this function to
    ' be called during COM registration, allowing us to add our
    ' custom registry entrys
    Class IniFile
        Dim strFilename As String
        ''' <summary>
        ''' ANSI entry points, so section, key and value strings are converted to the system code
        ''' page on the way in and out.
        ''' </summary>
        Private Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
            Return Global.Win32.Kernel32.GetPrivateProfileString(lpApplicationName, lpKeyName, lpDefault, lpReturnedString, nSize, lpFileName)
        End Function
        Private Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
            Return Global.Win32.Kernel32.WritePrivateProfileString(lpApplicationName, lpKeyName, lpString, lpFileName)
        End Function
        Private Function GetPrivateProfileInt(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Int32, ByVal lpFileName As String) As Int32
            Return Global.Win32.Kernel32.GetPrivateProfileInt(lpApplicationName, lpKeyName, nDefault, lpFileName)
        End Function

        ''' <summary>
        ''' WritePrivateProfileString with null section, key and value, so Flush flushes the cached
        ''' copy of this file to disk.
        ''' </summary>
        Private Function FlushPrivateProfileString(ByVal lpApplicationName As Int32, ByVal lpKeyName As Int32, ByVal lpString As Int32, ByVal lpFileName As String) As Int32
            Return Global.Win32.Kernel32.WritePrivateProfileString(Nothing, Nothing, Nothing, lpFileName)
        End Function

        Public Sub New(ByVal Filename As String)
            strFilename = Filename
        End Sub


        ReadOnly Property FileName() As String
            Get
                Return strFilename
            End Get
        End Property


        Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
            Dim sb As New System.Text.StringBuilder(256)
            Dim i As Int32
            Dim temp As String = ""

            ' The return value is the character count copied, excluding the terminating null; with
            ' a 256 capacity, anything longer than 254 characters comes back truncated.
            i = GetPrivateProfileString(Section, Key, [Default], sb, sb.Capacity, strFilename)
            ' A missing key returns Default, so the result is empty only when both the stored
            ' value and Default are empty.
            If i > 0 Then temp = Microsoft.VisualBasic.Left(sb.ToString, i)
            Return temp
        End Function


        Function GetInteger(ByVal Section As String, ByVal Key As String, ByVal [Default] As Integer) As Integer
            Return GetPrivateProfileInt(Section, Key, [Default], strFilename)
        End Function


        Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal [Default] As Boolean) As Boolean
            Dim tmp As Integer = GetPrivateProfileInt(Section, Key, CInt([Default]), strFilename)
            Return (tmp <> 0)
        End Function


        Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
            WritePrivateProfileString(Section, Key, Value, strFilename)
            Me.Flush()
        End Sub


        Sub WriteInteger(ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
            Me.WriteString(Section, Key, CStr(Value))
            Me.Flush()
        End Sub


        Sub WriteBoolean(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
            Me.WriteString(Section, Key, CStr(CInt(Value)))
            Me.Flush()
        End Sub


        Private Sub Flush()
            Call FlushPrivateProfileString(0, 0, 0, strFilename)
        End Sub


    End Class

    <ComRegisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never), ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub


    ''' <summary>
    ''' Shadows lets the COM event interface expose a parameterless Click; it is raised from the
    ''' base Click event.
    ''' </summary>
    Public Shadows Event Click()
    Event DblClick()

    '--
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    '--
    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region

#Region "Public Property Wrappers"
    ' These wrappers are necessary to make some control properties
    ' available via COM Interop.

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
            ' COM hosts exchange colours as OLE_COLOR integers, so both directions go through the
            ' conversion helpers.
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    Public Overloads Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    ' BackgroundImage property: If you assign a background image
    ' to a UserControl and expose it as a property using the pass-through
    ' method shown below, VB6 developers will hate you. The problem is
    ' that VB6's Picture class is completely different from .NET's System.Drawing.Image
    ' class and implementing the conversion is not a 3-minute
    ' exercise.
    '
    ' If you need to display images in your ActiveX control, put
    ' a PictureBox on your UserControl and use its BackgroundImage
    ' property instead of UserControl.BackgroundImage. You'll
    ' need to write an InteropImage class to convert between
    ' the two Image classes, but if you assign it to the PictureBox's
    ' ErrorImage property you'll never look at it; it'll be too
    ' busy saving your butt every time an image fails to load.
    '
    Public Overrides Property BackgroundImage() As Image
        Get
            ' Always Nothing, matching the setter, which always clears the base image.
            Return Nothing
        End Get
        Set(ByVal value As Image)
            If Not value Is Nothing Then MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            MyBase.BackgroundImage = Nothing
        End Set
    End Property


    Private m_Server As String
    ''' <summary>
    ''' The getter returns the combo text, so it also reflects a name typed but not in the list.
    ''' </summary>
    Public Property NomeServer() As String
        Get
            Return Me.cmbServer.Text
        End Get
        Set(ByVal Value As String)
            m_Server = Value
        End Set
    End Property

    Private m_PercorsoExe As String
    Public Property PercorsoExe() As String
        Get
            Return m_PercorsoExe
        End Get
        Set(ByVal Value As String)
            m_PercorsoExe = Value
        End Set
    End Property

#End Region

#Region "Public Method Wrappers"
    ' Provide a public wrapper to all methods of the
    ' base class that are exposed on IDispatch.
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub
#End Region

#Region "InteropUserControl"
    '
    ' This region contains the code you'll need to move 
    ' into other ActiveX UserControls when using this class as 
    ' a base class for your control.
    '

    ' An .ocx file should implement, and register, only one control. If your UserControl
    ' calls another UserControl internally you will need to add that class to the same assembly
    ' with the ComClass attribute, but do not put it in the initial .ocx file.
    ' Since VB.NET controls behind the COM facade are classes you will also need to implement 
    ' an Interface that exposes its properties, methods and events.

    ' When you create an ActiveX control in VB, it has a
    ' hidden control which provides events for its controls.
    ' For example, out of the box your control will handle
    ' Click but not MouseMove or KeyPress. The following
    ' handler does this.
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub
    '
    ' Constructor
    ' 
    Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        OnCreateControl()
    End Sub



    ''' <summary>
    ''' LinkDemand requires the immediate caller to hold unmanaged code permission.
    ''' </summary>
    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = 7 Then
            ' WM_SETFOCUS
            OnEnter(New System.EventArgs)
        ElseIf m.Msg = 528 AndAlso (m.WParam.ToInt32 = 513 OrElse m.WParam.ToInt32 = 516) Then
            ' WM_PARENTNOTIFY
            ' WM_LBUTTONDOWN
            ' WM_RBUTTONDOWN
            If Not (Me.ContainsFocus) Then
                ' Skipped when focus is already inside, so clicking between constituent controls
                ' does not raise Enter again.
                OnEnter(New System.EventArgs)
            End If

        ElseIf m.Msg = 2 Then
            ' WM_DESTROY
            ' When the parent control is finalized this precedes
            ' WM_NCDESTROY. At that time we have to decrement the
            ' _instances counter and remove the reference to the
            ' hosted UserControl stored as a property of the 
            ' parent control on the InteroPserControl class.
            If (Not Me.IsDisposed AndAlso Not Me.Disposing) Then
                ' The guard stops a second Dispose while one is already running.
                Me.Dispose()
            End If
        End If

        ' Every message, WM_DESTROY included, must still reach the base procedure.
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles Me.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ' This handler ensures that the GotFocus and LostFocus events are not
    ' raised to the container when the focus moves between constituent
    ' controls.
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' Focus is still on a constituent control, so this is an internal move and the container
        ' hears nothing.
        If (Me.ContainsFocus) Then Return

        Me.OnLeave(e)

        If (Me.CausesValidation) Then

            Dim args As New CancelEventArgs()
            Me.OnValidating(args)

            ' A cancelled validation puts focus back on the active constituent control.
            If (args.Cancel AndAlso Not (Me.ActiveControl Is Nothing)) Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If

        End If
    End Sub

#End Region

#End Region

    Sub CaricaListaServer(ByVal ServerImpostato As String)
        Dim Server As String = ""
        Dim ind As Integer = -1
        cmbServer.Items.Clear()
        For i As Integer = 1 To 10
            ' Slots are keys SVR01 to SVR10 in section SERVERS; Format(3, "00") gives "03". Empty
            ' slots are skipped, so a combo index does not equal a slot number.
            Server = ReadINI("SERVERS", "SVR" & Format(i, "00"), "")
            If Server <> "" Then
                cmbServer.Items.Add(Server)
            End If
        Next
        If cmbServer.Items.Count > 0 Then
            For i As Integer = 0 To cmbServer.Items.Count - 1
                ' The match ignores case, so "srv01" selects a stored "SRV01".
                If UCase(cmbServer.Items(i).ToString) = UCase(ServerImpostato) Then
                    ind = i
                    Exit For
                End If
            Next
        End If
        ' A single stored server is selected even if it differs from ServerImpostato; otherwise an
        ' unmatched name leaves ind at -1 and clears the selection.
        If cmbServer.Items.Count = 1 Then
            ' Changing SelectedIndex raises SelectedIndexChanged and so SceltaEffettuata, even
            ' though the user made no choice.
            Me.cmbServer.SelectedIndex = 0
        Else
            Me.cmbServer.SelectedIndex = ind
        End If
    End Sub

    Private Sub EliminaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminaToolStripMenuItem.Click
        Dim Server As String
        ' With empty text there is nothing to match, so the menu item does nothing.
        If Me.cmbServer.Text <> "" Then
            If MsgBoxResult.Yes = MsgBox("Si conferma l'eliminazione dalla lista del server " & Me.cmbServer.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) Then
                For i As Integer = 1 To 10
                    Server = ReadINI("SERVERS", "SVR" & Format(i, "00"), "")
                    ' Every slot holding the name is blanked, not just the first, and the slot
                    ' stays empty for SalvaServer to reuse.
                    If UCase(Server) = UCase(Me.NomeServer) Then
                        WriteINI("SERVERS", "SVR" & Format(i, "00"), "")
                    End If
                Next
                ' Reloading with an empty name leaves no selection unless exactly one server
                ' remains.
                Me.CaricaListaServer("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the INI file changes; the drop-down shows the new entry after the next
    ''' CaricaListaServer call.
    ''' </summary>
    Sub SalvaServer(ByVal NomeServer As String)
        Dim Server As String = ""
        For i As Integer = 1 To 10
            Server = ReadINI("SERVERS", "SVR" & Format(i, "00"), "")
            ' Checked before the empty-slot test, so a name already stored in an earlier slot is
            ' not written again.
            If UCase(Server) = UCase(NomeServer) Then
                Exit For
            End If
            If Server = "" Then
                WriteINI("SERVERS", "SVR" & Format(i, "00"), NomeServer)
                ' Only the first empty slot is used; when all ten hold other names nothing is
                ' written and no error is raised.
                Exit For
            End If
        Next
    End Sub

    Sub WriteINI(ByVal Sezione As String, ByVal Chiave As String, ByVal lpDefault As String)
        ' PercorsoExe must be set before any read or write; if it is Nothing the path becomes
        ' "\ALAPAGPLUS.ini" at the root of the current drive.
        Dim strFileini As String = m_PercorsoExe & "\ALAPAGPLUS.ini"
        Dim ini As New IniFile(strFileini)
        ini.WriteString(Sezione, Chiave, lpDefault)
    End Sub

    Function ReadINI(ByVal Sezione As String, ByVal Chiave As String, ByVal lpDefault As String) As String
        Dim strFileini As String = m_PercorsoExe & "\ALAPAGPLUS.ini"
        Dim ini As New IniFile(strFileini)
        Return ini.GetString(Sezione, Chiave, lpDefault)
    End Function

    Private Sub cmbServer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbServer.SelectedIndexChanged
        ' The stored name follows the combo, whether the selection came from the user or from
        ' CaricaListaServer.
        m_Server = Me.cmbServer.Text
        RaiseEvent SceltaEffettuata()
    End Sub
End Class
