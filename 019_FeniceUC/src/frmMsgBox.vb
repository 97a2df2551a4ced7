''' <summary>
''' Modal message box: Init stores the text, style flags, title and options, then blocks on
''' ShowDialog. The Load handler reads those stored fields to pick an icon and set up a five-slot
''' button bar. A button press records a MsgBoxResult and closes the form, so Init can return that
''' result. An optional timer, or the Enter key for plain Information boxes, also closes it.
''' </summary>
Public Class frmMsgBox
    Private mMex As String
    Private mButton As MsgBoxStyle
    Private mTitolo As String
    Private Risultato As MsgBoxResult
    Private mKeyPrev As Boolean

    Private Sub FrmMsgBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The arrays are sized 0-5, but only slots 1-5 are used. They match the button numbers the
        ' bar reports: 1 yes, 2 no, 3 OK, 5 cancel. Slot 4 stays empty and hidden.
        Dim Txt(5) As String
        Dim StatoTasto(5) As Integer
        Dim i As Integer

        For i = LBound(Txt) To UBound(Txt)
            Txt(i) = ""
            StatoTasto(i) = ucPulsantiera.StatoBottone.NonVisibile
        Next

        txMex.Text = mMex

        ' Exclamation (48) contains the bits of Question (32) and Critical (16), so it must be
        ' tested before them. Information (64) is checked first and wins when combined with
        ' another icon.
        If (mButton And MsgBoxStyle.Information) = MsgBoxStyle.Information Then
            Pb.Image = My.Resources.information
        ElseIf (mButton And MsgBoxStyle.Exclamation) = MsgBoxStyle.Exclamation Then
            Pb.Image = My.Resources.exclamation
        ElseIf (mButton And MsgBoxStyle.Question) = MsgBoxStyle.Question Then
            Pb.Image = My.Resources.help
        ElseIf (mButton And MsgBoxStyle.Critical) = MsgBoxStyle.Critical Then
            Pb.Image = My.Resources.cancel
        End If

        ' OK is the default, so any style not matched below, such as OkCancel, shows only OK.
        Txt(3) = "OK"
        StatoTasto(3) = ucPulsantiera.StatoBottone.AbilitatoVisibile

        ' The button bits must equal YesNo (4): RetryCancel (5) shares its bit. YesNoCancel is handled below.
        If (mButton And (MsgBoxStyle.YesNo Or MsgBoxStyle.YesNoCancel)) = MsgBoxStyle.YesNo Then
            Txt(1) = "SI"
            Txt(2) = "NO"
            Txt(3) = ""
            StatoTasto(1) = ucPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(2) = ucPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(3) = ucPulsantiera.StatoBottone.NonVisibile
        End If

        ' Masking with 3 matches only YesNoCancel, because OkCancel (1) and AbortRetryIgnore (2)
        ' leave a different value.
        If (mButton And MsgBoxStyle.YesNoCancel) = MsgBoxStyle.YesNoCancel Then
            Txt(1) = "SI"
            Txt(2) = "NO"
            Txt(3) = ""
            Txt(5) = "ANNULLA"
            StatoTasto(1) = ucPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(2) = ucPulsantiera.StatoBottone.AbilitatoVisibile
            StatoTasto(3) = ucPulsantiera.StatoBottone.NonVisibile
            StatoTasto(5) = ucPulsantiera.StatoBottone.AbilitatoVisibile
        End If

        With Pulsantiera
            .Init({Txt(1), Txt(2), Txt(3), Txt(4), Txt(5)}, {StatoTasto(1), StatoTasto(2), StatoTasto(3), StatoTasto(4), StatoTasto(5)}, New Image(4) {}, {"", "", "", "", ""}, {"", "", "", "", ""}, 91, 0, 51)
        End With

        ' This is set from the Init argument so the form sees key presses before its child
        ' controls, which the KeyUp handler relies on.
        Me.KeyPreview = mKeyPrev
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' Any other button number leaves Risultato unchanged but still closes the form.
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
        Me.Close()
    End Sub

    Public Function Init(mex As String, Optional button As MsgBoxStyle = MsgBoxStyle.Information, Optional titolo As String = "", Optional AbilitaTimer As Boolean = False, Optional ByVal FontSize As Single = 16, Optional KP As Boolean = True) As MsgBoxResult
        Try
            '
            ' Salvo i parametri passati
            '
            mMex = mex
            mButton = button
            mTitolo = titolo
            mKeyPrev = KP

            ' An empty title falls back to the application's product name.
            If mTitolo = "" Then mTitolo = Application.ProductName
            lblTitolo.Text = mTitolo
            Dim c As Font = txMex.Font
            ' Only the size changes; the font family set in the designer is kept.
            txMex.Font = New System.Drawing.Font(c.Name, FontSize)

            Timer1.Enabled = AbilitaTimer

            ' This blocks until the form closes. Load runs inside this call and reads the fields
            ' set above, so they must be assigned first.
            ShowDialog()

        Catch ex As Exception
        End Try

        ' If the form closed by timer, by the Enter key or through a caught error, no button set
        ' Risultato. It then holds its earlier value, initially zero, which is no named
        ' MsgBoxResult.
        Return Risultato
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' This closes without setting Risultato, so Init returns whatever value that field already
        ' holds.
        Me.Close()
    End Sub

    Private Sub frmMsgBox_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            'tasto invio
            Case Keys.Enter
                ' This fires only when the style is exactly Information with OK (64); any added
                ' flag keeps the box open.
                If mButton = (MsgBoxStyle.OkOnly Or MsgBoxStyle.Information) Then Close()
        End Select
    End Sub
End Class
