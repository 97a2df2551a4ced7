''' <summary>
''' Shared helpers: reading a birth date from a tax code, rounding decimals through format masks,
''' building repeated strings, late-bound increment and decrement, and looking up tax codes on the
''' GlobEro connection. The lookups report failures through RegistraErrore, which writes a row to
''' Y_RegErrori on the GlobGen connection, and then return an empty string.
''' </summary>
Module Utilità


    '############# FUNZIONE #############
    Function EstraiDataNascitaDaCF(cf As String) As Date?

        'Se il CF non è valido o troppo corto, esci subito
        If String.IsNullOrEmpty(cf) OrElse cf.Length < 11 Then
            Return Nothing
        End If

        Try
            ' Positions 6 and 7 hold the two-digit year, position 8 a month letter, and positions
            ' 9 and 10 the day.
            Dim annoStr As String = cf.Substring(6, 2)
            Dim meseChar As Char = cf(8)
            Dim giornoStr As String = cf.Substring(9, 2)

            Dim anno As Integer = Integer.Parse(annoStr)
            Dim anno4Cifre As Integer
            ' Years up to the last two digits of the current year go to the 2000s and later ones
            ' to the 1900s; if the current year ends in 24, "19" gives 2019 and "85" gives 1985.
            If anno <= Date.Now.Year Mod 100 Then
                anno4Cifre = 2000 + anno
            Else
                anno4Cifre = 1900 + anno
            End If

            '#####################
            Dim meseNum As Integer
            Select Case meseChar
                Case "A"c : meseNum = 1
                Case "B"c : meseNum = 2
                Case "C"c : meseNum = 3
                Case "D"c : meseNum = 4
                Case "E"c : meseNum = 5
                Case "H"c : meseNum = 6
                Case "L"c : meseNum = 7
                Case "M"c : meseNum = 8
                Case "P"c : meseNum = 9
                Case "R"c : meseNum = 10
                Case "S"c : meseNum = 11
                Case "T"c : meseNum = 12
                Case Else
                    Return Nothing 'Mese non valido
            End Select
            '#####################

            Dim giorno As Integer = Integer.Parse(giornoStr)
            ' Women's day values are stored 40 higher, so 45 means day 5.
            If giorno > 40 Then giorno -= 40 ' gestione femminile

            ' An impossible date, such as day 31 with month letter D, throws here and the Catch
            ' returns Nothing; a non-numeric year or day does the same.
            Return New Date(anno4Cifre, meseNum, giorno)

        Catch
            Return Nothing
        End Try

    End Function

    '############# FUNZIONE #############
    Function Arrotonda(ByVal M As Decimal, Optional n As Integer = 0) As Decimal

        Dim s As String = "0"
        Dim d As Decimal

        ' For negative n the value is scaled by 10^n, rounded to an integer and scaled back; with
        ' n = -2, 1234 becomes 12.34, then 12, then 1200.
        If n < 0 Then
            d = 10 ^ n
            Arrotonda = CDec(Format(CDec(QUARETROUtility.Utilità.Nz(M, 0) * d), s)) / d
        Else
            ' Positive n builds a mask such as "0.00" for n = 2, so Format keeps n decimals; with
            ' n = 0 the mask stays "0" and rounds to an integer.
            If n > 0 Then s = s & "." & creaStringa(n, "0")
            Arrotonda = Format(QUARETROUtility.Utilità.Nz(M, 0), s)
        End If

    End Function


    '############# FUNZIONE #############
    Function creaStringa(ByVal n As Integer, ByVal s As String) As String

        'crea una stringa Out di n volte s

        Dim A As String = ""
        Dim i As Integer

        ' An n below 1 skips the loop and returns an empty string.
        For i = 1 To n
            A = A & s
        Next

        creaStringa = A

    End Function

    Sub Inc(ByRef A As Object, Optional B As Object = Nothing)
        ' When B is omitted the step is 1; both arguments are Object, so + is resolved on the
        ' runtime types they hold.
        If Not IsNothing(B) Then
            A += B
        Else
            A += 1
        End If

    End Sub

    Sub Dec(ByRef A As Object, Optional B As Object = Nothing)
        If Not IsNothing(B) Then
            A -= B
        Else
            A -= 1
        End If
    End Sub

#Region "Utility"

    Public Function GetUteNT() As String

        Dim S As String

        S = Space(100)
        If InStr(S, vbNullChar) <> 0 Then
            S = Mid(S, 1, InStr(S, vbNullChar) - 1)
        End If
        GetUteNT = Trim(S)

    End Function


    Function EstraiCFErogante(ByVal CodErogante As Long) As String

        Dim RS As SqlClient.SqlDataReader = Nothing
        Dim sSQL As String
        Dim TmpCF As String = ""

        Try
            ' Only the first matching row is read; if there is no row or an error occurs, the
            ' result is the empty string.
            sSQL = "SELECT PiCf FROM G_AnaErog WHERE CodErogante = " & CodErogante
            EseguiSQLRS(sSQL, RS, GlobEro.CreateCommand)
            If RS.Read Then
                TmpCF = QUARETROUtility.Utilità.Nz(RS("Picf"), "")
            End If
            RS.Close()
        Catch ex As Exception
            RegistraErrore("EstraiCFErogante - CodErogante:" & CodErogante, "Utilità")
        End Try

        Return TmpCF
    End Function


    Function EstraiCFPercipiente(ByVal CodErogante As Long, ByVal CodDipendente As Long) As String

        Dim RS As SqlClient.SqlDataReader = Nothing
        Dim sSQL As String
        Dim TmpCF As String = ""

        Try
            ' The dipendente's tax code is looked up by the pair of codes, and it follows the same
            ' empty-string rules as EstraiCFErogante.
            sSQL = "SELECT Cofi FROM Z_AnaDP WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDipendente
            EseguiSQLRS(sSQL, RS, GlobEro.CreateCommand)
            If RS.Read Then
                TmpCF = QUARETROUtility.Utilità.Nz(RS("Cofi"), "")
            End If
            RS.Close()
        Catch ex As Exception
            RegistraErrore("EstraiCFPercipiente - CodErogante:" & CodErogante & " - CodDipendente:" & CodDipendente, "Utilità")
        End Try

        Return TmpCF
    End Function


    '############# SUB #############
    Public Sub RegistraErrore(Messaggio As String, Modulo As String)

        ' Single quotes are doubled so the message and module text stay inside their SQL string
        ' literals.
        EseguiSQL("INSERT INTO [Y_RegErrori] ([Messaggio], [Classe]) VALUES ('" & Replace(Messaggio, "'", "''") & "','" & Replace(Modulo, "'", "''") & "')", GlobGen.CreateCommand(), False)

    End Sub

#End Region

End Module
