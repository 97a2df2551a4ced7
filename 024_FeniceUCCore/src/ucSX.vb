Imports C1.Win.Input
''' <summary>
''' Entry box for sex that accepts one character. The designer sets upper-case casing and a maximum
''' length of one.
''' </summary>
Public Class ucSX
    Public Event txtValidated(ByVal sender As Object, ByVal e As System.EventArgs)
    Private richtooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
    ''' <summary>
    ''' Only typed characters are filtered here. Text assigned through Testo or data binding skips
    ''' this check.
    ''' </summary>
    Private Sub C1C1SX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1SX.KeyPress
        ' Converti in maiuscolo la tecla premuta
        Dim keyUpper As Char = Char.ToUpper(e.KeyChar)
        ' Accetta solo M o F
        If keyUpper <> "M"c AndAlso keyUpper <> "F"c AndAlso Not Char.IsControl(e.KeyChar) Then
            ' Control characters such as Backspace and Enter pass the filter. A lower-case m or f
            ' also passes and shows as upper case because of CharacterCasing.
            e.Handled = True
        End If
        ' Cambio focus su tasto invio
        Select Case e.KeyChar
            Case ChrW(13)
                ' Enter is a control character, so it gets past the filter to this point. Tab
                ' moves focus to the next control in tab order, and Handled keeps the Enter itself
                ' from reaching the box.
                SendKeys.Send("{TAB}") ' cambio focus
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' The sender passed on is the inner text box, not this user control.
    ''' </summary>
    Private Sub C1C1SX_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1SX.Validated
        RaiseEvent txtValidated(sender, e)
    End Sub
    ''' <summary>
    ''' Cycles empty, F, M, then empty again. Any other value is left unchanged.
    ''' </summary>
    Private Sub C1SX_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1SX.DoubleClick
        ' Al doppio click passa da vuoto a 'F' a 'M' e poi di nuovo vuoto
        Dim trimmedText As String = Trim(C1SX.Text)
        ' Trim makes a value of only spaces count as empty.
        If trimmedText = String.Empty Then
            C1SX.Text = "F"
        ElseIf trimmedText = "F" Then
            C1SX.Text = "M"
        ElseIf trimmedText = "M" Then
            C1SX.Text = String.Empty
        End If
    End Sub

    ' Creare una proprietà per consentire la lettura e la scrittura del valore della casella di testo
    Public Property Testo() As String
        Get
            ' Restituisce il valore corrente della casella di testo
            Return C1SX.Text
        End Get
        Set(ByVal value As String)
            ' Imposta il valore della casella di testo in base ai dati passati
            C1SX.Text = value
        End Set
    End Property
    Public Property BackColor() As System.Drawing.Color
        Get
            Return C1SX.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            C1SX.BackColor = value
        End Set
    End Property
    Public Property ImpostaFont() As System.Drawing.Font
        Get
            Return C1SX.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            C1SX.Font = value
        End Set
    End Property
    Public Property DataSource() As Object
        Get
            Return C1SX.DataSource
        End Get
        Set(ByVal value As Object)
            C1SX.DataSource = value
        End Set
    End Property
    Public Property DataMember() As String
        Get
            Return C1SX.DataMember
        End Get
        Set(ByVal value As String)
            C1SX.DataMember = value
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
                ' Creare l'istanza di C1SuperTooltip se non esiste ancora
                If richtooltip1 Is Nothing Then richtooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip()
                ' Impostare il testo del tooltip con formattazione Html
                richtooltip1.SetToolTip(C1SX, toolTipHelper.CreateToolTip(value))
            End If

        End Set
    End Property

End Class
