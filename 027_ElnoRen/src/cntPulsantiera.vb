' A COM-visible WinForms user control that hosts ten buttons, cmd_1 to cmd_10, and reports presses
' to its host through the TastoPremuto event. Init, InitVB6 and AbilitaDisabilitaPulsanti size,
' place, show and enable the buttons, combining StatoBottone bit flags with text and images. Each
' of them takes the button's index from the number after the first four characters of its Name, so
' every child control must be a Button named that way; any other child makes the For Each cast
' throw. A mouse release inside a button, or Enter pressed on it, goes through Comandi, which sets
' the shared Tasto field before raising the event. The wrapper region passes base events and
' properties through and emulates focus and validation notifications for ActiveX hosts.
Option Explicit On
Imports Microsoft.Win32


<Microsoft.VisualBasic.ComClass(cntPulsantiera.ClassId, cntPulsantiera.InterfaceId, cntPulsantiera.EventsId)> _
Public Partial Class cntPulsantiera

#Region "COM GUIDs"
    ' Questi  GUID forniscono l'ID univoco COM per la classe compilata.
    Public Const ClassId As String = "da5b1e24-e07a-4af1-b1f6-6c4851ef1ac1"
    Public Const InterfaceId As String = "752b5d9c-fbee-482f-bb17-94d8cae4fe0d"
    Public Const EventsId As String = "35ca0745-1b11-44f2-b134-1923423e8e28"
#End Region

    ''' <summary>
    ''' Bit flags that can be combined: AbilitatoVisibile is 1 Or 4 and DisabilitatoVisibile is 2 Or
    ''' 4. The flag checks run in the order enable, disable, show, hide, so when conflicting bits
    ''' are set the later check wins. For example, 3 sets Enabled to True and then to False, leaving
    ''' the button disabled.
    ''' </summary>
    Public Enum StatoBottone
        Nullo = 0
        Abilitato = 1
        Disabilitato = 2
        Visibile = 4
        NonVisibile = 8
        AbilitatoVisibile = 5
        DisabilitatoVisibile = 6
    End Enum

    ''' <summary>
    ''' Last pressed button number, from 1 to 10. It is read by the host and passed in TastoPremuto,
    ''' and it keeps its previous value when Comandi parses a number out of range.
    ''' </summary>
    Public Tasto As Integer

    ''' <summary>
    ''' Carries the same value just stored in Tasto.
    ''' </summary>
    Public Event TastoPremuto(ByVal Tasto As Integer)

#Region "Support Code: Do Not Modify Directly"

    ''' <summary>
    ''' Do not modify contents of this method with the code editor.
    ''' </summary>
    <System.Runtime.InteropServices.ComRegisterFunction(), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    ''' <summary>
    ''' Do not modify contents of this method with the code editor.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), _
     System.Runtime.InteropServices.ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub
#End Region

#Region "Simulated Control Events"
    Public Event Click()
    Public Event DblClick()
#End Region

