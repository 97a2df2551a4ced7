' Fills the formula editor's autocomplete popup with entries for the formula language: function
' names, table accessors and named data values. A single method walks three string collections
' held by the class (snipFunct, snipTable and snipData), in that order. It turns each recognized
' name into a FastColoredTextBox AutocompleteItem with an icon index and an Italian tooltip, then
' hands the whole list to popupMenu in one call. The collections and popupMenu must already exist
' when the method runs. The method only reads the collections and replaces the popup's item
' source.
Imports APWComponenti
Imports FastColoredTextBoxNS
Imports System.Runtime.InteropServices
Imports APWUtility

Partial Public Class GestioneFormule
    Inherits Form

    ''' <summary>
    ''' Builds the full list in memory first and assigns it only at the end, so the popup never
    ''' receives a partial set. Names are matched against the Case labels by string equality under
    ''' the file's Option Compare setting. A function or data name with no matching Case is dropped
    ''' without notice, while an unmatched table name still gets a plain snippet item. Nothing
    ''' checks for duplicates, so a name listed twice in its collection yields two menu entries.
    ''' Calling the method again rebuilds every item from scratch.
    ''' </summary>
    Private Sub BuildAutocompleteMenu()
        ' Entries are kept in the order they are added: all functions, then all tables, then all
        ' data values, each group following the order of its source collection. The popup receives
        ' them in this order.
        Dim items As New List(Of AutocompleteItem)

        Dim tables As New List(Of String)

        ' Any exception raised while building skips the final assignment, so the popup keeps
        ' whatever source it had before. This includes an exception from the tooltip helper or
        ' from a For Each over a collection that is Nothing.
        Try

            ' Image index 0 marks function entries. In every case of this loop the inserted text
            ' and the menu text are both the bare function name, so the user types the parentheses
            ' and arguments; the tooltip shows the accepted argument shapes.
            For Each snip As String In snipFunct
                Select Case snip
                    Case "SIimponibile"

                        ' The AutocompleteItem arguments are, in order: the inserted text, the
                        ' image index, the menu text, the tooltip title and the tooltip text. The
                        ' argument may be a gg/mm/aaaa date literal or a KD date variable, and the
                        ' result goes into a KK numeric variable.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Imponibile Sala Incisione", _
                        "Restituisce l'imponibile convenzionale applicato ai brani per i quali devono ancora essere versati i contributi " & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = SIimponibile(KD(n))," & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(1) = SIimponibile(""01/01/2015"")" & vbCrLf & _
                        vbTab + "KK(1) = SIimponibile(KD(3))")

                        items.Add(item)

                    Case "SIcontributi"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Contributi Sala Incisione", _
                        "Restituisce il valore dell'importo calcolato sull'imponibile convenzionale e applicato ai brani ancora da versare" & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "SIcontributi(KD(n))," & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(1) = SIcontributi(""01/01/2015"")" & vbCrLf & _
                        vbTab + "KK(1) = SIcontributi(KD(3))")

                        items.Add(item)

                    Case "SIgiorni"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Numero giorni Contribuiti Sala Incisione", _
                        "Restituisce il numero dei giorni su cui pagare i contribuiti" & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = SIgiorni(KD(n))," & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(1) = SIgiorni(""01/01/2015"")" & vbCrLf & _
                        vbTab + "KK(1) = SIgiorni(KD(3))")

                        items.Add(item)

                    Case "Storico"

                        ' The tooltip lists one source per table: DP, RV, ST, VM and ER. ST takes
                        ' a decimal index such as 1.0230, and ER takes a quoted code. The example
                        ' Storico(ER("FS_SG"), KD(1)) therefore combines this function with the
                        ' ER("FS_SG") entry offered in the table loop.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Storico", _
                        "Restituisce un valore proveniente dallo storico. E' necessario specificare il periodo di riferimento." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "DP(n) = Storico(DP(n), variabileData)," & vbCrLf & _
                        vbTab + "RV(n) = Storico(RV(n), variabileData)," & vbCrLf & _
                        vbTab + "ST(n) = Storico(ST(n.nnnn), variabileData)," & vbCrLf & _
                        vbTab + "VM(n) = Storico(VM(n), variabileData)," & vbCrLf & _
                        vbTab + "KK(n) = Storico(ER(""XX_XX""), variabileData)" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "DP(2255) = Storico(DP(255), ""01/01/2015"")," & vbCrLf & _
                        vbTab + "RV(10) = Storico(RV(200), KD(1))," & vbCrLf & _
                        vbTab + "ST(1) = Storico(ST(1.0230), KD(1))," & vbCrLf & _
                        vbTab + "VM(1) = Storico(VM(1), KD(1))," & vbCrLf & _
                        vbTab + "KK(1) = Storico(ER(""FS_SG""), KD(1))")

                        items.Add(item)

                    Case "Arrotonda"

                        ' The first argument is a rounding step, not a count of digits: 1 rounds
                        ' to units and 0.01 keeps two decimals of the value read from DP(2500).
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Arrotonda", _
                        "Consente di arrotondare un dato numerico ad un numero di cifre decimali pari a quelle indicate " & _
                        "nel primo parametro." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = Arrotonda(n.n, DP(n))" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(1) = Arrotonda(1, DP(2500)) -> arrotonda all'unità" & vbCrLf & _
                        vbTab + "KK(2) = Arrotonda(0.01, DP(2500)) -> arrotonda alla seconda cifra decimale")

                        items.Add(item)

                    Case "ArrotondaSup"

                        ' Takes the same step argument as Arrotonda and differs only in direction:
                        ' this one rounds upward, and ArrotondaInf below rounds downward.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Arrotonda Superiore", _
                        "Consente di arrotondare un dato numerico per eccesso ad un numero di cifre decimali pari a quelle " & _
                        "indicate nel primo parametro." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = ArrotondaSup(n.n, DP(n))" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(1) = ArrotondaSup(1, DP(2500)) -> arrotonda all'unità" & vbCrLf & _
                        vbTab + "KK(2) = ArrotondaSup(0.01, DP(2500)) -> arrotonda alla seconda cifra decimale")

                        items.Add(item)

                    Case "ArrotondaInf"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Arrotonda Inferiore", _
                        "Consente di arrotondare un dato numerico per difetto ad un numero di cifre decimali pari a quelle " & _
                        "indicate nel primo parametro." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = ArrotondaInf(n.n, DP(n))" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(1) = ArrotondaInf(1, DP(2500)) -> arrotonda all'unità" & vbCrLf & _
                        vbTab + "KK(2) = ArrotondaInf(0.01, DP(2500)) -> arrotonda alla seconda cifra decimale")

                        items.Add(item)

                    Case "Azzera"

                        ' Azzera is the only function whose tooltip shows no assignment target.
                        ' The two-index form such as DP(n, n) covers a contiguous range of cells
                        ' in one table.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Azzera", _
                        "Consente di azzerare una variabile singola o un insieme di variabili contigue" & _
                        " all'interno di una tabella." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "Azzera(DP(n))" & vbCrLf & _
                        vbTab + "Azzera(KK(n))" & vbCrLf & _
                        vbTab + "Azzera(KD(n))" & vbCrLf & _
                        vbTab + "Azzera(DP(n, n))" & vbCrLf & _
                        vbTab + "Azzera(KK(n, n))" & vbCrLf & _
                        vbTab + "Azzera(KD(n, n))")

                        items.Add(item)

                    Case "Converti"

                        ' Converti produces characters, so its examples assign into KA, the
                        ' character working variable described in the table loop.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Converti", _
                        "Consente di convertire un valore di tipo numerico o data in caratteri." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KA(n) = Converti(DP(n))" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KA(1) = Converti(1) -> trasforma il numero 1 nel carattere ""1""" & vbCrLf & _
                        vbTab + "KA(1) = Converti(DP(256)) -> trasforma il contenuto del DP(256) in un insieme di caratteri")

                        items.Add(item)

                    Case "DataDiff"

                        ' The result packs years and months into one value written as Anno,Mesi.
                        ' From 10/10/2016 to 10/12/2017 is one year and two months, so KK(5)
                        ' receives 1,2.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: DataDiff", _
                        "Calcola il numero di anni e mesi intercorrenti tra due date." & vbCrLf & _
                        "Il risultato è espresso come segue: Anno,Mesi" & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = DataDiff(KD(nnnn), ""gg/mm/aaaa"")," & vbCrLf & _
                        vbTab + "KK(n) = DataDiff(""gg/mm/aaaa"", DP(nnnn))" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "KK(5) = DataDiff(""10/10/2016"", ""10/12/2017"") -> A KK(5) viene assegnato 1,2")

                        items.Add(item)

                    Case "GGCalendario"

                        ' Either argument may be a date literal, a KD variable or a DP cell, and
                        ' the tooltip shows both orders.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: GGCalendario", _
                        "Calcola il numero di giorni intercorrenti tra due date." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = GGCalendario(KD(nnnn), ""gg/mm/aaaa"")," & vbCrLf & _
                        vbTab + "KK(n) = GGCalendario(""gg/mm/aaaa"", DP(nnnn))")

                        items.Add(item)

                    Case "GGCalendarioInfraSet"

                        ' Accepts the same argument shapes as GGCalendario; only the count
                        ' differs, because Sundays are left out.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: GGCalendarioInfraSet", _
                        "Calcola il numero di giorni intercorrenti tra due date, escludendo le domeniche." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = GGCalendarioInfraSet(KD(nnnn), ""gg/mm/aaaa"")," & vbCrLf & _
                        vbTab + "KK(n) = GGCalendarioInfraSet(""gg/mm/aaaa"", DP(nnnn))")

                        items.Add(item)

                    Case "NumeroSettimana"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: NumeroSettimana", _
                        "Calcola il numero della settimana in cui cade il giorno indicato." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = NumeroSettimana(""gg/mm/aaaa"")," & vbCrLf & _
                        vbTab + "KK(n) = NumeroSettimana(DP(nnnn))")

                        items.Add(item)

                    Case "ImpostaMese"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: ImpostaMese", _
                        "???")

                        items.Add(item)

                    Case "ImpostaAnno"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: ImpostaAnno", _
                        "???")

                        items.Add(item)

                    Case "AddComunaleA"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: AddComunaleA", _
                        "???")

                        items.Add(item)

                    Case "AddComunaleS"

                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: AddComunaleS", _
                        "???")

                        items.Add(item)

                    Case "CausaliMovimentate"

                        ' Causes 100 and 101 are excluded from the count. The week is chosen by
                        ' the argument, which may be a literal such as 1 or a KK value.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: CausaliMovimentate", _
                        "Restituisce il numero di causali movimentate (ad eccezione delle causali 100 e " & _
                        "101) nella settimana indicata." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = CausaliMovimentate(1)," & vbCrLf & _
                        vbTab + "DP(nnnn) = CausaliMovimentate(KK(n))")

                        items.Add(item)

                    Case "PresenzaMovimentata"

                        ' Counts the movements of the cause given as argument within the month;
                        ' the argument may be a literal or a KK value.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: PresenzaMovimentata", _
                        "Restituisce il numero di movimenti della causale nel mese." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "KK(n) = PresenzaMovimentata(1)," & vbCrLf & _
                        vbTab + "DP(nnnn) = PresenzaMovimentata(KK(n))")

                        items.Add(item)

                    Case "Residenza"

                        ' The first argument names the residence field as a quoted string, and the
                        ' second is the reference date, as in Storico. The examples send
                        ' address-type fields into DP cells and the region and area codes into KA
                        ' variables.
                        Dim item As New AutocompleteItem(snip, 0, snip, "Funzione: Residenza", _
                        "Restituisce un campo della residenza del percipiente. " & _
                        "E' necessario specificare il periodo di riferimento." & vbCrLf & _
                        "Possibili input:" & vbCrLf & _
                        vbTab + "DP(n) = Residenza(""Indirizzo"", variabileData)," & vbCrLf & _
                        vbTab + "DP(n) = Residenza(""Comune"", variabileData)," & vbCrLf & _
                        vbTab + "DP(n) = Residenza(""Provincia"", variabileData)," & vbCrLf & _
                        vbTab + "DP(n) = Residenza(""CAP"", variabileData)," & vbCrLf & _
                        vbTab + "DP(n) = Residenza(""CodComune"", variabileData)" & vbCrLf & _
                        vbTab + "KA(n) = Residenza(""CodRegione"", variabileData)" & vbCrLf & _
                        vbTab + "KA(n) = Residenza(""Regione"", variabileData)" & vbCrLf & _
                        vbTab + "KA(n) = Residenza(""CodArea"", variabileData)" & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "DP(2255) = Residenza(""Indirizzo"", ""01/01/2025"")," & vbCrLf & _
                        vbTab + "DP(2255) = Residenza(""Comune"", ""01/01/2025"")," & vbCrLf & _
                        vbTab + "DP(2255) = Residenza(""Provincia"", KD(1))," & vbCrLf & _
                        vbTab + "DP(2255) = Residenza(""CAP"", KD(1))," & vbCrLf & _
                        vbTab + "DP(2255) = Residenza(""CodComune"", KD(1))" & vbCrLf & _
                        vbTab + "KA(1) = Residenza(""CodRegione"", DP(2340))" & vbCrLf & _
                        vbTab + "KA(1) = Residenza(""Regione"", DP(2340))" & vbCrLf & _
                        vbTab + "KA(1) = Residenza(""CodArea"", DP(2340))")

                        items.Add(item)

                End Select
            Next

            ' Image index 1 marks table accessors. Most names end with an opening parenthesis, so
            ' the caret lands where the index is typed. RC, RR and RS also carry an opening quote,
            ' so the user continues inside a string. The ER entries are complete expressions with
            ' their code already filled in.
            For Each snip As String In snipTable
                Select Case snip
                    Case "DP("

                        ' The limit 4000 is concatenated as a number and becomes the text 4000 in
                        ' the tooltip. It appears twice in this string, and both occurrences
                        ' describe the same DP size, so they must change together.
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Dati Percipienti", _
                        "una tabella contenente " & 4000 & " valori che possono essere di 3 tipi:" _
                        & vbCrLf & vbCrLf & vbTab + "Numeri" & vbCrLf & _
                        vbTab + "Testo (massimo 10 Caratteri)" & vbCrLf & vbTab + "Date" & vbCrLf & _
                        "Vi è poi una seconda divisione formale" & vbCrLf & vbTab + "1-100: Dati non formattati " & _
                        "(possono non seguire i 3 tipi citati sopra)" & vbCrLf & vbTab + "101-250: Testo" & _
                        vbCrLf & vbTab + "251-300: Date" & vbCrLf & vbTab + "301-2000: Numeri" & _
                        vbCrLf & vbTab + "2001-" & 4000 & ": Liberi e modificabili sia in tipo che in contenuto dall’utente")

                        items.Add(item)

                    Case "AM("
                        ' The same layout pattern applies here, with 60 as the upper bound of the
                        ' numeric block, after one character slot (1) and four date slots (2-5).
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Ausiliaria Mese", _
                        "Utilizza i dati dell'omonima tabella, è divisa come segue" & vbCrLf & vbCrLf & _
                        vbTab + "1 - Carattere" & vbCrLf & vbTab + "2-5 - Data" & vbCrLf & _
                        vbTab + "6-" & 60 & " - Numeri")

                        items.Add(item)

                    Case "CE("

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella Centri di Costo", _
                        "Restituisce un campo dalla tabella Centri di Costo" & vbCrLf & _
                        "Ammette valori da 1 a 3")

                        items.Add(item)

                    ' The doubled quotes in the Case label make it match the literal text
                    ' ER("FS_SG") exactly. A source string with different quoting or spacing falls
                    ' to Case Else and gets a plain snippet without this tooltip. The thresholds
                    ' work out as follows: an average of 16 gives S, 15 and 10 give SC, and 5
                    ' gives N.
                    Case "ER(""FS_SG"")"

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Dati Eroganti", _
                        "Fondo solidarietà Soggetto, a seconda del valore della media occupazionale otteniamo:" & vbCrLf & vbCrLf & _
                        vbTab + "Media Occupazionale > 15 -> S" & vbCrLf & _
                        vbTab + "Media Occupazionale > 5 e <= 15 -> SC" & vbCrLf & _
                        vbTab + "In tutti gli altri casi -> N")

                        items.Add(item)

                    ' This is the average that the FS_SG thresholds above are read against, taken
                    ' over the six previous months according to the tooltip.
                    Case "ER(""FS_MO"")"

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Dati Eroganti", _
                        "Fondo solidarietà Media Occupazionale, indica la forza lavoro nei sei mesi precedenti")

                        items.Add(item)

                    Case "ER(""FS_FO"")"

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Dati Eroganti", _
                        "Tipo Fondo solidarietà (FIS o FSP)")

                        items.Add(item)

                    Case "KD("

                        ' KD, KK and KA are the date, number and character working variables, each
                        ' indexed 1 to 999. The function examples in the first loop assign their
                        ' results into them.
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Variabile interna Data", _
                        "Variabile contenente una data" & vbCrLf & _
                        "Ammette valori da 1 a 999")

                        items.Add(item)

                    Case "KK("

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Variabile interna Numero", _
                        "Variabile contenente un numero" & vbCrLf & _
                        "Ammette valori da 1 a 999")

                        items.Add(item)

                    Case "KA("

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Variabile interna Caratteri", _
                        "Variabile contenente dei caratteri" & vbCrLf & _
                        "Ammette valori da 1 a 999")

                        items.Add(item)

                    ' The label matches RC( followed by a quote character, so inserting it leaves
                    ' the user inside an opened string for the argument. RR and RS below follow
                    ' the same pattern.
                    Case "RC("""

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Residenza Comune", _
                        "Restituisce il codice comune di residenza alla data specificata")

                        items.Add(item)

                    Case "RR("""

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Residenza Regione", _
                        "Restituisce il codice regione di residenza alla data specificata")

                        items.Add(item)

                    Case "RS("""

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Residenza Regione (sigla)", _
                        "Restituisce la sigla della regione di residenza alla data specificata")

                        items.Add(item)

                    Case "RV("

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Risultati Voce", _
                        "Restituisce il risultato di una voce")

                        items.Add(item)

                    Case "ST("

                        ' ST slots 0 to 4 hold numbers and slot 5 holds characters. VP further
                        ' down relies on the same split, which is why VP(51.5) returns characters.
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Campo Stampa", _
                        "Restituisce il valore del campo stampa specificato. come segue:" & vbCrLf & vbCrLf & _
                        vbTab + "0-4 - Numeri" & vbCrLf & vbTab + "5 - Carattere")

                        items.Add(item)

                    Case "TA("

                        ' This tooltip is assembled each time the method runs. It appends the
                        ' results of Legenda.CreaDescrizioneTCIG called with -1 and then with 6, 9
                        ' and 10, the columns used in the examples. The index encodes row and
                        ' column: in TA(5.06) the integer 5 is the row and the two decimals 06 the
                        ' column, so TA(5.10) means column 10, not column 1.
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella Autorizzazioni CIG", _
                        "Restituisce un valore contenuto nella tabella Autorizzazioni CIG." & vbCrLf & _
                        "Il valore intero rappresenta la riga, il valore decimale a due cifre rappresenta il numero della " & _
                        "colonna." & vbCrLf & _
                        Legenda.CreaDescrizioneTCIG(-1) & vbCrLf & _
                        "Esempio:" & vbCrLf & _
                        vbTab + "TA(5.06) -> restituisce il valore alla riga 5 colonna 6" & _
                        Legenda.CreaDescrizioneTCIG(6) & vbCrLf & _
                        vbTab + "TA(5.09) -> restituisce il valore alla riga 5 colonna 9" & _
                        Legenda.CreaDescrizioneTCIG(9) & vbCrLf & _
                        vbTab + "TA(5.10) -> restituisce il valore alla riga 5 colonna 10" & _
                        Legenda.CreaDescrizioneTCIG(10))

                        items.Add(item)

                    Case "TC("

                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella Categoria", _
                        "Restituisce un numero dalla tabella Categoria" & vbCrLf & _
                        "Ammette valori da 1 a 40")

                        items.Add(item)

                    Case "TD("
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella Date", _
                        "Restituisce una data dalla tabella Date" & vbCrLf & _
                        "Ammette valori da 1 a 20")

                        items.Add(item)

                    Case "TM("
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella Mansioni", _
                        "Restituisce un campo dalla tabella Mansioni" & vbCrLf & _
                        "Ammette valori da 1 a 8")

                        items.Add(item)

                    Case "TS("
                        ' Uses the same integer-plus-two-decimals encoding as TA: in TS(44.05) the
                        ' integer part selects table 44 and the decimal part 05 selects position
                        ' 5.
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella Servizio", _
                        "Restituisce un valore numerico contenuto nella tabella Servizio" & vbCrLf & _
                        "Il valore intero rappresenta il numero della tabella, il valore decimale a due cifre " & _
                        "rappresenta il numero della colonna." & vbCrLf & _
                        "Esempio:" & vbCrLf & vbTab + _
                        "TS(44.05) -> restituisce il valore numerico contenuto nella tabella di servizio 44 alla riga 5")

                        items.Add(item)

                    Case "VM("
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Varianti Mensili", _
                        "Restituisce il valore della tabella Varianti Mensili")

                        items.Add(item)

                    Case "VP("
                        ' The integer part selects the voice and the decimal part selects the ST
                        ' slot: VP(1.2) reads ST(2) of voice 1. A single decimal digit is used
                        ' here, unlike the two-digit decimals of TA and TS.
                        Dim item As New AutocompleteItem(snip, 1, snip, "Tabella: Voce precedente", _
                                           "Restituisce i valore ST della voce indicata" & vbCrLf & _
                                           "Esempio:" & vbCrLf & _
                                           vbTab + "VP(1.2) -> restituisce il valore numerico della voce 1, ST(2)" & vbCrLf & _
                                           vbTab + "VP(51.5) -> restituisce i caratteri della voce 51, ST(5)")

                        items.Add(item)

                    ' A table name not matched above still appears in the menu, as a
                    ' SnippetAutocompleteItem with the table icon, but without the descriptive
                    ' tooltip built in the other cases. This loop is the only one of the three
                    ' that drops no names.
                    Case Else
                        items.Add(New SnippetAutocompleteItem(snip) With {.ImageIndex = 1})
                End Select
            Next

            ' Image index 2 marks named data values. They are inserted as bare names without
            ' parentheses, and any name without a Case here is left out of the menu.
            For Each snip As String In snipData
                Select Case snip
                    Case "CodCategoria"
                        Dim item As New AutocompleteItem(snip, 2, snip, "Valore: Codice Categoria", _
                        "Restituisce il codice categoria")

                        items.Add(item)
                    Case "CodPercipiente"

                        Dim item As New AutocompleteItem(snip, 2, snip, "Valore: Codice Percipiente", _
                        "Restituisce il codice del percipiente")

                        items.Add(item)

                    Case "TFRcoeff"

                        ' The coefficient, and the reduction in the next case, are scaled by the
                        ' fraction of seniority accrued in the current working year, counted from
                        ' the employee's hiring date.
                        Dim item As New AutocompleteItem(snip, 2, snip, "Valore: Coefficiente TFR", _
                        "Restituisce il coefficiente in rapporto alla frazione di anzianità maturata nell’anno di " & _
                        "lavoro corrente (calcolando l’anno da quando è stato assunto il dipendente in questione)")

                        items.Add(item)

                    Case "TFRriduz"
                        Dim item As New AutocompleteItem(snip, 2, snip, "Valore: Riduzione TFR", _
                        "Restituisce la riduzione in rapporto alla frazione di anzianità maturata nell’anno di " & _
                        "lavoro corrente (calcolando l’anno da quando è stato assunto il dipendente in questione)")

                        items.Add(item)

                End Select
            Next

            'set as autocomplete source
            popupMenu.Items.SetAutocompleteItems(items)
        Catch ex As Exception
            ' Appends the method name to the exception message so the failing step can be
            ' identified. The exception is not rethrown, so the form keeps running with its
            ' previous autocomplete source.
            MsgBox(ex.Message & " GestioneFormule - BuildAutocompleteMenu", MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
