Imports C1.Win.Input
''' <summary>
''' Whole-number entry box. The designer sets the data type to Integer and aligns text to the right.
''' </summary>
Public Class ucTN
    ''' <summary>
    ''' Tick count, in milliseconds, of the previous mouse press in the box.
    ''' </summary>
    Private lastClickTime As Integer = 0
    Private richTooltip As C1.Win.SuperTooltip.C1SuperTooltip
    Private Sub ucTN_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If richTooltip IsNot Nothing Then
            richTooltip.Dispose()
            richTooltip = Nothing
        End If
    End Sub
    Public Event txtValidated(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event txtDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Private Sub C1TN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1TN.KeyPress
        ' Autorizzo solo numeri
        Try
            ' A minus sign or decimal separator cannot be typed, so typed input is a non-negative
            ' whole number. Char.IsDigit also accepts decimal digits from other scripts.
            If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            Select Case e.KeyChar
                Case ChrW(13)
                    ' Enter moves focus to the next control in tab order and is then swallowed.
                    SendKeys.Send("{TAB}") ' cambio focus
                    e.Handled = True
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The sender passed on is the inner text box, not this user control.
    ''' </summary>
    Private Sub C1TN_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TN.Validated
        RaiseEvent txtValidated(sender, e)
    End Sub
    Private Sub C1CF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1TN.MouseDown
        ' Cerco il doppio click
        Dim currentTime As Integer = Environment.TickCount
        ' Two presses within the system double-click time raise the event. For example, presses at
        ' 1000 and 1400 ms with a 500 ms limit give 400, which counts. Any mouse button counts,
        ' and a third quick press raises it again.
        If ((CLng(currentTime) - lastClickTime) And &HFFFFFFFFL) <= SystemInformation.DoubleClickTime Then
            RaiseEvent txtDoubleClick(sender, e)
        End If
        lastClickTime = currentTime
    End Sub

    ' Creare una proprietà per consentire la lettura e la scrittura del valore della casella di testo
    Public Property Testo() As String
        Get
            ' Restituisce il valore corrente della casella di testo
            Try : Return C1TN.Text : Catch ex As Exception : End Try
        End Get
        Set(ByVal value As String)
            'Imposta il valore della casella di testo in base ai dati passati
            Try : C1TN.Text = value : Catch ex As Exception : End Try
        End Set
    End Property
    Public Property BackColor() As System.Drawing.Color
        Get
            Return C1TN.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            C1TN.BackColor = value
        End Set
    End Property
    Public Property ImpostaFont() As System.Drawing.Font
        Get
            Return C1TN.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            C1TN.Font = value
        End Set
    End Property
    Public Property MaxLength() As Integer
        Get
            Return C1TN.MaxLength
        End Get
        Set(ByVal value As Integer)
            C1TN.MaxLength = value
        End Set
    End Property
    ' Proprieta TOOLTIP
    Public Property TXTooltip() As String
        Get
            ' Se necessario, possiamo restituire il testo corrente di tooltip (il titolo)
        End Get
        Set(ByVal value As String)
            ' Null or empty text leaves the current tooltip in place.
            If Not String.IsNullOrEmpty(value) Then
                ' Utilizzare la classe clsToolTip per creare la stringa richmaned del tooltip
                Dim toolTipHelper As New clsToolTip()
                ' Creare l'istanza di C1SuperTooltip una sola volta
                If richTooltip Is Nothing Then richTooltip = New C1.Win.SuperTooltip.C1SuperTooltip()
                ' Impostare il testo del tooltip con formattazione Html
                richTooltip.SetToolTip(C1TN, toolTipHelper.CreateToolTip(value))
            End If

        End Set
    End Property

End Class
