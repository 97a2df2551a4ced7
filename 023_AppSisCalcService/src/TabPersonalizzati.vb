' Writes the rows of a customised tabulation into a temporary print table, one row per kept
' percipiente of each erogante group that SplittaErogPerc returns. CalcTabPer drives the work: it
' parses up to four filters into m_Filtro, then for each group reloads the field catalogue and
' layout, orders the percipienti, and turns the layout into column arrays with PreparaStrSQLEx and
' CreaStrSQLEx. For each percipiente, VerificaStatoPercipiente loads GenDP and applies the filters
' before the row's headers, values and sort keys are added. The helpers share module-level fields
' instead of parameters, so this call order matters and overlapping calls would share the same
' state. AzzeraTotali and GeneraTotali keep per-level numeric totals in TNumDP, and SelDescrizione
' formats a level label from TestOrdi.
Imports APWDAO
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports APWebService.wsAPW
Imports APWUtility
Imports APWebService

Module TabPersonalizzati

    ''' <summary>
    ''' Per-column layout of the current tabulation, filled by CreaStrSQLEx. Arrays are used from
    ''' index 1, with slot 0 unused, and PreparaStrSQLEx sizes them 0..256. Tipo holds 0 for
    ''' registry fields read from the anagrafica row, 1 for text, 2 for dd/mm/yyyy dates and 3 for
    ''' numbers, and it decides how CalcTabPer writes and sorts each column.
    ''' </summary>
    Private Structure TStructTabEX
        Public Titolo As String
        Public NumCol As Integer
        Public Tipo() As Byte
        ''' <summary>
        ''' Holds the field number of each column, used as an index into GenDP or looked up in the
        ''' catalogue.
        ''' </summary>
        Public DP() As Object
        Public Col() As String
        Public Conto() As String
        Public DaAv() As String
        Public Descri() As String
        ''' <summary>
        ''' Sort slot of each column: its sort key goes to field tmp(100+Ordina), and 11 is used
        ''' when the layout gives no positive order.
        ''' </summary>
        Public Ordina() As Integer
    End Structure

    ''' <summary>
    ''' Character codes of the comparison operators. A filter's operator character is turned back
    ''' into its code with Asc and matched against these members in TestaFiltri; a code that matches
    ''' no member leaves that filter passing.
    ''' </summary>
    Public Enum Operatori
        Uguale = Asc("=")
        Diverso = 185
        Maggiore = Asc(">")
        Minore = Asc("<")
        MaggioreUguale = AscW("³")
        MinoreUguale = AscW("£")
    End Enum

    ''' <summary>
    ''' One parsed filter. DP picks the field and with it the comparison rules, Operatore is a
    ''' single character, valore is the raw comparand, Tipo switches numeric fields between number
    ''' and text comparison, and the first letter of Confronto joins this filter to the next one in
    ''' VerificaStatoPercipiente.
    ''' </summary>
    Private Structure TFiltro
        Dim DP As Integer
        Dim Operatore As String
        Dim valore As Object
        Dim Confronto As String
        Dim Tipo As Integer
    End Structure

    Public Structure TErogTab
        Dim Erogante As Integer
        Dim Tabulato As Integer
    End Structure

    Private AE As New clsAnagraficaEroganti(0, 0, "", "")
    Private AP As New clsAnagraficaPercipienti
    Private st As New clsStampeTemporanee
    Private TP As New cls_TabulatiPersonalizzati
    Private cCentriCosto As New cls_TabCentriCosto
    Private cCampiDP As New cls_CampiDP
    ''' <summary>
    ''' Code of the current group, set at the top of each pass in CalcTabPer and read by the helpers
    ''' instead of being passed to them.
    ''' </summary>
    Private Erogante As Integer
    Private Categoria As String
    Private Periodo As String
    Private PeriodoData As String
    Private TipoArchR As Integer
    ''' <summary>
    ''' Field values of the current percipiente, indexed by field number up to 4000.
    ''' VerificaStatoPercipiente refills them for each percipiente, and filters, columns and
    ''' ordering levels read them.
    ''' </summary>
    Private GenDP(4000) As UtilDatabaseGen.T_GenDP
    Private CampiDP(4000) As String
    ''' <summary>
    ''' Numeric totals: the first index is the field number and the second is the ordering level
    ''' from 0 to 3. GeneraTotali adds into it and AzzeraTotali clears it, together with
    ''' CountElencati.
    ''' </summary>
    Private TNumDP(4000, 3) As Decimal
    Private CountElencati(3) As Integer
    Private Cat As New clsCategoria
    Private Mans As New clsMansioni(Erogante, 0, "")
    ''' <summary>
    ''' Parses filtro1..filtro4 into m_Filtro(0..3). Each string has the form "field;operator
    ''' code;value;type;join", so "120;61;X;0;A" gives field 120, operator "=" (Chr 61), value "X",
    ''' type 0 and join "A". The filters are nested: a later one is read only when each earlier one
    ''' is non-empty and its field is not "-1", so an empty filtro2 also drops filtro3 and filtro4.
    ''' A parse error such as too few parts is swallowed, leaving that slot partly filled and the
    ''' later slots unset.
    ''' </summary>
    Private Sub compilazioneFiltri(richiesta As Chiamata)
        Dim parti As String()
        'Compilazione Filtri
        Try
            If richiesta.p_Parametri.filtro1 <> "" And richiesta.p_Parametri.filtro1.Split(";")(0) <> "-1" Then
                parti = richiesta.p_Parametri.filtro1.Split(";")
                m_Filtro(0).DP = Nz(parti(0), 0, True)
                m_Filtro(0).Operatore = Nz(Chr(parti(1)), "", True)
                m_Filtro(0).valore = Nz(parti(2), "", True)
                m_Filtro(0).Tipo = Nz(parti(3), 0, True)
                m_Filtro(0).Confronto = Nz(parti(4), "", True)
                If richiesta.p_Parametri.filtro2 <> "" And richiesta.p_Parametri.filtro2.Split(";")(0) <> "-1" Then
                    parti = richiesta.p_Parametri.filtro2.Split(";")
                    m_Filtro(1).DP = Nz(parti(0), 0, True)
                    m_Filtro(1).Operatore = Nz(Chr(parti(1)), "", True)
                    m_Filtro(1).valore = Nz(parti(2), "", True)
                    m_Filtro(1).Tipo = Nz(parti(3), 0, True)
                    m_Filtro(1).Confronto = Nz(parti(4), "", True)
                    If richiesta.p_Parametri.filtro3 <> "" And richiesta.p_Parametri.filtro3.Split(";")(0) <> "-1" Then
                        parti = richiesta.p_Parametri.filtro3.Split(";")
                        m_Filtro(2).DP = Nz(parti(0), 0, True)
                        m_Filtro(2).Operatore = Nz(Chr(parti(1)), "", True)
                        m_Filtro(2).valore = Nz(parti(2), "", True)
                        m_Filtro(2).Tipo = Nz(parti(3), 0, True)
                        m_Filtro(2).Confronto = Nz(parti(4), "", True)
                        If richiesta.p_Parametri.filtro4 <> "" And richiesta.p_Parametri.filtro4.Split(";")(0) <> "-1" Then
                            parti = richiesta.p_Parametri.filtro4.Split(";")
                            m_Filtro(3).DP = Nz(parti(0), 0, True)
                            m_Filtro(3).Operatore = Nz(Chr(parti(1)), "", True)
                            m_Filtro(3).valore = Nz(parti(2), "", True)
                            m_Filtro(3).Tipo = Nz(parti(3), 0, True)
                            ' The fourth filter gets no join letter, since no filter follows it.
                            m_Filtro(3).Confronto = ""
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Four filter slots, reset with ReDim in CalcTabPer before parsing. Slots the parser does not
    ''' reach keep DP 0, not -1.
    ''' </summary>
    Dim m_Filtro(3) As TFiltro

    ''' <summary>
    ''' Ordering setup: Livelli gives the number of levels (1..3), NDP their field numbers, DDP
    ''' their captions and Stord the code string. It is passed to OrdinamentoElaborati and then read
    ''' by CalcTabPer, CreaStrSQLEx, TestLivelli and SelDescrizione.
    ''' </summary>
    Private Ordi As AppSisCalc_Service.astOrdinamenti.T_Struct_Ord
    ''' <summary>
    ''' Values of ordering levels 1..3 for the last written percipiente. TestLivelli compares
    ''' against them before CalcTabPer overwrites them.
    ''' </summary>
    Private TestOrdi(3) As Object
    Private StructTabEx As TStructTabEX
    Private SoloTotali As Boolean
    Private ExpCodiceEsterno As Boolean
    Private ExpCodfiscale As Boolean
    ''' <summary>
    ''' Selects the historic loader in VerificaStatoPercipiente, which receives m_Dal, m_Al and
    ''' m_IncludiCorrente.
    ''' </summary>
    Private m_Storico As Boolean
    Private m_Dal As String
    Private m_Al As String
    Private m_IncludiCorrente As Boolean


    ''' <summary>
    ''' Returns 0 when no group is processed, 2000 once any group has run, and 2 after an error. An
    ''' error also stops the remaining groups and is logged and sent to the monitor. Each group is
    ''' reported to the monitor with 1000 at its start and with the current result at its end.
    ''' g_chiamata must already be set, since filters, archive type, tab number and print options
    ''' all come from it.
    ''' </summary>
    Public Function CalcTabPer() As Integer

        Dim esito As Integer
        Dim testPerc As Boolean
        Dim colSel As Boolean
        Dim StrOrdina As String = ""
        Dim appoStr As String
        Dim cont As Integer

        Dim tipoOrd1 As String = ""
        Dim tipoOrd2 As String = ""

        Dim SplittaPEr As New List(Of TErogPerc)

        ' Splitta i percipienti con il tot a singolo
        SplittaPEr = SplittaErogPerc(False)

        esito = 0
        cont = 0

        Try

            ' Clearing the slots before parsing keeps filters from an earlier run from applying to
            ' this one.
            ReDim m_Filtro(3)
            compilazioneFiltri(g_chiamata)

            ' Delete is called with the same 6 and tab number that Addnew uses below, before any
            ' row is added.
            st.Delete(6, g_chiamata.p_Parametri.ElencoTab)

            SplittaPEr = SplittaErogPerc(False)
            For Each elem In SplittaPEr

                cont += 1
                Erogante = elem.Erogante

                ' Each group re-initialises the shared objects with its own erogante, so
                ' everything below reads that erogante's data.
                AE.Init(Erogante, 0, "", "")

                AggiornaMonitor(g_chiamata, Erogante, g_chiamata.p_Parametri.ElencoTab, 1000, "", 0)

                ' The catalogue and layout are reloaded per group. A group whose layout has no
                ' rows writes nothing but still reports to the monitor.
                cCampiDP.CaricaDati()
                TP.CaricaDati(Erogante, g_chiamata.p_Parametri.ElencoTab)
                Mans.Init(Erogante, 0, "")
                If TP.L_TabPers.Count > 0 Then

                    Dim tabulato = TP.L_TabPers.First
                    ' Sets Periodo, which each row of this group carries in TMP194.
                    CaricaGenPerc()
                    ' elabora Elenco Percipienti

                    elem.ListaPercipienti = astOrdinamenti.OrdinamentoElaborati(14, Erogante, g_chiamata.p_Parametri.TipoArchivio, Ordi, elem.ListaPercipienti, Nothing, colSel)

                    ' When colSel is True after the first group's ordering and p_ElencoErog is
                    ' longer than 3 characters, the whole group loop ends before any row is
                    ' written. Because esito is still 0 at that point, the function returns 0.
                    If cont = 1 And Len(g_chiamata.p_ElencoErog) > 3 And colSel Then
                        Exit For
                    End If

                    ' The ordering codes come from the first group only and are reused by each
                    ' later group. If character 12 of Stord is "C", Ordinamento is "C", otherwise
                    ' "D". If the first character is "A", TipoOrdinamento is "A", otherwise "C",
                    ' and that choice decides whether TMP196 holds CoNo or the formatted code.
                    If cont = 1 Then
                        Select Case VB.UCase(Mid(Ordi.Stord, 12, 1))
                            Case "C"   'Conto
                                StrOrdina = "C"
                            Case Else   'DaAv
                                StrOrdina = "D"
                        End Select
                        tipoOrd1 = Ordi.Stord
                        Select Case VB.UCase(Left(Ordi.Stord, 1))
                            Case "A"
                                tipoOrd2 = "A"
                            Case Else
                                tipoOrd2 = "C"
                        End Select
                    End If

                    ' The layout arrays are emptied and rebuilt from TP for this group.
                    ' CreaStrSQLEx also builds ElencoDP, which VerificaStatoPercipiente needs, so
                    ' both steps must run before the percipiente loop.
                    PreparaStrSQLEx()

                    CreaStrSQLEx(Erogante)

                    For il = 0 To elem.ListaPercipienti.Count - 1

                        AP.Init(Erogante, elem.ListaPercipienti(il), 0, "", 0)
                        ' Loads GenDP and Categoria for this percipiente and applies the filters;
                        ' a rejected percipiente gets no row.
                        If VerificaStatoPercipiente() Then
                            ' Runs before TestOrdi is overwritten below, so it compares this
                            ' percipiente with the previous one.
                            TestLivelli()
                            ' With stampaNotNull, a row is kept only if one of the first ten
                            ' columns has data: non-blank text, a date that is neither blank nor
                            ' "00/00/0000", or a non-zero number. Registry columns (Tipo 0) never
                            ' count, so a layout made only of them writes no rows.
                            If g_chiamata.p_Parametri.stampaNotNull Then
                                testPerc = False
                                For RecSel = 1 To Utilità.Min(StructTabEX.NumCol, 10)
                                    Select Case StructTabEX.Tipo(RecSel)
                                        Case 1
                                            testPerc = testPerc Or (Trim(GenDP(StructTabEX.DP(RecSel)).valore) <> "")
                                        Case 2
                                            testPerc = testPerc Or (Trim(GenDP(StructTabEX.DP(RecSel)).valore) <> "" And Trim(GenDP(StructTabEX.DP(RecSel)).valore) <> "00/00/0000")
                                        Case 3
                                            testPerc = testPerc Or (GenDP(StructTabEX.DP(RecSel)).valore <> 0)
                                    End Select
                                Next
                            Else
                                testPerc = True
                            End If
                            If testPerc Then

                                st.Addnew(Erogante, elem.ListaPercipienti(il), 6, 0, g_chiamata.p_Parametri.ElencoTab)

                                ' The three level fields start empty, so levels beyond Livelli
                                ' still exist in the row.
                                st.AddField("livello1", "")
                                st.AddField("livello2", "")
                                st.AddField("livello3", "")

                                ' Level labels: a text field (up to 250) shows its value plus the
                                ' description indexed by the code of its first character, so "B"
                                ' looks up Descr(66) and yields "B - text", or just "B". Date
                                ' fields (251-300) get no label, and higher fields use the number
                                ' itself as the index. A blank text value is replaced by " " in
                                ' GenDP because Asc fails on an empty string, so later columns
                                ' that read the same field also see " ".
                                For ident = 1 To Ordi.Livelli
                                    Select Case Ordi.NDP(ident)
                                        Case Is = 0
                                            TestOrdi(ident) = Nothing
                                        Case Is <= 250
                                            ' TestOrdi keeps the value from before the blank
                                            ' replacement, so an empty value is stored as "".
                                            TestOrdi(ident) = GenDP(Ordi.NDP(ident)).valore
                                            If GenDP(Ordi.NDP(ident)).valore = "" Then
                                                GenDP(Ordi.NDP(ident)).valore = " "
                                            End If
                                            st.AddField("livello" & ident, GenDP(Ordi.NDP(ident)).valore & IIf(DescrOrdinamenti(ident).Descr(VB.Asc(GenDP(Ordi.NDP(ident)).valore)) <> "", " - " & DescrOrdinamenti(ident).Descr(VB.Asc(GenDP(Ordi.NDP(ident)).valore)), ""))
                                        Case Is <= 300
                                            TestOrdi(ident) = Nothing
                                            st.AddField("livello" & ident, Nothing)
                                        Case Else
                                            TestOrdi(ident) = Nothing
                                            st.AddField("livello" & ident, Format(GenDP(Ordi.NDP(ident)).valore, "") & IIf(DescrOrdinamenti(ident).Descr(CInt(GenDP(Ordi.NDP(ident)).valore)) <> "", " - " & DescrOrdinamenti(ident).Descr(CInt(GenDP(Ordi.NDP(ident)).valore)), ""))
                                    End Select
                                Next

                                ' Fixed fields: tmp001 holds the code, TMP196 the sort key chosen
                                ' by TipoOrdinamento, tmp002 CoNo and tmp003 the category text
                                ' built in VerificaStatoPercipiente.
                                st.AddField("tmp001", Nz(AP.AnagraficaDP.Rows(0)("CodDipendente"), "", True))
                                If tipoOrd2 = "A" Then
                                    st.AddField("TMP196", Nz(AP.AnagraficaDP.Rows(0)("CoNo"), "", True))
                                Else
                                    st.AddField("TMP196", Format(Nz(AP.AnagraficaDP.Rows(0)("CodDipendente"), 0, True), FormatPerc))
                                End If
                                st.AddField("TipoOrdinamento", tipoOrd2)
                                st.AddField("Ordinamento", StrOrdina)
                                st.AddField("tmp002", Nz(AP.AnagraficaDP(0).Item("CoNo"), "", True))
                                st.AddField("tmp003", Categoria)


                                ' Column headers go into tmp004 onward for all columns. Values,
                                ' flags and sort keys below are written only for the first ten
                                ' columns, into tmp014..tmp023, t04..t13 and n04..n13. For
                                ' example, column 2 gets header tmp005, value tmp015 and flag t05.
                                For RecSel = 1 To StructTabEX.NumCol
                                    st.AddField("tmp" & Format(RecSel + 3, "000"), StructTabEX.Col(RecSel))
                                Next
                                For RecSel = 1 To Utilità.Min(StructTabEX.NumCol, 10)

                                    Select Case StructTabEX.Tipo(RecSel)
                                        Case 0      ' Indirizzi e Campi anagrafici
                                            ' Registry columns read the anagrafica row. The four
                                            ' address codes are resolved through EstraiIndirizzo,
                                            ' with one call per column, and any other catalogue
                                            ' name is used directly as a column of AnagraficaDP.
                                            ' When the catalogue lookup yields no Campo, the
                                            ' column is left empty and gets no t flag.
                                            Dim campoSel = cCampiDP.L_CampiDP.Find(Function(x) x.IDDP.Equals(CInt(StructTabEX.DP(RecSel))))

                                            If IsNothing(campoSel.Campo) Then Continue For

                                            Select Case campoSel.Campo
                                                Case "indd"
                                                    Dim datiIndirizzo As T_Indirizzo = EstraiIndirizzo(AP.AnagraficaDP.Rows(0)("CodErogante"), AP.AnagraficaDP.Rows(0)("CodDipendente"), 2, Date.MinValue)

                                                    st.AddField("tmp" & Format(RecSel + 13, "000"), datiIndirizzo.Indirizzo)

                                                Case "capd"
                                                    Dim datiIndirizzo As T_Indirizzo = EstraiIndirizzo(AP.AnagraficaDP.Rows(0)("CodErogante"), AP.AnagraficaDP.Rows(0)("CodDipendente"), 2, Date.MinValue)

                                                    st.AddField("tmp" & Format(RecSel + 13, "000"), datiIndirizzo.CAP)

                                                Case "cmre"
                                                    Dim datiIndirizzo As T_Indirizzo = EstraiIndirizzo(AP.AnagraficaDP.Rows(0)("CodErogante"), AP.AnagraficaDP.Rows(0)("CodDipendente"), 2, Date.MinValue)
                                                    st.AddField("tmp" & Format(RecSel + 13, "000"), datiIndirizzo.Comune)

                                                Case "pvre"
                                                    Dim datiIndirizzo As T_Indirizzo = EstraiIndirizzo(AP.AnagraficaDP.Rows(0)("CodErogante"), AP.AnagraficaDP.Rows(0)("CodDipendente"), 2, Date.MinValue)
                                                    st.AddField("tmp" & Format(RecSel + 13, "000"), datiIndirizzo.Prov)

                                                Case Else
                                                    st.AddField("tmp" & Format(RecSel + 13, "000"), AP.AnagraficaDP.Rows(0)(campoSel.Campo))

                                            End Select
                                            ' The t flag marks a numeric column: it is False for
                                            ' registry, text and date columns and True only for
                                            ' Tipo 3.
                                            st.AddField("t" & Format(RecSel + 3, "00"), False)

                                        Case 1
                                            st.AddField("tmp" & Format(RecSel + 13, "000"), GenDP(StructTabEX.DP(RecSel)).valore)
                                            st.AddField("t" & Format(RecSel + 3, "00"), False)
                                            ' Text sort keys are the raw value, placed in
                                            ' tmp(100+Ordina); a column without an order writes
                                            ' tmp111.
                                            st.AddField("tmp" & Format(StructTabEX.Ordina(RecSel) + 100, "000"), GenDP(StructTabEX.DP(RecSel)).valore)
                                        Case 2
                                            st.AddField("tmp" & Format(RecSel + 13, "000"), GenDP(StructTabEX.DP(RecSel)).valore)
                                            st.AddField("t" & Format(RecSel + 3, "00"), False)
                                            ' Dates are shown as stored. When present, they are
                                            ' reordered from dd/mm/yyyy to yyyymmdd for the sort
                                            ' key, so text order matches date order; an empty date
                                            ' writes no sort key.
                                            If GenDP(StructTabEX.DP(RecSel)).valore <> "" Then
                                                appoStr = GenDP(StructTabEX.DP(RecSel)).valore
                                                st.AddField("tmp" & Format(StructTabEX.Ordina(RecSel) + 100, "000"), VB.Right(appoStr, 4) & VB.Mid(appoStr, 4, 2) & VB.Left(appoStr, 2))
                                            End If
                                        Case 3
                                            ' Numbers are shown with thousands separators and
                                            ' three decimals and are also written raw to nXX. Zero
                                            ' shows as blank and gets a blank sort key. The sort
                                            ' key is padded to eight integer digits, so 12.5
                                            ' becomes "00000012.500" and non-negative values sort
                                            ' correctly as text.
                                            st.AddField("tmp" & Format(RecSel + 13, "000"), IIf(GenDP(StructTabEX.DP(RecSel)).valore <> 0, Format(GenDP(StructTabEX.DP(RecSel)).valore, "#,##0.000"), ""))
                                            st.AddField("n" & Format(RecSel + 3, "00"), GenDP(StructTabEX.DP(RecSel)).valore)
                                            st.AddField("t" & Format(RecSel + 3, "00"), True)
                                            st.AddField("tmp" & Format(StructTabEX.Ordina(RecSel) + 100, "000"), IIf(GenDP(StructTabEX.DP(RecSel)).valore <> 0, Format(GenDP(StructTabEX.DP(RecSel)).valore, "00000000.000"), ""))
                                    End Select
                                Next RecSel

                                ' Report settings and headings are copied onto each row: level
                                ' count, page break, totals and count options, erogante data,
                                ' title, period, level captions and the raw Stord.
                                st.AddField("n01", Ordi.Livelli)
                                st.AddField("n02", g_chiamata.p_Parametri.saltoPagina)
                                st.AddField("t01", g_chiamata.p_Parametri.stampaTotali)
                                st.AddField("t02", g_chiamata.p_Parametri.stampaCont)
                                st.AddField("TMP192", AE.dataTable.Rows(0)("Picf"))

                                st.AddField("TMP193", tabulato.Tito)
                                st.AddField("TMP194", Periodo)
                                st.AddField("TMP195", Format(AE.dataTable.Rows(0)("CodErogante"), FormatErog) & " - " & AE.dataTable.Rows(0)("Rags"))
                                st.AddField("TMP197", IIf(Ordi.DDP(1) <> "", "1°Liv.: " & Ordi.DDP(1), ""))
                                st.AddField("TMP198", IIf(Ordi.DDP(2) <> "", "2°Liv.: " & Ordi.DDP(2), ""))
                                st.AddField("TMP199", IIf(Ordi.DDP(3) <> "", "3°Liv.: " & Ordi.DDP(3), ""))
                                st.AddField("TMP200", tipoOrd1)
                                st.UpdateDT()
                            End If
                        End If
                    Next

                End If
                ' Once set to 2000, the result stays there for each later group.
                If esito = 0 Then
                    esito = 2000
                End If
                AggiornaMonitor(g_chiamata, Erogante, g_chiamata.p_Parametri.ElencoTab, esito, "", 0)
            Next
        Catch ex As Exception
            esito = 2
            RegistraErrore(ex.Message, "TabPersonalizzati")
            AggiornaMonitor(g_chiamata, Erogante, g_chiamata.p_Parametri.ElencoTab, esito, "TabPersonalizzati - CalcTabPer - " & ex.Message, 0)
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Clears the layout and allocates 257 slots per array, enough for column numbers up to 256. A
    ''' Riga above 256 makes CreaStrSQLEx fail and stop at that row.
    ''' </summary>
    Private Sub PreparaStrSQLEx()
        StructTabEX.Titolo = ""
        StructTabEX.NumCol = 0
        ReDim StructTabEX.Tipo(256)
        ReDim StructTabEX.DP(256)
        ReDim StructTabEX.Col(256)
        ReDim StructTabEX.Conto(256)
        ReDim StructTabEX.DaAv(256)
        ReDim StructTabEX.Descri(256)
        ReDim StructTabEX.Ordina(256)
    End Sub

    ''' <summary>
    ''' Rebuilds CampiDP from the catalogue, which cCampiDP must already hold, and reads Periodo and
    ''' PeriodoData from values 1 and 3 of clsAusiliariaMese for the current Erogante. Errors are
    ''' swallowed, so a catalogue number above 4000 stops the fill and leaves Periodo from the
    ''' previous group.
    ''' </summary>
    Private Sub CaricaGenPerc()
        Dim ausiliaria As New clsAusiliariaMese
        Dim I As Integer
        Try
            ' Only slots 1..4000 are cleared; slot 0 keeps its old value.
            For I = 1 To 4000
                CampiDP(I) = ""
            Next
            For Each elem In cCampiDP.L_CampiDP
                CampiDP(elem.IDDP) = elem.Deco
            Next
            ausiliaria.CaricaAusMese(Erogante)
            Periodo = Nz(ausiliaria.GetVal(1), "", True)
            PeriodoData = Nz(ausiliaria.GetVal(3), "", True)
            ausiliaria = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Comma-separated field numbers passed to CaricaValoriDPGen, built by CreaStrSQLEx.
    ''' </summary>
    Dim ElencoDP As String

    ''' <summary>
    ''' Lists each field number a row may need and turns the TP rows into the column arrays.
    ''' ElencoDP starts with 133, 134 and 428, which VerificaStatoPercipiente uses for Categoria,
    ''' then adds positive filter, level and column fields in that order without removing
    ''' duplicates; a level and a column both on 120 give "133,134,428,120,120". Errors are
    ''' swallowed, leaving the layout built up to the failing row.
    ''' </summary>
    Private Sub CreaStrSQLEx(Erogante As Integer)

        Dim i As Integer
        ElencoDP = "133,134,428"
        Try
            For i = LBound(m_Filtro) To UBound(m_Filtro)
                If m_Filtro(i).DP > 0 Then ElencoDP = ElencoDP & "," & m_Filtro(i).DP
            Next
            For i = 1 To Ordi.Livelli
                If Ordi.NDP(i) > 0 Then ElencoDP = ElencoDP & "," & Ordi.NDP(i)
            Next

            With StructTabEX
                .NumCol = 0


                ' Tipo is stored at Riga, while the other arrays are stored at NumCol, which grows
                ' by one per row and is raised to Riga when lower. They line up only when rows
                ' arrive in ascending Riga order. Rows 1 then 3 give NumCol 1 then 3, but rows 3
                ' then 1 put row 1's header at slot 4 and its type at slot 1.
                For Each TabP In TP.L_TabPers

                    .Titolo = TabP.Tito
                    i = TabP.Riga
                    .Col(i) = ""
                    .DP(i) = 0
                    Inc(.NumCol, Nothing)
                    If .NumCol < i Then Inc(.NumCol, i - .NumCol)
                    ' The field number decides the type: up to 100 is registry, 101-250 text,
                    ' 251-300 date and 301-2000 numeric. Above 2000 the catalogue's Tipo letter
                    ' decides: C is text, D is date, and N or empty is numeric, as is a missing
                    ' entry. DP 275 gives 2, and DP 2500 with catalogue type "D" also gives 2. Any
                    ' other letter leaves Tipo unchanged.
                    Select Case TabP.DP
                        Case Is <= 100
                            .Tipo(i) = 0
                        Case Is <= 250
                            .Tipo(i) = 1
                        Case Is <= 300
                            .Tipo(i) = 2
                        Case Is <= 2000
                            .Tipo(i) = 3
                        Case Else
                            Dim tipoCampo = cCampiDP.L_CampiDP.Find(Function(x) x.IDDP.Equals(TabP.DP))
                            If Not IsNothing(tipoCampo.Tipo) Then
                                Select Case tipoCampo.Tipo
                                    Case "C"
                                        .Tipo(i) = 1
                                    Case "D"
                                        .Tipo(i) = 2
                                    Case "N", ""
                                        .Tipo(i) = 3
                                End Select
                            Else
                                .Tipo(i) = 3
                            End If
                    End Select
                    .Col(.NumCol) = TabP.Descri
                    .DP(.NumCol) = TabP.DP
                    If TabP.DP > 0 Then ElencoDP = ElencoDP & "," & TabP.DP
                    .Conto(.NumCol) = TabP.Conto
                    .DaAv(.NumCol) = TabP.DaAv
                    .Descri(.NumCol) = TabP.Descri
                    ' An Ordine of 0 or less maps to 11, so all such columns share sort key
                    ' tmp111.
                    .Ordina(.NumCol) = IIf(TabP.Ordine > 0, TabP.Ordine, 11)
                Next
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the anagrafica row exists, the field values load and the filter
    ''' expression ends as "1"; any error returns False. It also fills GenDP and Categoria, which
    ''' CalcTabPer then writes, so it must run before anything reads them for this percipiente. The
    ''' historic loader chosen by m_Storico uses the m_Dal..m_Al range and is not passed ElencoDP.
    ''' </summary>
    Private Function VerificaStatoPercipiente() As Boolean
        Dim TestValoriFondi As Boolean
        Dim qual As Boolean()
        Dim I As Integer
        Dim Condizione As String
        Dim BilFiltri As Boolean
        VerificaStatoPercipiente = True
        ReDim qual(3)
        Try
            If AP.AnagraficaDP.Rows.Count > 0 Then
                If m_Storico Then
                    TestValoriFondi = UtilDatabaseGen.CaricaDPStoricoGen(Erogante, GenDP, m_Dal, m_Al, AP.AnagraficaDP.Rows(0)("CodDipendente"), Ordi, TipoArchR, m_IncludiCorrente)
                Else
                    TestValoriFondi = UtilDatabaseGen.CaricaValoriDPGen(Erogante, AP.AnagraficaDP.Rows(0)("CodDipendente"), ElencoDP, GenDP, g_chiamata.p_Parametri.TipoArchivio)
                End If
                If TestValoriFondi Then
                    ' With the qualifica option, the category text is the first ten characters of
                    ' the entry for field 133 followed by the text for field 134. Otherwise it is
                    ' the mansione text for field 428.
                    If g_chiamata.p_Parametri.qualifica Then
                        Categoria = ""
                        Categoria = Left(Cat(Erogante, GenDP(133).valore), 10)
                        Categoria = Categoria & " " & Cat.GetCategoria(Erogante, GenDP(134).valore)
                    Else
                        Categoria = ""
                        Categoria = Mans.GetMansione(Erogante, GenDP(428).valore)
                    End If

                    ' Each slot is tested, including unparsed ones. Only a DP of -1 is left out of
                    ' the expression; an unparsed slot keeps DP 0 and still adds its digit.
                    For I = LBound(m_Filtro) To UBound(m_Filtro)
                        qual(I) = TestaFiltri(I)
                    Next
                    Condizione = ""
                    For I = LBound(qual) To UBound(qual)
                        If m_Filtro(I).DP <> -1 Then
                            ' Each filter adds 1 for a pass or 0 for a fail (CInt of True is -1,
                            ' hence Abs), followed by the first letter of its join. A pass joined
                            ' with "A" and then a fail give "1A0".
                            Condizione = Condizione & Math.Abs(CInt(qual(I)))
                            If m_Filtro(I).Confronto <> "" Then Condizione = Condizione & Left(m_Filtro(I).Confronto, 1)
                        End If
                    Next
                    Dim UO As Integer
                    Dim UY As Integer
                    Dim UC As String
                    UO = InStr(Condizione, "A")
                    ' Every "A" is reduced before any "O", so AND binds tighter than OR. For
                    ' example, "1A0O1" becomes "0O1", then "1". When more than one digit remains
                    ' but neither letter does, the digits are joined with AND. An empty string
                    ' counts as a pass.
                    Do While Len(Condizione) > 1
                        If UO > 0 Then
                            ' Digits are combined with Long bit operations on 0 and 1, which give
                            ' "0" or "1" back in UC. A join letter with no digit after it makes
                            ' CLng fail, and the Catch then rejects the percipiente.
                            UC = CLng(Mid(Condizione, UO - 1, 1)) And CLng(Mid(Condizione, UO + 1, 1))
                            Condizione = Left(Condizione, UO - 2) & UC & Mid(Condizione, UO + 2)
                        Else
                            UY = InStr(Condizione, "O")
                            If UY > 0 Then
                                UC = CLng(Mid(Condizione, UY - 1, 1)) Or CLng(Mid(Condizione, UY + 1, 1))
                                Condizione = Left(Condizione, UY - 2) & UC & Mid(Condizione, UY + 2)
                            Else
                                Condizione = If(InStr(Condizione, "0") > 0, "0", "1")
                            End If
                        End If
                        UO = InStr(Condizione, "A")
                    Loop
                    If Condizione = "" Then Condizione = "1"
                    ' Converting the final "1" or "0" to Boolean gives True or False.
                    BilFiltri = Condizione
                Else
                    BilFiltri = False
                End If
                VerificaStatoPercipiente = BilFiltri
            Else
                VerificaStatoPercipiente = False
            End If
        Catch ex As Exception
            VerificaStatoPercipiente = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the first level from 1 to Livelli whose current value in GenDP differs from the
    ''' stored TestOrdi, or 0 when none differs. Levels with no field or on a date field (251-300)
    ''' never count. If level 1 is unchanged and level 2 changed, the result is 2.
    ''' </summary>
    Private Function TestLivelli() As Integer
        'Test Ordinamento  
        Dim J As Integer
        Try
            TestLivelli = 0
            For J = 1 To Ordi.Livelli
                Select Case Ordi.NDP(J)
                    Case Is = 0
                        TestLivelli = 0
                    Case Is <= 250
                        If TestOrdi(J) <> GenDP(Ordi.NDP(J)).valore Then TestLivelli = J
                    Case Is <= 300
                        TestLivelli = 0
                    Case Else
                        If TestOrdi(J) <> GenDP(Ordi.NDP(J)).valore Then TestLivelli = J
                End Select
                If TestLivelli <> 0 Then Exit For
            Next
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns True unless a comparison fails. A DP of -1 or a field missing from the catalogue
    ''' leaves True, and an error returns False.
    ''' </summary>
    Private Function TestaFiltri(n As Integer) As Boolean
        Dim ValoreFiltro As Decimal
        Dim quadra As Boolean
        quadra = True
        Try
            Select Case m_Filtro(n).DP
                Case -1 'Non altera la variabile
                ' Registry fields compare the anagrafica column named in the catalogue with the
                ' raw filter value through Object operators, so the column's own type drives the
                ' comparison.
                Case Is <= 100 'Campi Anagrafici
                    Dim campoDP = cCampiDP.L_CampiDP.Find(Function(x) x.IDDP.Equals(m_Filtro(n).DP))
                    If IsNothing(campoDP.Campo) Then Exit Try

                    ' An empty Operatore makes Asc fail, which the Catch turns into False.
                    Select Case VB.Asc(m_Filtro(n).Operatore)
                        Case Operatori.Maggiore
                            If Not (AP.AnagraficaDP(0).Item(campoDP.Campo) > m_Filtro(n).valore) Then quadra = False
                        Case Operatori.Minore
                            If Not (AP.AnagraficaDP(0).Item(campoDP.Campo) < m_Filtro(n).valore) Then quadra = False
                        Case Operatori.Uguale
                            If Not (AP.AnagraficaDP(0).Item(campoDP.Campo) = m_Filtro(n).valore) Then quadra = False
                        Case Operatori.Diverso
                            If Not (AP.AnagraficaDP(0).Item(campoDP.Campo) <> m_Filtro(n).valore) Then quadra = False
                        Case Operatori.MaggioreUguale
                            If Not (AP.AnagraficaDP(0).Item(campoDP.Campo) >= m_Filtro(n).valore) Then quadra = False
                        Case Operatori.MinoreUguale
                            If Not (AP.AnagraficaDP(0).Item(campoDP.Campo) <= m_Filtro(n).valore) Then quadra = False
                    End Select
                ' Text fields compare trimmed strings, so "ab " equals " ab".
                Case Is <= 250 'Campi Testo
                    Select Case VB.Asc(m_Filtro(n).Operatore)
                        Case Operatori.Maggiore
                            If Trim(GenDP(m_Filtro(n).DP).valore) > Trim(m_Filtro(n).valore) Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.Minore
                            If Trim(GenDP(m_Filtro(n).DP).valore) < Trim(m_Filtro(n).valore) Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.Uguale
                            If Trim(GenDP(m_Filtro(n).DP).valore) = Trim(m_Filtro(n).valore) Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.Diverso
                            If Trim(GenDP(m_Filtro(n).DP).valore) <> Trim(m_Filtro(n).valore) Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.MaggioreUguale
                            If Trim(GenDP(m_Filtro(n).DP).valore) >= Trim(m_Filtro(n).valore) Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.MinoreUguale
                            If Trim(GenDP(m_Filtro(n).DP).valore) <= Trim(m_Filtro(n).valore) Then
                                'continua
                            Else
                                quadra = False
                            End If
                    End Select
                ' Dates in dd/mm/yyyy are reordered to yyyymmdd before comparing. An empty value
                ' on either side becomes "00000000", which sorts before any real date, so an empty
                ' field fails a "greater than" test against any given date.
                Case Is <= 300 'Date
                    Dim Data As String
                    Dim DataF As String
                    If Trim(GenDP(m_Filtro(n).DP).valore) = "" Then
                        Data = "00/00/0000"
                    Else
                        Data = Trim(GenDP(m_Filtro(n).DP).valore)
                    End If
                    If Trim(m_Filtro(n).valore) = "" Then
                        DataF = "00/00/0000"
                    Else
                        DataF = Trim(m_Filtro(n).valore)
                    End If
                    Data = VB.Right(Data, 4) & VB.Mid(Data, 4, 2) & VB.Left(Data, 2)
                    DataF = VB.Right(DataF, 4) & VB.Mid(DataF, 4, 2) & VB.Left(DataF, 2)
                    Select Case VB.Asc(m_Filtro(n).Operatore)
                        Case Operatori.Maggiore
                            If Data > DataF Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.Minore
                            If Data < DataF Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.Uguale
                            If Data = DataF Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.Diverso
                            If Data <> DataF Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.MaggioreUguale
                            If Data >= DataF Then
                                'continua
                            Else
                                quadra = False
                            End If
                        Case Operatori.MinoreUguale
                            If Data <= DataF Then
                                'continua
                            Else
                                quadra = False
                            End If
                    End Select
                ' Numeric fields with Tipo 0 compare as numbers, and an empty filter value counts
                ' as 0. Tipo 1 compares trimmed text, so "10" is less than "9". Any other Tipo
                ' leaves the filter passing.
                Case Else 'Campi Numerici
                    Select Case m_Filtro(n).Tipo
                        Case 0
                            If m_Filtro(n).valore <> "" Then
                                ValoreFiltro = CDbl(m_Filtro(n).valore)
                            Else
                                ValoreFiltro = 0
                            End If
                            Select Case VB.Asc(m_Filtro(n).Operatore)
                                Case Operatori.Maggiore
                                    If Not (GenDP(m_Filtro(n).DP).valore > ValoreFiltro) Then quadra = False
                                Case Operatori.Minore
                                    If Not (GenDP(m_Filtro(n).DP).valore < ValoreFiltro) Then quadra = False
                                Case Operatori.Uguale
                                    If Not (GenDP(m_Filtro(n).DP).valore = ValoreFiltro) Then quadra = False
                                Case Operatori.Diverso
                                    If Not (GenDP(m_Filtro(n).DP).valore <> ValoreFiltro) Then quadra = False
                                Case Operatori.MaggioreUguale
                                    If Not (GenDP(m_Filtro(n).DP).valore >= ValoreFiltro) Then quadra = False
                                Case Operatori.MinoreUguale
                                    If Not (GenDP(m_Filtro(n).DP).valore <= ValoreFiltro) Then quadra = False
                            End Select
                        Case 1
                            Select Case VB.Asc(m_Filtro(n).Operatore)
                                Case Operatori.Maggiore
                                    If Trim(GenDP(m_Filtro(n).DP).valore) > Trim(m_Filtro(n).valore) Then
                                        'continua
                                    Else
                                        quadra = False
                                    End If
                                Case Operatori.Minore
                                    If Trim(GenDP(m_Filtro(n).DP).valore) < Trim(m_Filtro(n).valore) Then
                                        'continua
                                    Else
                                        quadra = False
                                    End If
                                Case Operatori.Uguale
                                    If Trim(GenDP(m_Filtro(n).DP).valore) = Trim(m_Filtro(n).valore) Then
                                        'continua
                                    Else
                                        quadra = False
                                    End If
                                Case Operatori.Diverso
                                    If Trim(GenDP(m_Filtro(n).DP).valore) <> Trim(m_Filtro(n).valore) Then
                                        'continua
                                    Else
                                        quadra = False
                                    End If
                                Case Operatori.MaggioreUguale
                                    If Trim(GenDP(m_Filtro(n).DP).valore) >= Trim(m_Filtro(n).valore) Then
                                        'continua
                                    Else
                                        quadra = False
                                    End If
                                Case Operatori.MinoreUguale
                                    If Trim(GenDP(m_Filtro(n).DP).valore) <= Trim(m_Filtro(n).valore) Then
                                        'continua
                                    Else
                                        quadra = False
                                    End If
                            End Select
                    End Select
            End Select
        Catch ex As Exception
            quadra = False
        End Try
        TestaFiltri = quadra
    End Function

    ''' <summary>
    ''' Adds worksheets through late binding until the workbook has at least nFogli of them.
    ''' Selecting the first sheet before each Add makes it active, so each new sheet goes in front
    ''' of it. A count already at or above nFogli adds nothing.
    ''' </summary>
    Private Sub AggiungiFogliExcel(oApp As Object, nFogli As Integer)

        Do While oApp.Worksheets.Count < nFogli
            oApp.Worksheets(1).Select()
            oApp.Worksheets.Add()

        Loop
    End Sub

    ''' <summary>
    ''' Clears levels Tipo to 3 of TNumDP for each field, together with their counters, and leaves
    ''' lower levels intact; Tipo 2 clears levels 2 and 3 only. Tipo must be 0 to 3 to stay inside
    ''' the arrays, except that a value above 3 simply clears nothing.
    ''' </summary>
    Friend Sub AzzeraTotali(Tipo As Integer)
        Dim I As Integer
        Dim J As Integer
        For J = Tipo To 3
            For I = LBound(TNumDP) To UBound(TNumDP)
                TNumDP(I, J) = 0
            Next
            CountElencati(J) = 0
        Next
    End Sub

    ''' <summary>
    ''' Builds a "value - description" label for a level from TestOrdi. Only a level on field 405
    ''' looks up a description, in cCentriCosto, by the integer part of the value. Any other level,
    ''' or an entry without Decc, gives "value - " with an empty description. An error returns
    ''' whatever was set before it, at least "".
    ''' </summary>
    Private Function SelDescrizione(Livello As Integer) As String

        SelDescrizione = ""
        Try
            Dim Result As Integer
            If Ordi.NDP(Livello) = 405 Then Result = 1
            If Result <> 0 Then
                Dim cent = cCentriCosto.L_TabCentriCosto.Find(Function(x) x.IDCent.Equals(CInt(Int(TestOrdi(Livello)))))
                If Not IsNothing(cent.Decc) Then SelDescrizione = cent.Decc
                SelDescrizione = CStr(TestOrdi(Livello)) & " - " & SelDescrizione
            Else
                SelDescrizione = CStr(TestOrdi(Livello)) & " - " & SelDescrizione
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds each GenDP value whose Tipo is "N", from field 301 upward, into each level from Tipo
    ''' down to 0, so Tipo 2 adds it to levels 2, 1 and 0. An error stops the pass and leaves the
    ''' totals partly added.
    ''' </summary>
    Private Sub GeneraTotali(Tipo As Integer)
        Dim I As Integer
        Dim J As Integer
        Try
            For J = Tipo To 0 Step -1
                For I = 301 To UBound(GenDP)
                    If GenDP(I).Tipo = "N" Then
                        TNumDP(I, J) = TNumDP(I, J) + GenDP(I).valore
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

End Module
