' Wraps one email text box, C1EM, as a reusable control that passes text, color, font, data
' binding and length settings straight through to it. Input is checked on Validating with
' GestioneInput.EmailValida, and the inner Validated event is re-raised as txtValidated. A tooltip
' component is created only when non-empty tooltip text is set, and it is disposed along with the
' control.
Imports System.ComponentModel
Public Class ucEM
    Dim cGestInput As New GestioneInput
    Private sTT1 As C1.Win.SuperTooltip.C1SuperTooltip

    Public Delegate Sub txtValidatedEventHandler(sender As Object, e As EventArgs)

    Public Event txtValidated As txtValidatedEventHandler


    Private Sub C1EM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C1EM.KeyPress
        Select Case e.KeyChar
            ' Enter becomes a Tab keystroke so focus moves to the next control, and marking it
            ' handled stops the box from also processing Enter.
            Case Chr(Keys.Enter)
                SendKeys.Send("{TAB}")
                e.Handled = True
        End Select
    End Sub

    Private Sub C1EM_Validated(sender As Object, e As EventArgs) Handles C1EM.Validated
        ' Subscribers get the inner box as sender, not this control.
        RaiseEvent txtValidated(sender, e)
    End Sub

    Private Sub C1EM_Validating(sender As Object, e As CancelEventArgs) Handles C1EM.Validating
        ' A failed check turns the box OrangeRed, shows a message and sends focus back. A passing
        ' check resets the background to white, replacing any color set through BackColor.
        If Not cGestInput.EmailValida(C1EM.Text) Then
            C1EM.BackColor = Color.OrangeRed
            MsgBox("Indirizzo mail errato!", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Indirizzo mail")
            C1EM.Focus()
        Else
            C1EM.BackColor = Color.White
        End If
    End Sub


    Public Property Testo As String
        Get
            Return C1EM.Text
        End Get
        Set(value As String)
            C1EM.Text = value
        End Set
    End Property

    Public Property BackColor As Color
        Get
            Return C1EM.BackColor
        End Get
        Set(value As Color)
            C1EM.BackColor = value
        End Set
    End Property

    Public Property ImpostaFont As Font
        Get
            Return C1EM.Font
        End Get
        Set(value As Font)
            C1EM.Font = value
        End Set
    End Property

    Public Property DataSource As Object
        Get
            Return C1EM.DataSource
        End Get
        Set(value As Object)
            C1EM.DataSource = value
        End Set
    End Property
    Public Property DataMember As String
        Get
            Return C1EM.DataMember
        End Get
        Set(value As String)
            C1EM.DataMember = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return C1EM.MaxLength
        End Get
        Set(value As Integer)
            C1EM.MaxLength = value
        End Set
    End Property

    Public Property TXTooltip As String
        Get

        End Get
        Set(value As String)
            If Not String.IsNullOrEmpty(value) Then
                Dim cTT As New clsToolTip
                ' The tooltip component is built on first use and reused later, so null or empty
                ' text leaves any earlier tooltip in place.
                If sTT1 Is Nothing Then sTT1 = New C1.Win.SuperTooltip.C1SuperTooltip
                sTT1.SetToolTip(C1EM, cTT.CreateToolTip(value))
            End If
        End Set
    End Property

    Private Sub ucEM_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If sTT1 IsNot Nothing Then sTT1.Dispose()
    End Sub
End Class
