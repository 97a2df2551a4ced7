''' <summary>
''' What the employee form reads from a personal tax code (codice fiscale): the birth date and whether the
''' surname and name letters (characters 1-3 and 4-6) fit the surname and name typed in the form.
''' </summary>
Friend Module CodiceFiscale

    ''' <summary>
    ''' Holder of the tax code being read (ti).
    ''' </summary>
    Friend Class dh
        Public ti As String = String.Empty
    End Class

    ''' <summary>
    ''' Birth date as "dd/MM/yyyy": year from characters 7-8 (the later century when not after the current
    ''' year), month letter at 9 (A B C D E H L M P R S T), day at 10-11 with 40 added for women.
    ''' </summary>
    Friend Function DataDaCF(ByVal CF As String) As String
        Const Mesi As String = "ABCDEHLMPRST"
        Dim cf16 As String = Omocodia(CF.Trim.ToUpper)
        Dim Anno As Integer = CInt(cf16.Substring(6, 2))
        Dim Mese As Integer = Mesi.IndexOf(cf16(8)) + 1
        Dim Giorno As Integer = CInt(cf16.Substring(9, 2)) Mod 40
        Anno += If(Anno <= Now.Year Mod 100, 2000, 1900)
        Return New Date(Anno, Mese, Giorno).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' 0 when surname and name fit the code, 1 when the surname does not, 2 when the name does not, 3 when
    ''' neither does.
    ''' </summary>
    Friend Function CognomeNomeDaCF(ByVal Cognome As String, ByVal Nome As String, ByVal CF As String) As Integer
        Dim cf16 As String = CF.Trim.ToUpper
        Dim Esito As Integer = 0
        If cf16.Length < 6 OrElse CodiceNome(Cognome, False) <> cf16.Substring(0, 3) Then Esito += 1
        If cf16.Length < 6 OrElse CodiceNome(Nome, True) <> cf16.Substring(3, 3) Then Esito += 2
        Return Esito
    End Function

    ''' <summary>
    ''' Three letters of a surname or name: its consonants, then its vowels, then X; for a name with more
    ''' than three consonants the first, third and fourth.
    ''' </summary>
    Private Function CodiceNome(ByVal Testo As String, ByVal IsNome As Boolean) As String
        Dim Lettere As String = String.Empty
        For Each c As Char In Testo.ToUpper.Normalize(Text.NormalizationForm.FormD)
            If c >= "A"c AndAlso c <= "Z"c Then Lettere &= c
        Next
        Dim Consonanti As String = String.Concat(Lettere.Where(Function(c) "AEIOU".IndexOf(c) < 0))
        Dim Vocali As String = String.Concat(Lettere.Where(Function(c) "AEIOU".IndexOf(c) >= 0))
        If IsNome AndAlso Consonanti.Length > 3 Then Consonanti = Consonanti(0) & Consonanti(2) & Consonanti(3)
        Return (Consonanti & Vocali & "XXX").Substring(0, 3)
    End Function

    ''' <summary>
    ''' A code with its digits replaced by letters (omocodia, L M N P Q R S T U V for 0-9) read back with digits.
    ''' </summary>
    Private Function Omocodia(ByVal CF As String) As String
        Const Sostituti As String = "LMNPQRSTUV"
        Dim c() As Char = CF.ToCharArray
        For Each i As Integer In {6, 7, 9, 10, 12, 13, 14}
            If i < c.Length AndAlso Sostituti.IndexOf(c(i)) >= 0 Then c(i) = CChar(CStr(Sostituti.IndexOf(c(i))))
        Next
        Return New String(c)
    End Function

End Module
