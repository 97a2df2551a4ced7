Imports FeniceUC

Public Class frmLogin
    ''' <summary>
    ''' Stays False unless the password check succeeds, so closing the form any other way tells the
    ''' caller the login failed.
    ''' </summary>
    Private mExit As Boolean
    ''' <summary>
    ''' Holds the number of password attempts left before the form closes itself.
    ''' </summary>
    Private T1 As String
    Public Function Init() As Boolean

        ' Fills in the last successfully logged-in user from the saved settings, or the Windows
        ' user name if none is saved.
        If GetSetting("ALAPAGPLUS", "Settings", "User") <> "" Then
            UsernameTextBox.Text = GetSetting("ALAPAGPLUS", "Settings", "User")
        Else
            UsernameTextBox.Text = System.Windows.Forms.SystemInformation.UserName.ToString.Trim
        End If

        T1 = 3
        ' ShowDialog blocks until the form closes, so mExit already holds the outcome when it is
        ' returned.
        Me.ShowDialog()

        Return mExit
    End Function
    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' Tasto 1 tries to log in and Tasto 2 closes the form without success; the keyboard
        ' handlers reuse these codes.
        Select Case Tasto

            Case 1
                If (ControllaPWD() = True) Then
                    mExit = True
                    Me.Close()

                Else
                    MsgPWD()
                End If
            Case 2
                Me.Close()
        End Select
    End Sub
    Private Sub MsgPWD()
        Dim d As New FeniceUC.frmMsgBox
        d.Init("Password non valida. Riprovare", MsgBoxStyle.Critical, "", False, 16, True)
        PasswordTextBox.Focus()
        ' Starting from 3, the counter reaches 0 on the third wrong password, and the form then
        ' closes through Tasto 2 with mExit still False.
        T1 = T1 - 1
        If T1 = 0 Then Pulsantiera_TastoPremuto(2)
    End Sub

    Private Sub frmLogin_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Dim A As Boolean = True
        ' Shift+Space copies the user name into the password box and submits at once.
        If e.Shift = A Then
            If e.KeyCode = Keys.Space Then
                PasswordTextBox.Text = UsernameTextBox.Text
                Pulsantiera_TastoPremuto(1)
            End If
        End If
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pulsantiera.Init(
            {"", "", "", "", "", ""},
            {CByte(4), CByte(4)},
            {My.Resources.si1, 
            My.Resources.no},
            {"Effettua il login", "Annulla e chiude l'applicazione"}, _
            {"", ""}, 91, 0, 51)

        Me.Text = Application.ProductName & " - " & String.Format("Version {0}", My.Application.Info.Version.ToString) & " - Autenticazione Utente"
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Enter pressed on the form or in either text box submits the login.
    ''' </summary>
    Private Sub frmLogin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, UsernameTextBox.KeyDown, PasswordTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Pulsantiera_TastoPremuto(1)
        End If
    End Sub
    Private Function ControllaPWD() As Boolean
        Dim UserName As String
        Dim RSUser As SqlClient.SqlDataReader = Nothing
        Dim mPWDOK As Boolean
        Dim Conn As New SqlClient.SqlConnection(GlobConnStringGen)
        Dim risp As Boolean = False
        Dim d As New FeniceUC.frmMsgBox

        Try
            Conn.Open()

            UserName = Nz(UsernameTextBox.Text, "")
            ' The "administrator" name is matched in any letter case and checked against GlobPWD
            ' with no database lookup; its user ID is set to 0.
            If LCase(UserName) = "administrator" Then
                If PasswordTextBox.Text = GlobPWD Then
                    SistemaElaborazioneStart.GlobU.IDUtente = 0
                    mPWDOK = True
                End If
            Else

                Dim Cmd As New SqlClient.SqlCommand("SELECT * FROM A_Utenti WHERE UserName = @UserName", Conn)
                Cmd.Parameters.AddWithValue("@UserName", UserName)
                RSUser = Cmd.ExecuteReader()

                If RSUser.Read Then
                    ' A null Inibito counts as not blocked; a blocked user gets a message and
                    ' mPWDOK stays False.
                    If Not Nz(RSUser("Inibito"), False) Then
                        ' The stored value is compared with CreaStr of the typed password, and
                        ' that encoding also depends on the user name.
                        mPWDOK = (Nz(RSUser("Password"), "") = CreaStr(PasswordTextBox.Text))
                        If mPWDOK Then
                            ' A null IdUtente becomes -1; the user name is saved so the next Init
                            ' fills it in.
                            SistemaElaborazioneStart.GlobU.IDUtente = Nz(RSUser("IdUtente"), -1)
                            SaveSetting("ALAPAGPLUS", "Settings", "User", UsernameTextBox.Text)
                        End If
                    Else
                        d.Init("Utente temporaneamente inibito. Contattare l'amministratore!", MsgBoxStyle.Critical, "", False, 16, True)

                    End If
                Else
                    d.Init("Nome utente non valido!", MsgBoxStyle.Critical, "", False, 16, True)
                End If
                RSUser.Close()

            End If
            ' risp is only set when no exception occurs; on an error the message is shown and
            ' False is returned.
            risp = mPWDOK
            Conn.Close()


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Whether or not an error occurred, the reader is closed if it was opened and the
            ' connection is disposed.
            If RSUser IsNot Nothing Then RSUser.Close()
            Conn.Dispose()
        End Try
        d = Nothing
        Return risp
    End Function
    ''' <summary>
    ''' The result is the four-character user-name prefix from SommaNomeUtente, followed by
    ''' GenerateReverseHex of each password character's Asc code, in order.
    ''' </summary>
    Private Function CreaStr(ByVal Nome As String) As String
        Dim i As Long
        Dim Str As String = ""
        Dim strFinal As String

        For i = 1 To Len(Nome)
            Str = Str & APWUtility.Utilità.GenerateReverseHex(Asc(Mid(Nome, i, 1)))
        Next
        strFinal = SommaNomeUtente() & Str
        Return strFinal

    End Function
    Private Function SommaNomeUtente() As String
        Dim i As Long
        Dim Str As String = UCase(Nz(UsernameTextBox.Text, ""))
        Dim sum As Long

        ' Adds the Asc codes of the upper-cased user name: for example, "ab" becomes "AB", which
        ' gives 65 + 66 = 131; the total is then kept below 65536.
        For i = 1 To Len(Str)
            sum = sum + Asc(Mid(Str, i, 1))
        Next
        sum = sum Mod 65536
        SommaNomeUtente = APWUtility.Utilità.GenerateReverseHex(sum)
        ' Pads results of one to three characters with leading zeros to four characters; an empty
        ' or longer result is left unchanged.
        Select Case Len(SommaNomeUtente)
            Case 1
                SommaNomeUtente = "000" & SommaNomeUtente
            Case 2
                SommaNomeUtente = "00" & SommaNomeUtente
            Case 3
                SommaNomeUtente = "0" & SommaNomeUtente
        End Select


    End Function
End Class
