Imports System.Globalization
Imports System.Text

'-------------------------------------------------------------------------------------
'   Controlli formali di codice fiscale, partita IVA e coordinate bancarie
'-------------------------------------------------------------------------------------
Public Module CodFisPIVA

    ' Valore dei caratteri in posizione dispari (1a, 3a, ...) per il carattere di controllo del
    ' codice fiscale e per il CIN: indice 0-9 per le cifre, 0-25 per le lettere A-Z.
    Private ReadOnly ValoriDispari As Integer() = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}
    Private Const LettereMese As String = "ABCDEHLMPRST"
    ' Lettere che nei codici omocodici prendono il posto delle cifre 0-9.
    Private Const LettereOmocodia As String = "LMNPQRSTUV"

    Private Function IndiceCarattere(ByVal c As Char) As Integer
        If Char.IsDigit(c) Then Return AscW(c) - AscW("0"c)
        Return AscW(c) - AscW("A"c)
    End Function

    ''' <summary>
    ''' Carattere di controllo di un testo di cifre e lettere maiuscole: somma dei valori
    ''' (tabella dei dispari per le posizioni dispari, indice per le pari) modulo 26, come lettera.
    ''' </summary>
    Friend Function CarattereControllo(ByVal Testo As String) As Char
        Dim Somma As Integer = 0
        For i As Integer = 0 To Testo.Length - 1
            If i Mod 2 = 0 Then
                Somma += ValoriDispari(IndiceCarattere(Testo(i)))
            Else
                Somma += IndiceCarattere(Testo(i))
            End If
        Next
        Return ChrW(AscW("A"c) + Somma Mod 26)
    End Function

    ''' <summary>
    ''' Forma del codice fiscale di persona fisica: 6 lettere, 2 cifre, lettera del mese, 2 cifre,
    ''' lettera e 3 cifre del comune, carattere di controllo; le cifre possono essere sostituite
    ''' dalle lettere dell'omocodia.
    ''' </summary>
    Private Function FormaCF(ByVal CF As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(CF, "^[A-Z]{6}[0-9LMNPQRSTUV]{2}[ABCDEHLMPRST][0-9LMNPQRSTUV]{2}[A-Z][0-9LMNPQRSTUV]{3}[A-Z]$")
    End Function

    Private Function ControlloCF(ByVal CF As String) As Boolean
        Return FormaCF(CF) AndAlso CarattereControllo(CF.Substring(0, 15)) = CF(15)
    End Function

    Private Function ControlloPIVA(ByVal PIVA As String) As Boolean
        If Not System.Text.RegularExpressions.Regex.IsMatch(PIVA, "^[0-9]{11}$") Then Return False
        Dim Somma As Integer = 0
        For i As Integer = 0 To 9
            Dim n As Integer = IndiceCarattere(PIVA(i))
            If i Mod 2 = 1 Then
                n *= 2
                If n > 9 Then n -= 9
            End If
            Somma += n
        Next
        Return (10 - Somma Mod 10) Mod 10 = IndiceCarattere(PIVA(10))
    End Function

    ''' <summary>
    ''' Controllo formale: 16 caratteri = codice fiscale di persona fisica col suo carattere di
    ''' controllo; 11 cifre = partita IVA (o codice fiscale numerico) con la sua cifra di controllo.
    ''' Spazi ai lati e minuscole non contano. Ogni altra lunghezza dà False.
    ''' </summary>
    Public Function ZalberixTestCfPIVA(ByVal Codice As String) As Boolean
        Dim c As String = Nz(Codice, "").ToString.Trim.ToUpper
        Select Case c.Length
            Case 16
                Return ControlloCF(c)
            Case 11
                Return ControlloPIVA(c)
        End Select
        Return False
    End Function

    Private Function SoloLettere(ByVal s As String) As String
        Dim sb As New StringBuilder
        For Each ch As Char In Nz(s, "").ToString.ToUpper.Normalize(NormalizationForm.FormD)
            If ch >= "A"c AndAlso ch <= "Z"c Then sb.Append(ch)
        Next
        Return sb.ToString
    End Function

    Private Function Consonanti(ByVal s As String) As String
        Return New String(s.Where(Function(c) "AEIOU".IndexOf(c) < 0).ToArray)
    End Function

    Private Function Vocali(ByVal s As String) As String
        Return New String(s.Where(Function(c) "AEIOU".IndexOf(c) >= 0).ToArray)
    End Function

    Private Function CodiceCognome(ByVal Cognome As String) As String
        Dim s As String = SoloLettere(Cognome)
        Return (Consonanti(s) & Vocali(s) & "XXX").Substring(0, 3)
    End Function

    Private Function CodiceNome(ByVal Nome As String) As String
        Dim s As String = SoloLettere(Nome)
        Dim c As String = Consonanti(s)
        If c.Length >= 4 Then Return c(0) & c(2) & c(3)
        Return (c & Vocali(s) & "XXX").Substring(0, 3)
    End Function

    ''' <summary>
    ''' Le lettere dell'omocodia tornano cifre (posizioni 7, 8, 10, 11, 13, 14, 15).
    ''' </summary>
    Private Function TogliOmocodia(ByVal CF As String) As String
        Dim a As Char() = CF.ToCharArray
        For Each i As Integer In New Integer() {6, 7, 9, 10, 12, 13, 14}
            Dim p As Integer = LettereOmocodia.IndexOf(a(i))
            If p >= 0 Then a(i) = ChrW(AscW("0"c) + p)
        Next
        Return New String(a)
    End Function

    ''' <summary>
    ''' Parti del codice fiscale che non corrispondono ai dati anagrafici; vuoto se tutto
    ''' corrisponde. Un dato non fornito non viene confrontato.
    ''' </summary>
    Private Function Incongruenze(ByVal CF As String, ByVal Cognome As String, ByVal Nome As String, ByVal DataNascita As Object, ByVal Sesso As String, ByVal CodiceComune As String) As List(Of String)
        Dim Err As New List(Of String)
        Dim c As String = TogliOmocodia(CF)
        If SoloLettere(Cognome) <> "" AndAlso c.Substring(0, 3) <> CodiceCognome(Cognome) Then Err.Add("cognome")
        If SoloLettere(Nome) <> "" AndAlso c.Substring(3, 3) <> CodiceNome(Nome) Then Err.Add("nome")
        Dim Giorno As Integer = CInt(c.Substring(9, 2))
        If IsDate(Nz(DataNascita, "")) Then
            Dim d As Date = CDate(DataNascita)
            If c.Substring(6, 2) <> Format(d.Year Mod 100, "00") OrElse c(8) <> LettereMese(d.Month - 1) OrElse Giorno Mod 40 <> d.Day Then Err.Add("data di nascita")
        End If
        Dim s As String = Nz(Sesso, "").ToString.Trim.ToUpper
        If (s = "M" AndAlso Giorno > 40) OrElse (s = "F" AndAlso Giorno < 41) Then Err.Add("sesso")
        Dim cc As String = Nz(CodiceComune, "").ToString.Trim.ToUpper
        If cc <> "" AndAlso c.Substring(11, 4) <> cc Then Err.Add("comune di nascita")
        Return Err
    End Function

    ''' <summary>
    ''' True quando il codice fiscale è formalmente corretto e corrisponde a cognome, nome, data di
    ''' nascita, sesso e codice del comune (o, se il comune manca, dello stato estero) di nascita.
    ''' Con Messaggio l'esito negativo è anche mostrato all'utente.
    ''' </summary>
    Public Function TestCongruitaCF(ByVal Messaggio As Boolean, ByVal CF As String, ByVal Cognome As String, ByVal Nome As String, ByVal DataNascita As Object, ByVal Sesso As String, ByVal CodiceComune As String, Optional ByVal CodiceStato As String = "") As Boolean
        Dim c As String = Nz(CF, "").ToString.Trim.ToUpper
        Dim Testo As String
        If Not ControlloCF(c) Then
            Testo = "Il codice fiscale " & c & " non è formalmente corretto."
        Else
            If Nz(CodiceComune, "") = "" Then CodiceComune = CodiceStato
            Dim Err As List(Of String) = Incongruenze(c, Cognome, Nome, DataNascita, Sesso, CodiceComune)
            If Err.Count = 0 Then Return True
            Testo = "Il codice fiscale " & c & " non corrisponde a: " & String.Join(", ", Err) & "."
        End If
        If Messaggio Then MsgBox(Testo, MsgBoxStyle.Exclamation)
        Return False
    End Function

    ''' <summary>
    ''' Colore di sfondo per il campo del codice fiscale: bianco se vuoto, rosso se formalmente
    ''' errato, giallo se non corrisponde ai dati anagrafici, verde chiaro se corretto.
    ''' </summary>
    Public Function TestCongruitaCF(ByVal CF As String, ByVal Cognome As String, ByVal Nome As String, ByVal DataNascita As Object, ByVal Sesso As String, ByVal CodiceComune As String) As Color
        Dim c As String = Nz(CF, "").ToString.Trim.ToUpper
        If c = "" Then Return Color.White
        If Not ControlloCF(c) Then Return Color.Red
        If Incongruenze(c, Cognome, Nome, DataNascita, Sesso, CodiceComune).Count > 0 Then Return Color.Yellow
        Return Color.LightGreen
    End Function

