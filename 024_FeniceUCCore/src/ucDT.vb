' Wraps the date field C1DT in a user control that accepts only digits, slashes and control keys,
' turns Enter into Tab, and checks the text with GestioneInput.DataValida when the field is
' validated, passing Speciale unchanged. An invalid date colours the field orange-red, shows a
' message and moves focus back; a valid one restores white. C1DT's Validated event is forwarded as
' txtValidated, and TXTooltip creates a tooltip on first use that is disposed with the control.
Imports C1.Win
Imports C1.Framework
Imports System.ComponentModel

Public Class ucDT
#Region "Proprieta pubbliche"
    Public Event txtValidated(sender As Object, e As System.EventArgs)
    Dim DataSpeciale As Boolean
#End Region
#Region "Proprieta ereditate"
    ''' <summary>
    ''' Both accessors swallow exceptions; a failed read returns Nothing.
    ''' </summary>
    Public Property Testo As String
        Get
            Try
                Return C1DT.Text
            Catch ex As Exception
            End Try
        End Get
        Set(value As String)
            Try
                C1DT.Text = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Overloads Property BackColor() As System.Drawing.Color
        Get
            Return Me.C1DT.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.C1DT.BackColor = Value
        End Set
    End Property
    Public Property Speciale As Boolean
        Get
            Return DataSpeciale
        End Get
        Set(value As Boolean)
            DataSpeciale = value
        End Set
    End Property
    Public Property ImpostaFont As Font
        Get
            Return C1DT.Font
        End Get
        Set(ByVal value As Font)
            C1DT.Font = value
        End Set
    End Property
    ''' <summary>
    ''' DataSource and DataMember pass straight through to C1DT, ignoring any exception.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Try
                Return C1DT.DataSource
            Catch ex As Exception
            End Try
        End Get
        Set(ByVal Value As Object)
            Try
                C1DT.DataSource = Value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property DataMember() As String
        Get
            Try
                Return C1DT.DataMember
            Catch ex As Exception
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                C1DT.DataMember = Value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private croToolTip As C1.Win.SuperTooltip.C1SuperTooltip
    Public Property TXTooltip As String
        Set(ByVal Value As String)
            If Not String.IsNullOrEmpty(Value) Then
                Dim sTT As New clsToolTip
                If croToolTip Is Nothing Then
                    croToolTip = New C1.Win.SuperTooltip.C1SuperTooltip
                End If
                croToolTip.SetToolTip(C1DT, sTT.CreateToolTip(Value))
            End If
        End Set
        Get

        End Get
    End Property
#End Region
#Region "Proprieta interne controllo"
    ''' <summary>
    ''' Guards against re-entering C1DT_Validating while its message box or Focus call is still
    ''' running.
    ''' </summary>
    Private isValidating As Boolean = False
#End Region
    Private Sub C1DT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C1DT.KeyPress
        Dim keychar As Char = e.KeyChar

        Try
            ' Control characters pass this filter, so Backspace and Enter get through; Enter
            ' (Chr(13)) is then consumed below and sent as Tab to move to the next control.
            If Not (Char.IsDigit(keychar)) AndAlso keychar <> "/"c AndAlso (Not Char.IsControl(keychar)) Then
                e.Handled = True
            End If

            Select Case e.KeyChar
                Case Chr(13)
                    SendKeys.Send("{TAB}")
                    e.Handled = True
            End Select

        Catch ex As Exception
        End Try
    End Sub
    Private Sub C1DT_Validated(sender As Object, e As EventArgs) Handles C1DT.Validated
        RaiseEvent txtValidated(sender, e)
    End Sub
    ''' <summary>
    ''' The event is never cancelled; focus is moved back with Focus instead, exceptions are
    ''' ignored, and the flag is reset in Finally so an exception cannot leave validation switched
    ''' off.
    ''' </summary>
    Private Sub C1DT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles C1DT.Validating
        Dim gi As New GestioneInput
        If Me.isValidating = False Then
            Me.isValidating = True
            Try
                ' Verifica Data Immessa
                If gi.DataValida(C1DT.Text, DataSpeciale) = False Then
                    'Data non valida       
                    C1DT.BackColor = Color.OrangeRed
                    MsgBox("Data non valida!", MsgBoxStyle.Exclamation, "Data")
                    C1DT.Focus()
                Else
                    C1DT.BackColor = Color.White
                End If

            Catch ex As System.Exception

            Finally

                Me.isValidating = False
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Releases the tooltip created by TXTooltip, if one was made.
    ''' </summary>
    Private Sub ucDT_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If croToolTip IsNot Nothing Then
            croToolTip.Dispose()
            croToolTip = Nothing
        End If
    End Sub

End Class
