' Turns stored operation records into lines of script-like text: assignments, function calls, IF
' comparisons followed by GOTO/OUT/REP jumps, and trailing comments. Each public ConvertV overload
' walks a DataTable or an object matrix and collects one string per row. Each ConvertR overload
' reads a row number from column 2 and fields from columns 3 to 11, picks a shape, and builds it
' inline (Azzera) or through AssegnamentoS, AssegnamentoC plus Funzione, or Confronto. It then
' appends salto and the comment. The helpers share no state and take their fields by position;
' each catches its own errors, shows a message box and returns whatever text it had built.
Imports System.Text.RegularExpressions

Module db2txt
    ''' <summary>
    ''' Converte le operazioni di un metodo in formato testo,
    ''' passando come argomenti i campi del DataTable
    ''' </summary>
    ''' <param name="datatable"></param>
    ''' <returns>un arraylist in cui ad ogni elemento corrisponde una riga di codice</returns>
    ''' <remarks></remarks>

    Public Function ConvertV(ByVal datatable As DataTable) As ArrayList
        Dim datarow As DataRow
        Dim strRiga As String = ""
        Dim arraylist As New ArrayList
        Dim i As Integer
        'Se arriva la datatable è piena, ci scorriamo un datarow per volta per inviarlo al decodificatore
        For i = 0 To datatable.Rows.Count - 1
            datarow = datatable.Rows(i)
            If IsDBNull(datarow) Then
                strRiga = ""
                arraylist.Add(strRiga)
            Else
                strRiga = ConvertR(datarow)
                arraylist.Add(strRiga)
            End If
        Next
        Return arraylist
    End Function

    ''' <summary>
    ''' Columns 2 to 11 are read by position, so the table must have at least 12 columns.
    ''' Conversions done before the Try reach the caller if they fail, for example a DBNull in
    ''' column 2.
    ''' </summary>
    Public Function ConvertR(ByVal datarow As DataRow) As String
        Dim numeroRiga As Integer = datarow(2)
        ' DBNull cells are overwritten with "" in the row itself, so the source table is changed.
        ' This is needed because the String conversions below would throw on DBNull.
        For i = 3 To 11
            If IsDBNull(datarow(i)) Then datarow(i) = ""
        Next
        ' The locals are passed to the helpers shifted by one role. AssegnamentoS and
        ' AssegnamentoC take column 3 as the destination name and column 4 as its index. Funzione
        ' and Confronto take column 5 as the first operand kind, column 6 as its value, column 7
        ' as the operator or function code, column 8 as the second kind and column 9 as its value.
        ' Column 10 is the jump.
        Dim op As String = datarow(3)
        Dim destPa As String = datarow(4)
        Dim destIndice As String = datarow(5)
        Dim operando1 As String = datarow(6)
        Dim operando1i As String = datarow(7)
        Dim compare As String = datarow(8)
        Dim operando2 As String = datarow(9)
        Dim operando2i As String = datarow(10)
        Dim comment As String = datarow(11)
        ' IsMatch succeeds when any of these characters appears anywhere in the code, so codes
        ' such as ">=" or "<>" are also treated as comparisons.
        Dim strTest As String = "#|<|>|=<|=>|="
        'StrTest contiene tutte le soglie dove si puo continuare a scrivere la condizione con AND o OR
        Dim strRiga As String = ""

        Try
            ' When every field except the comment is empty, no code and no jump are produced, and
            ' the line holds only the comment, or is "" if there is none.
            If Not (op = "" And destPa = "" And destIndice = "" And operando1 = "" And compare = "" And operando2 = "" And operando1i = "" And operando2i = "") Then

                ' Example: columns 3 to 7 holding "AZ", "", "TD", "5", "" give "Azzera(TD(5))".
                ' With column 7 set to "R" or "Z", column 9 is added as a second argument.
                If op = "AZ" Then
                    strRiga = "Azzera(" & destIndice
                    If operando1i = "" Then
                        strRiga = strRiga & "(" & operando1 & "))"
                    ElseIf operando1i = "R" Or operando1i = "Z" Then
                        strRiga = strRiga & "(" & operando1 & ", " & operando2 & "))"
                    End If
                ElseIf operando1i = "" Then
                    strRiga = AssegnamentoS(numeroRiga, op, destPa, destIndice, operando1)
                Else
                    ' Codes without comparison characters, including "$", "!", "&" and "£", go to
                    ' Funzione.
                    If Not Regex.IsMatch(operando1i, strTest) Then
                        ' An empty destination (column 3) emits the function call on its own;
                        ' otherwise "dest(index) = " is put in front of it.
                        If op = "" Then
                            strRiga = Funzione(numeroRiga, destIndice, operando1, operando1i, compare, operando2)
                        Else
                            strRiga = AssegnamentoC(numeroRiga, op, destPa)
                            strRiga &= Funzione(numeroRiga, destIndice, operando1, operando1i, compare, operando2)
                        End If
                    Else
                        strRiga = Confronto(numeroRiga, destIndice, operando1, operando1i, compare, operando2)
                    End If
                End If
                ' The jump goes after the whole expression, so a comparison such as "IF TD(1) > 0"
                ' followed by "20" in column 10 becomes "IF TD(1) > 0 GOTO 20".
                strRiga &= salto(numeroRiga, operando2i)
            End If
            ' The comment is written with a leading apostrophe so that it reads as a script
            ' comment after the code.
            If comment <> "" Then strRiga &= " '" & comment
        Catch ex As Exception
            ' Helper failures are already handled inside the helpers, so only errors raised in
            ' this block land here; the text built so far is still returned.
            MsgBox(ex.Message, , "Errore in OperationAnalysis")
        End Try
        Return strRiga
    End Function

    '-------------------------------------------------------------------------------


    ''' <summary>
    ''' Converte le operazioni di un metodo in formato testo,
    ''' passando come argomento la matrice del metodo
    ''' </summary>
    ''' <param name="matrice"></param>
    ''' <returns>un arraylist in cui ad ogni elemento corrisponde una riga di codice</returns>
    ''' <remarks></remarks>
    Public Function ConvertV(ByVal matrice As Object(,)) As ArrayList
        Dim i As Integer = 0
        Dim strRiga As String = ""
        Dim arrlist As New ArrayList
        Try
            ' These header cells are converted to Integer. If either cell cannot be converted, the
            ' exception jumps to the Catch and an empty list is returned.
            Dim maxObject As Integer = matrice(i, 0)
            Dim maxRow As Integer = matrice(i, 1)
            ' The loop starts at row 0, so row 0 is converted like every other row. The list gets
            ' one entry per first-dimension index.
            For i = 0 To matrice.GetLength(0) - 1
                arrlist.Add(ConvertR(matrice, i))
                If strRiga = "" Then
                    strRiga = ConvertR(matrice, i)
                Else
                    strRiga &= vbCrLf & ConvertR(matrice, i)
                End If
            Next
        Catch ex As System.Exception
            MsgBox(ex.Message, , "Errore in db2txt - ConvertV")
        End Try
        Return arrlist
    End Function

    ''' <summary>
    ''' The array must have at least nine items, and there is no Try here, so a shorter array throws
    ''' to the caller. Items 0 to 8 are placed in columns 3 to 11 of a one-row matrix.
    ''' </summary>
    Public Function ConvertR(ByVal array As String()) As String
        ' The bounds give 2 rows by 13 columns; only row 0 is filled and converted.
        Dim matrice(1, 12) As Object
        matrice(0, 0) = 0 'numero di oggetti
        matrice(0, 1) = 0 'numero di righe
        matrice(0, 2) = 0 'numero riga
        matrice(0, 3) = array(0) 'op
        matrice(0, 4) = array(1) 'dest
        matrice(0, 5) = array(2) 'dest indice
        matrice(0, 6) = array(3) 'op1
        matrice(0, 7) = array(4) 'op1i
        matrice(0, 8) = array(5) 'comp
        matrice(0, 9) = array(6) 'op2
        matrice(0, 10) = array(7) 'op2i
        ' array(8) lands in column 11, which ConvertR(matrice, i) reads as the comment. array(7),
        ' in column 10, is the jump code.
        matrice(0, 11) = array(8) 'salto
        ' The row number is set to 0 above; no helper uses it to shape the output text.
        Return ConvertR(matrice, 0)
    End Function

    ''' <summary>
    ''' Unlike the DataRow overload, there is no all-empty check and no DBNull handling, so a jump
    ''' is appended for every row and cells must hold strings or Nothing. For "AZ" the second
    ''' argument is added only when operando1i is "R" or "Z".
    ''' </summary>
    Public Function ConvertR(ByVal matrice As System.Object(,), ByVal i As Integer) As String
        Dim strRiga As String = ""
        ' Cells are converted implicitly: Nothing gives 0 here and Nothing for the String locals.
        ' With VB string comparison, Nothing compares equal to "", so the "" tests below also
        ' cover empty cells.
        Dim numeroRiga As Integer = matrice(i, 2)
        Dim op As String = matrice(i, 3)
        Dim destPa As String = matrice(i, 4)
        Dim destIndice As String = matrice(i, 5)
        Dim operando1 As String = matrice(i, 6)
        Dim operando1i As String = matrice(i, 7)
        Dim compare As String = matrice(i, 8)
        Dim operando2 As String = matrice(i, 9)
        Dim operando2i As String = matrice(i, 10)
        Dim comment As String = matrice(i, 11)
        Dim strTest As String = "#|<|>|=<|=>|="
        'StrTest contiene tutte le soglie dove si puo continuare a scrivere la condizione con AND o OR

        Try
            ''Analizziamo la formula a seconda che si tratti di un'istruzione A/R/Z o di una semplice assegnazione
            If op = "AZ" Then
                strRiga = "Azzera(" & destIndice
                If operando1i = "" Or IsNothing(operando1i) Then
                    strRiga = strRiga & "(" & operando1 & "))"
                ElseIf operando1i = "R" Or operando1i = "Z" Then
                    strRiga = strRiga & "(" & operando1 & ", " & operando2 & "))"
                End If
            ElseIf operando1i = "" Then
                strRiga = AssegnamentoS(numeroRiga, op, destPa, destIndice, operando1)
            Else
                If Not Regex.IsMatch(operando1i, strTest) Then
                    If op = "" Then
                        strRiga = Funzione(numeroRiga, destIndice, operando1, operando1i, compare, operando2)
                    Else
                        strRiga = AssegnamentoC(numeroRiga, op, destPa)
                        strRiga &= Funzione(numeroRiga, destIndice, operando1, operando1i, compare, operando2)
                    End If
                Else
                    strRiga = Confronto(numeroRiga, destIndice, operando1, operando1i, compare, operando2)
                End If
            End If
            ' This is appended even when every field is empty, so an empty row with a numeric jump
            ' still yields " GOTO n".
            strRiga &= salto(numeroRiga, operando2i)
            If comment <> "" Then strRiga &= " '" & comment
        Catch ex As Exception
            MsgBox(ex.Message, , "Errore in OperationAnalysis")
        End Try
        Return strRiga
    End Function

    ''' <summary>
    ''' Example: "12" gives " GOTO 12", and "OUT" or "REP" is copied after a space. Any other value,
    ''' including "" or Nothing, adds nothing. IsNumeric also accepts text such as "1.5", which is
    ''' copied unchanged.
    ''' </summary>
    Private Function salto(ByVal numeroRiga As Integer, ByVal istr As String) As String
        Dim strRiga As String = ""
        Try
            If IsNumeric(istr) Then
                strRiga = " GOTO " & istr
            ElseIf istr = "OUT" Or istr = "REP" Then
                strRiga = " " & istr
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message, , "Errore in Salto")
        End Try
        Return strRiga
    End Function

    ''' <summary>
    ''' Builds only the "dest(index) = " prefix; ConvertR appends the Funzione text right after it.
    ''' </summary>
    Private Function AssegnamentoC(ByVal numeroRiga As Integer, ByVal destPa As String, ByVal destIndice As String) As String
        Dim strRiga As String = ""
        Try
            strRiga = destPa
            strRiga &= "(" & destIndice & ") = "
        Catch ex As System.Exception
            MsgBox(ex.Message, , "Errore in AssegnamentoC")
        End Try
        Return strRiga
    End Function

    ''' <summary>
    ''' Parameters by role: operando1 is the first operand kind, operando1i its value, op the
    ''' function code, and operando2 and operando2i the second operand kind and value. The output is
    ''' either a named call or a binary expression.
    ''' </summary>
    Private Function Funzione(ByVal numeroRiga As Integer, ByVal operando1 As String, ByVal operando1i As String, ByVal op As String, ByVal operando2 As String, ByVal operando2i As String) As String
        Dim strRiga As String = ""

        Try
            Select Case op
                Case "II"
                    'Calcolo del imponibile
                    strRiga = "SIimponibile("
                    ' Kind "DA" passes the value as a quoted literal. Any other kind is written as
                    ' kind(value), for example "TD", "3" giving TD(3).
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """"
                    Else
                        strRiga &= operando1 & "(" & operando1i & ")"
                    End If
                    strRiga &= ")"
                Case "IC"
                    'Calcolo dei contributi
                    strRiga = "SIcontributi("
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """"
                    Else
                        strRiga &= operando1 & "(" & operando1i & ")"
                    End If
                    strRiga &= ")"
                Case "IG"
                    'Calcolo dei giorni
                    strRiga = "SIgiorni("
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """"
                    Else
                        strRiga &= operando1 & "(" & operando1i & ")"
                    End If
                    strRiga &= ")"
                Case "CT"
                    'Conversione di formato in dd/mm/yyyy
                    strRiga = "Converti(" & operando1 & "(" & operando1i & "))"
                Case "DD"
                    'Differenza tra il secondo operando e il primo in numero di giorni
                    strRiga = "DataDiff("
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """, "
                    Else
                        strRiga &= operando1 & "(" & operando1i & "), "
                    End If
                    If operando2 = "DA" Then
                        strRiga &= """" & operando2i & """"
                    Else
                        strRiga &= operando2 & "(" & operando2i & ")"
                    End If
                    strRiga &= ")"
                Case "GC"
                    'Calcolo del GG calendario corrispondenti al rapporto FOR/SCO 
                    'SCO = data scadenza contratto
                    'FOR = data fine formazione (TDSD + GCL)
                    strRiga = "GGCalendario("
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """, "
                    Else
                        strRiga &= operando1 & "(" & operando1i & "), "
                    End If
                    If operando2 = "DA" Then
                        strRiga &= """" & operando2i & """"
                    Else
                        strRiga &= operando2 & "(" & operando2i & ")"
                    End If
                    strRiga &= ")"
                Case "GF"
                    'Calcolo del GG calendario corrispondenti al rapporto FOR/SC
                    'SC = Data scadenza contratto - 2 mesi di infrasettimanali
                    'FOR = data fine formazione (TDSD + GCL)
                    strRiga = "GGCalendarioInfraSet("
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """, "
                    Else
                        strRiga &= operando1 & "(" & operando1i & "), "
                    End If
                    If operando2 = "DA" Then
                        strRiga &= """" & operando2i & """"
                    Else
                        strRiga &= operando2 & "(" & operando2i & ")"
                    End If
                    strRiga &= ")"
                Case "NS"
                    'Calcolo della settimana
                    strRiga = "NumeroSettimana("
                    If operando1 = "DA" Then
                        strRiga &= """" & operando1i & """"
                    Else
                        strRiga &= operando1 & "(" & operando1i & ")"
                    End If
                    strRiga &= ")"
                Case "CM"
                    'Verifica presenza causali
                    strRiga = "CausaliMovimentate(" & operando1 & "(" & operando1i & "))"
                Case "MC"
                    'Verifica presenze contabilizzate
                    strRiga = "PresenzaMovimentata(" & operando1 & "(" & operando1i & "))"
                Case "$"
                    'imposta mese pagamento
                    strRiga = "ImpostaMese(" & operando1 & "(" & operando1i & "))"
                Case "!"
                    'imposta anno pagamento
                    strRiga = "ImpostaAnno(" & operando1 & "(" & operando1i & "))"
                Case "&"
                    'add in AddComunaleA
                    strRiga = "AddComunaleA(" & operando1 & "(" & operando1i & "))"
                Case "£"
                    'add in AddComunaleS
                    strRiga = "AddComunaleS(" & operando1 & "(" & operando1i & "))"
                Case "Z"
                    'Azzera
                    If operando2i = "" Then
                        strRiga = "Azzera(" & operando1 & "(" & operando1i & "))"
                    Else
                        strRiga = "Azzera(" & operando1 & "(" & operando1i & ", " & operando2i & "))"
                    End If
                Case "S"
                    'Converti
                    Select Case operando1
                        Case "ST"
                            ' For kind "ST", the decimal part is right-padded with zeros to four
                            ' digits, for example "1.5" becomes "1.5000"; longer parts are left as
                            ' they are. A value with no "." throws on index 1, the Catch shows a
                            ' message, and "" is returned.
                            If operando1i.Split(".")(1).Length < 4 Then
                                '03042013: rifacevi
                                Dim num As Integer = 4 - operando1i.Split(".")(1).Length
                                operando1i = operando1i.Split(".")(0) & "." & operando1i.Split(".")(1).PadRight(operando1i.Split(".")(1).Length + num, "0"c)
                            End If
                        Case "ER"
                            ' An "ER" value is quoted before it is placed inside the parentheses
                            ' of the first argument.
                            operando1i = """" & operando1i & """"
                    End Select

                    ' Only "DA" and the four listed kinds produce a Storico call; any other second
                    ' kind leaves the result as "".
                    Select Case operando2
                        Case "DA"
                            strRiga = "Storico(" & operando1 & "(" & operando1i & "), " & """" & operando2i & """" & ")"
                        Case "DP", "TD", "KD", "AM"
                            strRiga = "Storico(" & operando1 & "(" & operando1i & "), " & operando2 & "(" & operando2i & "))"
                    End Select
                Case "RE"
                    'Residenza
                    Select Case operando1
                        ' The Residenza first argument is the bare value with no kind prefix; it
                        ' is quoted only for kind "CA". As with Storico, an unlisted second kind
                        ' returns "".
                        Case "CA"
                            '05032015
                            operando1i = """" & operando1i & """"
                    End Select
                    Select Case operando2
                        Case "DA"
                            strRiga = "Residenza(" & operando1i & ", " & """" & operando2i & """" & ")"
                        Case "DP", "TD", "KD", "AM"
                            strRiga = "Residenza(" & operando1i & ", " & operando2 & "(" & operando2i & "))"
                    End Select
                ' Codes not listed above build "left op right". For example "TD", "1", "+", "CN",
                ' "100" gives "TD(1) + 100".
                Case Else
                    Select Case operando1
                        Case "CN"
                            strRiga &= operando1i
                        Case "DA"
                            strRiga &= """" & operando1i & """"
                        Case "CA"
                            ' "*" stands for an empty value and is written as an empty quoted
                            ' literal.
                            If operando1i = "*" Then
                                strRiga &= """" & """"
                            Else
                                strRiga &= """" & operando1i & """"
                            End If
                        Case "CC"
                            ' The kinds CC, CD, CO and RI map to fixed names, and their value is
                            ' ignored.
                            strRiga &= "CodCategoria"
                        Case "CD"
                            strRiga &= "CodPercipiente"
                        Case "CO"
                            strRiga &= "TFRcoeff"
                        Case "RI"
                            strRiga &= "TFRriduz"
                        ' Rounding opens a call and puts the value first; the code picks the
                        ' variant ("+" up, "-" down, anything else plain). The second operand
                        ' becomes the second argument.
                        Case "AR" '02022011
                            'Arrotondamenti
                            Select Case op
                                Case "+"
                                    strRiga &= "ArrotondaSup(" & operando1i & ", "
                                Case "-"
                                    strRiga &= "ArrotondaInf(" & operando1i & ", "
                                Case Else
                                    strRiga &= "Arrotonda(" & operando1i & ", "
                            End Select
                        Case Else
                            strRiga &= operando1 & "(" & operando1i & ")"
                    End Select
                    ' For rounding no operator is written, because the code was already used to
                    ' pick the function.
                    If operando1 <> "AR" Then strRiga &= " " & op & " "
                    Select Case operando2
                        Case "CN"
                            'NOTA (26) Il Dato Indicato
                            strRiga &= operando2i
                        Case "DA"
                            'DATO ASSEGNATO(CAMPO DI RIFERIMENTO)
                            strRiga &= """" & operando2i & """"
                        Case "CA"
                            'CARATTERIZZATORE A IMMISSIONE GUIDATA
                            If operando2i = "*" Then
                                strRiga &= """" & """"
                            Else
                                strRiga &= """" & operando2i & """"
                            End If
                        Case "CC"
                            'CAMPO CLASSE
                            strRiga &= "CodCategoria"
                        Case "CD"
                            'Codice del PERCIPIENTE 
                            strRiga &= "CodPercipiente"
                        Case "CO"
                            'CAMPO APPOSITO
                            strRiga &= "TFRcoeff"
                        Case "RI"
                            'CAMPO APPOSITO
                            strRiga &= "TFRriduz"
                        Case Else
                            strRiga &= operando2 & "(" & operando2i & ")"
                    End Select
                    ' Closes the rounding call. Example: "AR", "X", "+", "CN", "2" gives
                    ' ArrotondaSup(X, 2).
                    If operando1 = "AR" Then strRiga &= ")"
            End Select
        Catch ex As System.Exception
            MsgBox(ex.Message, , "Errore in Funzione")
        End Try
        Return strRiga
    End Function

    ''' <summary>
    ''' Renders "IF left op right" with the same operand rules as Funzione, plus "ER", which quotes
    ''' its value inside kind(...). Example: "TD", "1", "&gt;", "CN", "0" gives "IF TD(1) &gt; 0";
    ''' ConvertR then adds the jump.
    ''' </summary>
    Private Function Confronto(ByVal numeroRiga As Integer, ByVal operando1 As String, ByVal operando1i As String, ByVal op As String, ByVal operando2 As String, ByVal operando2i As String) As String
        Dim strRiga As String = ""
        Try
            'Se contiene un confronto
            strRiga = "IF "
            Select Case operando1
                Case "CN"
                    'NOTA (26) Il Dato Indicato
                    strRiga &= operando1i
                Case "CA"
                    'CARATTERIZZATORE A IMMISSIONE GUIDATA
                    If operando1i = "*" Then
                        strRiga &= """" & """"
                    Else
                        strRiga &= """" & operando1i & """"
                    End If
                Case "DA"
                    'DATO ASSEGNATO(CAMPO DI RIFERIMENTO)
                    strRiga &= """" & operando1i & """"
                Case "ER"
                    'ERRORI
                    strRiga &= operando1 & "(""" & operando1i & """)"
                Case "CC"
                    'CAMPO CLASSE
                    strRiga &= "CodCategoria"
                Case "CD"
                    'Codice del PERCIPIENTE 
                    strRiga &= "CodPercipiente"
                Case "CO"
                    'CAMPO APPOSITO
                    strRiga &= "TFRcoeff"
                Case "RI"
                    'CAMPO APPOSITO
                    strRiga &= "TFRriduz"
                Case Else
                    'Campo+indice
                    strRiga &= operando1 & "(" & operando1i & ")"
            End Select
            ' The comparison code is copied as given, so its spelling (for example "=<" or "#")
            ' passes straight into the output text.
            strRiga = strRiga & " " & op & " "

            Select Case operando2
                Case "CN"
                    'NOTA (26) Il Dato Indicato
                    strRiga &= operando2i
                Case "CA"
                    'CARATTERIZZATORE A IMMISSIONE GUIDATA
                    If operando2i = "*" Then
                        strRiga &= """" & """"
                    Else
                        strRiga &= """" & operando2i & """"
                    End If
                Case "DA"
                    'DATO ASSEGNATO(CAMPO DI RIFERIMENTO)
                    strRiga &= """" & operando2i & """"
                Case "ER"
                    'ERRORI
                    strRiga &= operando2 & "(""" & operando2i & """)"
                Case "CC"
                    'CAMPO CLASSE
                    strRiga &= "CodCategoria"
                Case "CD"
                    'Codice del PERCIPIENTE 
                    strRiga &= "CodPercipiente"
                Case "CO"
                    'CAMPO APPOSITO
                    strRiga &= "TFRcoeff"
                Case "RI"
                    'CAMPO APPOSITO
                    strRiga &= "TFRriduz"
                Case Else
                    'Campo+indice
                    strRiga &= operando2 & "(" & operando2i & ")"
            End Select

        Catch ex As System.Exception
            MsgBox(ex.Message, , "Errore in OpConfronto")
        End Try
        Return strRiga
    End Function

    ''' <summary>
    ''' Builds "dest(index) = source" from the destination name and index plus one operand kind and
    ''' value. For example "TD", "2", "DA", "X" gives TD(2) = "X".
    ''' </summary>
    Private Function AssegnamentoS(ByVal numeroRiga As Integer, ByVal destPa As String, ByVal destIndice As String, ByVal operando1 As String, ByVal operando1i As String) As String
        Dim strRiga As String = ""
        Try
            'Se contiene un'assegnamento semplice
            strRiga = destPa
            strRiga &= "(" & destIndice & ") = "

            Select Case operando1
                Case "CN"
                    'NOTA (26) Il Dato Indicato
                    strRiga &= operando1i
                Case "DA"
                    'DATO ASSEGNATO(CAMPO DI RIFERIMENTO)
                    strRiga &= """" & operando1i & """"
                Case "CA"
                    'CARATTERIZZATORE A IMMISSIONE GUIDATA
                    If operando1i = "*" Then
                        strRiga &= """" & """"
                    Else
                        strRiga &= """" & operando1i & """"
                    End If
                Case "CC"
                    'CAMPO CLASSE
                    strRiga &= "CodCategoria"
                Case "CD"
                    'Codice del PERCIPIENTE
                    strRiga &= "CodPercipiente"
                Case "CO"
                    'CAMPO APPOSITO
                    strRiga &= "TFRcoeff"
                Case "RI"
                    'CAMPO APPOSITO
                    strRiga &= "TFRriduz"
                ' These kinds take their value as a quoted argument, for example "ER" with value
                ' "E1" gives ER("E1"). Unlisted kinds use an unquoted index instead.
                Case "ER", "RR", "RS", "RC"
                    'ERRORI-ReturnCode-ReturnStringa-ReturnCodeNoLog
                    strRiga &= operando1 & "(""" & operando1i & """)"
                Case Else
                    'Campo+indice
                    strRiga &= operando1 & "(" & operando1i & ")"
            End Select
        Catch ex As System.Exception
            MsgBox(ex.Message, , "Errore in AssegnamentoS")
        End Try
        Return strRiga
    End Function
End Module
