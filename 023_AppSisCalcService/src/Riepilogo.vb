' Builds a printed summary register of totals for each Erogante, writing every page as temporary
' print records of type 1 (page header and totals), 400 (block titles) and 401 (one row per item).
' StampaBollato drives the run: for each Erogante that matches the slip type, it walks the
' employee list and loads each employee through VerificaStatoPercipiente. It then calls
' TestLivelli to compare the employee's grouping keys with those kept in TestOrdi. When a key
' changes, the closed levels are printed deepest first by PrintBollatoCorpo, which writes the item
' rows and then calls PrintBollatoTesta for headers and totals. GeneraTotali then adds the
' employee into every level down to 0, the grand total. All of these share module-level arrays and
' counters, so Erogante, Percip, Ordi and nPagine must be set before the helpers run.
Imports APWUtility
Imports System.Data.SqlClient

Partial Module Riepilogo
    ''' <summary>
    ''' Recreated and reinitialised for each Erogante in StampaBollato; VerificaStatoPercipiente
    ''' reads the row chosen by index from its AnagraficaDP table.
    ''' </summary>
    Dim AP As clsAnagraficaPercipienti = New clsAnagraficaPercipienti
    ''' <summary>
    ''' Erogante and Percip hold the codes of the current Erogante and employee. The SQL queries,
    ''' CaricaDPGen and the table adapter calls read them from here, so they must be set before
    ''' those helpers run.
    ''' </summary>
    Dim Erogante As Long
    Dim Percip As Long

    ''' <summary>
    ''' Field values of the current employee, indexed by field number and filled by CaricaDPGen.
    ''' GeneraTotali totals only entries from 301 upward whose Tipo is "N", while TestLivelli and
    ''' StampaBollato read Valore to get grouping keys.
    ''' </summary>
    Dim GenDP(4000) As UtilDatabaseGen.T_GenDP
    ''' <summary>
    ''' Running totals of numeric fields. The first index is the field number and the second the
    ''' grouping level, where 0 is the grand total and 1 to 3 are the sort levels.
    ''' </summary>
    Dim TNumDP(4000, 3) As Decimal
    ''' <summary>
    ''' Totals of calculation results per item, per column 0 to 3 and per level 0 to 3;
    ''' StampaBollato sizes it once MaxVoceElaborazione is known.
    ''' </summary>
    Dim TSC(,,) As Decimal
    ''' <summary>
    ''' Results of the current employee per item and column. VerificaStatoPercipiente clears and
    ''' refills it before GeneraTotali adds it into TSC.
    ''' </summary>
    Dim SC(,) As Decimal
    ''' <summary>
    ''' Net amount totals per level, fed from SCNetto, which holds the sum of RV for the current
    ''' employee.
    ''' </summary>
    Dim TSCNetto(3) As Decimal
    Dim SCNetto As Decimal
    ''' <summary>
    ''' Labels of the fields for the current Erogante, indexed by field number and reloaded by
    ''' CaricaGenPerc.
    ''' </summary>
    Dim CampiDP(4000) As String
    Dim DescSC() As String
    Dim ElencoErog As String
    Dim ElencoPerc As String
    Dim Competenza As String
    Dim AE As clsAnagraficaEroganti
    Dim rRis As AppEro.Z_TabRisultatiDataTable
    ''' <summary>
    ''' Grouping key values of the last employee added, one per level 1 to 3; the shown code never
    ''' uses slot 0.
    ''' </summary>
    Dim TestOrdi(3) As Object
    ''' <summary>
    ''' Sort set-up read throughout: Livelli is the number of grouping levels, NDP(level) is the
    ''' field number that forms each key, and DDP(level) is the text printed before the key on
    ''' summary pages.
    ''' </summary>
    Dim Ordi As astOrdinamenti.T_Struct_Ord
    Dim sForm As String
    ''' <summary>
    ''' Set by PrintBollatoCorpo(0) once the grand total block has been written. StampaBollato
    ''' resets it for each Erogante and checks it so the grand total is printed once.
    ''' </summary>
    Dim RiepGen As Boolean
    ''' <summary>
    ''' Page number of the next block. It is set to 1 once per StampaBollato run and is not reset
    ''' between Erogante codes, so page numbers keep counting across them.
    ''' </summary>
    Dim nPagine As Integer
    Dim m_DataStampa As String
    ''' <summary>
    ''' Period text printed in every page header, set by CaricaGenPerc.
    ''' </summary>
    Dim Periodo As String
    ''' <summary>
    ''' Hold the key text built for the summary title in PrintBollatoCorpo, with a space inserted
    ''' before its last two characters.
    ''' </summary>
    Dim INPS, Inail As String

    ''' <summary>
    ''' Stores the call buffer in g_chiamata, runs StampaBollato on its Erogante list and slip type,
    ''' and returns 2000 whatever StampaBollato returns.
    ''' </summary>
    Public Function bb(chiamataBuffer As Chiamata) As Integer
        g_chiamata = chiamataBuffer
        StampaBollato(g_chiamata.p_ElencoErog, g_chiamata.p_Parametri.TipoCed)
        Return 2000
    End Function
    ''' <summary>
    ''' Reports whether G_RiepInailNew already holds a row for the current Erogante with NumCed
    ''' equal to Inizio or, failing that, any row with a higher NumCed. Erogante must be set first.
    ''' Example: with rows 5 and 9 and Inizio 7, there is no exact match but 9 &gt; 7, so the result
    ''' is True.
    ''' </summary>
    Public Function TestInizioNumerazioneCedolini(ByVal Inizio As Integer) As Boolean
        Dim mRsTest As SqlDataReader = Nothing
        Dim vRet As Boolean = False

        Try
            EseguiSQLRS("SELECT * FROM G_RiepInailNew WHERE CodErogante = " & Erogante & " AND NumCed = " & Inizio, mRsTest, GlobEro.CreateCommand)
            If mRsTest.Read Then
                vRet = True
            End If
            mRsTest.Close()
            ' The second query runs only when the exact number is absent; its ORDER BY does not
            ' affect the result because only the existence of a row is tested.
            If vRet = False Then
                EseguiSQLRS("SELECT * FROM G_RiepInailNew WHERE CodErogante = " & Erogante & " AND NumCed > " & Inizio & " ORDER BY NumCed", mRsTest, GlobEro.CreateCommand)
                If mRsTest.Read Then
                    vRet = True
                End If
                mRsTest.Close()
            End If
        Catch ex As Exception

        End Try
        ' An exception is caught and the value reached before it is returned, so a failing first
        ' query yields False.
        Return vRet
    End Function
    ''' <summary>
    ''' Loads the employee at row index of AP.AnagraficaDP into the shared state and returns True.
    ''' It returns False when that row's flst flag is not set or when any step throws. On success
    ''' GenDP holds the employee's fields, SC the item results and SCNetto the net amount, ready for
    ''' TestLivelli and GeneraTotali.
    ''' </summary>
    Private Function VerificaStatoPercipiente(Optional ByVal index As Integer = 0) As Boolean
        Dim Voce As Long
        Dim NDP As Integer
        Dim Ris1 As Boolean = True
        Dim Z_TabRisultatiTableAdapter As New AppEroTableAdapters.Z_TabRisultatiTableAdapter

        With Z_TabRisultatiTableAdapter
            ' The adapter is pointed at scGlobEro before any of its queries run.
            .Connection.ConnectionString = scGlobEro
        End With
        Try
            ' And evaluates both sides, so with an empty table Rows(index) is still read, and the
            ' Catch below turns the resulting exception into False.
            If AP.AnagraficaDP.Rows.Count > 0 And AP.AnagraficaDP.Rows(index)("flst") Then
                CaricaDPGen(Erogante, 1, GenDP, Percip)
                ' SC is cleared first so items that have no result row for this employee do not
                ' keep the previous employee's values.
                For Voce = 1 To sc_SisCalc.MaxVoceElaborazione
                    For NDP = 0 To 3
                        SC(Voce, NDP) = 0
                    Next
                Next
                rRis = Z_TabRisultatiTableAdapter.GetDataBy2(Erogante, Percip)
                For xx = 0 To rRis.Rows.Count - 1
                    Dim TipoRisultato As Object = rRis.Rows(xx).Item("Tipo")
                    ' The Tipo of each row picks the columns: N fills column 0 from st0, C fills
                    ' columns 1 and 2 from st1 and st3, and T fills columns 1 and 3 from st1 and
                    ' st3. Example: a T row for item 12 with st1 = 100 and st3 = 20 sets SC(12,1)
                    ' = 100 and SC(12,3) = 20. Rows of any other Tipo are ignored.
                    If TipoRisultato = "N" Then
                        SC(rRis.Rows(xx).Item("Voce"), 0) = rRis.Rows(xx).Item("st0")
                    ElseIf TipoRisultato = "C" Then
                        SC(rRis.Rows(xx).Item("Voce"), 1) = rRis.Rows(xx).Item("st1")
                        SC(rRis.Rows(xx).Item("Voce"), 2) = rRis.Rows(xx).Item("st3")
                    ElseIf TipoRisultato = "T" Then
                        SC(rRis.Rows(xx).Item("Voce"), 1) = rRis.Rows(xx).Item("st1")
                        SC(rRis.Rows(xx).Item("Voce"), 3) = rRis.Rows(xx).Item("st3")
                    End If
                Next
                ' SCNetto is the sum of RV over every row of this second query; for example, rows
                ' of 1000 and -150 give 850.
                rRis = Z_TabRisultatiTableAdapter.GetDataBy3(Erogante, Percip)
                SCNetto = 0
                For x = 0 To rRis.Rows.Count - 1
                    SCNetto += rRis.Rows(x).Item("RV")
                Next
            Else
                Ris1 = False
            End If
        Catch ex As Exception
            Ris1 = False
        End Try

        Return Ris1
    End Function
    ''' <summary>
    ''' Writes one header record of type 1 for each page from PaginaLoc to nPagine, putting the
    ''' Erogante's details on every page and the level n1 totals only on the last page of the block.
    ''' Each total is added only when non-zero, so zero totals leave their field empty. An exception
    ''' ends the remaining pages without a message.
    ''' </summary>
    Private Sub PrintBollatoTesta(ByVal n1 As Integer, ByVal PaginaLoc As Integer)
        Dim StampaDT As clsStampeTemporanee
        Dim TotaleFormattato As String
        Dim NDP As Integer
        Dim Valore As String
        Try
            For Pal = PaginaLoc To nPagine
                StampaDT = New clsStampeTemporanee
                StampaDT.Addnew(Erogante, 99999, 1, 0, Pal)
                m_DataStampa = Format(Now, "dd/MM/yyyy HH.mm.ss")
                ' Slip types 118 and 120 print the code, a name cut to 41 characters and Picf.
                ' Other types print a name cut to 45 characters, address and town joined and also
                ' cut to 45, and Picf only when o3 is false.
                Select Case Cedolino.RecAutorizzazioni.TipoCed
                    Case Is = 118, 120
                        StampaDT.AddField("tmp005", Format(AE.dataTable.Rows(0).Item("CodErogante"), "0000"))
                        StampaDT.AddField("tmp002", Left(Nz(AE.dataTable.Rows(0).Item("Rags"), "", True), 41))
                        StampaDT.AddField("tmp004", Nz(AE.dataTable.Rows(0).Item("Picf"), "", True))
                        StampaDT.AddField("tmp033", Periodo)
                    Case Else
                        StampaDT.AddField("tmp033", Periodo)
                        StampaDT.AddField("tmp002", Left(Nz(AE.dataTable.Rows(0).Item("Rags"), "", True), 45))
                        StampaDT.AddField("tmp003", Left(Trim(Nz(AE.dataTable.Rows(0).Item("Indi"), "", True)) & " " & Trim(Nz(AE.dataTable.Rows(0).Item("Comu"), "", True)), 45))
                        If Not Nz(AE.dataTable.Rows(0).Item("o3"), False, True) Then
                            StampaDT.AddField("tmp004", Nz(AE.dataTable.Rows(0).Item("Picf"), "", True))
                        End If
                End Select
                ' Totals belong only on the final page, which PrintBollatoCorpo has fixed in
                ' nPagine before this call.
                If Pal = nPagine Then
                    If TNumDP(562, n1) <> 0 Then
                        StampaDT.AddField("tmp068", Format(TNumDP(562, n1), sForm))
                    End If
                    If TNumDP(563, n1) <> 0 Then
                        StampaDT.AddField("tmp069", Format(TNumDP(563, n1), sForm))
                    End If
                    If TSCNetto(n1) <> 0 Then
                        StampaDT.AddField("tmp070", Format(TSCNetto(n1), sForm))
                    End If
                    If TNumDP(542, n1) <> 0 Then
                        StampaDT.AddField("tmp072", Format(TNumDP(542, n1), sForm))
                    End If
                    If TNumDP(533, n1) <> 0 Then
                        StampaDT.AddField("TMP073", Format(TNumDP(533, n1), sForm))
                    End If
                    If TNumDP(534, n1) <> 0 Then
                        StampaDT.AddField("TMP074", Format(TNumDP(534, n1), sForm))
                    End If
                    If TNumDP(536, n1) <> 0 Then
                        StampaDT.AddField("TMP075", Format(TNumDP(536, n1), sForm))
                    End If
                    If TNumDP(538, n1) <> 0 Then
                        StampaDT.AddField("TMP076", Format(TNumDP(538, n1), sForm))
                    End If
                    If TNumDP(545, n1) <> 0 Then
                        StampaDT.AddField("TMP078", Format(TNumDP(545, n1), sForm))
                    End If
                    If TNumDP(548, n1) <> 0 Then
                        StampaDT.AddField("TMP079", Format(TNumDP(548, n1), sForm))
                    End If
                    If TNumDP(549, n1) <> 0 Then
                        StampaDT.AddField("TMP080", Format(TNumDP(549, n1), sForm))
                    End If
                    If TNumDP(550, n1) <> 0 Then
                        StampaDT.AddField("TMP081", Format(TNumDP(550, n1), sForm))
                    End If
                    If TNumDP(551, n1) <> 0 Then
                        StampaDT.AddField("TMP082", Format(TNumDP(551, n1), sForm))
                    End If
                    If TNumDP(1220, n1) <> 0 Then
                        StampaDT.AddField("TMP112", Format(TNumDP(1220, n1), sForm))
                    End If
                    If TNumDP(540, n1) <> 0 Then
                        StampaDT.AddField("TMP089", Format(TNumDP(540, n1), sForm))
                    End If
                    If TNumDP(541, n1) <> 0 Then
                        StampaDT.AddField("TMP090", Format(TNumDP(541, n1), sForm))
                    End If
                    If TNumDP(552, n1) <> 0 Then
                        StampaDT.AddField("TMP092", Format(TNumDP(552, n1), sForm))
                    End If

                    ' Types 118 and 120 always print the labels of fields 377, 378 and 379, even
                    ' beside a zero total, and leave out fields 462 and 467. The other types print
                    ' each of those labels only next to a non-zero total and also add fields 462
                    ' and 467.
                    Select Case Cedolino.RecAutorizzazioni.TipoCed
                        Case Is = 118, 120
                            If TNumDP(553, n1) <> 0 Then
                                StampaDT.AddField("TMP097", Format(TNumDP(553, n1), sForm))
                            End If
                            If TNumDP(554, n1) <> 0 Then
                                StampaDT.AddField("TMP098", Format(TNumDP(554, n1), sForm))
                            End If
                            If TNumDP(555, n1) <> 0 Then
                                StampaDT.AddField("TMP099", Format(TNumDP(555, n1), sForm))
                            End If
                            If TNumDP(556, n1) <> 0 Then
                                StampaDT.AddField("tmp100", Format(TNumDP(556, n1), sForm))
                            End If
                            If TNumDP(1230, n1) <> 0 Then
                                StampaDT.AddField("tmp102", Format(TNumDP(1230, n1), sForm))
                            End If
                            If TNumDP(557, n1) <> 0 Then
                                StampaDT.AddField("tmp101", Format(TNumDP(557, n1), sForm))
                            End If
                            If TNumDP(558, n1) <> 0 Then
                                StampaDT.AddField("TMP103", Format(TNumDP(558, n1), sForm))
                            End If
                            StampaDT.AddField("TMP104", CampiDP(377))
                            StampaDT.AddField("TMP106", CampiDP(378))
                            If TNumDP(377, n1) <> 0 Then
                                StampaDT.AddField("TMP105", Format(TNumDP(377, n1), sForm))
                            End If
                            If TNumDP(378, n1) <> 0 Then
                                StampaDT.AddField("TMP107", Format(TNumDP(378, n1), sForm))
                            End If

                            If TNumDP(515, n1) <> 0 Then
                                StampaDT.AddField("TMP110", Format(TNumDP(515, n1), sForm))
                            End If
                            If TNumDP(516, n1) <> 0 Then
                                StampaDT.AddField("TMP111", Format(TNumDP(516, n1), sForm))
                            End If
                            If TNumDP(497, n1) <> 0 Then
                                StampaDT.AddField("TMP113", Format(TNumDP(497, n1), sForm))
                            End If
                            If TNumDP(445, n1) <> 0 Then
                                StampaDT.AddField("TMP118", Format(TNumDP(445, n1), sForm))
                            End If
                            If TNumDP(1231, n1) <> 0 Then
                                StampaDT.AddField("TMP119", Format(TNumDP(1231, n1), sForm))
                            End If
                            StampaDT.AddField("TMP108", CampiDP(379))
                            If TNumDP(379, n1) <> 0 Then
                                StampaDT.AddField("TMP109", Format(TNumDP(379, n1), sForm))
                            End If
                            If TNumDP(984, n1) <> 0 Then
                                StampaDT.AddField("TMP120", Format(TNumDP(984, n1), sForm))
                            End If

                            If TNumDP(458, n1) <> 0 Then
                                StampaDT.AddField("TMP123", Format(TNumDP(458, n1), sForm))
                            End If
                            If TNumDP(561, n1) <> 0 Then
                                StampaDT.AddField("TMP124", Format(TNumDP(561, n1), sForm))
                            End If

                        Case Else
                            If TNumDP(553, n1) <> 0 Then
                                StampaDT.AddField("TMP097", Format(TNumDP(553, n1), sForm))
                            End If
                            If TNumDP(554, n1) <> 0 Then
                                StampaDT.AddField("TMP098", Format(TNumDP(554, n1), sForm))
                            End If
                            If TNumDP(555, n1) <> 0 Then
                                StampaDT.AddField("TMP099", Format(TNumDP(555, n1), sForm))
                            End If
                            If TNumDP(556, n1) <> 0 Then
                                StampaDT.AddField("tmp100", Format(TNumDP(556, n1), sForm))
                            End If
                            If TNumDP(1230, n1) <> 0 Then
                                StampaDT.AddField("tmp102", Format(TNumDP(1230, n1), sForm))
                            End If
                            If TNumDP(557, n1) <> 0 Then
                                StampaDT.AddField("tmp101", Format(TNumDP(557, n1), sForm))
                            End If
                            If TNumDP(558, n1) <> 0 Then
                                StampaDT.AddField("TMP103", Format(TNumDP(558, n1), sForm))
                            End If
                            If TNumDP(377, n1) <> 0 Then
                                StampaDT.AddField("TMP104", CampiDP(377))
                                If TNumDP(377, n1) <> 0 Then
                                    StampaDT.AddField("TMP105", Format(TNumDP(377, n1), sForm))
                                End If
                            End If
                            If TNumDP(378, n1) <> 0 Then
                                StampaDT.AddField("TMP106", CampiDP(378))
                                If TNumDP(378, n1) <> 0 Then
                                    StampaDT.AddField("TMP107", Format(TNumDP(378, n1), sForm))
                                End If
                            End If
                            If TNumDP(379, n1) <> 0 Then
                                StampaDT.AddField("TMP108", CampiDP(379))
                                If TNumDP(379, n1) <> 0 Then
                                    StampaDT.AddField("TMP109", Format(TNumDP(379, n1), sForm))
                                End If
                            End If

                            If TNumDP(515, n1) <> 0 Then
                                StampaDT.AddField("TMP110", Format(TNumDP(515, n1), sForm))
                            End If
                            If TNumDP(516, n1) <> 0 Then
                                StampaDT.AddField("TMP111", Format(TNumDP(516, n1), sForm))
                            End If
                            If TNumDP(497, n1) <> 0 Then
                                StampaDT.AddField("TMP113", Format(TNumDP(497, n1), sForm))
                            End If
                            If TNumDP(445, n1) <> 0 Then
                                StampaDT.AddField("TMP118", Format(TNumDP(445, n1), sForm))
                            End If
                            If TNumDP(1231, n1) <> 0 Then
                                StampaDT.AddField("TMP119", Format(TNumDP(1231, n1), sForm))
                            End If
                            If TNumDP(984, n1) <> 0 Then
                                StampaDT.AddField("TMP120", Format(TNumDP(984, n1), sForm))
                            End If
                            If TNumDP(462, n1) <> 0 Then
                                StampaDT.AddField("TMP121", Format(TNumDP(462, n1), sForm))
                            End If
                            If TNumDP(467, n1) <> 0 Then
                                StampaDT.AddField("TMP122", Format(TNumDP(467, n1), sForm))
                            End If
                            If TNumDP(458, n1) <> 0 Then
                                StampaDT.AddField("TMP123", Format(TNumDP(458, n1), sForm))
                            End If
                            If TNumDP(561, n1) <> 0 Then
                                StampaDT.AddField("TMP124", Format(TNumDP(561, n1), sForm))
                            End If
                    End Select
                    ' Up to seven extra columns come from cdp1 to cdp7 of the Erogante row, each
                    ' holding a field number, with 0 meaning the column is unused. A positive
                    ' number prints its label. A total is printed only above 300, because
                    ' GeneraTotali fills TNumDP only from 301. A negative number leaves both
                    ' fields empty.
                    With AE.dataTable
                        For xx = 1 To 7
                            NDP = Val(Nz(.Rows(0)("cdp" & xx), 0, True))
                            If NDP <> 0 Then
                                If NDP > 0 Then
                                    Valore = CampiDP(NDP)
                                Else
                                    Valore = ""
                                End If
                                TotaleFormattato = ""
                                ' AndAlso stops a negative field number from indexing TNumDP.
                                ' Example: cdp3 = 540 with a level total of 1234.5 puts the label
                                ' of field 540 in TMP129 and the total, formatted with sForm, in
                                ' TMP130.
                                If NDP > 300 AndAlso TNumDP(NDP, n1) <> 0 Then
                                    TotaleFormattato = Format(TNumDP(NDP, n1), sForm)
                                End If
                                Select Case xx
                                    Case Is = 1
                                        StampaDT.AddField("TMP125", Valore)
                                        StampaDT.AddField("TMP126", TotaleFormattato)
                                    Case Is = 2
                                        StampaDT.AddField("TMP127", Valore)
                                        StampaDT.AddField("TMP128", TotaleFormattato)
                                    Case Is = 3
                                        StampaDT.AddField("TMP129", Valore)
                                        StampaDT.AddField("TMP130", TotaleFormattato)
                                    Case Is = 4
                                        StampaDT.AddField("tmp131", Valore)
                                        StampaDT.AddField("TMP132", TotaleFormattato)
                                    Case Is = 5
                                        StampaDT.AddField("TMP133", Valore)
                                        StampaDT.AddField("TMP134", TotaleFormattato)
                                    Case Is = 6
                                        StampaDT.AddField("TMP135", Valore)
                                        StampaDT.AddField("TMP136", TotaleFormattato)
                                    Case Is = 7
                                        StampaDT.AddField("TMP137", Valore)
                                        StampaDT.AddField("TMP138", TotaleFormattato)
                                    Case Is = 8
                                        StampaDT.AddField("TMP087", Valore)
                                        StampaDT.AddField("TMP088", TotaleFormattato)
                                    Case Is = 9
                                        StampaDT.AddField("TMP083", Valore)
                                        StampaDT.AddField("TMP084", TotaleFormattato)
                                    Case Is = 10
                                        StampaDT.AddField("TMP085", Valore)
                                        StampaDT.AddField("TMP086", TotaleFormattato)
                                    Case Is = 11
                                        StampaDT.AddField("TMP093", Valore)
                                        StampaDT.AddField("TMP094", TotaleFormattato)
                                    Case Is = 12
                                        StampaDT.AddField("TMP095", Valore)
                                        StampaDT.AddField("TMP096", TotaleFormattato)
                                    Case Is = 13
                                        StampaDT.AddField("TMP114", Valore)
                                        StampaDT.AddField("TMP115", TotaleFormattato)
                                    Case Is = 14
                                        StampaDT.AddField("TMP116", Valore)
                                        StampaDT.AddField("TMP117", TotaleFormattato)
                                End Select
                            End If
                        Next
                    End With
                End If
                ' Each page's record is saved before the next page's record is created.
                StampaDT.UpdateDT()
                StampaDT = Nothing
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prints the block for level n1 in three steps. It first writes one type 401 row for each item
    ''' with any non-zero column at that level, then headers and totals through PrintBollatoTesta,
    ''' then a type 400 title record on every page of the block. Level 0 is titled as the general
    ''' summary. A higher level is titled as partial and lists the key of each level from 1 to n1,
    ''' so the reader sees which group the totals belong to.
    ''' </summary>
    Private Sub PrintBollatoCorpo(ByVal n1 As Integer)
        Dim Voce As Long
        Dim NDP As Long
        Dim PrintTot As Boolean
        Dim Tmp As String = ""
        Dim Tmp1 As String = ""
        Dim EE As Integer
        Dim PaginaLoc As Integer
        Dim StampaDT As clsStampeTemporanee
        Dim LEC As SqlDataReader = Nothing
        Dim PagPerc As Integer
        Dim frmU As String

        ' The block starts on page nPagine. PagPerc keeps that first page for the header and title
        ' passes after the rows have moved PaginaLoc on.
        PaginaLoc = nPagine
        PagPerc = nPagine

        frmU = "#,##0.00"
        Try
            EE = 0
            For Voce = 1 To sc_SisCalc.MaxVoceElaborazione
                PrintTot = False
                For NDP = 0 To 3
                    If TSC(Voce, NDP, n1) <> 0 Then
                        PrintTot = True
                    End If
                Next
                If PrintTot Then
                    ' EE counts rows on the current page and is checked before it is incremented,
                    ' so each page holds RigheCed rows. With RigheCed at 30, the 31st item row
                    ' starts the next page and EE starts again.
                    If EE >= Cedolino.RecAutorizzazioni.RigheCed Then
                        Inc(PaginaLoc, Nothing)
                        EE = 0
                    End If
                    Inc(EE, Nothing)
                    StampaDT = New clsStampeTemporanee
                    StampaDT.Addnew(Erogante, 99999, 401, 0, PaginaLoc)
                    StampaDT.AddField("n01", Voce)
                    StampaDT.AddField("tmp001", DescSC(Voce))
                    ' Columns 0 to 3 go to n02, n03, n05 and n06; zero columns are left out of the
                    ' record.
                    If TSC(Voce, 0, n1) <> 0 Then
                        StampaDT.AddField("n02", TSC(Voce, 0, n1))
                    End If
                    If TSC(Voce, 1, n1) <> 0 Then
                        StampaDT.AddField("n03", TSC(Voce, 1, n1))
                    End If
                    If TSC(Voce, 2, n1) <> 0 Then
                        StampaDT.AddField("n05", TSC(Voce, 2, n1))
                    End If
                    If TSC(Voce, 3, n1) <> 0 Then
                        StampaDT.AddField("n06", TSC(Voce, 3, n1))
                    End If
                    StampaDT.UpdateDT()
                    StampaDT = Nothing
                End If
            Next
            ' nPagine now names the block's last page, which PrintBollatoTesta uses to place the
            ' totals; StampaBollato then moves it on for the next block.
            nPagine = PaginaLoc
            PrintBollatoTesta(n1, PagPerc)
            For pp = PagPerc To nPagine
                StampaDT = New clsStampeTemporanee
                Select Case n1
                    Case Is = 0
                        ' Marks the grand total as printed so that StampaBollato does not print it
                        ' a second time for this Erogante.
                        RiepGen = True
                        StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                        StampaDT.AddField("tmp001", "RIEPILOGO GENERALE")
                        StampaDT.UpdateDT()
                        StampaDT = Nothing
                    Case Else
                        StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                        StampaDT.AddField("tmp001", "RIEPILOGO PARZIALE")
                        StampaDT.UpdateDT()
                        StampaDT = Nothing

                        ' Voce is reused here as the level number. Each level from 1 to n1 gets
                        ' its own title line built from Ordi.DDP and the key in TestOrdi.
                        ' StampaBollato prints before storing the new employee's keys, so TestOrdi
                        ' still holds the keys of the group being closed.
                        For Voce = 1 To n1
                            StampaDT = New clsStampeTemporanee
                            Select Case Ordi.NDP(Voce)
                                Case Is = 133
                                    ' For field 133 the key is looked up as Codice in
                                    ' z_TabQualifiche and its Descrizione is printed; doubling the
                                    ' quotes keeps a key that contains an apostrophe inside the
                                    ' SQL string literal.
                                    EseguiSQLRS("SELECT * FROM z_TabQualifiche WHERE CodErogante = " & Erogante & " And Codice = '" & Replace(TestOrdi(Voce) & "", "'", "''") & "'", LEC, GlobEro.CreateCommand)
                                    If LEC.Read Then
                                        Tmp = Nz(LEC("Descrizione"), "", True)
                                    End If
                                    LEC.Close()
                                    LEC = Nothing
                                    StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                                    StampaDT.AddField("tmp001", Ordi.DDP(Voce) & " - " & Tmp)
                                    StampaDT.UpdateDT()
                                    StampaDT = Nothing
                                Case Is = 405
                                    ' For field 405 the key, taken as an integer, is matched as
                                    ' IDCent in z_TabCentriCosto and printed as IDCent followed by
                                    ' decc.
                                    EseguiSQLRS("SELECT * FROM z_TabCentriCosto WHERE CodErogante = " & Erogante & " AND IDCent = " & Int(TestOrdi(Voce)), LEC, GlobEro.CreateCommand)
                                    If LEC.Read Then
                                        Tmp1 = Nz(LEC("IDCent"), "", True) & " - " & Nz(LEC("decc"), "", True)
                                    End If
                                    LEC.Close()
                                    LEC = Nothing
                                    StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                                    StampaDT.AddField("tmp001", Ordi.DDP(Voce) & " - " & Tmp1)
                                    StampaDT.UpdateDT()
                                    StampaDT = Nothing
                                ' For field 468 a key of 0 takes Mail from the Erogante row, and
                                ' any other key takes Mail from the z_TabFiliali row with that
                                ' Codice. A value longer than two characters gets a space before
                                ' its last two, so "12345678" becomes "123456 78".
                                Case Is = 468
                                    Inail = ""
                                    If Int(TestOrdi(Voce)) = 0 Then
                                        Inail = Trim(Nz(AE.dataTable.AsEnumerable.ElementAtOrDefault(0)("Mail"), "", True))
                                    Else
                                        EseguiSQLRS("SELECT * FROM z_TabFiliali WHERE CodErogante = " & Erogante & " AND Codice = " & Int(TestOrdi(Voce)), LEC, GlobEro.CreateCommand)
                                        If LEC.Read Then
                                            Inail = Trim(Nz(LEC("Mail"), "", True))
                                        End If
                                        LEC.Close()
                                        LEC = Nothing
                                    End If
                                    If Len(Inail) > 2 Then
                                        Inail = Trim(Left(Inail, Len(Inail) - 2)) & " " & Right(Inail, 2)
                                    End If
                                    StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                                    StampaDT.AddField("tmp001", Ordi.DDP(Voce) & " - " & Inail)
                                    StampaDT.UpdateDT()
                                    StampaDT = Nothing
                                ' Field 1026 follows the same path using the Main column, with the
                                ' same space inserted before the last two characters.
                                Case Is = 1026
                                    INPS = ""
                                    If Int(TestOrdi(Voce)) = 0 Then
                                        INPS = Trim(Nz(AE.dataTable.Rows(0)("Main"), "", True))
                                    Else
                                        EseguiSQLRS("SELECT * FROM z_TabFiliali WHERE CodErogante = " & Erogante & " AND Codice = " & Int(TestOrdi(Voce)), LEC, GlobEro.CreateCommand)
                                        If LEC.Read Then
                                            INPS = Trim(Nz(LEC("Main"), "", True))
                                        End If
                                        LEC.Close()
                                        LEC = Nothing
                                    End If
                                    If Len(INPS) > 2 Then
                                        INPS = Trim(Left(INPS, Len(INPS) - 2)) & " " & Right(INPS, 2)
                                    End If
                                    StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                                    StampaDT.AddField("tmp001", Ordi.DDP(Voce) & " - " & INPS)
                                    StampaDT.UpdateDT()
                                    StampaDT = Nothing
                                ' Any other key is printed with two decimals and thousands
                                ' grouping when it is numeric; under a culture with comma
                                ' grouping, 1500 becomes 1,500.00. A non-numeric key is printed as
                                ' plain text.
                                Case Else
                                    If IsNumeric(TestOrdi(Voce)) Then
                                        StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                                        StampaDT.AddField("tmp001", Ordi.DDP(Voce) & " - " & Format(CDbl(TestOrdi(Voce)), frmU))
                                        StampaDT.UpdateDT()
                                        StampaDT = Nothing
                                    Else
                                        StampaDT.Addnew(Erogante, 99999, 400, 0, pp)
                                        StampaDT.AddField("tmp001", Ordi.DDP(Voce) & " - " & CStr(TestOrdi(Voce)))
                                        StampaDT.UpdateDT()
                                        StampaDT = Nothing
                                    End If
                            End Select

                        Next
                End Select

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds the current employee into the totals of every level from Tipo down to 0, so each open
    ''' group and the grand total include them. Example: with Tipo 2, an amount of 50 in GenDP(540)
    ''' is added to TNumDP(540,2), TNumDP(540,1) and TNumDP(540,0). Only fields from 301 upward
    ''' whose Tipo is N count. Tipo must not exceed 3, the last level index of the totals arrays.
    ''' </summary>
    Private Sub GeneraTotali(ByVal Tipo As Integer)
        Dim xx As Long
        Dim y As Long
        For y = Tipo To 0 Step -1
            'Totali Geneerali di DP
            For xx = 301 To UBound(GenDP)
                If GenDP(xx).Tipo = "N" Then
                    TNumDP(xx, y) += GenDP(xx).Valore
                End If
            Next

            'Tiotali Generali di SC
            For xx = 1 To sc_SisCalc.MaxVoceElaborazione
                For NDP As Long = 0 To 3
                    TSC(xx, NDP, y) += SC(xx, NDP)
                Next
            Next
            TSCNetto(y) += SCNetto
        Next
    End Sub
    ''' <summary>
    ''' Returns the first grouping level, counting from 1, whose stored key differs from the current
    ''' employee's value in GenDP, or 0 when none differs. Levels built on field number 0 or on 251
    ''' to 300 never trigger a break. Example: with keys 10 and 5 stored, a current employee with 10
    ''' and 6 returns 2, while one with 11 and 5 returns 1, because the outer level is tested first
    ''' and the loop stops there.
    ''' </summary>
    Private Function TestLivelli() As Integer
        Dim yy As Integer
        Dim Res As Integer = 0

        For yy = 1 To Ordi.Livelli
            Select Case Ordi.NDP(yy)
                Case Is = 0
                    Res = 0
                Case Is <= 250
                    If TestOrdi(yy) <> GenDP(Ordi.NDP(yy)).Valore Then
                        Res = yy
                    End If
                Case Is <= 300
                    Res = 0
                Case Else
                    If TestOrdi(yy) <> GenDP(Ordi.NDP(yy)).Valore Then
                        Res = yy
                    End If
            End Select
            If Res <> 0 Then
                Exit For
            End If
        Next
        Return Res
    End Function
    ''' <summary>
    ''' Runs the whole register for the Erogante codes in EErog and the slip type TipoCed. It stores
    ''' EErog in ElencoErog before SplittaErogPerc builds the list. It returns True when at least
    ''' one Erogante matched the slip type; an exception stops the run and returns the value reached
    ''' so far.
    ''' </summary>
    Public Function StampaBollato(ByVal EErog As String, ByVal TipoCed As String) As Boolean
        Dim yy As Integer
        Dim StampaDT As New clsStampeTemporanee
        Dim ListaOrdinata As List(Of TErogPerc)
        Dim Risultato As Boolean = False
        Dim Indice As Integer
        Dim Riga As Integer
        Dim Liv As Integer
        Dim Primo As Boolean

        Try
            ' The work arrays are sized here from MaxVoceElaborazione, so this function must run
            ' before any of the print helpers. NumElab is cut to a single element, which
            ' CaricaGenPerc fills.
            MaxVoceElaborazione = MaxVoceElabNew
            ElencoErog = EErog
            ReDim NumElab(0)
            ReDim TSC(MaxVoceElaborazione, 3, 3)
            ReDim SC(MaxVoceElaborazione, 3)
            ReDim DescSC(MaxVoceElaborazione)
            ' Earlier records of types 1, 400 and 401 are deleted so the new register starts from
            ' an empty set.
            StampaDT.Delete(1, 0)
            StampaDT.Delete(400, 0)
            StampaDT.Delete(401, 0)
            ListaOrdinata = SplittaErogPerc(False)
            StampaDT = Nothing
            ImpostaRetinato()
            sForm = "#,##0.00"

            ' nPagine is set once per run, so page numbers continue across all Erogante codes.
            nPagine = 1
            Risultato = False
            For Each Ero In ListaOrdinata
                Erogante = Ero.Erogante
                SCNetto = 0
                AE = New clsAnagraficaEroganti(Erogante, 0, "", "")
                If AE.dataTable.Rows.Count > 0 Then
                    ' An Erogante whose s39 value does not fit TipoCed is skipped entirely,
                    ' including its employees.
                    If TestTipoCedolino(TipoCed, Nz(AE.dataTable.Rows(0).Item("s39"), "", True)) Then
                        SetAutorizzazioneLU(AE.dataTable, RecAutorizzazioni, TipoCed)
                        Risultato = True
                        RiepGen = False
                        CaricaGenPerc("")
                        ' Totals start from zero and keys from 0 for each Erogante, so no group
                        ' spans two Erogante codes.
                        AzzeraTotali(0)
                        For yy = 1 To 3
                            TestOrdi(yy) = 0
                        Next
                        Primo = True
                        AP = New clsAnagraficaPercipienti
                        AP.Init(Erogante, 0, 0, "", 0)
                        For Riga = 0 To Ero.ListaPercipienti.Count - 1
                            Percip = Ero.ListaPercipienti(Riga)
                            ' This loop searches linearly for the employee's row in
                            ' AP.AnagraficaDP; setting NP to Count ends the loop after a match.
                            ' When no row matches, Indice keeps the value from the previous
                            ' employee, which is 0 at the start.
                            For NP = 0 To AP.AnagraficaDP.Rows.Count - 1
                                If AP.AnagraficaDP.Rows(NP).Item("CodDipendente") = Percip Then
                                    Indice = NP
                                    NP = AP.AnagraficaDP.Rows.Count
                                End If
                            Next
                            If VerificaStatoPercipiente(Indice) Then
                                ' The break test runs before GeneraTotali adds this employee, so
                                ' the closed groups are printed without the employee who starts
                                ' the new group. The first printed employee has nothing to compare
                                ' against.
                                If Not Primo Then
                                    Liv = TestLivelli()
                                    If Liv > 0 Then
                                        ' Levels close from the deepest up to the break level,
                                        ' each in its own block of pages, and then AzzeraTotali is
                                        ' called with the break level.
                                        For y = Ordi.Livelli To Liv Step -1
                                            PrintBollatoCorpo(y)
                                            Inc(nPagine, Nothing)
                                        Next
                                        AzzeraTotali(Liv)
                                    End If
                                End If
                                ' The employee is added only after any break has been printed, and
                                ' its keys are then stored for the next comparison.
                                GeneraTotali(Ordi.Livelli)
                                Primo = False
                                For yy = 1 To Ordi.Livelli
                                    Select Case Ordi.NDP(yy)
                                        Case Is = 0
                                            ' Levels that TestLivelli never compares store
                                            ' VariantType.Null in place of a key.
                                            TestOrdi(yy) = VariantType.Null
                                        Case Is <= 250
                                            TestOrdi(yy) = GenDP(Ordi.NDP(yy)).Valore
                                        Case Is <= 300
                                            TestOrdi(yy) = VariantType.Null
                                        Case Else
                                            TestOrdi(yy) = GenDP(Ordi.NDP(yy)).Valore
                                    End Select
                                Next
                            End If
                        Next


                        ' After the last employee, the groups still open are printed deepest
                        ' first, followed by the grand total unless it has already been printed.
                        If Ordi.Livelli > 0 Then
                            For y = Ordi.Livelli To 1 Step -1
                                PrintBollatoCorpo(y)
                                Inc(nPagine, Nothing)
                            Next
                        End If
                        If Not RiepGen Then
                            PrintBollatoCorpo(0)
                            Inc(nPagine, Nothing)
                        End If
                        AP = Nothing
                    End If
                End If
            Next
            AE = Nothing
        Catch ex As Exception

        End Try
        Return Risultato
    End Function
    ''' <summary>
    ''' Loads the field labels of the current Erogante into CampiDP and sets the period and
    ''' competence texts. All labels are blanked first so labels left by the previous Erogante do
    ''' not remain for fields this one lacks.
    ''' </summary>
    Private Sub CaricaGenPerc(ByVal Peri As String)
        Dim mRsTest As SqlDataReader = Nothing

        For x As Long = 1 To 4000
            CampiDP(x) = ""
        Next
        EseguiSQLRS("SELECT * FROM z_CampiDP WHERE CodErogante = " & Erogante, mRsTest, GlobEro.CreateCommand)
        If mRsTest.HasRows Then
            Do While mRsTest.Read
                CampiDP(mRsTest("IDDP")) = Nz(mRsTest("Deco"), "", True)
            Loop
        End If
        mRsTest.Close()
        ' An empty Peri, which is what StampaBollato passes, takes the period and competence from
        ' AM values 1, 2, 3 and 5 for the Erogante. Otherwise Peri is read as month and year,
        ' "01/" is prepended to form the first day, and the period becomes the upper-cased month
        ' name and year.
        Select Case Peri
            Case Is = ""
                Periodo = ""
                AM.CaricaAusMese(Erogante)
                Periodo = Nz(AM.GetVal(1), "", True)
                ' NumElab has one element after StampaBollato's ReDim, so UBound selects element
                ' 0.
                NumElab(UBound(NumElab)).MensElab = Nz(AM.GetVal(2), "", True)
                NumElab(UBound(NumElab)).Competenza = Nz(AM.GetVal(3), "", True)
                Competenza = Nz(AM.GetVal(5), "", True)
            Case Else
                Periodo = UCase(Format(CDate("01/" & Peri), "MMMM YYYY"))
                NumElab(UBound(NumElab)).Competenza = ""
                Competenza = CDate("01/" & Peri)
        End Select

    End Sub
End Module
