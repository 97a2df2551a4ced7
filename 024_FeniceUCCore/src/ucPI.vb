''' <summary>
''' Wraps the C1CF text box as a Partita IVA field that accepts only digits and turns Enter into
''' Tab. On validation it checks the text with APWUtilityCore.CodFisPIVA.ZalberixTestCfPIVA. A
''' failed check colours the box orange-red, shows a message and asks for focus back, while a
''' passing check restores a white background. Testo, BackColor, ImpostaFont, DataSource and
''' DataMember forward to C1CF, and the inner Validated event is raised again as txtValidated.
''' </summary>
Public Class ucPI
    Public Event txtValidated(ByVal sender As Object, ByVal e As EventArgs)

#Region "Control Events"
    Private Sub C1CF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1CF.KeyPress
        ' Control characters stay allowed, so Backspace works and Enter still reaches the Select
        ' below.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
        Select Case e.KeyChar
            Case Chr(&HD) : SendKeys.Send("{TAB}") : e.Handled = True
        End Select
    End Sub

    Private Sub C1CF_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1CF.Validated
        RaiseEvent txtValidated(sender, e)
    End Sub

    Private Sub C1CF_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles C1CF.Validating
        ' e.Cancel is never set, so an invalid value still lets validation finish, and Validated
        ' and then txtValidated still fire. Focus is only requested back.
        If APWUtilityCore.CodFisPIVA.ZalberixTestCfPIVA(Me.C1CF.Text) = False Then
            Me.C1CF.BackColor = Color.OrangeRed
            MsgBox("Partita IVA errata!", MsgBoxStyle.Exclamation, "P.IVA")
            Me.C1CF.Focus()
        Else
            ' Resets the error colour, which also overrides any colour set earlier through
            ' BackColor.
            Me.C1CF.BackColor = Color.White
        End If
    End Sub
#End Region

    Public Shadows Property Testo() As String
        Get
            Return Me.C1CF.Text
        End Get
        Set(ByVal value As String)
            Me.C1CF.Text = value
        End Set
    End Property

    Public Shadows Property BackColor() As System.Drawing.Color
        Get
            Return Me.C1CF.BackColor()
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.C1CF.BackColor = value
        End Set
    End Property

    Public Property ImpostaFont() As Drawing.Font
        Get
            Return C1CF.Font
        End Get
        Set(ByVal value As Drawing.Font)
            C1CF.Font = value
        End Set
    End Property

    Public Shadows Property DataSource() As Object
        Get
            Return Me.C1CF.DataSource
        End Get
        Set(ByVal value As Object)
            Me.C1CF.DataSource = value
        End Set
    End Property

    Public Shadows Property DataMember() As String
        Get
            Return Me.C1CF.DataMember
        End Get
        Set(ByVal value As String)
            Me.C1CF.DataMember = value
        End Set
    End Property

    Public Property TXTooltip() As String
        Get
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                Dim Tips As New clsToolTip
                ' C1SuperTooltip1 is reused, so each new non-empty text replaces the previous
                ' tooltip on C1CF. Empty text leaves the current tooltip unchanged.
                C1SuperTooltip1.SetToolTip(Me.C1CF, Tips.CreateToolTip(value))
            End If
        End Set
    End Property

End Class
