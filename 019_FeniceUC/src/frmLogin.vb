''' <summary>
''' Shows a modal login dialog and returns the typed username, password and a flag through the ByRef
''' arguments of Init. Init styles the form, prefills the username and then blocks in ShowDialog.
''' The button handler stores the values in the private fields before closing, and Init copies them
''' out afterwards. If the dialog is closed with the second button, those fields are left untouched,
''' so a first cancelled dialog returns Nothing for both strings. The flag mirrors whether Sblocca
''' is visible, and Shift+Space toggles it.
''' </summary>
Public Class frmLogin
    Private mUID As String
    Private mPWD As String
    Private mForzaMemorizzazione As Boolean

    Public Sub Init(ByRef UID As String, ByRef PWD As String, ImmagineSfondo As Image, ImmagineLogo As Image, Caption As String, Optional ByVal TextColor As Color = Nothing, Optional ByRef ForzaMemorizzazione As Boolean = False)
        ' A Color default of Nothing is Color.Empty, so the labels keep their designer colour
        ' unless a colour is passed.
        If Not TextColor.IsEmpty Then
            UsernameLabel.ForeColor = TextColor
            PasswordLabel.ForeColor = TextColor
        End If

        UsernameTextBox.Text = UID
        Me.Text = Caption
        Me.BackgroundImage = ImmagineSfondo
        pnlLogo.BackgroundImage = ImmagineLogo

        Me.ShowDialog()
        UID = mUID
        PWD = mPWD
        ForzaMemorizzazione = mForzaMemorizzazione
    End Sub

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Pulsantiera
            .Init(New String() {"", "", "", "", ""},
                  New Byte() {4, 4},
                  New Image() {My.Resources.OK24, My.Resources.Cancel24},
                  New String() {"Conferma l'operazione", "Chiude la finestra"},
                  New String() {"Conferma", "Chiudi"}, CByte(91), CByte(0), CInt(51))
        End With

    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ' Both fields must be non-empty. Otherwise the dialog stays open and shows a
                ' warning.
                If UsernameTextBox.Text <> "" And PasswordTextBox.Text <> "" Then
                    mUID = UsernameTextBox.Text
                    mPWD = PasswordTextBox.Text
                    mForzaMemorizzazione = Sblocca.Visible
                    Me.Close()
                Else
                    MsgBox("Compilare i campi Username e Password!", MsgBoxStyle.Exclamation)
                End If

            Case 2
                Me.Close()
        End Select
    End Sub

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' A prefilled username is locked, so only the password can be typed.
        If UsernameTextBox.Text <> "" Then
            UsernameTextBox.Enabled = False
            PasswordTextBox.Focus()
        End If
    End Sub

    Private Sub frmLogin_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Try
            If e.Shift = True Then
                If e.KeyCode = Keys.Space Then Sblocca.Visible = Not Sblocca.Visible
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
