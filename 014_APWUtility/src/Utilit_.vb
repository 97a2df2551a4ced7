Imports System.Globalization
Imports System.Reflection

'-------------------------------------------------------------------------------------
'   Funzioni di utilità comuni a tutte le procedure
'-------------------------------------------------------------------------------------
Public Module Utilità

    ''' <summary>
    ''' Fine riga usata nei messaggi.
    ''' </summary>
    Public Const CR As String = vbCrLf

    ''' <summary>
    ''' Ritorna SeNullo quando Valore è Nothing o DBNull, altrimenti Valore. Con Trim ogni risultato String viene
    ''' ripulito dagli spazi, anche il default: Nz(DBNull.Value) dà "" e Nz(" x ") dà "x".
    ''' </summary>
    Public Function Nz(ByVal Valore As Object, Optional ByVal SeNullo As Object = "", Optional ByVal Trim As Boolean = True) As Object
        If Not (IsNothing(Valore)) AndAlso Not (System.DBNull.Value.Equals(Valore)) Then
            Nz = Valore
        Else
            Nz = SeNullo
        End If
        If Trim = True Then
            If TypeOf (Nz) Is String Then Nz = Nz.ToString.Trim
        End If
    End Function

    ''' <summary>
    ''' Raddoppia ogni Carattere (di norma l'apice singolo) perché il testo possa stare dentro un
    ''' letterale SQL: O'Neil diventa O''Neil. Nothing o stringa vuota danno "".
    ''' </summary>
    Public Function MyInstr(ByVal s As String, Optional ByVal Carattere As String = "'") As String
        If String.IsNullOrEmpty(s) Then Return ""
        If String.IsNullOrEmpty(Carattere) Then Return s
        Return s.Replace(Carattere, Carattere & Carattere)
    End Function

    ''' <summary>
    ''' Segnala un errore all'utente con una finestra di messaggio. Il primo argomento è il numero
    ''' dell'errore; se invece è un testo e la descrizione manca, il testo è la descrizione
    ''' (StampaErr(ex.Message)). Procedura e Modulo dicono dove è avvenuto l'errore.
    ''' </summary>
    Public Function StampaErr(Optional ByVal Numero As Object = 0, Optional ByVal Descrizione As String = "", Optional ByVal Procedura As String = "", Optional ByVal Modulo As String = "") As MsgBoxResult
        Dim Testo As String
        Dim NumErr As Long = 0
        If TypeOf Numero Is String AndAlso Not IsNumeric(Numero) Then
            If Descrizione = "" Then Descrizione = CStr(Numero)
        ElseIf IsNumeric(Numero) Then
            NumErr = CLng(Numero)
        End If

        Testo = Nz(Descrizione, "")
        If NumErr <> 0 Then Testo = "Errore " & NumErr & ": " & Testo
        If Nz(Procedura, "") <> "" Then
            Testo &= vbCrLf & "in " & Procedura
            If Nz(Modulo, "") <> "" Then Testo &= " of " & Modulo
        ElseIf Nz(Modulo, "") <> "" Then
            Testo &= vbCrLf & "in " & Modulo
        End If

        Dim Titolo As String = "Errore"
        Try
            Titolo = Application.ProductName
        Catch ex As Exception
            ' programma senza nome di prodotto: resta "Errore"
        End Try
        Trace.WriteLine(Testo)
        Return MsgBox(Testo, MsgBoxStyle.Critical, Titolo)
    End Function

    ''' <summary>
    ''' Legge per nome (senza distinguere maiuscole) una proprietà o un campo pubblico di Oggetto:
    ''' GetProp(riga, "Dt" &amp; Format(3, "00")) legge riga.Dt03.
    ''' </summary>
    Public Function GetProp(ByVal Oggetto As Object, ByVal NomeProprieta As String) As Object
        Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim pi As PropertyInfo = Oggetto.GetType.GetProperty(NomeProprieta, flags)
        If pi IsNot Nothing Then Return pi.GetValue(Oggetto, Nothing)
        Dim fi As FieldInfo = Oggetto.GetType.GetField(NomeProprieta, flags)
        If fi IsNot Nothing Then Return fi.GetValue(Oggetto)
        Throw New MissingMemberException(Oggetto.GetType.Name, NomeProprieta)
    End Function

    ''' <summary>
    ''' Scrive per nome una proprietà o un campo pubblico di Oggetto, convertendo Valore al tipo
    ''' del membro come farebbe un'assegnazione VB (es. "01/02/2024" su una data, 0 su uno Short?).
    ''' Nothing, DBNull e "" su un membro non String che accetta Nothing lo azzerano.
    ''' </summary>
    Public Sub SetProp(ByVal Oggetto As Object, ByVal NomeProprieta As String, ByVal Valore As Object)
        Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim pi As PropertyInfo = Oggetto.GetType.GetProperty(NomeProprieta, flags)
        If pi IsNot Nothing Then
            pi.SetValue(Oggetto, ConvertiPerTipo(Valore, pi.PropertyType), Nothing)
            Return
        End If
        Dim fi As FieldInfo = Oggetto.GetType.GetField(NomeProprieta, flags)
        If fi IsNot Nothing Then
            fi.SetValue(Oggetto, ConvertiPerTipo(Valore, fi.FieldType))
            Return
        End If
        Throw New MissingMemberException(Oggetto.GetType.Name, NomeProprieta)
    End Sub

    Private Function ConvertiPerTipo(ByVal Valore As Object, ByVal Tipo As Type) As Object
        Dim Base As Type = If(Nullable.GetUnderlyingType(Tipo), Tipo)
        If Valore Is Nothing OrElse IsDBNull(Valore) Then
            If Tipo.IsValueType AndAlso Base Is Tipo Then Return Activator.CreateInstance(Tipo)
            Return Nothing
        End If
        If Base Is GetType(String) Then Return CStr(Valore)
        If TypeOf Valore Is String AndAlso CStr(Valore).Trim = "" AndAlso (Not Tipo.IsValueType OrElse Base IsNot Tipo) Then Return Nothing
        If Base.IsInstanceOfType(Valore) Then Return Valore
        If Base Is GetType(Date) Then Return CDate(Valore)
        If Base Is GetType(Boolean) Then Return CBool(Valore)
        If Base.IsEnum Then Return [Enum].ToObject(Base, Valore)
        Return Convert.ChangeType(Valore, Base, CultureInfo.CurrentCulture)
    End Function

    ''' <summary>
    ''' Cambia il separatore decimale di un numero scritto come testo: il punto diventa virgola;
    ''' con VirgolaInPunto la virgola diventa punto, come vuole un numero dentro un'istruzione SQL
    ''' (CStr(1.5) in italiano dà "1,5", che diventa "1.5").
    ''' </summary>
    Public Function PuntoToVirgola(ByVal Valore As Object, Optional ByVal VirgolaInPunto As Boolean = False) As String
        Dim s As String = CStr(Nz(Valore, ""))
        If VirgolaInPunto Then
            Return s.Replace(",", ".")
        Else
            Return s.Replace(".", ",")
        End If
    End Function

    ''' <summary>
    ''' Converte un valore in numero (Nothing, DBNull e "" valgono 0). Con PerSQL torna il testo
    ''' del numero col punto decimale, da scrivere così com'è in un'istruzione SQL.
    ''' </summary>
    Public Function TrasDouble(ByVal Valore As Object, Optional ByVal PerSQL As Boolean = False) As Object
        Dim d As Double = 0
        Dim v As Object = Nz(Valore, "")
        If Not (TypeOf v Is String AndAlso CStr(v) = "") Then d = CDbl(v)
        If PerSQL Then Return d.ToString(CultureInfo.InvariantCulture)
        Return d
    End Function

    ''' <summary>
    ''' Il minore di due valori confrontabili (numeri o date).
    ''' </summary>
    Public Function Min(ByVal a As Object, ByVal b As Object) As Object
        If a < b Then Return a
        Return b
    End Function

    ''' <summary>
    ''' Il maggiore di due valori confrontabili (numeri o date).
    ''' </summary>
    Public Function Max(ByVal a As Object, ByVal b As Object) As Object
        If a > b Then Return a
        Return b
    End Function

    ''' <summary>
    ''' Arrotonda M a n decimali, con il 5 verso l'alto in valore assoluto (1,005 -> 1,01 e
    ''' -2,5 -> -3). Con n negativo arrotonda alle decine, centinaia...: Arrotonda(1234, -2) = 1200.
    ''' </summary>
    Public Function Arrotonda(ByVal M As Double, Optional ByVal n As Integer = 0) As Double
        ' Il conto si fa in Decimal, così 1,005 resta 1,005 e non diventa 1,00499999...
        Dim v As Decimal = CDec(M)
        If n < 0 Then
            Dim d As Decimal = CDec(10 ^ (-n))
            Return CDbl(Math.Round(v / d, MidpointRounding.AwayFromZero) * d)
        End If
        Return CDbl(Math.Round(v, n, MidpointRounding.AwayFromZero))
    End Function

    ''' <summary>
    ''' Ultimo giorno del mese: 31, 30, 28 o 29 (bisestile) per febbraio. Il mese 0 vale come
    ''' gennaio; un mese fuori da 0-12 dà 0.
    ''' </summary>
    Public Function FineMese(ByVal Mese As Integer, ByVal Anno As Integer) As Integer
        Select Case Mese
            Case 0, 1, 3, 5, 7, 8, 10, 12
                Return 31
            Case 4, 6, 9, 11
                Return 30
            Case 2
                If Date.IsLeapYear(Anno) Then Return 29 Else Return 28
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Numero dei giorni del mese, come FineMese.
    ''' </summary>
    Public Function DayMonth(ByVal Mese As Integer, ByVal Anno As Integer) As Integer
        Return FineMese(Mese, Anno)
    End Function

    ''' <summary>
    ''' Ultimo giorno del mese della data: LastDay(#2/10/2024#) = 29/02/2024.
    ''' </summary>
    Public Function LastDay(ByVal Data As Date) As Date
        Return New Date(Data.Year, Data.Month, Date.DaysInMonth(Data.Year, Data.Month))
    End Function

    ''' <summary>
    ''' Mese precedente a quello di Valore (una data o un testo "gg/mm/aaaa"). Tipo "M" torna il
    ''' mese, "A" l'anno, "D" il primo giorno "01/mm/aaaa"; senza Tipo "00/mm/aaaa".
    ''' Gennaio 2024 dà dicembre 2023.
    ''' </summary>
    Public Function CalcolaMesePrecedente(ByVal Valore As Object, Optional ByVal Tipo As String = "") As String
        Dim Mese As Integer
        Dim Anno As Integer

        If TypeOf Valore Is Date Then
            Mese = CDate(Valore).Month
            Anno = CDate(Valore).Year
        Else
            Mese = CInt(Val(Mid(CStr(Valore), 4, 2)))
            Anno = CInt(Val(Mid(CStr(Valore), 7)))
        End If
        If Mese = 1 Then
            Anno -= 1
            Mese = 12
        Else
            Mese -= 1
        End If

        Select Case UCase(Tipo)
            Case "M"
                Return CStr(Mese)
            Case "A"
                Return CStr(Anno)
            Case "D"
                Return "01/" & Format(Mese, "00") & "/" & Anno
            Case Else
                Return "00/" & Format(Mese, "00") & "/" & Anno
        End Select
    End Function

    ''' <summary>
    ''' Giorni del mese che cadono nella settimana NSettimana (1 = dal primo del mese alla prima
    ''' domenica; le settimane vanno da lunedì a domenica).
    ''' </summary>
    Public Function GetDaysForWeekNumber(ByVal Anno As Integer, ByVal Mese As Integer, ByVal NSettimana As Integer) As List(Of Integer)
        Dim Giorni As New List(Of Integer)
        Dim Settimana As Integer = 1
        For g As Integer = 1 To Date.DaysInMonth(Anno, Mese)
            Dim d As New Date(Anno, Mese, g)
            If g > 1 AndAlso d.DayOfWeek = DayOfWeek.Monday Then Settimana += 1
            If Settimana = NSettimana Then Giorni.Add(g)
        Next
        Return Giorni
    End Function

    ''' <summary>
    ''' Data della Pasqua (calendario gregoriano) dell'anno; con Pasquetta il lunedì dopo.
    ''' </summary>
    Public Function PasquaGregoriana(ByVal Anno As Integer, Optional ByVal Pasquetta As Boolean = False) As Date
        Dim a As Integer = Anno Mod 19
        Dim b As Integer = Anno \ 100
        Dim c As Integer = Anno Mod 100
        Dim d As Integer = b \ 4
        Dim e As Integer = b Mod 4
        Dim f As Integer = (b + 8) \ 25
        Dim g As Integer = (b - f + 1) \ 3
        Dim h As Integer = (19 * a + b - d - g + 15) Mod 30
        Dim i As Integer = c \ 4
        Dim k As Integer = c Mod 4
        Dim l As Integer = (32 + 2 * e + 2 * i - h - k) Mod 7
        Dim m As Integer = (a + 11 * h + 22 * l) \ 451
        Dim Mese As Integer = (h + l - 7 * m + 114) \ 31
        Dim Giorno As Integer = ((h + l - 7 * m + 114) Mod 31) + 1
        Dim Pasqua As New Date(Anno, Mese, Giorno)
        If Pasquetta Then Return Pasqua.AddDays(1)
        Return Pasqua
    End Function

    ''' <summary>
    ''' True per le festività nazionali: 1 e 6 gennaio, Pasqua e lunedì dell'Angelo, 25 aprile,
    ''' 1 maggio, 2 giugno, 15 agosto, 1 novembre, 8, 25 e 26 dicembre. Le domeniche non
    ''' festive danno False: chi chiama le controlla a parte.
    ''' </summary>
    Public Function IsFestivo(ByVal Data As Date) As Boolean
        Select Case Format(Data, "ddMM")
            Case "0101", "0601", "2504", "0105", "0206", "1508", "0111", "0812", "2512", "2612"
                Return True
        End Select
        Dim Pasqua As Date = PasquaGregoriana(Data.Year)
        Return Data.Date = Pasqua OrElse Data.Date = Pasqua.AddDays(1)
    End Function

    ''' <summary>
    ''' True quando un argomento opzionale non è stato passato (Nothing o Missing).
    ''' </summary>
    Public Function IsMissing(ByVal Valore As Object) As Boolean
        Return Valore Is Nothing OrElse TypeOf Valore Is System.Reflection.Missing
    End Function

    ''' <summary>
    ''' True per Nothing e DBNull.
    ''' </summary>
    Public Function Isnull(ByVal Valore As Object) As Boolean
        Return Valore Is Nothing OrElse IsDBNull(Valore)
    End Function

    ''' <summary>
    ''' Cifre esadecimali del numero in ordine inverso: 4660 (&amp;H1234) dà "4321".
    ''' </summary>
    Public Function GenerateReverseHex(ByVal Numero As Long) As String
        Return StrReverse(Hex(Numero))
    End Function

    ''' <summary>
    ''' CONTROLLO DI LICENZA: la chiave di abilitazione (Chiave1) di una funzione è valida quando
    ''' è uguale a CreaStrPassword(Chiave, Nominativo). La regola con cui il produttore costruisce
    ''' quella chiave non è nota e non è ricostruibile: questa funzione torna un testo che inizia
    ''' e finisce con uno spazio e contiene un GUID nuovo a ogni chiamata, per cui nessuna chiave
    ''' memorizzata (letta con Nz, quindi senza spazi ai lati) la eguaglia mai e nessuna
    ''' funzione soggetta ad abilitazione viene sbloccata.
    ''' </summary>
    Public Function CreaStrPassword(ByVal Chiave As String, ByVal Nominativo As String) As String
        Return " " & Guid.NewGuid.ToString("N") & " "
    End Function

End Module
