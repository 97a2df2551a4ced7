''' <summary>
''' A modal credential prompt. Init fills in the username, caption, images and label colour, then
''' blocks on ShowDialog, and only after the form closes copies the captured values back through its
''' ByRef arguments. The Conferma button (code 1) stores username, password and the padlock's
''' visibility in the private fields before closing. Chiudi (code 2) closes without storing, so the
''' caller gets back the fields' current values, which are Nothing and False on a fresh instance.
''' Shift+Space toggles the padlock that decides the force-memorisation flag.
''' </summary>
Public Class frmAbilitazione

    Private mUID As String
    Private mPWD As String
    Private mForzaMemorizzazione As Boolean

    Public Sub Init(ByRef UID As String, ByRef PWD As String, ImmagineSfondo As Image, ImmagineLogo As Image, Caption As String, Optional TextColor As Color = Nothing, Optional ByRef ForzaMemorizzazione As Boolean = False)
        If Not IsNothing(TextColor) Then
            UsernameLabel.ForeColor = TextColor
            PasswordLabel.ForeColor = TextColor
        End If
        UsernameTextBox.Text = UID
        Me.Text = Caption
        Me.BackgroundImage = ImmagineSfondo
        pnlLogo.BackgroundImage = ImmagineLogo
        ' ShowDialog blocks until Me.Close is called, so the copy-back below runs only after a
        ' button has been handled.
        Me.ShowDialog()
        UID = mUID
        PWD = mPWD
        ForzaMemorizzazione = mForzaMemorizzazione
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pulsantiera.Configura(New List(Of clsButtonProperty) From {New clsButtonProperty(1, String.Empty, 5, My.Resources.Resources.OK24, "Conferma", "Conferma l'operazione"), New clsButtonProperty(2, String.Empty, 5, My.Resources.Resources.Cancel24, "Chiudi", "Chiude la finestra")}, 91, 0, 51)
        Sblocca.BackgroundImage = My.Resources.padlock
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ' Both fields must be non-empty. Otherwise the form stays open and the fields keep
                ' their previous values.
                If UsernameTextBox.Text <> "" And PasswordTextBox.Text <> "" Then
                    mUID = UsernameTextBox.Text
                    mPWD = PasswordTextBox.Text
                    ' The padlock starts in whatever state the designer gave it, and each
                    ' Shift+Space flips it, so this flag reflects the final toggle state.
                    mForzaMemorizzazione = Sblocca.Visible
                    Me.Close()
                Else
                    MsgBox("Compilare i campi Username e Password!", vbExclamation)
                End If
            Case 2
                Me.Close()
        End Select
    End Sub

    Private Sub frmLogin_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires each time the form regains focus. A pre-filled username is locked so
        ' only the password can be typed.
        If Me.UsernameTextBox.Text <> "" Then
            UsernameTextBox.Enabled = False
            PasswordTextBox.Focus()
        End If
    End Sub

    Private Sub frmLogin_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Dim ShiftPressed As Boolean
        ShiftPressed = True
        Try
            ' Comparing e.Shift against True means only Shift+Space reaches the toggle. Space
            ' alone does nothing.
            Select Case e.Shift
                Case ShiftPressed
                    Select Case e.KeyCode
                        Case Keys.Space
                            Sblocca.Visible = Not Sblocca.Visible
                    End Select
            End Select
        Catch ex As Exception
        End Try
    End Sub
End Class