#Region "Control Wrapper Layer"
    ''' <summary>
    ''' Only clicks on the control's own surface arrive here; clicks on the child buttons do not
    ''' raise the parent's Click.
    ''' </summary>
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub


    ''' <summary>
    ''' Visible and Enabled are re-declared on the ComClass so the host can reach them; both pass
    ''' straight through to the base control.
    ''' </summary>
    Public Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property
    Public Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Hosts exchange colours as OLE colour integers, so ActiveXControlHelpers converts them to and
    ''' from System.Drawing.Color on each get and set.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property
    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property
    ''' <summary>
    ''' The getter returns Nothing and the setter clears the base image whatever it is given, so a
    ''' background image can never be kept; a non-Nothing value also shows a message box.
    ''' </summary>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If Not value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    ' Questo codice viene incluso in ogni controllo CtlLib. Puo' essere copiato
    ' in UserControls che non fanno riferimento a CtlLib.
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        'Chiama InitializeComponent, richiesta da Progettazione Rapida Windows-Form.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.OnCreateControl()
    End Sub

    ''' <summary>
    ''' Turns window messages the ActiveX host delivers into WinForms focus and lifetime events.
    ''' </summary>
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' WM_SETFOCUS
        If m.Msg = &H7 Then
            ' Receiving focus from the host is reported as Enter.
            Me.OnEnter(New System.EventArgs)
            ' WM_PARENTNOTIFY
        ElseIf m.Msg = &H210 Then
            ' WM_LBUTTONDOWN || WM_RBUTTONDOWN
            If m.WParam.ToInt32() = &H201 OrElse _
               m.WParam.ToInt32() = &H204 Then
                ' A left or right button press on a child counts as entering the control, but only
                ' when focus is not already inside, so Enter is not raised twice.
                If Not Me.ContainsFocus Then
                    Me.OnEnter(New System.EventArgs)
                End If
            End If
            ' WM_DESTROY
        ElseIf m.Msg = &H2 Then
            ' WM_DESTROY disposes the control only once; the guard stops a repeat message or one
            ' arriving during disposal from calling Dispose again.
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                Dispose()
            End If
        End If

        ' Every message, including those handled above, still reaches the base window procedure.
        MyBase.WndProc(m)
    End Sub


    ''' <summary>
    ''' Fires for each child added, including the ten buttons that InitializeComponent creates, so
    ''' each of them is wired to ValidationHandler.
    ''' </summary>
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' In alcuni casi, UserControl capita che eviti di notificare che gli eventi GotFocus/LostFocus 
        ' vengano attivati quando si accede ad altri controlli nello UserControl. Questo codice risolve 
        ' il problema.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub


    ''' <summary>
    ''' Returns at once while focus stays inside the control, so moving between buttons raises
    ''' nothing. Once focus has left, it raises Leave and, if CausesValidation is set, Validating. A
    ''' cancelled validation puts focus back on the active child instead of raising Validated.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ContainsFocus Then Exit Sub

        Me.OnLeave(e)

        If Me.CausesValidation Then
            Dim args As New System.ComponentModel.CancelEventArgs()
            Me.OnValidating(args)

            ' If validation is cancelled but there is no active child, neither the refocus nor
            ' Validated happens.
            If args.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                ' determina le modifiche allo stato attivo
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    Private Sub cmd_MDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles cmd_1.MouseDown, cmd_2.MouseDown, cmd_3.MouseDown, _
                    cmd_4.MouseDown, cmd_5.MouseDown, cmd_6.MouseDown, _
                    cmd_7.MouseDown, cmd_8.MouseDown, cmd_9.MouseDown, _
                    cmd_10.MouseDown
    End Sub


    Private Sub cmd_MUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles cmd_1.MouseUp, cmd_2.MouseUp, cmd_3.MouseUp, _
                    cmd_4.MouseUp, cmd_5.MouseUp, cmd_6.MouseUp, _
                    cmd_7.MouseUp, cmd_8.MouseUp, cmd_9.MouseUp, _
                    cmd_10.MouseUp
        ' e.Location is relative to the button, so pressing a button and then dragging off before
        ' release sends no command.
        If DirectCast(sender, Control).ClientRectangle.Contains(e.Location) Then
            ' sender.name is late-bound, which works because Option Strict is not on.
            Comandi(CStr(sender.name))
        End If
    End Sub

    Private Sub Comandi(ByVal name As String)
        ' "cmd_7" gives Substring(4) "7", so 7, and "cmd_10" gives 10. A name whose tail is not
        ' numeric makes CInt throw before any event is raised.
        Dim Pulsante As Integer = CInt(name.Substring(4))

        If Pulsante >= 1 AndAlso Pulsante <= 10 Then
            ' Out-of-range numbers skip this step, yet the event below still fires with the old
            ' Tasto.
            Tasto = CInt(name.Substring(4))
        End If

        RaiseEvent TastoPremuto(Tasto)
    End Sub

    ''' <summary>
    ''' The arrays are passed ByVal, so ReDim Preserve pads or truncates only local copies to
    ''' indices 0 to 9. Missing entries become Nothing, which then counts as empty text and no
    ''' image.
    ''' </summary>
    Public Sub Init(ByVal Testo() As String, _
                    ByVal Abilitazione() As Byte, _
                    ByVal Images() As System.Drawing.Image, _
                    ByVal Tooltip() As String, _
                    Optional ByVal LarghezzaTasto As Integer = 112, _
                    Optional ByVal DistanzaTasti As Integer = 0, _
                    Optional ByVal AltezzaTasto As Integer = 51)


        ReDim Preserve Testo(9), Abilitazione(9), Images(9), Tooltip(9)

        ' The control is kept 10 pixels taller than the buttons.
        Me.Height = AltezzaTasto + 10


        Dim i As Integer
        Dim btnControll As Button
        For Each btnControll In Me.Controls
            btnControll.Width = LarghezzaTasto
            btnControll.Height = AltezzaTasto
            i = CInt(btnControll.Name.Substring(4)) - 1
            ' The index is zero-based, so with the defaults 112 and 0, cmd_3 sits at Left 224.
            ' With a gap of 8 it sits at 240.
            btnControll.Left = (LarghezzaTasto + DistanzaTasti) * i

            ' This parses as (Testo(i) = "") = False, meaning the text is not empty; a Nothing
            ' string also compares equal to "". A button is shown when it has text or an image.
            If Testo(i) = "" = False Or IsNothing(Images(i)) = False Then
                btnControll.Visible = True
                btnControll.Text = Testo(i)
                If (Testo(i) = "") = False Then
                    ' When a button has both text and an image, the image goes to the top and the
                    ' text to the bottom so they stack; with only one of them, it is centred.
                    btnControll.ImageAlign = ContentAlignment.TopCenter
                Else
                    btnControll.ImageAlign = ContentAlignment.MiddleCenter
                End If
                If IsNothing(Images(i)) = False Then
                    btnControll.TextAlign = ContentAlignment.BottomCenter
                Else
                    btnControll.TextAlign = ContentAlignment.MiddleCenter
                End If
                btnControll.Image = Images(i)
            Else
                ' A button with neither text nor an image is hidden, disabled and blanked. A
                ' button that is shown keeps whatever Enabled state it already had.
                btnControll.Enabled = False
                btnControll.Visible = False
                btnControll.Text = ""
            End If

            ' A zero entry leaves the state set above. A non-zero entry can override it: 8 hides a
            ' labelled button, and 4 shows an empty one, which stays disabled unless bit 1 is also
            ' set.
            If Abilitazione(i) <> 0 Then
                If Abilitazione(i) And StatoBottone.Abilitato Then btnControll.Enabled = True
                If Abilitazione(i) And StatoBottone.Disabilitato Then btnControll.Enabled = False
                If Abilitazione(i) And StatoBottone.Visibile Then btnControll.Visible = True
                If Abilitazione(i) And StatoBottone.NonVisibile Then btnControll.Visible = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Takes scalars instead of arrays and configures only cmd_1 to cmd_5; cmd_6 to cmd_10 are
    ''' always left hidden.
    ''' </summary>
    Public Sub InitVB6(ByVal T1 As String, _
                       ByVal T2 As String, _
                       ByVal T3 As String, _
                       ByVal T4 As String, _
                       ByVal T5 As String, _
                       ByVal Abilitazione1 As Integer, _
                       ByVal Abilitazione2 As Integer, _
                       ByVal Abilitazione3 As Integer, _
                       ByVal Abilitazione4 As Integer, _
                       ByVal Abilitazione5 As Integer, _
                       Optional ByVal LarghezzaTasto As Integer = 112, _
                       Optional ByVal DistanzaTasti As Integer = 0, _
                       Optional ByVal AltezzaTasto As Integer = 51, _
                       Optional ByVal TastoDefault As Integer = 1)

        Me.Height = AltezzaTasto + 10

        Dim i As Integer
        Dim btnControll As Button
        Dim btnDefault As Button = Nothing

        '####### Test #######
        For Each btnControll In Me.Controls
            btnControll.Width = LarghezzaTasto
            btnControll.Height = AltezzaTasto

            i = CInt(btnControll.Name.Substring(4)) - 1
            btnControll.Left = (LarghezzaTasto + DistanzaTasti) * i

            ' Every button is first reset to hidden, disabled and blank, so the blocks below start
            ' from a known state.
            btnControll.Enabled = False
            btnControll.Visible = False
            btnControll.Text = ""

            ' TastoDefault is one-based; a value outside 1 to 10 selects no button.
            If i + 1 = TastoDefault Then
                btnDefault = btnControll
            End If
        Next
        '####################


        If T1 = "" = False Then
            ' Empty text leaves the button hidden whatever its flags are. Because the loop
            ' disabled it, a button that is shown is enabled only if bit 1 is set: 5 shows and
            ' enables it, while 4 shows it but leaves it disabled.
            cmd_1.Text = T1
            cmd_1.Visible = True
            cmd_1.TextAlign = ContentAlignment.MiddleCenter

            If Abilitazione1 And StatoBottone.Abilitato Then cmd_1.Enabled = True
            If Abilitazione1 And StatoBottone.Disabilitato Then cmd_1.Enabled = False
            If Abilitazione1 And StatoBottone.Visibile Then cmd_1.Visible = True
            If Abilitazione1 And StatoBottone.NonVisibile Then cmd_1.Visible = False
        End If
        If T2 = "" = False Then
            cmd_2.Text = T2
            cmd_2.Visible = True
            cmd_2.TextAlign = ContentAlignment.MiddleCenter

            If Abilitazione2 And StatoBottone.Abilitato Then cmd_2.Enabled = True
            If Abilitazione2 And StatoBottone.Disabilitato Then cmd_2.Enabled = False
            If Abilitazione2 And StatoBottone.Visibile Then cmd_2.Visible = True
            If Abilitazione2 And StatoBottone.NonVisibile Then cmd_2.Visible = False
        End If
        If T3 = "" = False Then
            cmd_3.Text = T3
            cmd_3.Visible = True
            cmd_3.TextAlign = ContentAlignment.MiddleCenter

            If Abilitazione3 And StatoBottone.Abilitato Then cmd_3.Enabled = True
            If Abilitazione3 And StatoBottone.Disabilitato Then cmd_3.Enabled = False
            If Abilitazione3 And StatoBottone.Visibile Then cmd_3.Visible = True
            If Abilitazione3 And StatoBottone.NonVisibile Then cmd_3.Visible = False
        End If
        If T4 = "" = False Then
            cmd_4.Text = T4
            cmd_4.Visible = True
            cmd_4.TextAlign = ContentAlignment.MiddleCenter

            If Abilitazione4 And StatoBottone.Abilitato Then cmd_4.Enabled = True
            If Abilitazione4 And StatoBottone.Disabilitato Then cmd_4.Enabled = False
            If Abilitazione4 And StatoBottone.Visibile Then cmd_4.Visible = True
            If Abilitazione4 And StatoBottone.NonVisibile Then cmd_4.Visible = False
        End If
        If T5 = "" = False Then
            cmd_5.Text = T5
            cmd_5.Visible = True
            cmd_5.TextAlign = ContentAlignment.MiddleCenter

            If Abilitazione5 And StatoBottone.Abilitato Then cmd_5.Enabled = True
            If Abilitazione5 And StatoBottone.Disabilitato Then cmd_5.Enabled = False
            If Abilitazione5 And StatoBottone.Visibile Then cmd_5.Visible = True
            If Abilitazione5 And StatoBottone.NonVisibile Then cmd_5.Visible = False
        End If

        ' Focus is called last, after the flags are applied; a button that ended up hidden or
        ' disabled cannot take it.
        If Not btnDefault Is Nothing Then btnDefault.Focus()

    End Sub
    ''' <summary>
    ''' Unlike Init, the array is ByRef, so ReDim Preserve resizes the caller's own array to 10
    ''' elements. Only the flags change here; text, images and layout are left as they are, and zero
    ''' entries leave their buttons untouched.
    ''' </summary>
    Public Sub AbilitaDisabilitaPulsanti(ByRef Abilitazione() As Byte)

        ReDim Preserve Abilitazione(9)

        Dim i As Integer
        Dim btnControll As Button
        For Each btnControll In Me.Controls
            i = CInt(btnControll.Name.Substring(4)) - 1

            If Abilitazione(i) <> 0 Then
                If Abilitazione(i) And StatoBottone.Abilitato Then btnControll.Enabled = True
                If Abilitazione(i) And StatoBottone.Disabilitato Then btnControll.Enabled = False
                If Abilitazione(i) And StatoBottone.Visibile Then btnControll.Visible = True
                If Abilitazione(i) And StatoBottone.NonVisibile Then btnControll.Visible = False
            End If

        Next


    End Sub

    Private Sub cmd_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) _
            Handles cmd_1.PreviewKeyDown, cmd_2.PreviewKeyDown, cmd_3.PreviewKeyDown, _
                    cmd_4.PreviewKeyDown, cmd_5.PreviewKeyDown, cmd_6.PreviewKeyDown, _
                    cmd_7.PreviewKeyDown, cmd_8.PreviewKeyDown, cmd_9.PreviewKeyDown, _
                    cmd_10.PreviewKeyDown

        ' Enter on a focused button sends the same command as a mouse release; all other keys are
        ' ignored here.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Comandi(CStr(sender.name))
        End Select
    End Sub
#End Region

End Class