End Module

''' <summary>
''' Coordinate bancarie italiane: da ABI, CAB e conto corrente calcola il BBAN (col CIN) e
''' l'IBAN (con le cifre di controllo).
''' </summary>
Public Class CheckBancari
    Public Property Abi As String = ""
    Public Property Cab As String = ""
    Public Property ContoCorrente As String = ""

    ''' <summary>
    ''' CIN + ABI (5) + CAB (5) + conto (12, con zeri a sinistra), in maiuscolo.
    ''' </summary>
    Public Function CalcolaBBAN() As String
        Dim Coordinate As String = (Abi.Trim.PadLeft(5, "0"c) & Cab.Trim.PadLeft(5, "0"c) & ContoCorrente.Trim.PadLeft(12, "0"c)).ToUpper
        Return CarattereControllo(Coordinate) & Coordinate
    End Function

    ''' <summary>
    ''' Paese (IT se vuoto) + 2 cifre di controllo + BBAN. Le cifre sono 98 meno il resto per 97 del
    ''' numero fatto da BBAN, paese e "00" (lettere A=10 ... Z=35).
    ''' </summary>
    Public Function CalcolaIBAN(ByVal Paese As String, ByVal BBAN As String) As String
        If Nz(Paese, "") = "" Then Paese = "IT"
        Paese = Paese.ToUpper
        BBAN = Nz(BBAN, "").ToString.Trim.ToUpper
        Dim Resto As Integer = 0
        For Each ch As Char In BBAN & Paese & "00"
            Dim v As Integer = If(Char.IsDigit(ch), AscW(ch) - AscW("0"c), AscW(ch) - AscW("A"c) + 10)
            Resto = (Resto * If(v > 9, 100, 10) + v) Mod 97
        Next
        Return Paese & Format(98 - Resto, "00") & BBAN
    End Function
End Class
