''' <summary>
''' Modal prompt asking whether to save one numbered entry: init stores the number and blocks on
''' ShowDialog, Load puts the number in Label1, and each button records a one-letter answer in
''' scelta, then closes.
''' </summary>
Public Class SalvaVociImportate
    Dim s As String
    ''' <summary>
    ''' Read after init returns; init never resets it, so closing the window without a button leaves
    ''' it empty or at a previous answer.
    ''' </summary>
    Public scelta As String = ""
    Private Sub SalvaVociImportate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Text = "Vuoi Salvare la voce numero: " & s & "?"
    End Sub
    Sub init(s As String)
        Me.s = s
        ' s must be assigned before this call because Load reads it while the dialog opens.
        Me.ShowDialog()

    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        scelta = "n"
        Me.Close()
    End Sub

    Private Sub btnSi_Click(sender As Object, e As EventArgs) Handles btnSi.Click
        scelta = "s"
        Me.Close()
    End Sub

    Private Sub btnSiTutte_Click(sender As Object, e As EventArgs) Handles btnSiTutte.Click
        scelta = "t"
        Me.Close()
    End Sub

    Private Sub btnNotutte_Click(sender As Object, e As EventArgs) Handles btnNotutte.Click
        scelta = "z"
        Me.Close()
    End Sub
End Class
