Imports C1.Win.Input
''' <summary>
''' Free-text box. It is multiline with AutoSize off, so its height follows the size the host gives
''' it.
''' </summary>
Public Class ucTX
    Private lastClickTime As Integer = 0
    Private richtooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
    Public Event txtValidated(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event txtDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Private Sub C1TX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1TX.KeyPress
        ' No characters are filtered here; only Enter is intercepted.
        Select Case e.KeyChar
            Case ChrW(13)
                ' Handled stops Enter from adding a line break, so typing never starts a new line
                ' even though the box is multiline. Line breaks can still arrive through Testo or
                ' binding.
                SendKeys.Send("{TAB}") ' cambio focus
                e.Handled = True
        End Select
    End Sub
    Private Sub C1TX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1TX.MouseDown
        ' Cerco il doppio click
        Dim currentTime As Integer = Environment.TickCount
        ' Same check as in ucTN: presses 400 ms apart with a 500 ms double-click time raise the
        ' event. Any mouse button counts, and every press resets the reference time.
        If ((CLng(currentTime) - lastClickTime) And &HFFFFFFFFL) <= SystemInformation.DoubleClickTime Then
            RaiseEvent txtDoubleClick(sender, e)
        End If
        lastClickTime = currentTime
    End Sub
    ''' <summary>
    ''' The sender passed on is the inner text box, not this user control.
    ''' </summary>
    Private Sub C1TX_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TX.Validated
        RaiseEvent txtValidated(sender, e)
    End Sub

    ' Creare una proprietà per consentire la lettura e la scrittura del valore della casella di testo
    Public Property Testo() As String
        Get
            ' Restituisce il valore corrente della casella di testo
            Return C1TX.Text
        End Get
        Set(ByVal value As String)
            ' Imposta il valore della casella di testo in base ai dati passati
            C1TX.Text = value
        End Set
    End Property
    Public Property BackColor() As System.Drawing.Color
        Get
            Return C1TX.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            C1TX.BackColor = value
        End Set
    End Property
    Public Property CharacterCasing() As System.Windows.Forms.CharacterCasing
        Get
            Return C1TX.CharacterCasing
        End Get
        Set(ByVal value As System.Windows.Forms.CharacterCasing)
            C1TX.CharacterCasing = value
        End Set
    End Property
    Public Property ImpostaFont() As System.Drawing.Font
        Get
            Return C1TX.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            C1TX.Font = value
        End Set
    End Property
    Public Property DataSource() As Object
        Get
            Return C1TX.DataSource
        End Get
        Set(ByVal value As Object)
            C1TX.DataSource = value
        End Set
    End Property
    Public Property DataMember() As String
        Get
            Return C1TX.DataMember
        End Get
        Set(ByVal value As String)
            C1TX.DataMember = value
        End Set
    End Property
    Public Property MaxLength() As Integer
        Get
            Return C1TX.MaxLength
        End Get
        Set(ByVal value As Integer)
            C1TX.MaxLength = value
        End Set
    End Property
    Public Property TXTooltip() As String
        Get
            ' Se necessario, possiamo restituire il testo corrente di tooltip (il titolo)
        End Get
        Set(ByVal value As String)
            ' Null or empty text leaves the current tooltip in place.
            If Not String.IsNullOrEmpty(value) Then
                ' Utilizzare la classe clsToolTip per creare la stringa richmaned del tooltip
                Dim toolTipHelper As New clsToolTip()
                ' Creare una nuova istanza di C1SuperTooltip
                If richtooltip1 Is Nothing Then
                    richtooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip()
                End If
                ' Impostare il testo del tooltip con formattazione Html
                richtooltip1.SetToolTip(C1TX, toolTipHelper.CreateToolTip(value))
            End If

        End Set
    End Property
    Private Sub ucTX_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If richtooltip1 IsNot Nothing Then
            richtooltip1.Dispose()
            richtooltip1 = Nothing
        End If
    End Sub
End Class
