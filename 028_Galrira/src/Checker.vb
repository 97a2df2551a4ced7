Imports System.Text.RegularExpressions

''' <summary>
''' The formula checker of the editor. syntax tells the kind of a line (the names that Parser.parsa_riga and
''' Legenda.traduci read: Confronto, Assegnamento, Azzera, Arrotonda, RigaVuota_Commento, or Errore for a line
''' of none of these forms); check also tests table indexes, jumps and the voci referred to, and records at most
''' one finding per line in the three parallel lists Error_Warning ("E" error, "W" warning), posizioneErrori
''' (line number) and descrizioneErrori (text). Callers clear the lists, set numeroRiga (the lines of the voce)
''' and vociInUso (the voci of the employer) first.
''' </summary>
Module Checker

    Public descrizioneErrori As New List(Of String)
    Public Error_Warning As New List(Of String)
    Public posizioneErrori As New List(Of Integer)
    Public vociInUso As New List(Of Integer)
    Public numeroRiga As Integer

    ' The grammar that the parser splits on blanks: one token per operand, ", " between function arguments.
    Private Const NUMERO As String = "-?[0-9]+(\.[0-9]+)?"
    Private Const DATA As String = """[0-9]{2}/[0-9]{2}/[0-9]{4}"""
    Private Const TESTO As String = """[^""']{0,10}"""
    Private Const TABELLA As String = "(AM|CE|DP|KD|KA|KK|RV|ST|TC|TD|TM|VM)\([0-9]{1,4}\)"
    Private Const TABELLADEC As String = "(TA|TS|VP)\([0-9]+(\.[0-9]*)?\)"
    Private Const RESIDENZA As String = "(RC|RS|RR)\(""[0-9]{2}/[0-9]{2}/[0-9]{4}""\)"
    Private Const EROGANTE As String = "ER\(""(FS_SG|FS_MO|FS_FO)""\)"
    Private Const VALORE As String = "(CodCategoria|CodPercipiente|TFRcoeff|TFRriduz)"
    Private Const OPERANDO As String = "(" & TABELLA & "|" & TABELLADEC & "|" & RESIDENZA & "|" & EROGANTE & "|" & VALORE & "|" & DATA & "|" & TESTO & "|" & NUMERO & ")"
    Private Const DESTINAZIONE As String = "(DP|KA|KK|KD|RV|ST)\([0-9]{1,4}\)"
    Private Const DATAARG As String = "(" & DATA & "|(DP|TD|KD|AM)\([0-9]{1,4}\))"
    Private Const ARGOMENTO As String = "(" & TABELLA & "|" & TABELLADEC & "|" & DATA & "|" & NUMERO & ")"
    Private Const SALTO As String = "(\s+GOTO\s+[0-9]{1,4}|\s+OUT|\s+REP)"

    Private ReadOnly reConfronto As New Regex("^IF\s+" & OPERANDO & "\s+(<=|>=|=<|=>|=|#|<|>)\s+" & OPERANDO & SALTO & "$")
    Private ReadOnly reAzzera As New Regex("^Azzera\((DP|KK|KD|KA)\([0-9]{1,4}(,\s+[0-9]{1,4})?\)\)" & SALTO & "?$")
    Private ReadOnly reArrotonda As New Regex("^" & DESTINAZIONE & "\s+=\s+Arrotonda(Sup|Inf)?\(" & NUMERO & ",\s+(" & TABELLA & "|" & TABELLADEC & "|" & NUMERO & ")\)" & SALTO & "?$")
    Private ReadOnly reAssegnamento() As Regex = {
        New Regex("^" & DESTINAZIONE & "\s+=\s+" & OPERANDO & "(\s+(\+|-|X|:|%)\s+" & OPERANDO & ")?" & SALTO & "?$"),
        New Regex("^" & DESTINAZIONE & "\s+=\s+(NumeroSettimana|Converti|SIimponibile|SIcontributi|SIgiorni|CausaliMovimentate|PresenzaMovimentata)\(" & ARGOMENTO & "\)" & SALTO & "?$"),
        New Regex("^" & DESTINAZIONE & "\s+=\s+(AddComunaleA|AddComunaleS|ImpostaAnno|ImpostaMese)\([A-Z]{2}\([0-9]{1,4}\)\)" & SALTO & "?$"),
        New Regex("^" & DESTINAZIONE & "\s+=\s+Storico\(((DP|KA|KK|KD|RV|VM)\([0-9]{1,4}\)|ST\([0-5]\.[0-9]{4}\)|" & EROGANTE & "),\s+" & DATAARG & "\)" & SALTO & "?$"),
        New Regex("^" & DESTINAZIONE & "\s+=\s+Residenza\(""(Indirizzo|Comune|Provincia|CAP|CodComune|CodRegione|Regione|CodArea)"",\s+" & DATAARG & "\)" & SALTO & "?$"),
        New Regex("^" & DESTINAZIONE & "\s+=\s+(DataDiff|GGCalendario|GGCalendarioInfraSet)\(" & DATAARG & ",\s+" & DATAARG & "\)" & SALTO & "?$")}

    ''' <summary>
    ''' The kind of the line, from its code before the first apostrophe (the comment).
    ''' </summary>
    Public Function syntax(ByVal riga As Integer, ByVal linea As String) As String
        Dim codice As String = Codicedi(linea)
        If codice = "" Then Return "RigaVuota_Commento"
        If reConfronto.IsMatch(codice) Then Return "Confronto"
        If reAzzera.IsMatch(codice) Then Return "Azzera"
        If reArrotonda.IsMatch(codice) Then Return "Arrotonda"
        For Each re As Regex In reAssegnamento
            If re.IsMatch(codice) Then Return "Assegnamento"
        Next
        Return "Errore"
    End Function

    ''' <summary>
    ''' Checks line riga of voce covo. Returns False when the line has an error; a warning is recorded and
    ''' the line passes.
    ''' </summary>
    Public Function check(ByVal riga As Integer, ByVal linea As String, ByVal covo As Integer) As Boolean
        Dim codice As String = Codicedi(linea)
        Dim tipo As String = syntax(riga, linea)
        If tipo = "RigaVuota_Commento" Then Return True
        If tipo = "Errore" Then
            If codice.StartsWith("IF ") AndAlso Not Regex.IsMatch(codice, SALTO & "$") Then
                Return Segnala("E", riga, "Confronto senza salto: indicare GOTO riga, OUT o REP")
            End If
            Return Segnala("E", riga, "Istruzione non riconosciuta: " & codice)
        End If

        ' Table indexes within the limits of each table.
        For Each m As Match In Regex.Matches(codice, "\b(AM|CE|DP|KD|KA|KK|RV|ST|TC|TD|TM|VM)\(([0-9]{1,4})(\)|,)")
            Dim indice As Integer = CInt(m.Groups(2).Value)
            Dim massimo As Integer = LimiteTabella(m.Groups(1).Value)
            Dim minimo As Integer = If(m.Groups(1).Value = "ST", 0, 1)
            If indice < minimo Or indice > massimo Then
                Return Segnala("E", riga, m.Groups(1).Value & "(" & indice & ") fuori dai limiti: ammessi valori da " & minimo & " a " & massimo)
            End If
        Next
        Dim az As Match = Regex.Match(codice, "^Azzera\((DP|KK|KD|KA)\(([0-9]{1,4}),\s+([0-9]{1,4})\)\)")
        If az.Success AndAlso CInt(az.Groups(3).Value) > LimiteTabella(az.Groups(1).Value) Then
            Return Segnala("E", riga, az.Groups(1).Value & "(" & az.Groups(3).Value & ") fuori dai limiti: ammessi valori da 1 a " & LimiteTabella(az.Groups(1).Value))
        End If

        ' Jumps go to a line of the voce.
        Dim vaiA As Match = Regex.Match(codice, "\sGOTO\s+([0-9]{1,4})$")
        If vaiA.Success Then
            Dim destinazione As Integer = CInt(vaiA.Groups(1).Value)
            If destinazione < 1 Or destinazione > numeroRiga Then
                Return Segnala("E", riga, "GOTO " & vaiA.Groups(1).Value & ": la riga non esiste (la voce ha " & numeroRiga & " righe)")
            End If
            If destinazione = riga Then
                Return Segnala("E", riga, "GOTO " & vaiA.Groups(1).Value & ": salto alla riga stessa")
            End If
        End If

        ' Results and previous values of voci that the employer has.
        Dim dest As Match = Regex.Match(codice, "^RV\(([0-9]{1,4})\)\s+=")
        If dest.Success AndAlso CInt(dest.Groups(1).Value) <> covo Then
            Return Segnala("W", riga, "Assegnamento al risultato di un'altra voce: RV(" & dest.Groups(1).Value & ")")
        End If
        For Each m As Match In Regex.Matches(codice, "\b(RV|VM|VP)\(([0-9]{1,4})[).]")
            Dim voce As Integer = CInt(m.Groups(2).Value)
            If voce <> covo AndAlso Not vociInUso.Contains(voce) Then
                Return Segnala("W", riga, m.Groups(1).Value & ": la voce " & voce & " non esiste")
            End If
        Next
        Return True
    End Function

    Private Function Segnala(ByVal tipo As String, ByVal riga As Integer, ByVal descrizione As String) As Boolean
        Error_Warning.Add(tipo)
        posizioneErrori.Add(riga)
        descrizioneErrori.Add(descrizione)
        Return tipo <> "E"
    End Function

    Private Function Codicedi(ByVal linea As String) As String
        If IsNothing(linea) Then Return ""
        Return linea.Replace(vbTab, " ").Split("'"c)(0).Trim()
    End Function

    Private Function LimiteTabella(ByVal tabella As String) As Integer
        Select Case tabella
            Case "DP" : Return MaxDP
            Case "AM" : Return MaxAM
            Case "CE" : Return MaxCO
            Case "KD" : Return MaxElementiKD
            Case "KK" : Return MaxElementiKK
            Case "KA" : Return MaxElementiKA
            Case "ST" : Return 5
            Case "TC" : Return MaxTC
            Case "TD" : Return MaxTD
            Case "TM" : Return MaxTM
            Case Else : Return MaxVoci
        End Select
    End Function

End Module
