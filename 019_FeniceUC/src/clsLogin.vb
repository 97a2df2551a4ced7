''' <summary>
''' Checks credentials and returns a code that callers branch on. Offline, the password is compared
''' with a locally computed hash. Online, an encrypted query carrying user, password, application
''' id, version and computer name is passed to Revisioni, and the answer is read back from
''' SRevisioni. When saving is requested, the code then decides what SaveSetting stores under
''' "Abilitazioni" and which message box appears.
''' </summary>
Public Class clsLogin

    ''' <summary>
    ''' Funzione per verificare l'autenticità delle credenziali
    ''' </summary>
    ''' <returns>-1= Login ERRATO | 0=Rows non riconosciuto | 1=Login ONLINE | 2=Login OFFLINE</returns>
    Public Function VerificaLogin(ByVal UID As String, ByVal PWD As String, ByVal IDApplicazione As Integer, ByVal VersioneProgramma As String, ByVal Offline As Boolean, ByVal NomeApplicazione As String, Optional ByVal SalvaCredenzialiInRegistro As Boolean = True, Optional ByVal ForzaMemorizzazione As Boolean = False) As Integer
        Dim Rows As Integer = 0
        Try
            If Offline Then
                ' The offline password must already be the SHA-256 hash of the user id followed by
                ' a fixed suffix; a mismatch leaves Rows at 0, which later clears the stored
                ' credentials.
                If PWD = APWUtility.Login.getSHA256Hash(UID & "OFFLINE_SALT_PLACEHOLDER") Then
                    Rows = 2
                End If
            Else
                ' 3 is missing from the documented return codes but falls into the 1 To 3 branch
                ' below, so the credentials are stored without contacting the server.
                If ForzaMemorizzazione Then
                    Rows = 3
                Else

                    Dim a As String
                    Dim b As String
                    a = "?LGN=" & UID & "&PWD=" & PWD

                    a = a & "&IDAPP=" & IDApplicazione & "&VER=" & VersioneProgramma
                    a = a & "&NPC=" & SystemInformation.ComputerName

                    a = APWUtility.Login.CreaStrCriptata(a)
                    b = "?STR=" & a
                    Try
                        Revisioni(a)
                        'Chiarisco il valore restituito
                        If SRevisioni(9) = "ALAPAGPLUSSERVICE" Then
                            If SRevisioni(10) Then
                                Rows = 1
                            End If
                        Else
                            Rows = -1
                        End If
                    Catch ex As Exception
                        Rows = -1
                    End Try

                End If
            End If
        Catch ex As Exception
            Rows = -1
        End Try
        ''1=Login ONLINE | 2=Login OFFLINE
        If SalvaCredenzialiInRegistro Then

            ' Messages appear only when saving is requested; -1 leaves previously stored
            ' credentials untouched, while 0 blanks them.
            Select Case Rows
                Case 1 To 3 'Login riuscito
                    SaveSetting(NomeApplicazione, "Abilitazioni", "UID", UID)
                    SaveSetting(NomeApplicazione, "Abilitazioni", "PWD", PWD)
                    SaveSetting(NomeApplicazione, "Abilitazioni", "MOD", Rows)

                Case 0 'Valore non riconosciuto
                    SaveSetting(NomeApplicazione, "Abilitazioni", "UID", "")
                    SaveSetting(NomeApplicazione, "Abilitazioni", "PWD", "")
                    SaveSetting(NomeApplicazione, "Abilitazioni", "MOD", Rows)
                    MsgBox("Le credenziali inserite non sono valide!", MsgBoxStyle.Exclamation)

                Case -1 'Login FALLITO
                    MsgBox("Impossibile contattare il server di autenticazione!", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Valore restituito non riconosciuto!" & vbCrLf & "Valore: " & Rows, MsgBoxStyle.Exclamation)
            End Select
        End If
        Return Rows

    End Function


End Class
