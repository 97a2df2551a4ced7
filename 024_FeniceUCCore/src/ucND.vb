' Wraps the C1ND text box as a numeric entry field. Key presses are filtered to digits, one comma
' decimal separator and a leading minus sign. On validation the text is written to any data
' bindings and then reformatted with NumDec decimals. After validation the inner Validated event
' is raised again as txtValidated for the host form. A C1SuperTooltip is created when tooltip text
' is first assigned and released when the control is disposed.
Imports System.ComponentModel

Public Class ucND
    ''' <summary>
    ''' Number of decimals used by the "N" format in C1ND_Validating, and exposed through
    ''' NumDecimali.
    ''' </summary>
    Dim NumDec As Integer = 5
    ''' <summary>
    ''' Guards C1ND_Validating against re-entry. The Finally block clears it even if a binding write
    ''' throws.
    ''' </summary>
    Dim isValidating As Boolean = False
    Dim SuperTip As C1.Win.SuperTooltip.C1SuperTooltip

#Region "Event Handlers"
    Public Event txtValidated(ByVal sender As Object, ByVal e As EventArgs)

#End Region

#Region "Control Events"
    Private Sub C1ND_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1ND.KeyPress
        Dim key As Char = e.KeyChar
        Try
            ' Swallows anything other than a digit, comma, dot, minus or control character such as
            ' Backspace or Enter. The cases below can still act on the keys that pass.
            If Not Char.IsDigit(key) AndAlso key <> CChar(",") AndAlso key <> CChar(".") AndAlso key <> CChar("-") AndAlso Not Char.IsControl(key) Then
                e.Handled = True
            End If
            Select Case e.KeyChar
                ' Enter is swallowed and sent as a Tab, so focus moves to the next control and
                ' validation runs.
                Case Chr(&HD) : SendKeys.Send("{TAB}") : e.Handled = True
                ' Dot is rewritten to comma so either key types the decimal separator, e.g. typing
                ' 12.5 shows 12,5. A second separator is rejected once the text already holds a
                ' comma.
                Case CChar(".") : If InStr(C1ND.Text, ",", CompareMethod.Binary) > 0 Then : e.Handled = True : Else : e.KeyChar = CChar(",") : End If
                Case CChar(",") : If InStr(C1ND.Text, ",", CompareMethod.Binary) > 0 Then : e.Handled = True : End If
                ' Minus is accepted only with the caret at position 0, and only if the text has no
                ' minus yet.
                Case CChar("-") : If (C1ND.SelectionStart <> 0) Then : e.Handled = True : End If
                    If InStr(C1ND.Text, "-", CompareMethod.Binary) > 0 Then : e.Handled = True : End If
            End Select
        Catch Err As Exception
        End Try

    End Sub

    Private Sub C1ND_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1ND.Validated
        RaiseEvent txtValidated(sender, e)

    End Sub

    Private Sub ucND_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If SuperTip IsNot Nothing Then
            SuperTip.Dispose()
            SuperTip = Nothing
        End If
    End Sub

    Private Sub C1ND_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles C1ND.Validating
        Dim valore As String

        If isValidating = False Then
            isValidating = True

            Try
                If IsNumeric(C1ND.Text) = True Then
                    ' Bindings are written before reformatting, so the bound source gets the text
                    ' as typed. The null-conditional skips a property that has no binding.
                    Me.DataBindings("Testo")?.WriteValue()
                    Me.DataBindings("Valore")?.WriteValue()

                    ' Example: with NumDec 2 and a culture that uses comma decimals and dot
                    ' grouping, "1234,5" becomes "1.234,50". Non-numeric text is left as it is and
                    ' is not written to bindings.
                    valore = Format(CDbl(C1ND.Text), "N" & CStr(Me.NumDec))
                    C1ND.Text = (valore)
                End If
            Finally
                isValidating = False
            End Try
        End If
    End Sub


#End Region

    <Bindable(True)>
    Public Property Testo As String
        Get
            Try
                Return C1ND.Text
            Catch ex As Exception

            End Try
        End Get
        Set(ByVal value As String)
            Try
                C1ND.Text = (value)
            Catch ex As Exception
            End Try
        End Set
    End Property


    Public Shadows Property BackColor() As System.Drawing.Color
        Get
            Return C1ND.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            C1ND.BackColor = value
        End Set
    End Property

    Public Property NumDecimali() As Integer
        Get
            Return NumDec
        End Get
        Set(ByVal value As Integer)
            NumDec = value
        End Set
    End Property

    Public Property ImpostaFont() As Drawing.Font
        Get
            Return C1ND.Font
        End Get
        Set(ByVal value As Drawing.Font)
            C1ND.Font = value
        End Set
    End Property


    Public Property TXTooltip() As String
        Get
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                Dim Tips As New clsToolTip
                ' Created on the first non-empty tooltip and reused by later assignments.
                ' ucND_Disposed disposes it.
                If SuperTip Is Nothing Then SuperTip = New C1.Win.SuperTooltip.C1SuperTooltip
                SuperTip.SetToolTip(Me.C1ND, Tips.CreateToolTip(value))
            End If
        End Set
    End Property

End Class
