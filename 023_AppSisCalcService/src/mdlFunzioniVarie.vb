' Helpers that read and write SQL Server tables through EseguiSQLRS and EseguiSQL on the GlobEro
' connection, and take run settings from g_chiamata.p_Parametri. They count and total records for
' a tax code, build an XML tree of worked days for earlier months, turn a month's presence rows
' into a per-week bitmask, and record who ran the process for each erogante and month. The code
' reads Periodo as year in characters 1–4 and month in characters 5–6. Every routine catches its
' own exceptions, adds the message plus the routine name to ListaErrori and returns whatever it
' had built so far, so callers must check ListaErrori.
Imports APWUtility.Utilità
Imports System.Xml

Module mdlFunzioniVarie
    ''' <summary>
    ''' The two values are passed together as the extra filter arguments of CaricaGesPresenzeLU in
    ''' the second pass of DeterminaPagamentoDiretto.
    ''' </summary>
    Public Const CausGGLavorato = 100, CausTipoCopertura = 101


    ''' <summary>
    ''' The counting is done by the database function U_ContaPercipiente. Single quotes in the tax
    ''' code are doubled so it stays one SQL literal. The result is 0 when no row comes back or any
    ''' step fails.
    ''' </summary>
    Function ContaPercipiente(ByVal CodErogante As Integer, ByVal CodFisc As String, ByVal DP As Integer) As Integer
        '-----------------------------------------------------------------------------------
        'Function identica alla function ContaPercipiente in modulo mdlPreCalElab di AppSisCalc
        'è inserita nel modulo mdlFunzioniVarie in AppSisCalcService2010
        '-----------------------------------------------------------------------------------
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim TotPersone As Integer = 0
        Try
            EseguiSQLRS("SELECT dbo.U_ContaPercipiente(" & CodErogante & ", '" & Replace(CodFisc, "'", "''") & "', " & DP & ") AS C", rs, GlobEro.CreateCommand)
            If rs.Read Then
                ' The column is converted to Integer implicitly, so a DBNull result throws, is
                ' caught below, and 0 is returned.
                TotPersone = rs("C")
            End If
            rs.Close()
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ContaPercipiente")
        End Try
        Return TotPersone
    End Function

    ''' <summary>
    ''' Works in two phases. First it collects active employees (flst = 1) of this erogante and tax
    ''' code that have numeric DP 1065 = 1 and text DP 2200 equal to 'P' or 'S'. It then keeps those
    ''' whose DP 1026 equals DP1026 and sums numeric DP code DP across them. It returns 0 when none
    ''' qualify or on error.
    ''' </summary>
    Function TotalizzaPercipiente(ByVal CodErogante As Integer, ByVal CodFisc As String, ByVal DP As String, ByVal DP1026 As Integer) As Double
        '-----------------------------------------------------------------------------------
        'Function identica alla function TotalizzaPercipiente in modulo mdlPreCalElab di AppSisCalc
        'è inserita nel modulo mdlFunzioniVarie in AppSisCalcService2010
        '-----------------------------------------------------------------------------------
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim Persone As String = ""
        Dim PersonePerc As String = ""
        Dim Tot As Double = 0
        Dim CodDipendente As Integer
        Dim i As Integer
        Dim ValDP(MaxDP) As T_GenDP
        Try
            EseguiSQLRS("SELECT Z_AnaDP.CodDipendente" & _
                        " FROM Z_AnaDP INNER JOIN" & _
                        " Z_NumDP_Ela ON Z_AnaDP.CodErogante = Z_NumDP_Ela.CodErogante AND Z_AnaDP.CodDipendente = Z_NumDP_Ela.CodDipendente" & _
                        " INNER JOIN" & _
                        " Z_TestiDP_Ela ON Z_AnaDP.CodErogante = Z_TestiDP_Ela.CodErogante AND Z_AnaDP.CodDipendente = Z_TestiDP_Ela.CodDipendente" & _
                        " WHERE (Z_NumDP_Ela.CodDP = 1065) AND (Z_NumDP_Ela.ValoreDP = 1)" & _
                        " AND ((Z_TestiDP_Ela.CodDP = 2200) AND (Z_TestiDP_Ela.ValoreDP = 'P') OR (Z_TestiDP_Ela.CodDP = 2200) AND (Z_TestiDP_Ela.ValoreDP = 'S'))" & _
                        " AND (Z_AnaDP.CodErogante = " & CodErogante & ") AND" & _
                        " (Z_AnaDP.Cofi = '" & Replace(CodFisc, "'", "''") & "') AND (Z_AnaDP.flst = 1)", rs, GlobEro.CreateCommand)
            Persone = ""
            While rs.Read
                ' Codes are appended with no separator, so the split below only works if
                ' FormatPerc always yields exactly five characters. With a five-digit format,
                ' codes 12 and 345 give "0001200345", which splits back into 12 and 345.
                Persone = Persone & Format(rs("CodDipendente"), FormatPerc)
            End While
            rs.Close()
            '----------- seleziono tra le persone ordinarie quelle con 1026 uguale a quella cercata
            For i = 1 To Len(Persone) / 5
                CodDipendente = Mid(Persone, (i - 1) * 5 + 1, 5)
                ' ValDP is reused across employees and reloaded with only DP 1026, so the test
                ' below reads the value of the current employee.
                CaricaValoriDPGen(CodErogante, CodDipendente, "1026", ValDP, 1)
                If ValDP(1026).valore = DP1026 Then
                    ' The comma goes only between entries so the IN list stays well formed, for
                    ' example "00012,00345".
                    If PersonePerc <> "" Then
                        PersonePerc = PersonePerc & ","
                    End If
                    PersonePerc = PersonePerc & Format(CodDipendente, FormatPerc)
                End If
            Next
            ' The sum query is skipped when nobody qualifies, which avoids an empty IN () list.
            If PersonePerc <> "" Then
                ' DP arrives as a string and goes through CInt, so a non-numeric code throws and
                ' Tot stays 0. SUM over no matching rows yields NULL, which Nz turns into 0.
                EseguiSQLRS("SELECT SUM(ISNULL(ValoreDP,0)) as S FROM Z_NumDP_Ela " & _
                            " Where CodErogante = " & CodErogante & _
                            " AND CodDP = " & CInt(DP) & _
                            " AND CodDipendente IN (" & PersonePerc & ")", rs, GlobEro.CreateCommand)
                If rs.Read Then
                    Tot = Nz(rs("s"), 0, True)
                End If
                rs.Close()
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in TotalizzaPercipiente")
        End Try
        Return Tot
    End Function

    ''' <summary>
    ''' Builds a CalGiorn2011 element holding one Mese2011 child per month, from the InizioPregresso
    ''' month up to a cap. Each month holds Giorno2011 children with a GG attribute and a Lavorato
    ''' value of S or N. Nothing is built unless TabCauPre holds an ORD entry. The element is
    ''' appended to Parent only when at least one month got days, and that case alone returns True.
    ''' </summary>
    Function CreaElementoPregresso(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByRef dom As XmlDocument, ByRef Parent As XmlElement, TabCauPre As cls_TabCauPre) As Boolean
        '------------------------------------------------------------------------------
        'Questa function è identica alla corrispondente in AppSisCalc.mdlCreazioneXML
        'E' tenuta sincronizzata, perchè in AppSisCalc è usata per Pensioni che viene elaborato in AppSisCalc
        'in questo modulo viene usata per UniEmens che vine elaborato in AppSisCalcService
        '------------------------------------------------------------------------------
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim Sql As String
        Dim Giorno As Integer
        Dim Lavorato As String
        Dim Ordinario As Boolean
        Dim CaricamentoCompleto As Boolean
        Dim IdElem As String
        Dim DataP1, DataP2, DataTemp As Date
        Dim InizioPeriodo As String
        Dim AccodaMese As Boolean

        Dim NumMensilita As Integer
        Dim MeseRif, GiornoInizio, GiornoFine As Integer
        Dim Mese As String

        Dim PreCalc2011 As XmlElement
        Dim PreCalcMese As XmlElement
        Dim PreCalcGiorno As XmlElement
        Dim PreCalcMensilita As XmlElement
        Dim Lavorato2011 As XmlElement
        Dim ValDP(MaxDP) As T_GenDP

        Ordinario = False

        Try
            Dim x As List(Of cls_TabCauPre.T_TabCauPre) = TabCauPre.L_TabCauPre
            ' Ordinario becomes True only when Find returns an entry whose Tipo is "ORD". Without
            ' one the function builds nothing and returns False.
            If Not IsNothing(x.Find(Function(q) q.Tipo.Equals("ORD")).Tipo) Then
                Ordinario = True
            End If

            ' The function name serves as the result variable, so setting it False first means any
            ' later exception still returns False.
            CreaElementoPregresso = False
            ' The first two characters of InizioPregresso and FinePregresso are read as month
            ' numbers through implicit conversion to Integer.
            MeseRif = Left(g_chiamata.p_Parametri.InizioPregresso, 2)
            NumMensilita = Left(g_chiamata.p_Parametri.FinePregresso, 2)

            CaricaValoriDPGen(CodErogante, CodDipendente, "217,267,268", ValDP, 1)
            ' When DP 217 is 'S', the cap stops one month earlier. For example, with Periodo month
            ' 06 and FinePregresso 12, the last month is 4 when DP 217 is 'S' and 5 otherwise.
            If Trim(ValDP(217).valore) = "S" Then
                NumMensilita = Min(NumMensilita, Val(Mid(g_chiamata.p_Parametri.Periodo, 5, 2)) - 2)
            Else
                NumMensilita = Min(NumMensilita, Val(Mid(g_chiamata.p_Parametri.Periodo, 5, 2)) - 1)
            End If

            If Ordinario Then
                PreCalc2011 = dom.CreateElement("CalGiorn2011")
                '-------------- ELEMENTO PER TUTTI I MESI PRECEDENTI --------------------
                For MeseRif = MeseRif To NumMensilita
                    CaricamentoCompleto = False
                    Mese = Format(MeseRif, "00") & "/2011"
                    '---------- valuto i giorni
                    GiornoInizio = 1
                    ' DP 267 moves the first day only when its month equals the loop month and it
                    ' falls after the 1st. A value of 15/03 in month 03 makes GiornoInizio 15.
                    If IsDate(ValDP(267).valore) Then
                        DataP1 = ValDP(267).valore
                        ' CDate parses "01/MM/yyyy", so day-first date parsing in the current
                        ' culture is assumed here and at the month-end date below.
                        DataTemp = CDate("01/" & Mese)
                        If Month(DataTemp) = Month(DataP1) Then
                            If DataP1 > DataTemp Then
                                GiornoInizio = Day(DataP1)
                            End If
                        End If
                    End If
                    ' GiornoFine starts at the day number DayMonth gives for this month. A DP 268
                    ' date earlier in the same month cuts it, so 20/04 ends month 04 at day 20.
                    GiornoFine = DayMonth(Val(Left(Mese, 2)), Val(Right(Mese, 4)))
                    If IsDate(ValDP(268).valore) Then
                        DataP2 = ValDP(268).valore
                        DataTemp = CDate(DayMonth(Val(Left(Mese, 2)), Val(Right(Mese, 4))) & "/" & Mese)
                        If Month(DataTemp) = Month(DataP2) Then
                            If DataP2 < DataTemp Then
                                GiornoFine = Day(DataP2)
                            End If
                        End If
                    End If
                    AccodaMese = False
                    PreCalcMese = dom.CreateElement("Mese2011")
                    PreCalcMese.SetAttribute("IdMese", MeseRif)
                    ' The per-day queries run only if the employee has at least one
                    ' P_GesPresenzeLU row for the month. Otherwise the month adds nothing.
                    Sql = "SELECT COUNT(*) as q FROM P_GesPresenzeLU WHERE CodErogante = " & CodErogante
                    Sql = Sql & " AND CodDipendente = " & CodDipendente & " AND Peri = '" & Mese & "'"
                    EseguiSQLRS(Sql, rs, GlobEro.CreateCommand)
                    If rs.Read Then
                        If Nz(rs("q"), 0, True) > 0 Then
                            CaricamentoCompleto = True
                        End If
                    End If
                    rs.Close()
                    If CaricamentoCompleto Then
                        For Giorno = GiornoInizio To GiornoFine
                            ' For column gDD, numeric values lose their commas and are summed as
                            ' int, any other non-blank value counts 1, and blanks are excluded.
                            ' Only rows whose Codi is an ORD causal in P_TabCauPre are included.
                            Sql = "SELECT SUM( "
                            Sql = Sql & "CASE WHEN isnumeric(g" & Format(Giorno, "00") & ")=1 THEN "
                            Sql = Sql & "CAST(REPLACE(g" & Format(Giorno, "00") & ", ',', '') as int) "
                            Sql = Sql & "ELSE 1 END ) as T "
                            Sql = Sql & "FROM P_GesPresenzeLU "
                            Sql = Sql & "WHERE CodErogante = " & CodErogante
                            Sql = Sql & " AND CodDipendente = " & CodDipendente & " AND Peri = '" & Mese
                            Sql = Sql & "' AND ltrim(rtrim(g" & Format(Giorno, "00") & ")) <> '' AND Codi IN "
                            Sql = Sql & "(SELECT Codi FROM P_TabCauPre WHERE CodErogante = " & CodErogante & " AND ltrim(rtrim(ISNULL(Tipo,''))) = 'ORD')"
                            Lavorato = "N"
                            EseguiSQLRS(Sql, rs, GlobEro.CreateCommand)
                            ' An aggregate without GROUP BY returns one row even with no matches.
                            ' So every day in the range gets a Giorno2011 element, and a NULL sum
                            ' becomes N through Nz.
                            If rs.Read Then
                                If Nz(rs("t"), 0, True) > 0 Then
                                    Lavorato = "S"
                                End If
                                AccodaMese = True
                                PreCalcGiorno = dom.CreateElement("Giorno2011")
                                PreCalcGiorno.SetAttribute("GG", Giorno)
                                Lavorato2011 = dom.CreateElement("Lavorato")
                                Lavorato2011.InnerText = Lavorato
                                PreCalcGiorno.AppendChild(Lavorato2011)
                                Lavorato2011 = Nothing
                                PreCalcMese.AppendChild(PreCalcGiorno)
                            End If
                            rs.Close()
                        Next
                    End If
                    ' A month is attached only if at least one day element was produced, and that
                    ' also flips the result to True.
                    If AccodaMese Then
                        PreCalc2011.AppendChild(PreCalcMese)
                        CreaElementoPregresso = True
                    End If
                Next
                If CreaElementoPregresso = True Then
                    Parent.AppendChild(PreCalc2011)
                End If
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CreaElementoPregresso")
        End Try
        Return CreaElementoPregresso
    End Function

    ''' <summary>
    ''' Classifies a value by the name of its runtime type. String maps to "C", and Double, Int64,
    ''' Int32 and Decimal map to "N". Nothing and any other type, such as Single, Int16 or Date,
    ''' yield an empty string.
    ''' </summary>
    Function GetTipoVariabile(ByVal valore As Object) As String
        '------------------------------------------------------------------------------
        'Questa function è inserita in maniera inalterata nel modulo mdlCreazioneXML in AppSisCalc
        'è tenuta sincronizzata, perchè è usata anche in AppSisCalc mdlEveetiVarEsterne)
        '------------------------------------------------------------------------------
        Dim x As String = ""

        If Not IsNothing(valore) Then
            Select Case valore.GetType.Name.ToLower
                Case "string"
                    x = "C"
                Case "double", "int64", "int32", "decimal"
                    x = "N"
            End Select
        End If

        Return x
    End Function

    ''' <summary>
    ''' A numeric-looking string is judged by Val, so "0" and "0.00" are invalid while "5" is valid.
    ''' A non-numeric string is valid if not empty, a number if nonzero, and any other type is
    ''' invalid.
    ''' </summary>
    Function ValoreValido(ByVal valore As Object) As Boolean
        '------------------------------------------------------------------------------
        'Questa function è inserita in maniera inalterata nel modulo mdlCreazioneXML in AppSisCalc
        'è tenuta sincronizzata, perchè è usata anche in AppSisCalc mdlEveetiVarEsterne)
        '------------------------------------------------------------------------------
        Dim x As Boolean = False

        Select Case GetTipoVariabile(valore)
            Case "C"
                If IsNumeric(valore) Then
                    x = Val(valore) <> 0
                Else
                    x = valore <> ""
                End If
            Case "N"
                x = valore <> 0
        End Select

        Return x
    End Function

    ''' <summary>
    ''' Returns seven integers: index 0 is always 0, and indices 1–6 hold the weeks of the Periodo
    ''' month. Bit 2 is set when any loaded presence row has a non-empty day in that week. Bit 1 is
    ''' set when the same holds for rows loaded with the two causal filters. Week 1 runs from the
    ''' 1st to the first Saturday, and later weeks run Sunday to Saturday, clipped at the month end.
    ''' </summary>
    Function DeterminaPagamentoDiretto(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As List(Of Integer)
        '------------------------------------------------------------------------------
        'Questa function è identica alla corrispondente in AppSisCalc.mdlCertificazioneUniEMENS
        'E' tenuta sincronizzata, perchè in AppSisCalc è usata per Pensioni che viene elaborato in AppSisCalc
        'in questo modulo viene usata per UniEmens che vine elaborato in AppSisCalcService
        '------------------------------------------------------------------------------
        Dim i, g As Integer
        Dim DataI, DataF, DataTemp, DataFineSett As Date
        Dim PagaDiretto As New List(Of Integer)
        Dim ValLavorato As Integer
        Dim OP As New cls_P_GesPresenzeLU
        Dim LtGes As New List(Of cls_P_GesPresenzeLU.T_GesPresenzeLU)
        Dim Trovato As Boolean = False
        Dim x As cls_P_GesPresenzeLU.T_GesPresenzeLU

        Try
            '----- faccio una select con tutti i parametri giorni in tabella P_GesPresenzeLU con la copertura con parametro giorni
            DataI = CDate("01/" & g_chiamata.p_Parametri.Periodo.Substring(4, 2) & "/" & g_chiamata.p_Parametri.Periodo.Substring(0, 4))
            PagaDiretto.Clear()
            DataF = LastDay(DataI)

            LtGes.Clear()
            OP.CaricaGesPresenzeLU(CodErogante, Format(DataI, "MM/yyyy"), CodDipendente)
            LtGes = OP.L_GesPresenzeLU

            ' The leading 0 keeps index i equal to the week number, so the second pass can OR into
            ' PagaDiretto(i) directly.
            PagaDiretto.Add(0)
            For i = 1 To 6
                ValLavorato = 0
                ' With no presence rows every week gets 0, and the list still ends with seven
                ' entries.
                If LtGes.Count > 0 Then
                    If i = 1 Then
                        DataTemp = DataI
                    Else
                        DataTemp = DateAdd("d", 1, DataFineSett)
                    End If
                    If DataTemp <= DataF Then
                        ' Weekday counts Sunday as 1 by default, so 7 - Weekday gives the days
                        ' left to Saturday. For a month starting on Wednesday (Weekday 4), week 1
                        ' covers days 1–4 and week 2 covers days 5–11.
                        DataFineSett = Min(DateAdd("d", 7 - (Weekday(DataTemp)), DataTemp), DataF)
                        For Each x In LtGes
                            Trovato = False
                            For g = Day(DataTemp) To Day(DataFineSett)
                                If OP.ValoreCampo(x, "g" & Format(g, "00")) <> "" Then
                                    ValLavorato = ValLavorato Or 2
                                    Trovato = True
                                    Exit For
                                End If
                            Next
                            ' One non-empty day in any row settles the week, so the scan of the
                            ' remaining rows stops.
                            If Trovato Then
                                Exit For
                            End If
                        Next
                    End If
                End If
                ' Weeks that start after the month end keep ValLavorato 0.
                PagaDiretto.Add(ValLavorato)
            Next

            LtGes.Clear()
            ' OP is reloaded with the two causal constants as filters, and LtGes then refers to
            ' the newly loaded list.
            OP.CaricaGesPresenzeLU(CodErogante, Format(DataI, "MM/yyyy"), CodDipendente, CausGGLavorato, CausTipoCopertura)
            LtGes = OP.L_GesPresenzeLU

            If LtGes.Count > 0 Then
                For i = 1 To 6
                    If i = 1 Then
                        DataTemp = DataI
                    Else
                        DataTemp = DateAdd("d", 1, DataFineSett)
                    End If
                    ' The week boundaries are recomputed from the 1st exactly as in the first
                    ' pass, so bit 1 lands on the same week index as bit 2.
                    If DataTemp <= DataF Then
                        DataFineSett = Min(DateAdd("d", 7 - (Weekday(DataTemp)), DataTemp), DataF)

                        For Each x In LtGes
                            Trovato = False
                            For g = Day(DataTemp) To Day(DataFineSett)
                                If OP.ValoreCampo(x, "g" & Format(g, "00")) <> "" Then
                                    PagaDiretto(i) = PagaDiretto(i) Or 1
                                    Trovato = True
                                    Exit For
                                End If
                            Next
                            If Trovato Then
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in DeterminaPagamentoDiretto")
        End Try
        Return PagaDiretto
    End Function

    ''' <summary>
    ''' For each erogante, one SQL batch uses IF EXISTS to either update or insert the G_MemoEmens
    ''' row. It writes the user name into column MeseMM and today's date as dd/MM/yyyy into column
    ''' DataMM.
    ''' </summary>
    Sub MemorizzaEsecuzioneUniEMENS(ByVal ElencoErog As List(Of TErogPerc))

        Dim SQL As String
        Dim MeseCol As String

        Try
            ' The month from Periodo is padded to two digits to name the columns, so month 03
            ' targets Mese03 and Data03.
            MeseCol = Format(CInt(Mid(g_chiamata.p_Parametri.Periodo, 5, 2)), "00")
            ' The Try surrounds the whole loop, so a failure for one erogante stops the ones after
            ' it.
            For Each Erog As TErogPerc In ElencoErog
                '-------- CERCO SE ESISTE UNA RIGA CON LA CHIAVE
                SQL = " IF EXISTS (SELECT * FROM G_MemoEmens WHERE CodErogante = " & Erog.Erogante & ")"
                SQL = SQL & " BEGIN"
                '-------- UPDATE
                SQL = SQL & " UPDATE G_MemoEMENS SET Mese" & MeseCol & " = '" & MyInstr(g_chiamata.p_NomeUtente, "'") & "', "
                SQL = SQL & " Data" & MeseCol & " = '" & Format(Now, "dd/MM/yyyy") & "' "
                SQL = SQL & " WHERE CodErogante = " & Erog.Erogante
                SQL = SQL & " END"
                '------- INSERT
                SQL = SQL & " ELSE"
                SQL = SQL & " BEGIN"
                SQL = SQL & " INSERT INTO G_MemoEmens (CodErogante, Mese" & MeseCol & ", Data" & MeseCol & ") "
                SQL = SQL & " VALUES (" & Erog.Erogante & ", '" & MyInstr(g_chiamata.p_NomeUtente, "'") & "', '" & Format(Now, "dd/MM/yyyy") & "')"
                SQL = SQL & " END"
                EseguiSQL(SQL, GlobEro.CreateCommand, False)
            Next
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in MemorizzaEsecuzioneUniEMENS")
        End Try
    End Sub

End Module
