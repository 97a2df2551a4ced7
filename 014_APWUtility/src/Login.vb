Imports System.Security.Cryptography
Imports System.Text

'-------------------------------------------------------------------------------------
'   Funzioni per le credenziali
'-------------------------------------------------------------------------------------
Public Module Login

    ''' <summary>
    ''' Impronta SHA-256 del testo (UTF-8), in 64 cifre esadecimali minuscole.
    ''' </summary>
    Public Function getSHA256Hash(ByVal Testo As String) As String
        Using sha As SHA256 = SHA256.Create()
            Dim h As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(If(Testo, "")))
            Dim sb As New StringBuilder
            For Each b As Byte In h
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString
        End Using
    End Function

    ''' <summary>
    ''' Prepara la richiesta (?LGN=...&amp;PWD=...&amp;IDAPP=...) da mandare al servizio delle
    ''' revisioni e delle abilitazioni. La cifratura concordata con quel servizio non è nota: qui il
    ''' testo è solo codificato in Base64 per l'URL (caratteri A-Z a-z 0-9 - _). Il servizio decide
    ''' da sé se la richiesta è valida; il suo sostituto locale le rifiuta tutte.
    ''' </summary>
    Public Function CreaStrCriptata(ByVal Testo As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(If(Testo, ""))).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
    End Function

End Module
