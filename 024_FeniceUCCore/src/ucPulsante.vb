''' <summary>
''' Wraps the cmd button as a configurable push button, with size, caption, image, tooltip and
''' enabled/visible state set in one Init call. Enabled and visible state are coded as StatoBottone
''' bit flags passed as a Byte. Init applies them after its caption logic, and
''' AbilitaDisabilitaPulsante applies them on their own. Releasing the mouse on cmd raises
''' TastoPremuto with the user control as sender.
''' </summary>
Public Class ucPulsante
    ''' <summary>
    ''' Single tooltip builder reused by every Init call.
    ''' </summary>
    Dim Tips As New clsToolTip

#Region "ControlEvents"

    Public Event TastoPremuto(ByVal sender As Object)

    Private Sub cmd_MUp(sender As Object, e As MouseEventArgs) Handles cmd.MouseUp
        ' Raised on release of any mouse button over cmd. The sender is the ucPulsante, not the
        ' inner button.
        RaiseEvent TastoPremuto(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Single bits combine with Or. Nullo (0) leaves the current state unchanged.
    ''' </summary>
    Public Enum StatoBottone
        Nullo = &H0
        Abilitato = &H1
        Disabilitato = &H2
        Visibile = &H4
        NonVisibile = &H8

        AbilitatoVisibile = Abilitato Or Visibile
        DisabilitatoVisibile = Disabilitato Or Visibile
    End Enum

    Public Sub Init(Optional Testo As String = "",
            Optional Abilitazione As Byte = StatoBottone.AbilitatoVisibile,
            Optional Images As Drawing.Image = Nothing,
            Optional Tooltip As String = "",
            Optional LarghezzaTasto As Integer = 112, Optional AltezzaTasto As Integer = 51)
        Me.Height = AltezzaTasto
        Me.Width = LarghezzaTasto
        cmd.Width = LarghezzaTasto
        cmd.Height = AltezzaTasto

        'Testo & Icone
        If Testo <> "" Or Not IsNothing(Images) Then
            cmd.Visible = True
            cmd.Text = Testo

            If Testo <> "" Then
                ' The image sits above the caption when both exist, and each is centred when it is
                ' alone.
                cmd.ImageAlign = ContentAlignment.TopCenter
            Else
                cmd.ImageAlign = ContentAlignment.MiddleCenter
            End If

            If Not IsNothing(Images) Then
                cmd.TextAlign = ContentAlignment.BottomCenter
            Else
                cmd.TextAlign = ContentAlignment.MiddleCenter
            End If

            If Not IsNothing(Images) Then cmd.Image = Images

            'Tooltip
            If Not String.IsNullOrEmpty(Tooltip) Then
                ' Clears every tooltip held by Tooltip1 before the new text is set on cmd.
                Tooltip1.RemoveAll()
                Tooltip1.SetToolTip(cmd, Tips.CreateToolTip(Tooltip))
            End If

        Else
            cmd.Enabled = False
            cmd.Visible = False
            cmd.Text = ""
        End If

        'Abilitazioni
        If Abilitazione <> 0 Then
            ' The checks run in this order, so when both opposing bits are set the disabling or
            ' hiding one wins. For example, 3 ends disabled.
            If CBool(Abilitazione And StatoBottone.Abilitato) Then cmd.Enabled = True
            If CBool(Abilitazione And StatoBottone.Disabilitato) Then cmd.Enabled = False
            If CBool(Abilitazione And StatoBottone.Visibile) Then cmd.Visible = True
            If CBool(Abilitazione And StatoBottone.NonVisibile) Then cmd.Visible = False
        End If
        Me.BorderStyle = BorderStyle.None
    End Sub

    ''' <summary>
    ''' Applies the same flag rules as the end of Init without touching size, caption or image.
    ''' Abilitazione is only read, never changed.
    ''' </summary>
    Public Sub AbilitaDisabilitaPulsante(ByRef Abilitazione As Byte)
        'Abilitazioni
        If Abilitazione <> 0 Then
            If CBool(Abilitazione And StatoBottone.Abilitato) Then cmd.Enabled = True
            If CBool(Abilitazione And StatoBottone.Disabilitato) Then cmd.Enabled = False
            If CBool(Abilitazione And StatoBottone.Visibile) Then cmd.Visible = True
            If CBool(Abilitazione And StatoBottone.NonVisibile) Then cmd.Visible = False
        End If
    End Sub

End Class
