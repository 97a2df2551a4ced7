' Computes the numeric result of one calculation row SC(Riga) for the current Erogante and Percip.
' OperazNum reads the row's operator code and operand sources, fills the shared slots Nandi
' (numbers) and Nands (date strings) through ExtVal, ExtValStorico or ExtDat, and then either
' returns the first operand, passes the operator code to CalcVal or CalcAR, or computes a date
' count itself. The private helpers query P_GesPresenzeLU and APWZalsaNix..Output, taking the
' period from AM.GetVal(2) and reading through an SqlDataReader opened by EseguiSQLRS. Every
' function logs exceptions with RegistraErrore and returns whatever it had computed by then.
Imports System.Data.SqlClient
Imports APWUtility
Partial Module Calcolo
#Region "Enumeratori e variabili globali"

#End Region

#Region "Operazioni Numeriche"
#End Region

    ''' <summary>
    ''' Dispatches on SC(Riga).Oper in two stages: the first Select loads operands, and the If chain
    ''' below picks how Cifra is produced. The result is 0 when no branch assigns Cifra or when an
    ''' exception occurs before the assignment.
    ''' </summary>
    Public Function OperazNum(ByVal Riga As Integer) As Decimal
        Dim Operando As String = "", Operando1 As Decimal = 0, Cnt As Integer = 0, bar1 As String = "", Cifra As Decimal = 0
        Try
            Operando = SC(Riga).Opp1
            Operando1 = Val(SC(Riga).Opi1)
            Cnt = 1
            Select Case SC(Riga).Oper
                Case "S" 'Sottrazione
                    ' For subtraction, Opp2 names where the extra argument to ExtValStorico comes
                    ' from: the literal Opi2 (DA), or an entry indexed by Opi2 in KD, GenDP or AM.
                    Select Case SC(Riga).Opp2
                        Case "DA" : bar1 = SC(Riga).Opi2
                        Case "KD" : bar1 = KD(CInt(SC(Riga).Opi2))
                        Case "DP" : bar1 = CStr(GenDP(CInt(SC(Riga).Opi2)).valore)
                        Case "AM" : bar1 = AM.GetVal(CInt(SC(Riga).Opi2))
                    End Select
                    Nandi(Cnt) = ExtValStorico(Operando, Operando1, bar1)
                Case Else
                    ' Date operators keep their operands as strings in Nands, so the later IsDate
                    ' checks can reject them without raising an error.
                    If SC(Riga).Oper = "GC" OrElse SC(Riga).Oper = "GF" OrElse SC(Riga).Oper = "DD" Then
                        Nands(1) = ExtDat(Operando, SC(Riga).Opi1) : Nands(2) = ExtDat(SC(Riga).Opp2, SC(Riga).Opi2)
                    ElseIf SC(Riga).Oper = "II" OrElse SC(Riga).Oper = "IC" OrElse SC(Riga).Oper = "IG" Then
                        Nands(1) = ExtDat(Operando, SC(Riga).Opi1)
                    ElseIf SC(Riga).Oper = "NS" Then
                        Nands(1) = ExtDat(Operando, SC(Riga).Opi1)
                    Else
                        Nandi(Cnt) = ExtVal(Operando, Operando1)
                    End If
            End Select
            ' Single-operand case: with no second source, the value already placed in Nandi(1) is
            ' the result. The operators listed here are excluded because they compute their result
            ' below.
            If SC(Riga).Opp2 = "" And SC(Riga).Oper <> "$" And SC(Riga).Oper <> "!" And _
               SC(Riga).Oper <> "&" And SC(Riga).Oper <> "£" And SC(Riga).Oper <> "NS" And _
               SC(Riga).Oper <> "II" And SC(Riga).Oper <> "IC" And SC(Riga).Oper <> "IG" And _
               SC(Riga).Oper <> "CM" And SC(Riga).Oper <> "MC" Then
                Cifra = Nandi(Cnt)
            ElseIf (SC(Riga).Opp2 = "DA" Or SC(Riga).Opp2 = "KD" Or SC(Riga).Opp2 = "DP" Or SC(Riga).Opp2 = "AM") And SC(Riga).Oper = "S" Then
                Cifra = Nandi(Cnt)
            ElseIf SC(Riga).Oper = "$" Or SC(Riga).Oper = "!" Or SC(Riga).Oper = "&" Or SC(Riga).Oper = "£" Then
                Operando = SC(Riga).Oper
                Cifra = CalcVal(Operando) 'Calcola elementi
            Else
                If SC(Riga).Oper = "GC" Then 'Giorni nel conguaglio
                    If IsDate(Nands(1)) And IsDate(Nands(2)) Then
                        ' The difference is moved one step away from zero so that both end dates
                        ' count. For example, 01/03 to 05/03 gives 4, which becomes 5, and the
                        ' reversed order gives -4, which becomes -5.
                        Cifra = DateDiff("d", Nands(1), Nands(2))
                        If Cifra < 0 Then
                            Inc(Cifra, -1)
                        Else
                            Inc(Cifra, 1)
                        End If
                    End If
                ElseIf SC(Riga).Oper = "GF" Then 'Giorni feriali
                    If IsDate(Nands(1)) And IsDate(Nands(2)) Then
                        Dim dt As Date = CDate(Nands(1)), dtf As Date = CDate(Nands(2))
                        ' Walks forward from the earlier date for |difference|+1 days, so both
                        ' ends are included. For example, a Monday-to-Sunday span covers 7 days
                        ' and counts 6.
                        dt = Min(dt, dtf)
                        For bari As Integer = 1 To Math.Abs(DateDiff("d", Nands(1), Nands(2))) + 1
                            ' Format "ddd" uses the current culture's day abbreviation, so "dom"
                            ' matches Sunday only under an Italian culture.
                            If Format(dt, "ddd") <> "dom" Then Inc(Cifra) 'non e' domenica
                            dt = DateAdd("d", 1, dt)
                        Next bari
                    End If
                ElseIf SC(Riga).Oper = "DD" Then 'Giorni dal mese (differenza).
                    Dim ds As String = Nands(1), df As String = Nands(2)
                    ' A value that is not a full date but is longer than four characters gets its
                    ' first three characters replaced with "01/". For example, "00/03/2024"
                    ' becomes "01/03/2024".
                    If Not IsDate(ds) Then If Len(ds) > 4 Then ds = "01/" & Mid(ds, 4)
                    If Not IsDate(df) Then If Len(df) > 4 Then df = "01/" & Mid(df, 4)
                    If IsDate(ds) And IsDate(df) Then
                        Dim dtin As Date = CDate(ds), dtfin As Date = CDate(df)
                        ' CalcData always receives the later date first, and its result is rounded
                        ' to two decimals.
                        Cifra = Math.Round(cElab.CalcData(Max(dtin, dtfin), Min(dtin, dtfin)), 2)
                    End If
                ElseIf SC(Riga).Oper = "NS" Then 'Numero di settimana
                    ' Format "ww" gives the week of the year of the first operand. This is left at
                    ' 0 when the operand is not a date.
                    If IsDate(Nands(1)) Then Cifra = CDec(Format(Nands(1), "ww"))
                ElseIf SC(Riga).Oper = "II" Then 'Imponibile previsto sala incisione
                    Cifra = CalcSalaIncisione(Nands(1), True)
                ElseIf SC(Riga).Oper = "IC" Then 'Contributo imponibile sala incisione
                    Cifra = CalcSalaIncisione(Nands(1), False)
                ElseIf SC(Riga).Oper = "IG" Then 'Giorni contributi imponibile sala incisione
                    Cifra = CalcGGContributiSalaIncisione(Nands(1))
                ElseIf SC(Riga).Oper = "CM" Then 'Causali movimentate nella settimana specificata
                    ' The numeric operand is truncated to an integer and used as the week number
                    ' (CM) or as the causale code (MC).
                    Cifra = CalcCausaliMovimentate(CInt(ExtVal(Operando, Operando1)))
                ElseIf SC(Riga).Oper = "MC" Then 'Movimenti sulla causale specificata
                    Cifra = CalcMovimentiCausale(CInt(ExtVal(Operando, Operando1)))
                Else
                    ' Two-operand case: operand 2 goes into Nandi(2), and Cnt=2 marks it. The
                    ' operator is then applied by CalcAR when operand 1 comes from "AR", and by
                    ' CalcVal otherwise.
                    Operando = SC(Riga).Opp2
                    Operando1 = Val(SC(Riga).Opi2)
                    Cnt = 2
                    Nandi(Cnt) = ExtVal(Operando, Operando1) 'Estrae operando 2
                    Operando = SC(Riga).Oper
                    Select Case SC(Riga).Opp1
                        Case "AR" : Cifra = CalcAR(Operando) 'Array
                        Case Else : Cifra = CalcVal(Operando) 'Calcola elementi
                    End Select
                End If
            End If
        Catch ex As Exception
            ' The row index is logged, and the exception is not rethrown.
            RegistraErrore("OperazNum -Riga:" & Riga, "Calcolo")
        End Try
        Return Cifra
    End Function
    ''' <summary>
    ''' Counts the P_GesPresenzeLU rows for the period, excluding Codi 100 and 101, that have at
    ''' least one non-empty day column gNN among the days returned by GetDaysForWeekNumber. Periodo
    ''' is read as day/month/year text: index 3 is the month, index 6 is the year, and Substring(3)
    ''' is the "MM/yyyy" value matched against Peri.
    ''' </summary>
    Private Function CalcCausaliMovimentate(ByVal NSettimana As Integer) As Integer
        Dim NCausaliModificate As Integer = 0
        Try 'calcola il numero delle causali movimentate nella settimana
            Dim Periodo As String = AM.GetVal(2).ToString()
            Dim ListaDate As List(Of Integer)
            Dim drCalc As SqlDataReader = Nothing
            ListaDate = New List(Of Integer)
            If Periodo.Length > 6 Then
                'periodo presente
                ListaDate = GetDaysForWeekNumber(CInt(Periodo.Substring(6, 4)), CInt(Periodo.Substring(3, 2)), NSettimana)
                EseguiSQLRS("SELECT * FROM P_GesPresenzeLU " & _
                            " WHERE CodErogante = " & Erogante & " AND CodDipendente = " & Percip & _
                            " AND Peri = '" & Periodo.Substring(3).Replace("'", "''") & "'" &
                            " AND Codi NOT IN (100, 101) ", drCalc, GlobEro.CreateCommand)
                Do While drCalc.Read
                    ' Exit For makes each row count at most once. For example, a row with g03 and
                    ' g04 filled in a week covering days 1 to 7 adds 1.
                    For Each gg In ListaDate
                        If Nz(drCalc("g" & Format(gg, "00")), String.Empty, True) <> String.Empty Then
                            NCausaliModificate += 1
                            Exit For
                        End If
                    Next
                Loop
                drCalc.Close()
            End If
        Catch ex As Exception
            RegistraErrore("CalcCausaliModificate", "Calcolo")
        End Try
        Return NCausaliModificate
    End Function
    ''' <summary>
    ''' Counts every non-empty day cell gNN, from day 1 up to the FineMese value, across all rows
    ''' for the given Codi in the period. Two rows with 3 and 2 filled days return 5.
    ''' </summary>
    Private Function CalcMovimentiCausale(ByVal CodCausale As Integer) As Integer
        Dim NCausaliModificate As Integer = 0
        Try 'calcola il numero dei movimenti effettuati sulla causale
            Dim Periodo As String = AM.GetVal(2).ToString()
            Dim ListaDate As List(Of Integer)
            Dim drCalc As SqlDataReader = Nothing
            ListaDate = New List(Of Integer)
            If Periodo.Length > 6 Then
                'periodo presente
                EseguiSQLRS("SELECT * FROM P_GesPresenzeLU " & _
                            " WHERE CodErogante = " & Erogante & " AND CodDipendente = " & Percip & _
                            " AND Peri = '" & Periodo.Substring(3).Replace("'", "''") & "'" & _
                            " AND Codi = " & CodCausale, drCalc, GlobEro.CreateCommand)
                Do While drCalc.Read
                    For gg = 1 To FineMese(CInt(Periodo.Substring(3, 2)), CInt(Periodo.Substring(7)))
                        If Nz(drCalc("g" & Format(gg, "00")), String.Empty, True) <> String.Empty Then
                            NCausaliModificate += 1
                        End If
                    Next
                Loop
                drCalc.Close()
            End If
        Catch ex As Exception
            RegistraErrore("CalcCausaliModificate", "Calcolo")
        End Try
        Return NCausaliModificate
    End Function
    ''' <summary>
    ''' Sums ImponibileConvenzionale when Imponibile is True, and ContributoSalaIncisione otherwise,
    ''' from APWZalsaNix..Output for the two codes returned by EstraiCFErogante and
    ''' EstraiCFPercipiente in the month of Data.
    ''' </summary>
    Private Function CalcSalaIncisione(ByVal Data As String, ByVal Imponibile As Boolean) As Decimal
        Dim rs As SqlDataReader = Nothing, CFErogante As String, CFPercipiente As String, Da As String, SQL As String
        Dim Ritorno As Decimal = 0
        Try
            ' Returns -1 when ZalsaNix is not enabled or the date is not valid, and 0 when no amount
            ' is found, so callers can tell them apart.
            If abilitaz.Get_ZalsaNix <> "" Then 'SisBac-ZalsaNix
                CFErogante = EstraiCFErogante(Erogante)
                CFPercipiente = EstraiCFPercipiente(Erogante, Percip)
                ' Data is checked as a date with its day forced to "01/", but the Periodo column
                ' is queried with "00/" in front of "MM/yyyy". For example, "15/03/2024" queries
                ' "00/03/2024".
                If IsDate("01/" & Mid(Data, 4)) Then
                    Da = "00/" & Mid(Data, 4)
                    If Imponibile Then
                        SQL = "SELECT SUM(ImponibileConvenzionale) as S"
                    Else
                        SQL = "SELECT SUM(ContributoSalaIncisione) as S"
                    End If
                    SQL &= " FROM APWZalsaNix..Output"
                    ' Single quotes are doubled so that each code stays inside its SQL string
                    ' literal.
                    SQL &= " WHERE PiCf = '" & Replace(CFErogante, "'", "''") & "'"
                    SQL &= " AND Cofi = '" & Replace(CFPercipiente, "'", "''") & "'"
                    SQL &= " AND Periodo = '" & Da & "'"
                    EseguiSQLRS(SQL, rs, GlobEro.CreateCommand)
                    If rs.Read Then
                        ' A NULL sum, returned when no rows match, becomes 0 through Nz.
                        Ritorno = CDec(Nz(rs("s"), 0, True))
                    Else
                        Ritorno = 0
                    End If
                    rs.Close()
                Else
                    Ritorno = -1
                End If
            Else
                Ritorno = -1
            End If
        Catch ex As Exception
            RegistraErrore("CalcSalaIncisione -Data:" & Data & " - Imponibile:" & Imponibile, "Calcolo")
        End Try
        Return Ritorno
    End Function
    ''' <summary>
    ''' Reads the Output rows for the two codes dated within the month of data, ordered by Data, and
    ''' counts how often the first two characters of the data column change. For example, rows dated
    ''' 03, 03 and 07 give 2.
    ''' </summary>
    Private Function CalcGGContributiSalaIncisione(ByVal data As String) As Integer
        Dim rs As SqlDataReader = Nothing, CFErogante As String, CFPercipiente As String, SQL As String
        Dim Da, A As Date, mm As Integer
        Dim Ritorno As Integer = 0
        Try
            If abilitaz.Get_ZalsaNix <> "" Then 'SisBac-ZalsaNix
                CFErogante = EstraiCFErogante(Erogante)
                CFPercipiente = EstraiCFPercipiente(Erogante, Percip)
                'ELABORAZIONE ANNUALE -> PERIODO da   01/   a   mese/
                If IsDate("01/" & Mid(data, 4)) Then
                    Da = CDate("01/" & Mid(data, 4))
                    ' The end date is built from the FineMese value followed by "/MM/yyyy". For
                    ' example, "15/02/2024" gives a range from 01/02/2024 to the last day returned
                    ' for February.
                    A = CDate(FineMese(CInt(Mid(data, 4, 2)), CInt(Microsoft.VisualBasic.Right(data, 4))) & "/" & Mid(data, 4))
                    SQL = "SELECT * FROM APWZalsaNix..Output"
                    SQL &= " WHERE PiCf = '" & Replace(CFErogante, "'", "''") & "'"
                    SQL &= " AND Cofi = '" & Replace(CFPercipiente, "'", "''") & "'"
                    ' Da and A are converted to text with the current culture's date format when
                    ' concatenated into the query.
                    SQL &= " AND (Data >= '" & Da & "' AND Data <= '" & A & "')"
                    SQL &= " ORDER BY Data"
                    EseguiSQLRS(SQL, rs, GlobEro.CreateCommand)
                    mm = 0
                    Do While rs.Read
                        ' A NULL data value is read as "01/01/1900", so its first two characters
                        ' are "01". Comparing only with the previous row relies on the ORDER BY to
                        ' keep equal values together.
                        If mm <> CDbl(Left(Nz(rs("data"), "01/01/1900", True), 2)) Then
                            mm = CInt(Left(Nz(rs("data"), "01/01/1900", True), 2))
                            Inc(Ritorno)
                        End If
                    Loop
                    rs.Close()
                End If
            End If
        Catch ex As Exception
            RegistraErrore("CalcGGContributiSalaIncisione -Data:" & data, "Calcolo")
        End Try
        Return Ritorno
    End Function
End Module
