''' <summary>
''' Turns one parsed machine instruction into a readable, multi-line description for the legend.
''' traduci is the entry point. It takes the nine split fields and the raw line, asks Checker.syntax
''' for the instruction category, and builds the text from helpers that each describe one part:
''' destination, first operand, operator, second operand and jump instruction. The operand helpers
''' look up descriptions in the tables held by CaricamentoTabelle through Operation.trovaValore and
''' Operation.trovaInTSDa, so those tables must be loaded before a legend is built. Most helpers
''' catch their own exceptions, show a message box and return the text built so far, so a bad field
''' spoils only its own part of the description.
''' </summary>
Module Legenda

    ''' <summary>
    ''' Funzione richiamata per la funzione LEGENDA.
    ''' Traduce un'istruzione macchina (array di 9 elementi)
    ''' e la restituisce sotto forma di stringa pronta per la stampa in legenda.
    ''' </summary>
    ''' <param name="rigaMat">Array di 9 elementi di tipo stringa</param>
    ''' <param name="riga">Riga dell'istruzione non splittata.</param>
    Public Function traduci(ByVal rigaMat() As String, ByVal riga As String) As String
        ' t collects the body of the description. It is returned even after an exception has been
        ' caught, so the caller may receive partial text.
        Dim t As String = ""
        Try
            ' Fields by position: 0 and 1 are the destination and its index, 2 and 3 the first
            ' operand and its index, 4 the operator, 5 and 6 the second operand and its index, 7
            ' the jump instruction and 8 the label. An array with fewer than nine elements throws
            ' here, and an empty string is returned.
            Dim destPa As String = rigaMat(0)
            Dim destIndice As String = rigaMat(1)
            Dim op1 As String = rigaMat(2)
            ' Double quotes (Chr 34) are removed from both indices. For the second operand,
            ' creaBOP2 then shows the marker "*" as an empty pair of quotes.
            Dim op1i As String = rigaMat(3).Replace(Chr(34), "")
            Dim op As String = rigaMat(4)
            Dim op2 As String = rigaMat(5)
            Dim op2i As String = rigaMat(6).Replace(Chr(34), "")
            Dim ist As String = rigaMat(7)
            Dim etic As String = rigaMat(8)

            ' All five part descriptions are built before the category is known. A lookup failure
            ' in any of them therefore shows its message box even when that part is not printed
            ' for this category.
            Dim bDest As String = creaBDest(destPa, destIndice)
            Dim bOP1 As String = creaBOP1(op1, op1i)
            Dim bO As String = creaBO(op)
            Dim bOP2 As String = creaBOP2(op2, op2i)
            Dim ist1 As String = creaIST(ist)

            ' A non-empty label comes first, in square brackets, on its own line; for example
            ' label 10 gives "[10]".
            If Not etic = "" Then
                t = "[" & etic & "]" & Chr(13) & Chr(10)
            End If
            ' The category string picks which layout below is added. A category that matches none
            ' of the If blocks gets only the heading line and the label.
            Dim tipo As String = Checker.syntax(0, riga)
            Select Case tipo
                ' For rounding, the operator also gives the direction. creaBO passes unknown
                ' symbols through upper-cased, so "+" or "-" stay as they are and add "per
                ' eccesso" or "per difetto" to the heading line.
                Case "Arrotonda"
                    If bO = "+" Then
                        t = t & tipo & " per eccesso " & Chr(13) & Chr(10)
                    ElseIf bO = "-" Then
                        t = t & tipo & " per difetto " & Chr(13) & Chr(10)
                    Else
                        t = t & tipo & Chr(13) & Chr(10)
                    End If
            End Select

            ' Comparison layout: SE, then the first operand, the relational operator text and the
            ' second operand, each on its own line with the operands indented by a tab, followed
            ' by the jump text. The jump text is added even when it is empty.
            If tipo = "Confronto" Then
                t = t & Chr(13) & Chr(10)
                t = t & "SE" & Chr(13) & Chr(10)
                t = t & Chr(9) & bOP1
                t = t & Chr(13) & Chr(10)
                t = t & bO
                t = t & Chr(13) & Chr(10)
                t = t & Chr(9) & bOP2
                t = t & Chr(13) & Chr(10)
                t = t & ist1
            End If

            If tipo = "Assegnamento" Then
                t = t & Chr(13) & Chr(10)
                t = t & Chr(9) & bDest
                t = t & Chr(13) & Chr(10)
                t = t & "="
                t = t & Chr(13) & Chr(10)
                t = t & Chr(9) & bOP1
                ' Operators in this list are printed as unary: only their description appears, and
                ' the second operand is left out even if one is present. For any other operator,
                ' the operator and second operand appear only when op2 is not empty.
                Dim lop As List(Of String) = New String() {"&", "$", "!", "£", "NS", "IC", "IG", "II", "CM"}.ToList
                If lop.Contains(op) Then
                    t = t & Chr(13) & Chr(10)
                    t = t & bO
                ElseIf Not op2 = "" Then
                    t = t & Chr(13) & Chr(10)
                    t = t & bO
                    t = t & Chr(13) & Chr(10)
                    t = t & Chr(9) & bOP2
                End If
                ' Here the jump text is added only when the instruction field is set, so an
                ' assignment without a jump ends after its last operand line.
                If Not ist = "" Then
                    t = t & Chr(13) & Chr(10)
                    t = t & ist1
                End If
            End If

            If tipo = "Azzera" Then
                t = t & Chr(13) & Chr(10)
                ' The clearing layout first shows the range as written; for example DP, 5, DP, 7
                ' gives "DA DP(5) A DP(7)".
                t = t & Chr(9) & "DA " & op1 & "(" & op1i & ")" & " A " & op2 & "(" & op2i & ")"
                t = t & Chr(13) & Chr(10)
                t = t & Chr(13) & Chr(10)
                ' With an end index, every element in the range is listed. The bounds are swapped
                ' first, so a reversed range 7 to 5 is listed as 5, 6, 7. Elements are named only
                ' from op1's type; op2's type is not consulted. A non-numeric index makes CInt
                ' throw, and the catch keeps the text built up to that point.
                If Not op2i = "" Then
                    If CInt(op1i) > CInt(op2i) Then
                        Dim n As Integer = CInt(op1i)
                        op1i = op2i
                        op2i = n
                    End If
                    ' creaBAzz takes a String, so the Integer loop counter is converted when it is
                    ' passed.
                    For i = CInt(op1i) To CInt(op2i)
                        t = t & Chr(9) & creaBAzz(op1, i)
                        t = t & Chr(13) & Chr(10)
                    Next
                Else
                    ' Without an end index, only the single first operand is described.
                    t = t & Chr(9) & bOP1
                End If
            End If

            ' The rounding layout matches the assignment layout, except that the operator and
            ' second operand are always printed, even when op2 is empty.
            If tipo = "Arrotonda" Then
                t = t & Chr(13) & Chr(10)
                t = t & Chr(9) & bDest
                t = t & Chr(13) & Chr(10)
                t = t & "="
                t = t & Chr(13) & Chr(10)
                t = t & Chr(9) & bOP1
                t = t & Chr(13) & Chr(10)
                t = t & bO
                t = t & Chr(13) & Chr(10)
                t = t & Chr(9) & bOP2
                If Not ist = "" Then
                    t = t & Chr(13) & Chr(10)
                    t = t & ist1
                End If
            End If

            ' The raw category name is replaced with readable text only for the heading. Every
            ' category test above has already used the raw value.
            If tipo = "RigaVuota_Commento" Then
                tipo = "Riga vuota o Commento"
            End If
            ' The category heading is put in front last, so it sits above the label. For example
            ' an assignment with label 10 starts "Assegnamento", then "[10]", then a blank line
            ' before the destination.
            t = tipo & Chr(13) & Chr(10) & t

        Catch ex As Exception
            ' The message box names traduci, and the text built so far is still returned after it.
            MsgBox(ex.Message, , "Errore In Legenda - traduci")
        End Try
        Return t
    End Function


    ''' <summary>
    ''' Describes one element of a clearing range. Only DP and the three internal variable kinds are
    ''' handled; any other type gives an empty string, which traduci still prints as a tab-indented
    ''' empty line.
    ''' </summary>
    Private Function creaBAzz(ByVal operando As String, ByVal operandoi As String) As String
        Dim t As String = ""
        Try
            Select Case operando
                Case "DP"
                    ' Indices up to 100 are described from campidp column 1, higher ones from dp column 2.
                    If CInt(operandoi) <= 100 Then
                        t = t & "DP(" & operandoi & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.campidp, CInt(operandoi), 1)
                    Else
                        t = t & "DP(" & operandoi & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.dp, CInt(operandoi), 2)
                    End If
                Case "KD"
                    t = t & "VAR. INTERNA DATA (" & operandoi & ")"
                Case "KK"
                    t = t & "VAR. INTERNA NUMERO (" & operandoi & ")"
                Case "KA"
                    t = t & "VAR. INTERNA CARATTERI (" & operandoi & ")"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - creaBAzz")
        End Try
        Return t
    End Function

    ''' <summary>
    ''' Maps the jump field to text. ERR, OUT and REP are fixed actions, and any other non-empty
    ''' value is shown as a target row; for example "120" gives "VA ALLA RIGA (120)". An empty field
    ''' gives an empty string.
    ''' </summary>
    Private Function creaIST(ByVal istr As String) As String
        Dim t As String = ""
        Try
            If Trim(istr <> "") Then
                Select Case istr
                    Case ""
                    Case "ERR"
                        t = t & UCase("provoca errore e termina elaborazione percipiente")
                    Case "OUT"
                        t = t & UCase("esce dalla voce")
                    Case "REP"
                        t = t & UCase("ripete la voce")
                    Case Else
                        t = t & UCase("va alla riga (" & istr & ")")
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - creaIST")
        End Try
        Return t
    End Function

    ''' <summary>
    ''' Describes the second operand from its type code and index. Codes that refer to loaded tables
    ''' add the looked-up description after " - ", and codes not listed give an empty string. Unlike
    ''' creaBOP1, it does not handle AR, ER or the residence codes.
    ''' </summary>
    Private Function creaBOP2(ByVal operando2 As String, ByVal operando2i As String) As String
        Dim t As String = ""
        Try
            Select Case operando2
                Case "AM"
                    t = t & "AUSILIARIA MESE(" & operando2i & ") "
                    t = t & EstraiDescrAM(CInt(operando2i))
                Case "CA"
                    ' The marker "*" stands for an empty alphanumeric constant and is shown as a
                    ' pair of double quotes.
                    If operando2i = "*" Then
                        t = t & "COSTANTE ALFANUMERICA (" & Chr(34) & Chr(34) & ")"
                    Else
                        t = t & "COSTANTE ALFANUMERICA (" & operando2i & ")"
                    End If
                Case "CC"
                    t = t & "CODICE CATEGORIA"
                Case "CD"
                    t = t & "CODICE PERCIPIENTE"
                Case "CN"
                    t = t & "COSTANTE NUMERICA (" & operando2i & ")"
                Case "CO"
                    t = t & "COEFFICIENTE T.F.R."
                Case "DA"
                    t = t & "COSTANTE DATA (" & operando2i & ")"
                Case "DP"
                    ' An index that is not an integer makes CInt throw, leaving only the text
                    ' added before this case.
                    If CInt(operando2i) <= 100 Then
                        t = t & "DP(" & operando2i & ") - " & Operation.trovaValore(CaricamentoTabelle.campidp, CInt(operando2i), 1)
                    Else
                        t = t & "DP(" & operando2i & ") - " & Operation.trovaValore(CaricamentoTabelle.dp, CInt(operando2i), 2)
                    End If
                Case "KD"
                    t = t & "VAR. INTERNA DATA (" & operando2i & ")"
                Case "KK"
                    t = t & "VAR. INTERNA NUMERO (" & operando2i & ")"
                Case "KA"
                    t = t & "VAR. INTERNA CARATTERI (" & operando2i & ")"
                Case "RI"
                    t = t & "RIDUZIONE T.F.R."
                Case "RV"
                    ' RV is described from the vm table, the same table used for VM, by passing
                    ' columns 1 and 2 to trovaValore.
                    t = t & "RV(" & operando2i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.vm, CInt(operando2i), 1, 2)
                Case "ST"
                    t = t & "CAMPO DI STAMPA (" & operando2i & ")"
                Case "TC"
                    t = t & "TABELLA CATEGORIA (" & operando2i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.tc, CInt(operando2i), 1, 2)
                Case "TD"
                    t = t & "TABELLA DATE (" & operando2i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.td, CInt(operando2i), 1, 2)
                Case "TA"
                    ' The TA index has the form row.column; for example "3.5" prints RIGA 3, then
                    ' the name of column 5 from CreaDescrizioneTCIG. An index without a dot throws
                    ' on ris(1), and the catch reports it.
                    Dim ris As String() = operando2i.Split(CChar("."))
                    t = t & "TABELLA CIG"
                    t = t & Chr(13) & Chr(10)
                    t = t & Chr(9) & "RIGA " & ris(0)
                    t = t & Chr(13) & Chr(10)
                    t = t & CreaDescrizioneTCIG(CInt(ris(1)))
                Case "TS"
                    ' The TS index is either a row alone or row.subrow. The row is always
                    ' described from tsRi, and a non-empty second part adds a line from tsDa,
                    ' looked up by both numbers. For example "12.3" gives two lines, while "12"
                    ' and "12." give one.
                    Dim tab As String() = operando2i.Split(CChar("."))
                    If tab.Length = 1 Then
                        t = t & "TABELLA SERVIZIO (" & operando2i & ") "
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(0) & " - " & Operation.trovaValore(CaricamentoTabelle.tsRi, CInt(tab(0)), 1, 2)
                    ElseIf tab(1) = "" Then
                        t = t & "TABELLA SERVIZIO (" & operando2i & ") "
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(0) & " - " & Operation.trovaValore(CaricamentoTabelle.tsRi, CInt(tab(0)), 1, 2)
                    Else
                        t = t & "TABELLA SERVIZIO (" & operando2i & ") "
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(0) & " - " & Operation.trovaValore(CaricamentoTabelle.tsRi, CInt(tab(0)), 1, 2)
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(1) & " - " & Operation.trovaInTSDa(CaricamentoTabelle.tsDa, CInt(tab(0)), CInt(tab(1)))
                    End If
                Case "VM"
                    t = t & "VM(" & operando2i & ") - " & Operation.trovaValore(CaricamentoTabelle.vm, CInt(operando2i), 1, 2)
                Case "VP"
                    ' The VP index has the form voice.field. The voice is described from vm, and a
                    ' field digit from 0 to 4 picks a fixed print-field label; any other digit
                    ' adds nothing after the line break.
                    Dim ris As String() = operando2i.Split(CChar("."))
                    t = t & "VOCE PRECEDENTE (" & ris(0) & ") - " & Operation.trovaValore(CaricamentoTabelle.vm, CInt(ris(0)), 1, 2)
                    t = t & Chr(13) & Chr(10)

                    Select Case ris(1)
                        Case "0"
                            t = t & "ST(0) - DESCRIZIONE"
                        Case "1"
                            t = t & "ST(1) - NUMERO"
                        Case "2"
                            t = t & "ST(2) - COMPENSO UNITARIO"
                        Case "3"
                            t = t & "ST(3) - "
                        Case "4"
                            t = t & "ST(4) - COMPONENTE RETRIBUZIONE"
                    End Select
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - creaBOP2")
        End Try
        Return t
    End Function

    ''' <summary>
    ''' Turns the operator symbol into upper-case text. An empty operator gives an empty string.
    ''' Symbols not listed, such as "=", "+" or "-", go through Case Else unchanged, which traduci
    ''' relies on for the rounding direction.
    ''' </summary>
    Private Function creaBO(ByVal op As String) As String
        Dim t As String = ""
        Try
            If Trim(op <> "") Then
                Select Case op
                    Case "#"
                        t = t & UCase("diverso da")
                    Case ">"
                        t = t & UCase("maggiore di")
                    Case "<"
                        t = t & UCase("minore di")
                    Case ">="
                        t = t & UCase("maggiore o uguale di")
                    Case "<="
                        t = t & UCase("minore o uguale di")
                    Case "$"
                        t = t & UCase("imposta (mese)")
                    Case "!"
                        t = t & UCase("imposta (anno)")
                    Case "&"
                        t = t & UCase("imposta add. comunale")
                    Case "£"
                        t = t & UCase("imposta add. comunale (CUD)")
                    Case "S"
                        t = t & UCase("Preleva valore da storico _ periodo:")
                    Case "GC"
                        t = t & UCase("differenza tra le due date")
                    Case "GF"
                        t = t & UCase("differenza tra le due date escluse le domeniche")
                    Case "NS"
                        t = t & UCase("numero della settimana")
                    Case "CM"
                        t = t & UCase("causali movimentate nel mese")
                    Case "CT"
                        t = t & UCase("conversione di tipo")
                    Case "II"
                        t = t & UCase("calcolo imponibile sala incisione")
                    Case "IC"
                        t = t & UCase("calcolo contributi sala incisione")
                    Case "IG"
                        t = t & UCase("numero di giorni per calcolo contributi")
                    Case "RE"
                        t = t & UCase("residenza percipiente")
                    Case Else
                        t = t & UCase(op)
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - creaBO")
        End Try
        Return t
    End Function
    ''' <summary>
    ''' Describes the first operand. Besides the codes shared with creaBOP2, it handles AR, ER and
    ''' the residence codes RR, RC and RS, and it prints a CA index as written, with no special case
    ''' for "*".
    ''' </summary>
    Private Function creaBOP1(ByVal operando1 As String, ByVal operando1i As String) As String
        Dim t As String = String.Empty
        Try
            Select Case operando1
                Case "AM"
                    t = t & "AUSILIARIA MESE(" & operando1i & ") "
                    t = t & EstraiDescrAM(CInt(operando1i))
                Case "AR"
                    t = t & "ARROTONDAMENTO (" & operando1i & ")"
                Case "CA"
                    t = t & "COSTANTE ALFANUMERICA (" & operando1i & ")"
                Case "CC"
                    t = t & "CODICE CATEGORIA"
                Case "CD"
                    t = t & "CODICE PERCIPIENTE"
                Case "CN"
                    t = t & "COSTANTE NUMERICA (" & operando1i & ")"
                Case "CO"
                    t = t & "COEFFICIENTE T.F.R."
                Case "DA"
                    t = t & "COSTANTE DATA (" & operando1i & ")"
                Case "DP"
                    If CInt(operando1i) <= 100 Then
                        t = t & "DP(" & operando1i & ") - " & Operation.trovaValore(CaricamentoTabelle.campidp, CInt(operando1i), 1)
                    Else
                        t = t & "DP(" & operando1i & ") - " & Operation.trovaValore(CaricamentoTabelle.dp, CInt(operando1i), 2)
                    End If
                Case "ER"
                    t = t & "ER(" & operando1i & ") - " & DescrizioneValoreErogante(operando1i)
                Case "KD"
                    t = t & "VAR. INTERNA DATA (" & operando1i & ")"
                Case "KK"
                    t = t & "VAR. INTERNA NUMERO (" & operando1i & ")"
                Case "KA"
                    t = t & "VAR. INTERNA CARATTERI (" & operando1i & ")"
                Case "RI"
                    t = t & "RIDUZIONE T.F.R."
                Case "RR"
                    t = t & "CODICE REGIONE DI RESIDENZA AL ("
                    ' A residence date is printed as written when IsDate accepts it. A zero day
                    ' and month become 01/01 and a zero day alone becomes 01; for example
                    ' "00/00/2020" becomes "01/01/2020" and "00/05/2020" becomes "01/05/2020". Any
                    ' other text leaves the parentheses empty.
                    Dim dat As String = operando1i
                    If IsDate(dat) Then
                        t = t & dat
                    ElseIf Left(dat, 6) = "00/00/" Then
                        dat = "01/01/" & Mid(dat, 7)
                        t = t & dat
                    ElseIf Left(dat, 3) = "00/" Then
                        dat = "01/" & Mid(dat, 4)
                        t = t & dat
                    End If
                    t = t & ")"
                Case "RC"
                    t = t & "CODICE COMUNE DI RESIDENZA AL ("
                    ' Uses the same date handling as RR, including empty parentheses for text it
                    ' cannot read as a date.
                    Dim dat As String = operando1i
                    If IsDate(dat) Then
                        t = t & dat
                    ElseIf Left(dat, 6) = "00/00/" Then
                        dat = "01/01/" & Mid(dat, 7)
                        t = t & dat
                    ElseIf Left(dat, 3) = "00/" Then
                        dat = "01/" & Mid(dat, 4)
                        t = t & dat
                    End If
                    t = t & ")"
                Case "RS"
                    t = t & "SIGLIA REGIONE DI RESIDENZA AL ("
                    Dim dat As String = operando1i
                    If IsDate(dat) Then
                        t = t & dat
                    ElseIf Left(dat, 6) = "00/00/" Then
                        dat = "01/01/" & Mid(dat, 7)
                        t = t & dat
                    ElseIf Left(dat, 3) = "00/" Then
                        dat = "01/" & Mid(dat, 4)
                        t = t & dat
                    End If
                    t = t & ")"
                Case "RV"
                    t = t & "RV(" & operando1i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.vm, CInt(operando1i), 1, 2)
                Case "ST"
                    t = t & "CAMPO DI STAMPA (" & operando1i & ")"
                Case "TC"
                    t = t & "TABELLA CATEGORIA (" & operando1i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.tc, CInt(operando1i), 1, 2)
                Case "TD"
                    t = t & "TABELLA DATE (" & operando1i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.td, CInt(operando1i), 1, 2)
                Case "TA"
                    Dim ris As String() = operando1i.Split(CChar("."))
                    t = t & "TABELLA CIG"
                    t = t & Chr(13) & Chr(10)
                    t = t & Chr(9) & "RIGA " & ris(0)
                    t = t & Chr(13) & Chr(10)
                    t = t & CreaDescrizioneTCIG(CInt(ris(1)))
                Case "TS"
                    Dim tab As String() = operando1i.Split(CChar("."))
                    If tab.Length = 1 Then
                        t = t & "TABELLA SERVIZIO (" & operando1i & ") "
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(0) & " - " & Operation.trovaValore(CaricamentoTabelle.tsRi, CInt(tab(0)), 1, 2)
                    ElseIf tab(1) = "" Then
                        t = t & "TABELLA SERVIZIO (" & operando1i & ") "
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(0) & " - " & Operation.trovaValore(CaricamentoTabelle.tsRi, CInt(tab(0)), 1, 2)
                    Else
                        t = t & "TABELLA SERVIZIO (" & operando1i & ") "
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(0) & " - " & Operation.trovaValore(CaricamentoTabelle.tsRi, CInt(tab(0)), 1, 2)
                        t = t & Chr(13) & Chr(10)
                        t = t & Chr(9) & tab(1) & " - " & Operation.trovaInTSDa(CaricamentoTabelle.tsDa, CInt(tab(0)), CInt(tab(1)))
                    End If
                Case "VM"
                    t = t & "VM(" & operando1i & ")" & " - " & Operation.trovaValore(CaricamentoTabelle.vm, CInt(operando1i), 1, 2)
                Case "VP"
                    ' As in creaBOP2, the part after the dot picks a print-field label, and a
                    ' missing dot throws on voceprec(1).
                    Dim voceprec As String() = operando1i.Split(CChar("."))
                    t = t & "VOCE PRECEDENTE (" & voceprec(0) & ") - " & Operation.trovaValore(CaricamentoTabelle.vm, CInt(voceprec(0)), 1, 2)
                    t = t & Chr(13) & Chr(10)
                    Select Case voceprec(1)
                        Case "0"
                            t = t & "ST(0) - DESCRIZIONE"
                        Case "1"
                            t = t & "ST(1) - NUMERO"
                        Case "2"
                            t = t & "ST(2) - COMPENSO UNITARIO"
                        Case "3"
                            t = t & "ST(3) - "
                        Case "4"
                            t = t & "ST(4) - COMPONENTE RETRIBUZIONE"
                    End Select
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - creaBOP1")
        End Try
        Return t
    End Function

    ''' <summary>
    ''' Replaces every dot with a comma before converting with CShort, so the result depends on the
    ''' decimal separator of the current culture.
    ''' </summary>
    Private Function PuntoToVirgola(operando1i As String) As Short
        Return CShort(operando1i.Replace(".", ","))
    End Function

    ''' <summary>
    ''' Maps the three known codes to descriptions. Any other code gives an empty string, so the ER
    ''' line ends with " - ".
    ''' </summary>
    Private Function DescrizioneValoreErogante(ByVal operando1i As String) As String
        Dim t As String = ""
        Try
            If operando1i = "FS_MO" Then
                t = "Media Occupazionale"
            ElseIf operando1i = "FS_SG" Then
                t = "Soggetto a Fondo di Solidarietà"
            ElseIf operando1i = "FS_FO" Then
                t = "Tipo Fondo di Solidarietà"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - DescrizioneValoreErogante")
        End Try
        Return t
    End Function

    ''' <summary>
    ''' Describes the assignment destination. Only DP, the internal variables, RV and print fields
    ''' are handled; other codes give an empty string. A destination RV prints only its index, with
    ''' no table lookup.
    ''' </summary>
    Private Function creaBDest(ByVal destPa As String, ByVal destIndice As String) As String
        Dim t As String = ""
        Try
            Select Case destPa
                Case "DP"
                    Dim TabI As String
                    If CInt(destIndice) <= 100 Then
                        TabI = Operation.trovaValore(CaricamentoTabelle.campidp, CInt(destIndice), 1)
                    Else
                        TabI = Operation.trovaValore(CaricamentoTabelle.dp, CInt(destIndice), 2)
                    End If
                    t = t & "DP(" & destIndice & ") - " & TabI
                Case "KD"
                    t = t & "VAR. INTERNA DATA (" & destIndice & ")"
                Case "KK"
                    t = t & "VAR. INTERNA NUMERO (" & destIndice & ")"
                Case "KA"
                    t = t & "VAR. INTERNA CARATTERI (" & destIndice & ")"
                Case "RV"
                    t = t & "RV(" & destIndice & ")"
                Case "ST"
                    t = t & "CAMPO DI STAMPA (" & destIndice & ")"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore In Legenda - creaBDest")
        End Try
        Return t
    End Function

    ''' <summary>
    ''' For 1 to 11, returns the tab-indented name of one CIG table column. For -1, returns the full
    ''' numbered list of columns, one per line. Any other value leaves str as Nothing, which adds no
    ''' text when the callers concatenate it.
    ''' </summary>
    Public Function CreaDescrizioneTCIG(i As Integer) As String
        Dim str As String
        Select Case i
            Case 1
                str = "COLONNA CODICE"
                str = Chr(9) & str
            Case 2
                str = "COLONNA DESCRIZIONE"
                str = Chr(9) & str
            Case 3
                str = "COLONNA TICKET/AUTORIZZAZIONE"
                str = Chr(9) & str
            Case 4
                str = "COLONNA DATA AUTORIZZAZIONE"
                str = Chr(9) & str
            Case 5
                str = "COLONNA N. ORE"
                str = Chr(9) & str
            Case 6
                str = "COLONNA PAGAMENTO DIRETTO"
                str = Chr(9) & str
            Case 7
                str = "COLONNA CONGUAGLIO CIG"
                str = Chr(9) & str
            Case 8
                str = "COLONNA CONTRIBUTO ADDIZIONALE"
                str = Chr(9) & str
            Case 9
                str = "COLONNA DAL"
                str = Chr(9) & str
            Case 10
                str = "COLONNA AL"
                str = Chr(9) & str
            Case 11
                str = "COLONNA CODICE CAUSALE UNIEMENS"
                str = Chr(9) & str
            Case -1
                str = str & "01 - CODICE" & Chr(13) & Chr(10)
                str = str & "02 - DESCRIZIONE" & Chr(13) & Chr(10)
                str = str & "03 - TICKET/AUTORIZZAZIONE" & Chr(13) & Chr(10)
                str = str & "04 - DATA AUTORIZZAZIONE" & Chr(13) & Chr(10)
                str = str & "05 - N. ORE" & Chr(13) & Chr(10)
                str = str & "06 - PAGAMENTO DIRETTO" & Chr(13) & Chr(10)
                str = str & "07 - CONGUAGLIO CIG" & Chr(13) & Chr(10)
                str = str & "08 - CONTRIBUTO ADDIZIONALE" & Chr(13) & Chr(10)
                str = str & "09 - DAL" & Chr(13) & Chr(10)
                str = str & "10 - AL" & Chr(13) & Chr(10)
                str = str & "11 - CODICE CAUSALE UNIEMENS" & Chr(13) & Chr(10)
        End Select
        Return str
    End Function

    ''' <summary>
    ''' Scans the am table for rows whose column 1 equals the requested number and returns column 2
    ''' of the last match. No match gives an empty string. Any exception is dropped without a
    ''' message, so a failed lookup just leaves the description empty.
    ''' </summary>
    Private Function EstraiDescrAM(ByVal RigaAM As Integer)
        Dim ttxt As String = String.Empty
        Try
            For j As Integer = 0 To CaricamentoTabelle.am.Length - 1
                If CaricamentoTabelle.am(j, 1) = RigaAM Then
                    ttxt = CaricamentoTabelle.am(j, 2)
                End If
            Next
        Catch ex As Exception
        End Try
        Return ttxt
    End Function

End Module
