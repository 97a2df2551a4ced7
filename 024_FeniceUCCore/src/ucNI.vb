''' <summary>
''' Numeric entry box around the inner C1TX control: typing is limited to digits and control keys,
''' Enter moves focus on as Tab does, and on validation numeric text is written to the Testo and
''' Valore bindings and then reformatted through FormatIFactory.IF2.
''' </summary>
Public Class ucNI

    Dim isValidating As Boolean = False

    Public Sub New()

        C1TX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

    End Sub

    'Handling the KeyPress event
    Private Sub C1TX_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles C1TX.KeyPress
        Dim KeyPressed As Char = e.KeyChar
        Try
            'CONTROLLO CHE IL CARATTERE PREMUTO SIA UN DIGIT O UN TASTO DI CONTROLLO, ALTRIMENTI GLIELO IMPEDISCE
            If Not Char.IsDigit(KeyPressed) AndAlso Not Char.IsControl(KeyPressed) Then
                e.Handled = True
            End If
            Select Case KeyPressed
                ' Enter is a control character, so the digit filter lets it through; here it is
                ' swallowed and turned into a Tab.
                Case Chr(13)
                    SendKeys.Send("{TAB}")
                    e.Handled = True
                    Exit Sub
            End Select
        Catch ex As Exception

        End Try

    End Sub

    Private Sub C1TX_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles C1TX.Validating

        ' The flag blocks a nested Validating while the bindings are written and the text is
        ' replaced. Bindings are written before the reformat, so the source gets the text as
        ' typed; empty or non-numeric text, such as pasted letters, writes nothing.
        If Not isValidating Then
            isValidating = True
            Try
                If IsNumeric(C1TX.Text) Then
                    Me.DataBindings("Testo")?.WriteValue()
                    Me.DataBindings("Valore")?.WriteValue()

                    Dim resultString As String = FormatIFactory.IF2(CDbl(C1TX.Text))
                    C1TX.Text = resultString
                End If

            Finally
                isValidating = False
            End Try
        End If
    End Sub


End Class
