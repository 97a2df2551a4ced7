''' <summary>
''' Builds the temporary print rows for the payroll ledger pages, the optional presence pages and
''' their causal legend, for every percipiente of every erogante in the call's lists.
''' StampaLibroUnico and GP_StampaLibroUnico first clear the user's old rows, then for each erogante
''' load its record, period and authorisation texts. For each percipiente they call
''' VerificaStatoPercipiente, which fills the shared GenDP, Categoria, RecINAIL, INPS and
''' CentroCosto, before any Inserisci* routine reads them. InserisciTmpCorpo sets nPagine, which
''' InserisciTmpLibroUnico then uses to emit one header row per page. In official runs each numbered
''' page takes NumCedolino, is recorded by MemoNumCed and advances the counter, so both entry points
''' return the last number used.
''' </summary>
Module Cedolino

    Public Const DPObbligoPresenze = 2498   'A63

    ''' <summary>
    ''' One entry per erogante handled in an official run, appended with ReDim Preserve after index
    ''' 0 is created empty. The last entry always belongs to the current erogante: CaricaGenPerc
    ''' writes its MensElab and Competenza, and each numbered page overwrites Fine. In non-official
    ''' runs CaricaGenPerc writes into index 0.
    ''' </summary>
    Public NumElab() As TNumElab
    ''' <summary>
    ''' Filled once per erogante by SetAutorizzazioneLU and, for the two duplication and shading
    ''' flags, by ImpostaRetinato. The text builders read it, InserisciTmpLibroUnico uses its
    ''' TipoCed to choose the MemoNumCed type, and InserisciTmpCorpo uses its RigheCed as rows per
    ''' page.
    ''' </summary>
    Public RecAutorizzazioni As TAutorizzazioni
    ''' <summary>
    ''' Indexed directly by percipiente code and resized to the highest code of the current
    ''' erogante. Any code above that bound makes the flag assignments throw.
    ''' </summary>
    Public MostraReport() As TMostraReport
    ''' <summary>
    ''' Running page count across the whole run. It is reset by both entry points and written as n10
    ''' on every ledger and presence header row.
    ''' </summary>
    Private ContaPagine As Long
    ''' <summary>
    ''' Current erogante and percipiente records. Almost every routine reads Rows(0) of their
    ''' tables, so they must be loaded for the current codes before any Inserisci* call.
    ''' </summary>
    Dim AE As New clsAnagraficaEroganti(0, 0, "", "")
    Dim AP As New clsAnagraficaPercipienti()
    ''' <summary>
    ''' Values of the current percipiente indexed by DP number, with valid indexes 0 to 4000.
    ''' VerificaStatoPercipiente reloads it each time it succeeds; the Inserisci* routines only read
    ''' it.
    ''' </summary>
    Dim GenDP(4000) As UtilDatabaseGen.T_GenDP
    Dim Cat As New clsCategoria
    Private Const CedWidth1 = 74
    Private Const CedWidth2 = 110
    ''' <summary>
    ''' Codes of the current erogante and percipiente. The entry points set them, and the other
    ''' routines use them in their queries and row keys.
    ''' </summary>
    Private Erogante As Long
    Private Percip As Long
    ''' <summary>
    ''' When True, pages are numbered from NumCedolino and recorded in w_RiepINAILNewtmp, and the
    ''' first-line authorisation text is added.
    ''' </summary>
    Private Ufficiale As Boolean

    ''' <summary>
    ''' Next number to print on an official page. It is incremented after each numbered page, so
    ''' after a run it is one past the last number used.
    ''' </summary>
    Private NumCedolino As Long
    Private ElencoErog As String
    Private ElencoPerc As String
    Private RecINAIL As TINAIL
    Private Mansioni As clsMansioni
    ''' <summary>
    ''' Field description per DP number for the current erogante, filled by CaricaGenPerc. It
    ''' supplies the labels for the configurable value columns of the ledger page.
    ''' </summary>
    Dim CampiDP(4000) As String
    Private Ris As clsRisultatiElaborazioni

    ''' <summary>
    ''' Marital status descriptions. Entry 0 is an empty string and entry n holds the nth row read,
    ''' so the percipiente field s27 is used directly as the index.
    ''' </summary>
    Dim StatoCivile() As String
    Dim Categoria As String
    Dim Periodo As String
    Dim Competenza As String
    Dim INPS As String
    Dim Pagamento As String
    Dim CentroCosto As String
    Dim DataSt As String
    Dim AutINAIL_C As String
    Dim VisualizModPaga As Boolean
    Dim HDFont As Integer, HDLFont As Integer
    Dim Grassetto As Integer
    Dim FileLogoTmp As String
    Dim FileBollTmp As String

    ''' <summary>
    ''' Selects the numbering and presence layout. The existing comments name 0 as Normale, 1 as
    ''' Differenziata and 2 as Presenze. Value 1 writes ledger pages only when presences exist, and
    ''' value 2 never writes presence pages.
    ''' </summary>
    Dim mPagaPres As Integer
    ''' <summary>
    ''' Used as a Boolean, where any non-zero value counts as True. When non-zero, the presence flag
    ''' goes on the last ledger page and presence pages follow each percipiente; when zero and
    ''' mPagaPres is 0, presence pages are written in a second pass.
    ''' </summary>
    Dim mSequenza As Integer

    ''' <summary>
    ''' Output buffers written by StampaAutorizzazioneLU and StampaAutorizzazioneLUCalce. Callers
    ''' must invoke the builder immediately before copying the buffer into a row, because the next
    ''' call overwrites it.
    ''' </summary>
    Private m_DataStampa As String
    Private m_AutorizzazioneLU As String
    Private m_AutorizzazioneLUCalce As String
    ''' <summary>
    ''' Number of ledger pages for the current percipiente. It is set by InserisciTmpCorpo, or
    ''' forced to 1 when no body rows are produced.
    ''' </summary>
    Private nPagine As Integer
    ''' <summary>
    ''' Set to True by the presence routines as soon as a percipiente has presence rows. It is reset
    ''' only at the start of each entry point.
    ''' </summary>
    Private MostraPresenze As Boolean

    ''' <summary>
    ''' The DP 1620 value of the current percipiente, loaded by VerificaStatoPercipiente. When it
    ''' equals 1, StampaLibroUnico skips all presence processing for that percipiente.
    ''' </summary>
    Private m_NumDP1620 As Decimal
    ''' <summary>
    ''' Rebuilds StatoCivile from T_TabStatoCivile. It must run before InserisciTmpLibroUnico, which
    ''' indexes the array by the s27 value.
    ''' </summary>
    Private Sub CaricaStatoCivile()
        Dim Rec As SqlClient.SqlDataReader = Nothing
        ' Starting from a single empty element makes the first row read land at index 1.
        ReDim StatoCivile(0)
        EseguiSQLRS("SELECT * FROM T_TabStatoCivile", Rec, GlobGen.CreateCommand)
        While Rec.Read()
            ' The array grows by one slot per row, and the slot is filled with the description, or
            ' "" when it is null.
            ReDim Preserve StatoCivile(UBound(StatoCivile) + 1)
            StatoCivile(UBound(StatoCivile)) = Nz(Rec("Descrizione"), "", True)
        End While
        Rec.Close()
    End Sub
    ''' <summary>
    ''' Returns True when the proposed starting number Inizio is already used, or when any higher
    ''' number exists. Example: with numbers 100 to 150 stored, Inizio 120 and Inizio 90 both give
    ''' True, while 151 gives False. Without CodErogante the search covers every erogante whose o6
    ''' is not 1. Any exception returns the value reached so far.
    ''' </summary>
    Public Function TestInizioNumerazioneLibroUnico(Inizio As Long, Optional CodErogante As Integer = Nothing) As Boolean
        Dim Rec As SqlClient.SqlDataReader = Nothing
        Dim Sql As String
        Dim Rit As Boolean = False

        Try
            ' The number is concatenated straight into the SQL text, so Inizio must be numeric.
            Sql = "SELECT * FROM g_NumeriLibroUnico WHERE NumCed = " & Inizio
            ' For an Integer, comparing with Nothing compares with 0, so passing 0 behaves exactly
            ' like omitting the code.
            If CodErogante <> Nothing Then
                Sql &= " AND CodErogante = " & CodErogante
            Else    'se non ho passato il codice Erogante NON devo generare l'avviso ma semplicemente mostrare la riga come "bianca" in Parametri Libro Unico
                Sql &= " AND CodErogante NOT IN (SELECT CodErogante FROM G_AnaErog WHERE ISNULL(o6,0) = 1) "
            End If
            EseguiSQLRS(Sql, Rec, GlobEro.CreateCommand)
            If Rec.HasRows Then Rit = True
            Rec.Close()

            'se non ho trovato alcun numero di Cedolino uguale a quello proposto, lo confronto con il valore successivo
            If Not Rit Then
                ' Only the existence of a higher number matters; TOP 1 with ORDER BY NumCed just
                ' limits the result to the first one found.
                Sql = "SELECT TOP 1 * FROM g_NumeriLibroUnico WHERE NumCed > " & Inizio
                If CodErogante <> Nothing Then
                    Sql &= " AND CodErogante = " & CodErogante
                Else    'se non ho passato il codice Erogante NON devo generare l'avviso ma semplicemente mostrare la riga come "bianca" in Parametri Libro Unico
                    Sql &= " AND CodErogante NOT IN (SELECT CodErogante FROM G_AnaErog WHERE ISNULL(o6,0) = 1) "
                End If
                Sql &= " ORDER BY NumCed"
                EseguiSQLRS(Sql, Rec, GlobEro.CreateCommand)
                If Rec.HasRows Then Rit = True
                Rec.Close()
            End If

        Catch Ex As Exception

        End Try

        ' False is returned only when neither query finds a row.
        Return Rit

    End Function

    ''' <summary>
    ''' Loads everything the print routines read for the current percipiente. It requires AP to have
    ''' been initialised for Erogante and Percip. With VerificaElab True, the percipiente qualifies
    ''' only if flst is set; with False, any percipiente that has a record qualifies. On success it
    ''' fills GenDP, Categoria, Pagamento, INPS, RecINAIL, CentroCosto and m_NumDP1620, and it may
    ''' duplicate presences. It returns False when the percipiente does not qualify.
    ''' </summary>
    Private Function VerificaStatoPercipiente(Optional VerificaElab As Boolean = True) As Boolean
        Dim Rit As Boolean = True
        Dim Gdp(4000) As UtilDatabaseGen.T_GenDP
        Try

            'aggiunto test obbligativo di anagrafe dipendente valida
            If AP.AnagraficaDP.Rows.Count > 0 And AP.AnagraficaDP.Rows(0)("flst") Or AP.AnagraficaDP.Rows.Count > 0 And Not VerificaElab Then

                ' c'e un record nel database percipienti quindi va bene se l'elaborazione è stata fatta oppure no.
                If VerificaElab Then
                    ' The second argument of CaricaDPGen is 1 when the elaborated flag is required
                    ' or flst is set, and 0 otherwise.
                    UtilDatabaseGen.CaricaDPGen(Erogante, 1, GenDP, Percip)
                Else
                    If CBool(Nz(AP.AnagraficaDP.Rows(0)("flst"), False, True)) Then
                        UtilDatabaseGen.CaricaDPGen(Erogante, 1, GenDP, Percip)
                    Else
                        UtilDatabaseGen.CaricaDPGen(Erogante, 0, GenDP, Percip)
                    End If
                End If

                'Anagrafica Elaborata='S'
                Categoria = ""
                ' Cat must be initialised for this erogante before the default lookup and
                ' GetCategoria resolve codes. Example: category code "4" keeps the first 11
                ' characters plus a dot, and then the level and any apprentice suffix are
                ' appended.
                Cat.Init(Erogante)
                If GenDP(133).valore = "4" Then    'Categoria Dirigente
                    Categoria = Left(Cat(Erogante, GenDP(133).valore), 11) & "."
                Else
                    Categoria = Cat(Erogante, GenDP(133).valore)
                End If

                ' Entry 138 equal to "A" and entry 158 equal to "1" each add their own suffix, and
                ' both can appear together.
                Categoria &= " " & Cat.GetCategoria(Erogante, GenDP(134).valore)  'Livello
                If GenDP(138).valore = "A" Then
                    Categoria &= " (App.)"
                End If
                If GenDP(158).valore = "1" Then
                    Categoria &= " (Ex App.)"
                End If

                ' Any payment code other than the five listed leaves Pagamento empty.
                ' InserisciTmpLibroUnico prints it only on the last page, when the net value is
                ' positive and VisualizModPaga is set.
                Pagamento = ""
                Select Case GenDP(131).valore
                    Case "A"
                        Pagamento = "Pag. Assegno Circolare"
                    Case "B"
                        Pagamento = "Pag. Assegno Bancario"
                    Case "C"
                        Pagamento = "Pag. Contanti"
                    Case "V"
                        Pagamento = "Pag. Accredito su C/C"
                    Case "P"
                        Pagamento = "Pag. Carta Prepagata"
                End Select

                Dim fl As New clsFiliali(Erogante, "")
                INPS = ""
                If GenDP(1026).valore = 0 Then
                    INPS = Trim(Nz(AE.dataTable.Rows(0)("Main"), "", True))
                Else
                    ' Attenzione:
                    ' ho qualche dubbio su questa istruzione; dobbiamo cercare la filiale INPS che ha codice = GenDP(1026).valore
                    ' questo può essere un codice diverso dal tag So, "il codice corrente"
                    INPS = fl.FilialeINPS(Int(GenDP(1026).valore))
                End If
                ' The last two characters are separated by a space. Example: "1234567890" becomes
                ' "12345678 90". Values of two characters or fewer are left as they are.
                If Len(INPS) > 2 Then
                    INPS = Trim(Left(INPS, Len(INPS) - 2)) & " " & Right(INPS, 2)
                End If
                ' The address starts from the erogante record. When entry 468 is non-zero, it is
                ' replaced by the address of the filiale whose Codice equals that entry. The code
                ' and item are filled only when entry 121 is not blank.
                With RecINAIL
                    .Inail = ""
                    .Voce = ""
                    .Indi = ""
                    .Comu = ""
                    .Indi = Trim(Nz(AE.dataTable.Rows(0)("Indi"), "", True))
                    .Comu = Trim(Nz(AE.dataTable.Rows(0)("Comu"), "", True))

                    If GenDP(468).valore = 0 Then
                        If Trim(GenDP(121).valore) <> "" Then
                            .Inail = Trim(Nz(AE.dataTable.Rows(0)("Mail"), "", True))
                            .Voce = Trim(Nz(AE.dataTable.Rows(0)("s21"), "", True))
                        End If
                    Else
                        ' Setting i to the row count ends the loop after the first matching
                        ' filiale. If no filiale matches, the erogante address remains and the
                        ' code stays empty.
                        For i = 0 To fl.Filiali.Rows.Count - 1
                            If fl.Filiali.Rows(i)("Codice") = Int(GenDP(468).valore) Then
                                If Trim(GenDP(121).valore) <> "" Then
                                    .Inail = Trim(Nz(fl.Filiali.Rows(i)("Mail"), "", True))
                                    .Voce = Trim(Nz(fl.Filiali.Rows(i)("vota"), "", True))
                                End If
                                .Indi = Trim(Nz(fl.Filiali.Rows(i)("Indi"), "", True))
                                .Comu = Trim(Nz(fl.Filiali.Rows(i)("Comu"), "", True))
                                i = fl.Filiali.Rows.Count
                            End If
                        Next
                    End If

                    ' Same two-character split as INPS. Example: "ABCDEFGH12" becomes "ABCDEFGH
                    ' 12".
                    If Len(.Inail) > 2 Then
                        .Inail = Trim(Left(.Inail, Len(.Inail) - 2)) & " " & Right(.Inail, 2)
                    End If
                End With

                ' The result is the code, a dash and the cost centre description. Example: code 12
                ' with description "Vendite" gives "12-Vendite". If the description is not found
                ' the result is "12-", and code 0 with no description is cleared.
                CentroCosto = GenDP(405).valore & "-"
                Dim CC As New clsCentriCosto(Erogante, Int(GenDP(405).valore), "")
                If CC.CentriCosto.Read Then
                    CentroCosto &= Trim(Nz(CC.CentriCosto("decc"), "", True))
                End If
                If CentroCosto = "0-" Then CentroCosto = ""

                ' Presences are duplicated only when the flag loaded by ImpostaRetinato is set and
                ' enda holds a number.
                If RecAutorizzazioni.DuplicazionePresenze AndAlso IsNumeric(AP.AnagraficaDP.Rows(0)("enda").value) Then
                    DuplicaPresenzePercipiente(Erogante, AP.AnagraficaDP.Rows(0)("enda"), Percip)
                End If

                ' Entry 1620 is loaded into the local Gdp array, leaving GenDP untouched. The mode
                ' follows flst in the same way as the main load.
                If AP.AnagraficaDP.Rows(0)("flst") Then
                    CaricaValoriDPGen(Erogante, Percip, "1620", Gdp, 1)
                Else
                    CaricaValoriDPGen(Erogante, Percip, "1620", Gdp, 0)
                End If
                ' StampaLibroUnico reads this value to decide whether presence processing runs.
                m_NumDP1620 = Gdp(1620).valore

            Else
                Rit = False
            End If
        Catch Ex As Exception
        End Try
        ' Any exception inside the block returns the initial value True.
        Return Rit
    End Function

    ''' <summary>
    ''' Loads the DP descriptions and the period texts for the current erogante. An empty Peri takes
    ''' the period, MensElab and Competenza from the AM values of the month. Otherwise Peri is read
    ''' as month/year and prefixed with "01/" to form a date. TestBollato calls this again, so the
    ''' values always reflect the last call.
    ''' </summary>
    Private Sub CaricaGenPerc(Peri As String)
        Dim Rec As SqlClient.SqlDataReader = Nothing
        Dim Y As Long

        Try
            ' Indexes 1 to 4000 are cleared so that no description is left over from the previous
            ' erogante.
            For Y = 1 To 4000
                CampiDP(Y) = ""
            Next
            EseguiSQLRS("SELECT * FROM z_CampiDP WHERE CodErogante = " & Erogante, Rec, GlobEro.CreateCommand)
            If Rec.HasRows Then
                While Rec.Read()
                    ' IDDP is used directly as the array index. A value above 4000 throws, which
                    ' ends the routine before the period fields are set.
                    CampiDP(Rec("IDDP")) = Nz(Rec("Deco"), "", True)
                End While
            End If
            Rec.Close()

            ' With an explicit Peri, NumElab's Competenza is cleared while the module-level
            ' Competenza becomes the date text of the first of that month. InserisciTmpPresenze
            ' reads that text by position to build its day columns.
            Select Case Peri
                Case ""
                    Periodo = ""
                    AM.CaricaAusMese(Erogante)
                    Periodo = Nz(AM.GetVal(1), "", True)
                    NumElab(UBound(NumElab)).MensElab = Nz(AM.GetVal(2), "", True)
                    NumElab(UBound(NumElab)).Competenza = Nz(AM.GetVal(3), "", True)
                    Competenza = Nz(AM.GetVal(5), "", True)
                Case Else
                    Periodo = UCase(Format(CDate("01/" & Peri), "MMMM YYYY"))
                    NumElab(UBound(NumElab)).Competenza = ""
                    Competenza = CDate("01/" & Peri)
            End Select
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores the current page number for the user in w_RiepINAILNewtmp, keyed by user, number and
    ''' erogante. It updates the row if one already exists, otherwise it inserts one. It records the
    ''' period, print date, a type code (1, 4 or 5 in the calling code), the sede text, the
    ''' province, entry 468, the percipiente and the Memorizza flag. Callers pass Memorizza True
    ''' only for the first page of a percipiente, and they call it before incrementing NumCedolino.
    ''' </summary>
    Private Sub MemoNumCed(Tipo As Integer, Optional Memorizza As Boolean = False)
        Dim Sql As String
        Dim Rec As SqlClient.SqlDataReader = Nothing
        Dim DataSql As String = ""

        Try
            ' Only the first ten characters of DataSt are used. Style 103 makes SQL Server read
            ' them as day/month/year.
            If IsDate(Left(DataSt, 10)) Then
                DataSql = "CONVERT(smalldatetime, '" & Left(DataSt, 10) & "', 103)"
            End If
            ' The count decides between UPDATE and INSERT, so at most one row exists per user,
            ' number and erogante.
            EseguiSQLRS("SELECT  count(*) as n FROM w_RiepINAILNewtmp WHERE IDUtente = " & g_chiamata.p_IDUtente & " AND NumCed = " & NumCedolino & " AND Codice = " & Erogante, Rec, GlobGen.CreateCommand)
            If Rec.Read() AndAlso Nz(Rec("n"), 0, True) > 0 Then
                ' modificata modalità di scrittura per conversione per avere una rappresentazione della data "canonica"
                Sql = "UPDATE w_RiepINAILNewtmp SET Codice = " & Erogante & ", Periodo = '" & Replace(NumElab(UBound(NumElab)).Competenza, "'", "''") & "', Data = " & DataSql &
                    ", Tipo = " & Tipo & ", CodSede = '" & MyInstr(AutINAIL_C, "'") & "', Prov = '" & Replace(Nz(AP.AnagraficaDP.Rows(0)("Pvla"), "", True), "'", "''") & "', " &
                    "Filiale = " & GenDP(468).valore & ", " &
                    "Memorizza = " & IIf(Memorizza, 1, 0) & ", " &
                    "CodPercipiente = " & AP.AnagraficaDP.Rows(0)("CodDipendente") & " " &
                    "WHERE IDUtente = " & g_chiamata.p_IDUtente & " AND NumCed = " & NumCedolino & " AND Codice = " & Erogante
            Else
                ' Text values have their single quotes doubled, or go through MyInstr, before
                ' being embedded in the SQL text.
                Sql = "INSERT INTO w_RiepINAILNewtmp (IDUtente, NumCed, Codice, Periodo, Data, Tipo, CodSede, Prov, Filiale, CodPercipiente, Memorizza) " &
                    "VALUES (" & g_chiamata.p_IDUtente & ", " & NumCedolino & ", " & Erogante & ", '" & Replace(NumElab(UBound(NumElab)).Competenza, "'", "''") & "', " & DataSql & ", " & Tipo & ", '" & MyInstr(AutINAIL_C, "'") & "', '" & Replace(Nz(AP.AnagraficaDP.Rows(0)("Pvla"), "", True), "'", "''") & "', " &
                    GenDP(468).valore & ", " & AP.AnagraficaDP.Rows(0)("CodDipendente") & ", " & IIf(Memorizza, 1, 0) & ")"
            End If
            Rec.Close()
            ' Any exception while building or running the statement is swallowed, and no row is
            ' written.
            EseguiSQL(Sql, GlobGen.CreateCommand, False)
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the first-line numbering authorisation text into m_AutorizzazioneLU from the NU
    ''' fields; aZero forces an empty text. Example: number "12", no date and sede "S1" gives
    ''' "Autorizz. Numerazione. Unica 12 - " followed by " - Codice sede S1". With all three fields
    ''' empty the result is "".
    ''' </summary>
    Public Sub StampaAutorizzazioneLU(Optional Verticale As Boolean = True, Optional aZero As Boolean = False)
        Dim S As String = ""
        Dim Scodice As String

        Try

            ' S stays empty when aZero is set or no NU field is filled, so an earlier text never
            ' survives.
            If aZero = False Then
                With RecAutorizzazioni
                    If .NUNumero <> "" Or .NUData <> "" Or .NUSede <> "" Then
                        'prima riga
                        S = IIf(.NUNumero <> "", "Autorizz. Numerazione. Unica " & .NUNumero & " - ", "") & IIf(.NUData <> "", IIf(.NUNumero <> "", "del " & .NUData, "Autorizz. Numerazione Unica del " & .NUData), "") & IIf(.NUSede <> "", " - Codice sede " & .NUSede, "")
                    End If
                End With
            End If
            ' The buffer is overwritten on every call and read right afterwards as TMP199.
            m_AutorizzazioneLU = S
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the footer authorisation text into m_AutorizzazioneLUCalce. Tipo 1 uses the Pa fields
    ''' for the ledger pages. Tipos 2 and 3 use the Pr fields for presence pages with differentiated
    ''' or normal layout. When the APW flag is True, which SetAutorizzazioneLU keeps only if no
    ''' authorisation data was found, a fixed text is chosen instead. Any Tipo other than 1 to 3
    ''' gives "".
    ''' </summary>
    Public Sub StampaAutorizzazioneLUCalce(Optional Tipo As Integer = 1)
        Dim S As String = ""
        Dim Scodice As String

        Try
            Select Case Tipo
                Case 1  'Seconda riga dell'Autorizzazione PA
                    With RecAutorizzazioni
                        ' Under Tipo 1 only the TipoCed values 117 and 119 have a fixed text; 118
                        ' and 120 give "".
                        If .PaAPW Then
                            Select Case .TipoCed
                                Case 117
                                    S = "Autorizzazione INAIL n. 33 del 08/01/2009"
                                Case 119
                                    S = "Autorizzazione INAIL n. 629 del 27/10/2011"
                            End Select
                        Else
                            ' Only the filled parts are joined. Example: sede "S1" with number "7"
                            ' gives "Codice sede S1 - Autorizzazione n. 7 - " followed by "del"
                            ' and the date, when a date is present.
                            S = IIf(.PaSede <> "", "Codice sede " & .PaSede & " - ", "") & IIf(.PaNumero <> "", "Autorizzazione n. " & .PaNumero & " - ", "") & IIf(.PaData <> "", IIf(.PaNumero <> "", "del " & .PaData, "Autorizzazione del " & .PaData) & "", "")
                        End If
                    End With
                ' The Pr fields use the same joining rule as the Pa fields.
                Case 2  'Presenze Pag. Differenziata
                    With RecAutorizzazioni
                        If .PrAPW Then
                            S = "Autorizzazione INAIL n. 34 del 08/01/2009"
                        Else
                            S = IIf(.PrSede <> "", "Codice sede " & .PrSede & " - ", "") & IIf(.PrNumero <> "", "Autorizzazione n. " & .PrNumero & " - ", "") & IIf(.PrData <> "", IIf(.PrNumero <> "", "del " & .PrData, "Autorizzazione del " & .PrData) & "", "")
                        End If
                    End With
                Case 3  'Presenze Pag. Normale
                    With RecAutorizzazioni
                        If .PrAPW Then
                            S = "Autorizzazione INAIL n. 566 del 20/04/2009"
                        Else
                            S = IIf(.PrSede <> "", "Codice sede " & .PrSede & " - ", "") & IIf(.PrNumero <> "", "Autorizzazione n. " & .PrNumero & " - ", "") & IIf(.PrData <> "", IIf(.PrNumero <> "", "del " & .PrData, "Autorizzazione del " & .PrData) & "", "")
                        End If
                    End With
            End Select

            ' As with the first line, the buffer is replaced on every call.
            m_AutorizzazioneLUCalce = S
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the first-line numbering text built by the same rules as StampaAutorizzazioneLU,
    ''' without touching m_AutorizzazioneLU.
    ''' </summary>
    Public Function AutorizzazioneLU(Optional aZero As Boolean = False) As String
        Dim S As String = ""

        Try

            If aZero = False Then
                With RecAutorizzazioni
                    If .NUNumero <> "" Or .NUData <> "" Or .NUSede <> "" Then
                        'prima riga
                        S = IIf(.NUNumero <> "", "Autorizz. Numerazione. Unica " & .NUNumero & " - ", "")
                        S &= IIf(.NUData <> "", IIf(.NUNumero <> "", "del " & .NUData, "Autorizz. Numerazione Unica del " & .NUData), "")
                        S &= IIf(.NUSede <> "", " - Codice sede " & .NUSede, "")
                    End If
                End With
            End If
        Catch Ex As Exception

        End Try
        ' An empty string is returned when aZero is set, when every NU field is empty, or after an
        ' exception.
        Return S
    End Function

    ''' <summary>
    ''' Writes one row per printable causale, with its 31 daily values, for the percipiente and
    ''' period. Only the LD False branch does any work. Rows use model 501, or 503 when GP is set,
    ''' on the given page. Only P_GesPresenzeLU rows with a positive tvmor or tVmgg are read, and
    ''' only causali whose Stampa field is empty are written.
    ''' </summary>
    Public Sub InserisciPresenze(Periodo As String, CodDipendente As Long, LD As Boolean, Optional Pagina As Integer = 1, Optional GP As Boolean = False)
        Dim TSD_Causali As TCausali
        Dim i As Integer
        Dim ContinuaRicerca As Boolean = True
        Dim RecP As SqlClient.SqlDataReader = Nothing
        Dim RecN As SqlClient.SqlDataReader = Nothing
        Dim RecC As SqlClient.SqlDataReader = Nothing
        Dim Rec As New clsStampeTemporanee
        Dim o As Long, v As Decimal
        Dim seq As Integer
        Dim nDP As Integer

        Try
            ' The GP flag selects a separate model number, so the two print flows keep their rows
            ' apart.
            If GP Then
                nDP = 503
            Else
                nDP = 501
            End If

            Select Case LD
                Case False
                    'Primo tentativo di ricerca - determino se inserire o no presenze
                    EseguiSQLRS("SELECT * FROM P_GesPresenzeLU WHERE CodErogante = " & Erogante & " AND Peri = '" & Replace(Periodo, "'", "''") & "'" & " AND CodDipendente = " & CodDipendente & " AND (tvmor > 0 or tVmgg > 0)", RecP, GlobEro.CreateCommand)
                    ' MostraPresenze is only ever raised here, never cleared.
                    If RecP.HasRows Then
                        'inserisco la tabella delle presenze a login
                        MostraPresenze = True
                    End If

                    ' RecN and RecC are opened while RecP is still being read, so the connection
                    ' behind GlobEro has to allow several open readers at once.
                    While RecP.Read()
                        EseguiSQLRS("SELECT Stampa FROM P_TabCauPre WHERE CodErogante = " & Erogante & " AND Codi = " & Nz(RecP("Codi"), "", True), RecN, GlobEro.CreateCommand)
                        ' A causale with a non-empty Stampa field is skipped entirely, and it also
                        ' gets no legend row in InserisciTmpCausPresenze.
                        If RecN.Read() AndAlso Nz(RecN("Stampa"), "", True) = "" Then
                            Rec.Addnew(Erogante, Percip, nDP, 1, Pagina)
                            ' The daily columns are taken by position as the 31 columns that
                            ' follow the one before g01. The loop therefore assumes g01 to g31 are
                            ' consecutive in the result.
                            seq = RecP.GetOrdinal("g01") - 1
                            ' il grid 31 colonne ma devo mettere le 11 colonne totali si intende nella riga.
                            For i = 1 To 31
                                ' Numeric zero days become an empty cell. Other numbers are
                                ' formatted with a thousands separator and two decimals, and
                                ' non-numeric values are copied as text.
                                If IsNumeric(Nz(RecP.GetValue(seq + i), 0, True)) Then
                                    v = CDbl(Nz(RecP.GetValue(seq + i), 0, True))
                                    If v <> 0 Then
                                        Rec.AddField("tmp" & Format(i, "000"), Format(v, "##,##0.00"))
                                    Else
                                        Rec.AddField("tmp" & Format(i, "000"), "")
                                    End If
                                Else
                                    Rec.AddField("tmp" & Format(i, "000"), Nz(RecP.GetValue(seq + i), "", True))
                                End If
                            Next

                            ' n01 holds the causale code, and TMP150 holds its description from
                            ' P_TabCauPre when it is found.
                            Rec.AddField("n01", Nz(RecP("Codi"), 0, True))

                            EseguiSQLRS("SELECT Caus FROM P_TabCauPre WHERE CodErogante = " & Erogante & " AND Codi = " & Nz(RecP("Codi"), 0, True), RecC, GlobEro.CreateCommand)

                            If RecC.Read Then
                                Rec.AddField("TMP150", Nz(RecC("Caus"), "", True))
                            End If
                            RecC.Close()

                            ' tmp101 and tmp102 hold the two totals. tmp103 is written once for
                            ' each total that is non-zero.
                            If Nz(RecP("tvmor"), 0, True) <> 0 Then
                                Rec.AddField("tmp101", Format(Nz(RecP("tvmor"), "", True), "##,##0.00"))
                                Rec.AddField("tmp103", Format(Nz(RecP("tvmor"), "", True), "##,##0.00"))
                            End If
                            If Nz(RecP("tvmgg"), 0, True) <> 0 Then
                                Rec.AddField("tmp102", Format(Nz(RecP("tvmgg"), "", True), "##,##0.00"))
                                Rec.AddField("tmp103", Format(Nz(RecP("tvmgg"), "", True), "##,##0.00"))
                            End If

                            ' UpdateDT commits the row built since the last Addnew.
                            Rec.UpdateDT()
                        End If
                        RecN.Close()
                    End While

                    RecP.Close()
                ' ContinuaRicerca is True, so this case catches LD True and does nothing here.
                Case ContinuaRicerca

            End Select

            ' Readers and the row builder are released here. A database fault is swallowed by the
            ' empty handler below.
            RecP = Nothing
            Rec = Nothing

        Catch Ex As Exception
            'Gestire errore in caso di Fault del Database

        End Try
    End Sub

    ''' <summary>
    ''' Checks whether the percipiente has presences to show and, when InserisciTMP is True, writes
    ''' the causale legend rows (model 500, or 502 with GP). LD False looks for rows whose totals
    ''' are non-zero and returns True when any exist. LD True looks for rows with a non-empty
    ''' Descrizione and returns True when there are none. Callers store the result as PresenzeLD.
    ''' With InserisciTMP False only the check runs.
    ''' </summary>
    Public Function InserisciTmpCausPresenze(Periodo As String, CodDipendente As Integer, LD As Boolean, InserisciTMP As Boolean, Optional nPagina As Integer = 1, Optional GP As Boolean = False) As Boolean
        Dim TSD_Causali As TCausali
        Dim i As Integer
        Dim ContinuaRicerca As Boolean = True
        Dim RecP As SqlClient.SqlDataReader = Nothing
        Dim RecN As SqlClient.SqlDataReader = Nothing
        Dim Rec As New clsStampeTemporanee
        Dim Err As Boolean
        Dim Pagina As Integer = 0
        Dim nDP As Integer

        Try
            Err = False

            ' The GP flag selects a separate model number, so the two print flows keep their rows
            ' apart.
            If GP Then
                nDP = 502
            Else
                nDP = 500
            End If

            ' The outcome is raised before any row is written, so a True result does not mean a
            ' legend row was produced.
            Select Case LD
                Case False
                    'Primo tentativo di ricerca - determino se inserire o no presenze
                    EseguiSQLRS("SELECT * FROM P_GesPresenzeLU WHERE CodErogante = " & Erogante & " AND Peri = '" & Replace(Periodo, "'", "''") & "'" & " AND CodDipendente = " & CodDipendente & " AND (tvmor <> 0 or tVmgg <> 0)", RecP, GlobEro.CreateCommand)
                    If RecP.HasRows Then
                        'inserisco la tabella delle presenze a login
                        MostraPresenze = True
                        Err = True
                    End If

                    ' Callers first run this with InserisciTMP False to decide the layout, then
                    ' again with True after the ledger pages, so the legend lands on the same page
                    ' number as the presence page.
                    If InserisciTMP Then
                        While RecP.Read()
                            EseguiSQLRS("SELECT Codi, Caus, Stampa FROM P_TabCauPre WHERE CodErogante = " & Erogante & " AND Codi = " & Nz(RecP("Codi"), "", True), RecN, GlobEro.CreateCommand)
                            If RecN.Read() AndAlso Nz(RecN("Stampa"), "", True) = "" Then
                                ' Pagina counts only the legend rows actually written and is
                                ' stored as n02. nPagina sets the page number.
                                Inc(Pagina, Nothing)
                                Rec.Addnew(Erogante, Percip, nDP, 1, nPagina)
                                Rec.AddField("n01", Nz(RecN("Codi"), 0, True))
                                Rec.AddField("n02", Pagina)

                                Rec.AddField("tmp002", Nz(RecN("Codi"), "", True))

                                Rec.AddField("tmp003", Trim(Nz(RecN("Caus"), "", True)))

                                Rec.UpdateDT()
                            End If
                            RecN.Close()
                        End While
                    End If

                    RecP.Close()
                ' This branch always writes its rows on page 1 and ignores nPagina.
                Case ContinuaRicerca
                    EseguiSQLRS("SELECT * FROM P_GesPresenzeLU WHERE CodErogante = " & Erogante & " AND Peri = '" & Replace(Periodo, "'", "''") & "'" & " AND CodDipendente = " & CodDipendente & " AND Descrizione <> ''", RecP, GlobEro.CreateCommand)
                    ' An empty result counts as having presences to show here.
                    If Not RecP.HasRows Then
                        MostraPresenze = True
                        Err = True
                    End If

                    If InserisciTMP Then
                        While RecP.Read()
                            EseguiSQLRS("SELECT Caus, stampa FROM P_TabCauPre WHERE CodErogante = " & Erogante & " AND Codi = " & Nz(RecP("Codi"), "", True), RecN, GlobEro.CreateCommand)
                            If RecN.Read() AndAlso Nz(RecN("Stampa"), "", True) = "" Then
                                ' tmp004 receives the tvmor total only when it is non-zero.
                                Rec.Addnew(Erogante, Percip, nDP, 1, 1)
                                Rec.AddField("n01", Nz(RecP("Codi"), "", True))
                                Rec.AddField("tmp002", Nz(RecN("Caus"), "", True))
                                Rec.AddField("tmp003", Trim(Nz(RecP("Descrizione"), "", True)))
                                If Nz(RecP("tvmor"), "", True) <> 0 Then
                                    Rec.AddField("tmp004", Format(Nz(RecP("tvmor"), "", True), "##,##0.00"))
                                End If
                                Rec.UpdateDT()
                            End If
                            RecN.Close()
                        End While
                    End If

                    RecP.Close()
            End Select

            RecP = Nothing
            Rec = Nothing

        Catch Ex As Exception
            'Gestire errore in caso di Fault del Database

        End Try
        ' Returns False when nothing qualifies or when an exception is raised before the flag is
        ' set.
        Return Err
    End Function


    ''' <summary>
    ''' Writes the header row of a presence page. The model is 2 or 3 for LD False or True, and 102
    ''' or 103 with GP. It adds the page counter, and in numbered runs the page number. It fills in
    ''' erogante and percipiente data taken from the state VerificaStatoPercipiente prepared, then a
    ''' weekday label for each day of the competence month, the month title and the footer
    ''' authorisation. It then marks the percipiente in MostraReport as having presences.
    ''' </summary>
    Public Sub InserisciTmpPresenze(LD As Boolean, Optional Pagina As Integer = 1, Optional GP As Boolean = False)
        Dim DP As Long, Dp1 As Long
        Dim RecP As SqlClient.SqlDataReader = Nothing
        Dim RecC As SqlClient.SqlDataReader = Nothing
        Dim RecN As SqlClient.SqlDataReader = Nothing
        Dim Rec As New clsStampeTemporanee
        Dim d As Date, d1 As Date
        Dim S As String
        Dim IDDP As Integer

        Try
            ' LD selects the model number, and GP adds 100 to it.
            If LD Then
                If GP Then
                    IDDP = 103
                Else
                    IDDP = 3
                End If
            Else
                If GP Then
                    IDDP = 102
                Else
                    IDDP = 2
                End If
            End If

            Rec.Addnew(Erogante, Percip, IDDP, 1, Pagina)
            ' ContaPagine is advanced for every header row, numbered or not.
            Inc(ContaPagine, Nothing)
            Rec.AddField("n10", ContaPagine)

            ' Presence pages get their own number only in official runs whose TipoCed is 117 or
            ' 118, because SetAutorizzazioneLU sets StampaNumPres only for those two values.
            If Ufficiale And RecAutorizzazioni.StampaNumPres Then
                m_DataStampa = ""
                Rec.AddField("tmp001", "N. " & Format(NumCedolino, "0000000"))
                NumElab(UBound(NumElab)).Fine = NumCedolino
                StampaAutorizzazioneLU(True, False)
                Rec.AddField("TMP199", m_AutorizzazioneLU)
                If Trim(DataSt) <> "-" Then
                    m_DataStampa = "Stampato il " & DataSt
                End If
                ' The number is stored with type 4, and Memorizza is True only for page 1. The
                ' counter advances afterwards, so the next page takes the following number.
                MemoNumCed(4, IIf(Pagina = 1, True, False))
                Inc(NumCedolino, Nothing)
            End If

            ' The erogante's name and tax code, the address resolved into RecINAIL and the
            ' five-digit erogante code fill the upper band.
            Rec.AddField("tmp002", Nz(AE.dataTable.Rows(0)("Rags"), "", True))
            Rec.AddField("tmp003", Nz(AE.dataTable.Rows(0)("Picf"), "", True))
            Rec.AddField("tmp004", RecINAIL.Indi & " " & RecINAIL.Comu)
            Rec.AddField("tmp005", Format(Nz(AE.dataTable.Rows(0)("CodErogante"), "", True), "00000"))

            Rec.AddField("tmp198", Nz(AE.dataTable.Rows(0)("Picf"), "", True))

            Rec.AddField("tmp006", Nz(AP.AnagraficaDP.Rows(0)("Cogd"), "", True) & " " & Nz(AP.AnagraficaDP.Rows(0)("Nomd"), "", True))
            Rec.AddField("tmp007", Nz(AP.AnagraficaDP.Rows(0)("Cofi"), "", True))
            Rec.AddField("TMP197", Nz(AP.AnagraficaDP.Rows(0)("Cofi").value, "", True))

            Rec.AddField("tmp008", Left(Categoria, 26))
            Rec.AddField("tmp009", Left(RecINAIL.Inail, 8))
            Rec.AddField("tmp010", Format(Percip, FormatPerc))

            ' Competenza is expected in day/month/year form. The first two characters are replaced
            ' with "01", giving the first day of the month.
            d = CDate("01" & Mid(Competenza, 3))


            ' tmp011 to tmp041 receive a label such as "lu 05". Holidays and days whose
            ' abbreviation starts with "do" are upper-cased.
            For i = 1 To 31
                If IsFestivo(d) Or LCase(Left(Format(d, "ddd"), 2)) = "do" Then
                    S = UCase(Left(Format(d, "ddd"), 2))
                Else
                    S = LCase(Left(Format(d, "ddd"), 2))
                End If
                Rec.AddField("TMP" & Format(i + 10, "000"), S & " " & Format(i, "00"))
                d1 = d.AddDays(1)
                ' When the next day falls in another month, the remaining columns are blanked and
                ' the loop ends. Example: in a 28-day February, days 1 to 28 fill TMP011 to TMP038
                ' and TMP039 to TMP041 are left empty.
                If Month(d) = Month(d1) Then
                    d = d.AddDays(1)
                Else
                    For ii As Integer = i + 1 To 31
                        Rec.AddField("TMP" & Format(ii + 10, "000"), "")
                    Next
                    Exit For
                End If

            Next

            Rec.AddField("tmp042", UCase(Format(CDate("01" & Mid(Competenza, 3)), "MMMM yyyy")))

            ' LD True uses footer type 3 and False uses type 2, both built from the Pr
            ' authorisation fields.
            If LD Then
                StampaAutorizzazioneLUCalce(3)
            Else
                StampaAutorizzazioneLUCalce(2)
            End If

            Rec.AddField("tmp200", m_AutorizzazioneLUCalce)

            Rec.UpdateDT()
            ' MostraReport must have been sized to at least Percip, otherwise this line throws and
            ' the exception is swallowed after UpdateDT has already run.
            MostraReport(Percip).Presenze = True
            Rec = Nothing
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes one model 1 header row per page, from 1 to nPagine, for the current percipiente,
    ''' using the state prepared by VerificaStatoPercipiente. The t20 flag sits on the page chosen
    ''' by mSequenza. Official runs number each page. The last page carries the totals and the
    ''' configurable DP columns, while the other pages carry the percipiente's M2 note. The
    ''' parameter hides the module field of the same name, so only the passed value decides t20.
    ''' </summary>
    Public Sub InserisciTmpLibroUnico(MostraPresenze As Boolean)
        Dim Rec As New clsStampeTemporanee
        Dim LU As SqlClient.SqlDataReader = Nothing
        Dim DP As Long, Dp1 As Long
        Dim RecP As SqlClient.SqlDataReader = Nothing
        Dim RecC As SqlClient.SqlDataReader = Nothing
        Dim Flag As Boolean = False
        Dim Pagine As Integer
        Dim ActFont As Integer
        Dim Data As Date
        Dim DataS As String
        Dim FormatoKN As String
        Dim FormatoImp As String
        Dim EsistonoDati As Boolean
        Dim Des As String, AppS As String
        Dim APF As clsFiliali
        Dim CD As String
        Dim Ind As T_Indirizzo
        Dim S As String
        Dim SEXC As Boolean = False
        Dim Testo As String
        Dim NoMatr As Boolean = False
        Dim oConnectionErog As clsGLobSetup

        Try
            'Decodifica Statocivile
            For Pagine = 1 To nPagine

                ' Each page is a separate row keyed by its page number. The second pass in
                ' StampaLibroUnico reads t20 back from page 1.
                Rec.Addnew(Erogante, Percip, 1, 1, Pagine)
                ContaPagine += 1
                m_DataStampa = ""
                Rec.AddField("n10", ContaPagine)

                'La mostra presenze viene effettuata in base al tipo di stampa richiesta in quanto la prima riga non
                '    entrambe le prime righe presenze nel cedolino.
                If mSequenza Then
                    ' With mSequenza set the flag goes on the last page, otherwise on page 1.
                    ' Example: with nPagine 3 and mSequenza set, pages 1 and 2 get 0 and page 3
                    ' gets the passed value.
                    If Pagine = nPagine Then
                        Rec.AddField("t20", IIf(MostraPresenze, 1, 0))
                    Else
                        Rec.AddField("t20", 0)
                    End If
                Else
                    If Pagine = 1 Then
                        Rec.AddField("t20", IIf(MostraPresenze, 1, 0))
                    Else
                        Rec.AddField("t20", 0)
                    End If
                End If

                ' Amounts and quantities use the same format: thousands separator and two
                ' decimals.
                FormatoImp = "#,##0.00"
                FormatoKN = FormatoImp
                'Ufficiale
                If Ufficiale And mPagaPres <> 1 Then
                    ' Every page gets its own number. Differentiated runs (mPagaPres 1) leave the
                    ' ledger pages unnumbered.
                    Rec.AddField("tmp001", "N. " & Format(NumCedolino, "0000000"))
                    Rec.AddField("n15", NumCedolino)
                    NumElab(UBound(NumElab)).Fine = NumCedolino

                    If Trim(DataSt) <> "-" Then
                        m_DataStampa = "Stampato il " & DataSt
                    End If

                    Dim Primo As Boolean

                    If Pagine = 1 Then
                        Primo = True
                    Else
                        Primo = False
                    End If

                    ' The MemoNumCed type follows TipoCed. For 117 and 118 it is always 1. For 119
                    ' and 120 it depends on mPagaPres. Any other TipoCed records nothing, but the
                    ' counter still advances.
                    Select Case RecAutorizzazioni.TipoCed
                        Case 117, 118
                            'INAIL CNA
                            MemoNumCed(1, Primo)
                        Case 119, 120
                            'L'INAIL Orizzonte prevede la numerazione differenziata per presenze se disattivata
                            'questa vale solo per la numerazione "standard"
                            'Il libro può però essere voluto solo per i dipendenti in copertura INAIL Orizzonte.
                            'Oltre ad "isDipOrizzonte" va testato anche il valore presente in DP A63.
                            'questa stampa, indipendentemente dal tipo di stampa (normale / intervallata) include
                            'sempre le presenze; perciò si attuano solo gli incrementi relativi al flusso del libro unico
                            Select Case mPagaPres
                                Case 0 'Normale
                                    MemoNumCed(5, Primo)
                                Case 1 'Differenziata
                                    MemoNumCed(4, Primo)
                                Case 2 'Presenze
                                    MemoNumCed(1, Primo)
                            End Select
                    End Select
                    ' Incrementing after recording keeps MemoNumCed storing the number that was
                    ' just printed.
                    NumCedolino += 1
                End If
                ' The first-line numbering text is added in every official run, even when pages
                ' are not numbered.
                If Ufficiale Then
                    StampaAutorizzazioneLU(True, False)
                    Rec.AddField("TMP199", m_AutorizzazioneLU)
                End If

                'Prima riga
                Rec.AddField("tmp002", Nz(AE.dataTable.Rows(0)("Rags"), "", True))

                'Seconda riga
                Rec.AddField("tmp003", RecINAIL.Indi & " " & RecINAIL.Comu)

                'Terza riga
                Rec.AddField("tmp004", Nz(AE.dataTable.Rows(0)("Picf"), "", True))
                Rec.AddField("tmp005", Format(Nz(AE.dataTable.Rows(0)("CodErogante"), "", True), "00000"))
                Rec.AddField("tmp198", Nz(AE.dataTable.Rows(0)("Picf"), "", True))

                'Quarta riga
                Rec.AddField("tmp006", Nz(AP.AnagraficaDP.Rows(0)("Cogd"), "", True) & " " & Nz(AP.AnagraficaDP.Rows(0)("Nomd"), "", True))
                Rec.AddField("tmp007", CentroCosto)

                Rec.AddField("tmp008", Nz(AP.AnagraficaDP.Rows(0)("Cofi"), "", True))
                Rec.AddField("tmp009", Format(Percip, FormatPerc))
                Rec.AddField("TMP197", Nz(AP.AnagraficaDP.Rows(0)("Cofi"), "", True))

                ' The address uses type 6 with Date.MinValue as the reference date and is cut to
                ' 100 characters.
                Ind = EstraiIndirizzo(Erogante, Percip, 6, Date.MinValue)
                S = Left(Ind.Indirizzo & " " & Ind.CAP & " " & Ind.Comune & " " & Ind.Prov, 100)

                Rec.AddField("tmp010", S)
                Rec.AddField("tmp011", Nz(Ind.Coco, "", True))

                ' Place and province of birth are each cut to 26 characters.
                Rec.AddField("tmp012", Left(Nz(AP.AnagraficaDP.Rows(0)("Cmna"), "", True), 26) & " " & Left(Nz(AP.AnagraficaDP.Rows(0)("Pvna"), "", True), 26))
                If IsDate(Nz(GenDP(266).valore, "", True)) Then
                    Rec.AddField("tmp013", Nz(GenDP(266).valore, "", True))
                End If

                Rec.AddField("tmp014", Nz(GenDP(126).valore, "", True))

                Rec.AddField("tmp015", "")
                ' An empty s27 leaves tmp016 unset. Otherwise s27 indexes StatoCivile, and
                ' "CELIBE/NUBILE" is reduced to the form matching the sex in entry 126.
                If Trim(Nz(AP.AnagraficaDP.Rows(0)("s27"), "", True)) = "" Then
                Else
                    ' An s27 beyond the array bounds throws, and the rest of the pages are not
                    ' written.
                    If UCase(StatoCivile(Val(Nz(AP.AnagraficaDP.Rows(0)("s27"), 0, True)))) = "CELIBE/NUBILE" Then
                        Select Case GenDP(126).valore
                            Case "M"
                                Rec.AddField("tmp016", "CELIBE")
                            Case "F"
                                Rec.AddField("tmp016", "NUBILE")
                        End Select
                    Else
                        Rec.AddField("tmp016", UCase(Left(StatoCivile(Val(Nz(AP.AnagraficaDP.Rows(0)("s27"), 0, True))), 6)))
                    End If
                End If

                Rec.AddField("tmp017", Left(RecINAIL.Inail, 8))
                Rec.AddField("tmp018", RecINAIL.Voce)

                ' The INPS code is omitted when entry 1065 equals 100.
                If GenDP(1065).valore <> 100 Then
                    Rec.AddField("tmp019", INPS)
                End If

                AppS = ""
                ' The erogante's maen is the default. When entry 998 is non-zero the filiali are
                ' scanned, and the first row that passes the test supplies the value and ends the
                ' loop.
                If GenDP(998).valore = 0 Then
                    AppS = Trim(Nz(AE.dataTable.Rows(0)("maen"), "", True))
                Else
                    Dim fl As New clsFiliali(Erogante, "")
                    'Va ricercata la filiale in base al codice
                    For i = 0 To fl.Filiali.Rows.Count - 1
                        If fl.Filiali.Rows(i)(GenDP(998).valore) Then
                            AppS = Trim(Nz(fl.Filiali.Rows(i)("maen"), "", True))
                            i = fl.Filiali.Rows.Count
                        Else
                            AppS = Trim(Nz(AE.dataTable.Rows(0)("maen"), "", True))
                        End If
                    Next
                End If
                Rec.AddField("tmp020", AppS)
                If IsDate(Nz(GenDP(267).valore, "", True)) Then
                    Rec.AddField("tmp021", Nz(GenDP(267).valore, "", True))
                End If

                If IsDate(Nz(GenDP(253).valore, "", True)) Then
                    Rec.AddField("tmp022", Nz(GenDP(253).valore, "", True))
                End If
                ' When the erogante flag o2 is set, entry 268 is shown only if entry 128 is
                ' filled. Either way it is printed only if it is a valid date.
                Des = ""
                If CBool(Nz(AE.dataTable.Rows(0)("o2"), False, True)) Then
                    If Trim(Nz(GenDP(128).valore, "", True)) <> "" Then
                        Des = Nz(GenDP(268).valore, "", True)
                    End If
                Else
                    Des = Nz(GenDP(268).valore, "", True)
                End If
                If IsDate(Des) Then
                    Rec.AddField("tmp023", Des)
                End If
                If IsDate(Nz(GenDP(270).valore, "", True)) Then
                    Rec.AddField("tmp024", Nz(GenDP(270).valore, "", True))
                End If
                If IsDate(Nz(GenDP(269).valore, "", True)) Then
                    Rec.AddField("tmp025", Nz(GenDP(269).valore, "", True))
                End If

                Rec.AddField("tmp026", Nz(GenDP(406).valore, "", True))
                Rec.AddField("tmp027", Nz(GenDP(152).valore, "", True))
                Rec.AddField("tmp028", "")
                Rec.AddField("tmp029", "")
                Rec.AddField("tmp030", "")
                Rec.AddField("tmp031", "")

                Rec.AddField("tmp032", Nz(AP.AnagraficaDP.Rows(0)("maen"), "", True))

                Rec.AddField("tmp033", Periodo)
                Rec.AddField("tmp034", Left(Categoria, 26))
                ' A zero code shows no mansione. Any other code is resolved through Mansioni and
                ' cut to 26 characters.
                If Nz(GenDP(428).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp035", Left(Mansioni.TrovaMansione(Int(GenDP(428).valore)), 26))
                End If
                Rec.AddField("tmp036", StringContratto(Nz(AP.AnagraficaDP.Rows(0)("Ccon"), "", True)))

                'Test per INAIL se deve essere soppresso la matricola intera.
                'il valore deve prendere i setting dell'erogante
                oConnectionErog = New clsGLobSetup(0)
                ' The global setting can hide the matricola. If it does not, the erogante flag o12
                ' can still hide it.
                If oConnectionErog.dataTable.Rows.Count > 0 Then
                    NoMatr = oConnectionErog.NascondiMatricolaSuLUL
                End If
                oConnectionErog = Nothing
                ' se il valore è falso verificare se sussistono i requisiti DP del dipendente
                If Not NoMatr Then
                    'Test DP del dipendente
                    If CBool(Nz(AE.dataTable.Rows(0)("o12"), False, True)) Then NoMatr = True
                End If

                If Not NoMatr Then
                    Rec.AddField("tmp037", Nz(AP.AnagraficaDP.Rows(0)("numa"), "", True))
                End If

                If Nz(GenDP(525).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp038", Format(Nz(GenDP(525).valore, 0, True), "0.00"))
                End If

                If Nz(GenDP(524).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp039", Format(Nz(GenDP(524).valore, 0, True), "0.00"))
                End If

                If Nz(GenDP(376).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp040", Format(Nz(GenDP(376).valore, 0, True), "0.00"))
                End If
                If Nz(GenDP(407).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp041", Format(Nz(GenDP(407).valore, "", True), "0.00"))
                End If

                If Nz(GenDP(502).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp042", Format(Nz(GenDP(502).valore, "", True), "0.00"))
                End If

                If Nz(GenDP(501).valore, 0, True) <> 0 Then
                    Rec.AddField("tmp043", Format(Nz(GenDP(501).valore, "", True), "0.00000"))
                End If

                ' Codes 200, 201 and 210 to 213 are shown as the paired letter codes in the table
                ' below. Any other non-zero code is printed as it is.
                If Nz(GenDP(608).valore, "", True) <> 0 Then
                    Select Case Nz(GenDP(608).valore, "", True)
                        Case 200
                            AppS = "20A"
                        Case 201
                            AppS = "20B"
                        Case 210
                            AppS = "21A"
                        Case 211
                            AppS = "21B"
                        Case 212
                            AppS = "21C"
                        Case 213
                            AppS = "21D"
                        Case Else
                            AppS = Nz(GenDP(608).valore, "", True)
                    End Select
                    Rec.AddField("tmp046", AppS)
                End If

                If Nz(GenDP(606).valore, "", True) <> 0 Then
                    Rec.AddField("tmp047", Nz(GenDP(606).valore, "", True))
                End If

                If Nz(GenDP(607).valore, "", True) <> 0 Then
                    Rec.AddField("tmp048", Nz(GenDP(607).valore, "", True))
                End If

                ' Totals, net pay and the configurable columns are written only on the last page.
                ' Earlier pages get the M2 note instead.
                If Pagine = nPagine Then
                    If GenDP(562).valore <> 0 Then
                        Rec.AddField("TMP068", Format(GenDP(562).valore, FormatoImp))
                    End If
                    If GenDP(563).valore <> 0 Then
                        Rec.AddField("TMP069", Format(GenDP(563).valore, FormatoImp))
                    End If
                    ' Only result rows of type X are read. The first one supplies the value
                    ' printed as TMP070.
                    Ris = New clsRisultatiElaborazioni(Erogante, Percip, "tipo in('X')")
                    If Ris.DataTable.Rows.Count > 0 Then
                        Rec.AddField("TMP070", Format(Ris.DataTable.Rows(0)("RV"), FormatoKN))
                        If Ris.DataTable.Rows(0)("RV") > 0 And VisualizModPaga Then
                            Rec.AddField("TMP071", Pagamento)
                        End If
                    End If
                    Ris = Nothing

                    ' Each of the three groups of four values is written whole, including zeros,
                    ' when any value in it is non-zero or its label is set in cdp15, cdp16 or
                    ' cdp17.
                    If GenDP(413).valore <> 0 Or GenDP(411).valore <> 0 Or GenDP(412).valore <> 0 Or GenDP(414).valore <> 0 _
                        Or Nz(AE.dataTable.Rows(0)("cdp15"), "", True) <> "" Then
                        Rec.AddField("tmp049", Nz(AE.dataTable.Rows(0)("cdp15"), "", True))
                        Rec.AddField("tmp050", Format(GenDP(413).valore, FormatoImp))
                        Rec.AddField("tmp051", Format(GenDP(411).valore, FormatoImp))
                        Rec.AddField("tmp052", Format(GenDP(412).valore, FormatoImp))
                        Rec.AddField("tmp053", Format(GenDP(414).valore, FormatoImp))
                    End If
                    If GenDP(391).valore <> 0 Or GenDP(389).valore <> 0 Or GenDP(390).valore <> 0 Or GenDP(392).valore <> 0 _
                        Or Nz(AE.dataTable.Rows(0)("cdp16"), "", True) <> "" Then
                        Rec.AddField("TMP054", Nz(AE.dataTable.Rows(0)("cdp16"), "", True))
                        Rec.AddField("TMP055", Format(GenDP(391).valore, FormatoImp))
                        Rec.AddField("TMP056", Format(GenDP(389).valore, FormatoImp))
                        Rec.AddField("TMP057", Format(GenDP(390).valore, FormatoImp))
                        Rec.AddField("TMP058", Format(GenDP(392).valore, FormatoImp))
                    End If
                    If GenDP(1224).valore <> 0 Or GenDP(1222).valore <> 0 Or GenDP(1223).valore <> 0 Or GenDP(1225).valore <> 0 _
                        Or Nz(AE.dataTable.Rows(0)("cdp17"), "", True) <> "" Then
                        Rec.AddField("TMP059", Nz(AE.dataTable.Rows(0)("cdp17"), "", True))
                        Rec.AddField("TMP060", Format(GenDP(1224).valore, FormatoImp))
                        Rec.AddField("TMP061", Format(GenDP(1222).valore, FormatoImp))
                        Rec.AddField("TMP062", Format(GenDP(1223).valore, FormatoImp))
                        Rec.AddField("TMP063", Format(GenDP(1225).valore, FormatoImp))
                    End If

                    If GenDP(542).valore <> 0 Then
                        Rec.AddField("TMP072", Format(GenDP(542).valore, FormatoKN))
                    End If
                    If GenDP(533).valore <> 0 Then
                        Rec.AddField("TMP073", Format(GenDP(533).valore, FormatoKN))
                    End If
                    If GenDP(534).valore <> 0 Then
                        Rec.AddField("TMP074", Format(GenDP(534).valore, FormatoKN))
                    End If
                    If GenDP(536).valore <> 0 Then
                        Rec.AddField("TMP075", Format(GenDP(536).valore, FormatoKN))
                    End If
                    If GenDP(538).valore <> 0 Then
                        Rec.AddField("TMP076", Format(GenDP(538).valore, FormatoKN))
                    End If

                    ' Bank details from s09 are shown only for payment code V.
                    If GenDP(131).valore = "V" Then
                        Rec.AddField("TMP077", Nz(AP.AnagraficaDP.Rows(0)("s09"), "", True))
                    End If

                    If GenDP(545).valore <> 0 Then
                        Rec.AddField("TMP078", Format(GenDP(545).valore, FormatoKN))
                    End If
                    If GenDP(548).valore <> 0 Then
                        Rec.AddField("TMP079", Format(GenDP(548).valore, FormatoKN))
                    End If
                    If GenDP(549).valore <> 0 Then
                        Rec.AddField("TMP080", Format(GenDP(549).valore, FormatoKN))
                    End If
                    If GenDP(550).valore <> 0 Then
                        Rec.AddField("TMP081", Format(GenDP(550).valore, FormatoKN))
                    End If
                    If GenDP(551).valore <> 0 Then
                        Rec.AddField("TMP082", Format(GenDP(551).valore, FormatoKN))
                    End If
                    If GenDP(540).valore <> 0 Then
                        Rec.AddField("TMP089", Format(GenDP(540).valore, FormatoKN))
                    End If
                    If GenDP(541).valore <> 0 Then
                        Rec.AddField("TMP090", Format(GenDP(541).valore, FormatoKN))
                    End If
                    If GenDP(385).valore <> 0 Then
                        Rec.AddField("TMP091", Format(GenDP(385).valore, FormatoKN))
                    End If
                    If GenDP(552).valore <> 0 Then
                        Rec.AddField("TMP092", Format(GenDP(552).valore, FormatoKN))
                    End If
                    If GenDP(553).valore <> 0 Then
                        Rec.AddField("TMP097", Format(GenDP(553).valore, FormatoKN))
                    End If
                    If GenDP(554).valore <> 0 Then
                        Rec.AddField("TMP098", Format(GenDP(554).valore, FormatoKN))
                    End If
                    If GenDP(555).valore <> 0 Then
                        Rec.AddField("TMP099", Format(GenDP(555).valore, FormatoKN))
                    End If
                    If GenDP(556).valore <> 0 Then
                        Rec.AddField("tmp100", Format(GenDP(556).valore, FormatoKN))
                    End If


                    If GenDP(1230).valore <> 0 Then
                        Rec.AddField("tmp102", Format(GenDP(1230).valore, FormatoKN))
                    End If


                    If GenDP(557).valore <> 0 Then
                        Rec.AddField("tmp101", Format(GenDP(557).valore, FormatoKN))
                    End If
                    If GenDP(558).valore <> 0 Then
                        Rec.AddField("TMP103", Format(GenDP(558).valore, FormatoKN))
                    End If


                    ' Each of these three values is printed together with its own description from
                    ' CampiDP.
                    If GenDP(377).valore <> 0 Then
                        Rec.AddField("TMP105", Format(GenDP(377).valore, FormatoKN))
                        Rec.AddField("TMP104", Nz(CampiDP(377), "", True))
                    End If

                    If GenDP(378).valore <> 0 Then
                        Rec.AddField("TMP107", Format(GenDP(378).valore, FormatoKN))
                        Rec.AddField("TMP106", Nz(CampiDP(378), "", True))
                    End If

                    If GenDP(379).valore <> 0 Then
                        Rec.AddField("TMP109", Format(GenDP(379).valore, FormatoKN))
                        Rec.AddField("TMP108", Nz(CampiDP(379), "", True))
                    End If

                    ' A format string of 0 prints these two counts as whole numbers.
                    If GenDP(516).valore <> 0 Then
                        Rec.AddField("TMP111", Format(GenDP(516).valore, 0))
                    End If

                    If GenDP(1220).valore <> 0 Then
                        Rec.AddField("TMP112", Format(GenDP(1220).valore, FormatoKN))
                    End If
                    If GenDP(497).valore <> 0 Then
                        Rec.AddField("TMP113", Format(GenDP(497).valore, 0))
                    End If

                    If GenDP(445).valore <> 0 Then
                        Rec.AddField("TMP118", Format(GenDP(445).valore, FormatoKN))
                    End If
                    If GenDP(1231).valore <> 0 Then
                        Rec.AddField("TMP119", Format(GenDP(1231).valore, FormatoKN))
                    End If
                    If GenDP(984).valore <> 0 Then
                        Rec.AddField("TMP120", Format(GenDP(984).valore, FormatoKN))
                    End If
                    If GenDP(462).valore <> 0 Then
                        Rec.AddField("TMP121", Format(GenDP(462).valore, FormatoImp))
                    End If
                    If GenDP(467).valore <> 0 Then
                        Rec.AddField("TMP122", Format(GenDP(467).valore, FormatoKN))
                    End If
                    If GenDP(458).valore <> 0 Then
                        Rec.AddField("TMP123", Format(GenDP(458).valore, FormatoKN))
                    End If
                    If GenDP(561).valore <> 0 Then
                        Rec.AddField("TMP124", Format(GenDP(561).valore, FormatoKN))
                    End If

                    'RV etc etc colonna LUL

                    If GenDP(1040).valore <> 0 Then
                        Rec.AddField("tmp141", Format(GenDP(1040).valore, FormatoKN))
                    End If
                    If GenDP(905).valore <> 0 Then
                        Rec.AddField("TMP142", Format(GenDP(905).valore, FormatoKN))
                    End If
                    If GenDP(904).valore <> 0 Then
                        Rec.AddField("TMP143", Format(GenDP(904).valore, FormatoKN))
                    End If
                    If GenDP(491).valore <> 0 Then
                        Rec.AddField("TMP144", Format(GenDP(491).valore, FormatoKN))
                    End If
                    If GenDP(305).valore <> 0 Then
                        Rec.AddField("TMP145", Format(GenDP(305).valore, FormatoKN))
                    End If
                    If GenDP(1088).valore <> 0 Then
                        Rec.AddField("TMP146", Format(GenDP(1088).valore, FormatoKN))
                    End If

                    If GenDP(594).valore <> 0 Then
                        Rec.AddField("tmp139", Format(GenDP(594).valore, FormatoKN))
                    End If
                    If GenDP(595).valore <> 0 Then
                        Rec.AddField("TMP140", Format(GenDP(595).valore, FormatoKN))
                    End If

                    ' The erogante's cdp1 to cdp14 each name a DP number whose label and value go
                    ' into a fixed pair of columns. Example: cdp3 = 377 puts the description of
                    ' 377 into TMP129 and its value into TMP130. A zero entry leaves its pair
                    ' empty.
                    With AE.dataTable
                        For i = 1 To 14
                            ' A negative DP gets an empty label, but it is still used as an index
                            ' into GenDP.
                            DP = Val(Nz(.Rows(0)("cdp" & i), 0, True))
                            If DP <> 0 Then
                                If DP > 0 Then
                                    Testo = CampiDP(DP)
                                Else
                                    Testo = ""
                                End If
                                AppS = ""
                                ' Type C is copied as text. Type D is shown only when characters 4
                                ' and 5 give a non-zero month. Type N is shown only when non-zero,
                                ' in the amount format.
                                Select Case GenDP(DP).Tipo
                                    Case "C"
                                        AppS = GenDP(DP).valore
                                    Case "D"
                                        ' For a value such as "15/03/…", characters 4 and 5 are
                                        ' "03", so the date is shown. A zero month hides it.
                                        If Val(Mid(GenDP(DP).valore, 4, 2)) Then AppS = GenDP(DP).valore
                                    Case "N"
                                        If GenDP(DP).valore <> 0 Then
                                            AppS = Format(GenDP(DP).valore, FormatoKN)
                                        End If
                                End Select
                                Select Case i
                                    Case 1
                                        Rec.AddField("TMP125", Testo)
                                        Rec.AddField("TMP126", AppS)
                                    Case 2
                                        Rec.AddField("TMP127", Testo)
                                        Rec.AddField("TMP128", AppS)
                                    Case 3
                                        Rec.AddField("TMP129", Testo)
                                        Rec.AddField("TMP130", AppS)
                                    Case 4
                                        Rec.AddField("tmp131", Testo)
                                        Rec.AddField("TMP132", AppS)
                                    Case 5
                                        Rec.AddField("TMP133", Testo)
                                        Rec.AddField("TMP134", AppS)
                                    Case 6
                                        Rec.AddField("TMP135", Testo)
                                        Rec.AddField("TMP136", AppS)
                                    Case 7
                                        Rec.AddField("TMP137", Testo)
                                        Rec.AddField("TMP138", AppS)
                                    Case 8
                                        Rec.AddField("TMP087", Testo)
                                        Rec.AddField("TMP088", AppS)
                                    Case 9
                                        Rec.AddField("TMP083", Testo)
                                        Rec.AddField("TMP084", AppS)
                                    Case 10
                                        Rec.AddField("TMP085", Testo)
                                        Rec.AddField("TMP086", AppS)
                                    Case 11
                                        Rec.AddField("TMP093", Testo)
                                        Rec.AddField("TMP094", AppS)
                                    Case 12
                                        Rec.AddField("TMP095", Testo)
                                        Rec.AddField("TMP096", AppS)
                                    Case 13
                                        Rec.AddField("TMP114", Testo)
                                        Rec.AddField("TMP115", AppS)
                                    Case 14
                                        Rec.AddField("TMP116", Testo)
                                        Rec.AddField("TMP117", AppS)
                                End Select
                            End If
                        Next
                    End With
                Else
                    ' Earlier pages carry the percipiente's M2 note in place of the totals.
                    Rec.AddField("note", Nz(AP.AnagraficaDP.Rows(0)("M2"), "", True))

                End If
                ' The footer uses type 1 and is rebuilt for every page just before it is copied.
                StampaAutorizzazioneLUCalce(1)
                Rec.AddField("tmp200", m_AutorizzazioneLUCalce)
                Rec.UpdateDT()

                ' MostraReport(Percip) must exist, so MostraReport has to be sized before this
                ' routine is called.
                MostraReport(Percip).Cedolino = True

            Next
            APF = Nothing
        Catch Ex As Exception
            'Gestire errore in caso di Fault del Database
        End Try
    End Sub
    ''' <summary>
    ''' Writes one model 400 row on page 1 for each type R result with a non-zero RV, holding its
    ''' description and its ST4 amount. The amount format gains extra decimal places when the
    ''' erogante field s28 is above 2.
    ''' </summary>
    Public Sub InserisciTmpCappello(CodErognate As Integer, CodDipendente As Integer)
        Dim Rec As New clsStampeTemporanee
        Dim RecS As SqlClient.SqlDataReader = Nothing

        Try
            ' The extra zeros come from creaStringa for the amount by which s28 exceeds 2.
            ' Example: s28 = 4 passes 2, while s28 of 2 or less passes 0.
            Dim FormatoImp As String = "#,##0.00" & creaStringa(IIf(Val(Nz(AE.dataTable.Rows(0)("s28"), 0, True)) > 2, Val(Nz(AE.dataTable.Rows(0)("s28"), 0, True)) - 2, 0), "0")

            ' The erogante code is written as the parameter's spelling CodErognate throughout.
            EseguiSQLRS("Select * FROM Z_TabRisultati WHERE CodErogante = " & CodErognate & " And Tipo In('R') AND RV <> 0 " &
                        " AND CodDipendente = " & CodDipendente, RecS, GlobEro.CreateCommand)
            While RecS.Read()
                Rec.Addnew(CodErognate, CodDipendente, 400, 1, 1)
                Rec.AddField("tmp001", Nz(RecS("Desc"), "", True))
                ' ST4 is trimmed and converted with CDbl. A blank or non-numeric value throws and
                ' stops the remaining rows.
                Rec.AddField("tmp002", Format(CDbl(Trim(Nz(RecS("ST4"), "", True))), FormatoImp))
                Rec.UpdateDT()
            End While
            RecS.Close()
            RecS = Nothing
            Rec = Nothing
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the body rows (model 401) for the results of types C, N and T with a non-zero RV and
    ''' a zero stce, ordered by Voce, split into pages of RecAutorizzazioni.RigheCed rows each. It
    ''' leaves the last page number in nPagine, which InserisciTmpLibroUnico uses to emit one header
    ''' row per page.
    ''' </summary>
    Public Sub InserisciTmpCorpo(CodErogante As Integer, CodDipendente As Integer)
        Dim Rec As New clsStampeTemporanee
        Dim RecS As SqlClient.SqlDataReader = Nothing

        Try
            ' The amount format follows the same rule as InserisciTmpCappello, using s29 instead
            ' of s28.
            Dim FormatoImp As String = "#,##0.00" & creaStringa(IIf(Val(Nz(AE.dataTable.Rows(0)("s29"), 0, True)) > 2, Val(Nz(AE.dataTable.Rows(0)("s29"), 0, True)) - 2, 0), "0")
            Dim Pagina As Integer = 1
            Dim cont As Integer = 1
            ' RigheCed is 26 for TipoCed 117 and 118 and 23 for 119 and 120. SetAutorizzazioneLU
            ' must have run for this erogante.
            Dim RigheXPagine As Integer = RecAutorizzazioni.RigheCed

            EseguiSQLRS("SELECT * FROM Z_TabRisultati WHERE CodErogante = " & CodErogante & " And Tipo IN('C', 'N', 'T') AND RV <> 0 " &
                        " AND stce = 0 AND CodDipendente = " & CodDipendente & " ORDER BY Voce", RecS, GlobEro.CreateCommand)
            While RecS.Read()
                ' The page is advanced once the row count passes the capacity of the current page.
                ' Example with 26 rows per page: rows 1 to 26 go on page 1 and row 27 opens page
                ' 2.
                If cont > Pagina * RigheXPagine Then Inc(Pagina, Nothing)
                Rec.Addnew(CodErogante, CodDipendente, 401, 1, Pagina) 'Non esiste il 402 (per ora) essendo questa realtà presente solo in GP

                Rec.AddField("n01", Nz(RecS("Voce"), "", True))
                Rec.AddField("n02", Nz(RecS("ST0"), 0, True))
                Rec.AddField("n03", Nz(RecS("ST1"), 0, True))
                If Nz(RecS("ST2"), 0, True) <> 0 Then
                    Rec.AddField("tmp004", Format(CDbl(Nz(RecS("ST2"), 0, True)), FormatoImp))
                End If

                ' ST3 goes into n05 for type C and into n06 for type T. Type N rows do not carry
                ' it.
                If RecS("Tipo") = "C" Then Rec.AddField("n05", Nz(RecS("ST3"), 0, True))
                If RecS("Tipo") = "T" Then Rec.AddField("n06", Nz(RecS("ST3"), 0, True))


                Rec.AddField("tmp001", Trim(Nz(RecS("Desc"), "", True)))
                Rec.AddField("tmp002", Nz(RecS("InIr"), "", True))

                ' ST5 is shown only when ST0 is zero.
                If Trim(Nz(RecS("ST0"), 0, True)) = 0 Then
                    Rec.AddField("tmp005", Nz(RecS("ST5"), "", True))
                End If

                Rec.UpdateDT()
                Inc(cont, Nothing)
            End While

            RecS.Close()
            ' With no qualifying rows, Pagina is still 1, so the ledger gets exactly one page.
            nPagine = Pagina
            RecS = Nothing
            Rec = Nothing

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills RecAuto from the erogante row dtAE and the global setup. The Pa and Pr triplets come
    ''' from the erogante fields s33 to s35 and s41 to s43 when any of them is filled. Otherwise
    ''' they come from the setup fields ST21 to ST26, if those are filled. The NU triplet comes from
    ''' the setup when the erogante flag o6 is off, and from s44 to s46 when it is on. It also sets
    ''' TipoCed, RigheCed and StampaNumPres from the cedolino type.
    ''' </summary>
    Public Sub SetAutorizzazioneLU(dtAE As DataTable, ByRef RecAuto As TAutorizzazioni, TipoCed As String)
        Dim rsAuto As SqlClient.SqlDataReader = Nothing

        Try
            'resetto la autorizzazioni per i nuovi valori
            RecAuto.PaNumero = ""
            RecAuto.PaData = ""
            RecAuto.PaSede = ""
            ' The APW flags start True and become False only when a triplet is found. A True flag
            ' makes StampaAutorizzazioneLUCalce print a fixed text.
            RecAuto.PaAPW = True
            RecAuto.PrData = ""
            RecAuto.PrNumero = ""
            RecAuto.PrSede = ""
            RecAuto.PrAPW = True
            RecAuto.NUNumero = ""
            RecAuto.NUData = ""
            RecAuto.NUSede = ""
            RecAuto.NUEscl = False
            RecAuto.TipoCed = 0
            RecAuto.RigheCed = 0
            RecAuto.StampaNumPres = False

            ' The same setup table supplies all three fallbacks, as well as the TipoCedolino
            ' default.
            Dim dato As New clsGLobSetup(0)

            ' The erogante values win as soon as any of the three is non-blank, even if the other
            ' two are empty.
            If Trim(Nz(dtAE.Rows(0)("s33"), "", True)) = "" And Trim(Nz(dtAE.Rows(0)("s34"), "", True)) = "" And Trim(Nz(dtAE.Rows(0)("s35"), "", True)) = "" Then
                'CARICATE AUTORIZZAZIONI DITTA SENZA PREVISIONE FLEX 
                If dato.dataTable.Rows.Count > 0 AndAlso (Trim(Nz(dato.dataTable.Rows(0)("ST21"), "", True)) <> "" Or Trim(Nz(dato.dataTable.Rows(0)("ST22"), "", True)) <> "" Or Trim(Nz(dato.dataTable.Rows(0)("ST23"), "", True)) <> "") Then
                    ' e presente una autorizzazione APW e perciò tutte le variabili contineto numero e data autorizzaziuone sono vuote 
                    'ed è presente nel set_up_impostazioni
                    RecAuto.PaNumero = Trim(Nz(dato.dataTable.Rows(0)("ST21"), "", True))
                    ' The setup triplet is taken only when the setup has a row and at least one of
                    ' the three values is non-blank.
                    RecAuto.PaData = Trim(Nz(dato.dataTable.Rows(0)("ST22"), "", True))
                    RecAuto.PaSede = Trim(Nz(dato.dataTable.Rows(0)("ST23"), "", True))
                    RecAuto.PaAPW = False
                End If
            Else
                'LE IMPOSTAZIONI INAIL SI TROVANO NELLA ANAGRAFICA EROGANTE DI APW/FLEX (caso standard)
                RecAuto.PaNumero = Trim(Nz(dtAE.Rows(0)("s33"), "", True))
                RecAuto.PaData = Trim(Nz(dtAE.Rows(0)("s34"), "", True))
                RecAuto.PaSede = Trim(Nz(dtAE.Rows(0)("s35"), "", True))
                RecAuto.PaAPW = False
            End If

            ' The Pr triplet follows the same precedence as the Pa one.
            If Trim(Nz(dtAE.Rows(0)("s41"), "", True)) = "" And Trim(Nz(dtAE.Rows(0)("s42"), "", True)) = "" And Trim(Nz(dtAE.Rows(0)("s43"), "", True)) = "" Then
                'CARICATE AUTORIZZAZIONI DITTA SENZA PREVISIONE FLEX
                'in questo caso i dati si trovano nel dato.dataTable
                If dato.dataTable.Rows.Count > 0 AndAlso (Trim(Nz(dato.dataTable.Rows(0)("ST24"), "", True)) <> "" Or Trim(Nz(dato.dataTable.Rows(0)("ST25"), "", True)) <> "" Or Trim(Nz(dato.dataTable.Rows(0)("ST26"), "", True)) <> "") Then
                    ' e presente una autorizzazione APW e perciò tutte le variabili contineto numero e data autorizzaziuone sono vuote 
                    'ed è presente nel set_up_impostazioni
                    RecAuto.PrNumero = Trim(Nz(dato.dataTable.Rows(0)("ST24"), "", True))
                    RecAuto.PrData = Trim(Nz(dato.dataTable.Rows(0)("ST25"), "", True))
                    RecAuto.PrSede = Trim(Nz(dato.dataTable.Rows(0)("ST26"), "", True))
                    RecAuto.PrAPW = False
                End If
            Else
                RecAuto.PrNumero = Trim(Nz(dtAE.Rows(0)("s41"), "", True))
                RecAuto.PrData = Trim(Nz(dtAE.Rows(0)("s42"), "", True))
                RecAuto.PrSede = Trim(Nz(dtAE.Rows(0)("s43"), "", True))
                RecAuto.PrAPW = False
            End If


            'INSERIMENTO DELL'NUMERAZIONE UNICA MENSILE
            If Not Nz(dtAE.Rows(0)("o6"), False, True) Then   'va valutato anche il singolo dipendente (ora solo ereditato!)
                ' NUEscl stays False here. TestInizioNumerazioneLibroUnico likewise treats
                ' eroganti with o6 = 1 as apart from the shared numbering.
                If dato.dataTable.Rows.Count > 0 AndAlso (Trim(Nz(dato.dataTable.Rows(0)("ST27"), "", True)) <> "" Or Trim(Nz(dato.dataTable.Rows(0)("ST28"), "", True)) <> "" Or Trim(Nz(dato.dataTable.Rows(0)("ST29"), "", True)) <> "") Then
                    RecAuto.NUNumero = Trim(Nz(dato.dataTable.Rows(0)("ST27"), "", True))
                    RecAuto.NUData = Trim(Nz(dato.dataTable.Rows(0)("ST28"), "", True))
                    RecAuto.NUSede = Trim(Nz(dato.dataTable.Rows(0)("ST29"), "", True))
                End If
            Else
                'LE IMPOSTAZIONI SI TROVANO NELLA ANAGRAFICA EROGANTE DI APW/FLEX
                RecAuto.NUNumero = Trim(Nz(dtAE.Rows(0)("s44"), "", True))
                ' Erogante-level numbering also marks NUEscl as True.
                RecAuto.NUData = Trim(Nz(dtAE.Rows(0)("s45"), "", True))
                RecAuto.NUSede = Trim(Nz(dtAE.Rows(0)("s46"), "", True))
                RecAuto.NUEscl = True
            End If

            ' An empty TipoCed makes TipoCedolino fall back to the setup value.
            RecAuto.TipoCed = TipoCedolino(TipoCed)
            ' Any other TipoCed leaves RigheCed at 0 and StampaNumPres False.
            Select Case RecAuto.TipoCed
                Case 117, 118
                    RecAuto.RigheCed = 26
                    RecAuto.StampaNumPres = True
                Case 119, 120
                    RecAuto.RigheCed = 23
                    RecAuto.StampaNumPres = False
            End Select
            dato = Nothing

        Catch Ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Maps one of four type codes to the numbers 117 to 120. An empty argument reads the code from
    ''' t15 of the global setup, and an empty code overall gives 117. An unknown code, or a failure
    ''' reading the setup, returns 0.
    ''' </summary>
    Public Function TipoCedolino(Optional TipoCed As String = "") As Integer
        Dim Tipo As String = ""
        Dim Tc As Integer

        Dim ConnectionErog As New clsGLobSetup(0)

        Try
            ' With an empty argument, the setup must have at least one row, otherwise the
            ' exception path returns 0.
            If TipoCed = "" Then
                Tipo = Nz(ConnectionErog.dataTable.Rows(0)("t15"), "", True)
            Else
                Tipo = TipoCed
            End If

            If Not Tipo = "" Then
                Select Case Tipo
                    Case "Kq7bX@"
                        Tc = 117
                    Case "Kq7bY#"
                        Tc = 119
                    Case "jSC@dX"
                        Tc = 118
                    Case "jSC@fW"
                        Tc = 120
                End Select
            Else
                ' 117 is the default only when no code is available at all.
                Tc = 117
            End If


            ConnectionErog = Nothing
        Catch Ex As Exception
        End Try

        ' Assigning to the function name is what sets the return value.
        TipoCedolino = Tc


    End Function

    ''' <summary>
    ''' Returns True when the erogante's type code equals TipoCed. An empty Codice is first replaced
    ''' by the code TipoCed itself resolves to, so any of the four known codes passes for such an
    ''' erogante. An empty TipoCed then resolves through the setup default and fails that
    ''' comparison.
    ''' </summary>
    Public Function TestTipoCedolino(TipoCed As String, Codice As String) As Boolean
        Dim ris As Boolean = False

        ' The round trip passes the Integer from TipoCedolino as text, so 117 becomes "117", which
        ' DecodificaTipoCed accepts.
        If Codice = "" Then
            'passaggio necessario per eventuale erogante con codice non disponibile
            'passaggio necessasrio per erogante applicato
            Codice = DecodificaTipoCed(TipoCedolino(TipoCed))
        End If

        ' The comparison is an exact, case-sensitive string match.
        If Codice = TipoCed Then
            ris = True
        End If
        Return ris
    End Function

    ''' <summary>
    ''' Accepts either the numeric text or its display label and returns the matching type code. Any
    ''' other input returns "".
    ''' </summary>
    Public Function DecodificaTipoCed(cmbTipoCed As String) As String
        Dim Tipo As String = ""

        ' Each number and its label map to the same code, so both forms round-trip with
        ' TipoCedolino.
        Select Case cmbTipoCed
            Case "117", "Standard 2F"
                Tipo = "Kq7bX@"
            Case "119", "Standard 1F"
                Tipo = "Kq7bY#"
            Case "118", "Studio SC 2F"
                Tipo = "jSC@dX"
            Case "120", "Studio SC 1F"
                Tipo = "jSC@fW"
        End Select

        Return Tipo


    End Function

    ''' <summary>
    ''' Copies the setup flags o6 and o10 into RecAutorizzazioni's NoRetinato and
    ''' DuplicazionePresenze. A null value falls back to "false", which converts to False. With no
    ''' setup row, both keep their previous values.
    ''' </summary>
    Public Sub ImpostaRetinato()
        Dim datNor As New clsGLobSetup(0)

        If datNor.dataTable.Rows.Count > 0 Then
            RecAutorizzazioni.NoRetinato = Nz(datNor.dataTable.Rows(0)("o6"), "false", True)
            RecAutorizzazioni.DuplicazionePresenze = Nz(datNor.dataTable.Rows(0)("o10"), "false", True)
        End If
    End Sub
    ''' <summary>
    ''' Entry point for a call object. It stores the call in g_chiamata, where StampaLibroUnico
    ''' reads all its parameters, and it returns 2000 whatever the printing produces.
    ''' </summary>
    Public Function StampaLUL(chiamataBuffer As Chiamata) As Integer
        g_chiamata = chiamataBuffer
        Dim parametri As Chiamata.T_Parametri = g_chiamata.p_Parametri
        ' The number returned by StampaLibroUnico is not passed on.
        StampaLibroUnico()
        ' The return value is a fixed constant.
        Return 2 * 1000
    End Function

    ''' <summary>
    ''' Variant of StampaLibroUnico that takes its settings as arguments. It uses the GP model
    ''' numbers and writes no body or total rows, so each percipiente gets a single ledger page. It
    ''' returns the last number used, or Numera when an exception occurs.
    ''' </summary>
    Public Function GP_StampaLibroUnico(chiamataBuffer As Chiamata, Uffic As Boolean, Numera As Integer, data As String, VisModPaga As Boolean, PagaPres As Integer, sequenza As Integer, Optional Peri As String = "", Optional NoElaborati As Boolean = False) As Integer
        Dim ElencoErog As String
        Dim ElencoPerc As String
        Dim i As Integer
        Dim ii As Integer
        Dim MaxPercip As Integer
        Dim ContinuaRicerca As Boolean
        Dim RecSearch As SqlClient.SqlDataReader = Nothing
        Dim PresenzeLD As Boolean
        Dim ListaErogPerc As List(Of TErogPerc)

        Try
            ' The local ElencoErog and ElencoPerc hide the module fields of the same name.
            ElencoErog = chiamataBuffer.p_ElencoErog
            ElencoPerc = chiamataBuffer.p_ElencoPerc
            Ufficiale = Uffic
            DataSt = data
            NumCedolino = Numera
            VisualizModPaga = VisModPaga
            ' Resetting the per-run state means NumElab entries and page counts never carry over
            ' from an earlier call.
            ReDim NumElab(0)
            FileLogoTmp = "" 'FITTIZIO in quanto non inquina
            FileBollTmp = "" 'FITTIZIO 
            ContaPagine = 0

            ' Both layout settings are stored before any percipiente is processed, because every
            ' Inserisci* routine reads them.
            mPagaPres = PagaPres
            mSequenza = sequenza
            CaricaStatoCivile()

            ' Previous numbers and GP presence rows of this user are deleted before the run.
            EseguiSQL("DELETE FROM w_RiepINAILNewTmp WHERE IDUtente =" & chiamataBuffer.p_IDUtente, GlobGen.CreateCommand, False)
            EseguiSQL("DELETE FROM w_TmpStampa WHERE IDUtente =" & chiamataBuffer.p_IDUtente & " AND Modello IN(102,103,502,503)", GlobGen.CreateCommand, False)

            Dim datNor As New clsGLobSetup(0)
            If datNor.dataTable.Rows.Count > 0 Then
                Dim T6 As String = Nz(datNor.dataTable.Rows(0)("T6"), "", True)
                Dim o6 As Boolean = Nz(datNor.dataTable.Rows(0)("o6"), "false", True)
            End If
            datNor = Nothing

            ' The shared presence flag starts False for every run.
            MostraPresenze = False

            'carico l'elenco di erogante e percipienti
            If ElencoErog <> "" Then
                ' SplittaErogPerc builds the list of eroganti, each with its percipienti, and it
                ' needs the erogante list to be non-empty.
                ListaErogPerc = SplittaErogPerc(False)
            Else    'SplittaErogPerc ha bisogno della lista degli Eroganti; se questa è vuota devo generare il relativo blocco
                Throw New Exception("Lista Eroganti vuota")
            End If

            ' For each erogante: reload its records, period and authorisations, open a NumElab
            ' entry in official runs, then walk its percipienti.
            For i = 0 To ListaErogPerc.Count - 1
                'Carica Dati Erogante
                Erogante = ListaErogPerc(i).Erogante

                ' AE and Mansioni are rebuilt for each erogante. AM is loaded before CaricaGenPerc
                ' so an empty Peri reads this erogante's month values.
                AE = New clsAnagraficaEroganti(Erogante, 0, "", "")
                Mansioni = New clsMansioni(Erogante, 0, "")

                AM.CaricaAusMese(Erogante)
                CaricaGenPerc(Peri)

                ' NoElaborati lets an erogante through even with no record.
                If AE.dataTable.Rows.Count > 0 Or NoElaborati Then

                    VisModPaga = Not Nz(AE.dataTable.Rows(0)("o15"), 0, True)
                    SetAutorizzazioneLU(AE.dataTable, RecAutorizzazioni, "")

                    ' Iniz is the first number this erogante will use. Fine is updated by every
                    ' numbered page.
                    If Ufficiale Then
                        ReDim Preserve NumElab(UBound(NumElab) + 1)
                        NumElab(UBound(NumElab)).Erog = Erogante
                        NumElab(UBound(NumElab)).Iniz = NumCedolino
                        NumElab(UBound(NumElab)).Fine = 0
                    End If

                    ' TestBollato also reloads CaricaGenPerc before the percipienti are processed.
                    If TestBollato(Ufficiale, Peri) Then
                        MaxPercip = 0
                        ' MostraReport is sized to the highest percipiente code, so it can be
                        ' indexed by code.
                        For ii = 0 To ListaErogPerc(i).ListaPercipienti.Count - 1
                            Percip = ListaErogPerc(i).ListaPercipienti(ii)
                            MaxPercip = CInt(Max(MaxPercip, Percip))
                        Next

                        ReDim MostraReport(MaxPercip)
                        'Ciclo Percipienti 
                        For ii = 1 To ListaErogPerc(i).ListaPercipienti.Count - 1
                            Percip = ListaErogPerc(i).ListaPercipienti(ii)
                            AP.Init(Erogante, Percip, 0, "", 0)
                            ' Passing Not NoElaborati means that when NoElaborati is False, only
                            ' percipienti with the elaborated flag qualify.
                            If VerificaStatoPercipiente(Not NoElaborati) Then
                                'Carica Causali Libro Unico da gestione presenze
                                If mPagaPres <> 2 Then
                                    ' The o4 flag selects the branch that checks presences with a
                                    ' description rather than presences with non-zero totals.
                                    If Not Nz(AP.AnagraficaDP.Rows(0)("o4"), False, True) Then
                                        PresenzeLD = InserisciTmpCausPresenze(Peri, Percip, False, True, 1, True)
                                    Else
                                        PresenzeLD = InserisciTmpCausPresenze(Peri, Percip, True, True, 1, True)
                                    End If
                                End If


                                ' Without body rows the ledger has one page. In the differentiated
                                ' layout (mPagaPres 1) it is written only when presences exist.
                                nPagine = 1
                                ' The ledger header is written in every case except a
                                ' differentiated run without presences.
                                If mPagaPres = 1 And PresenzeLD Or mPagaPres <> 1 Then
                                    InserisciTmpLibroUnico(PresenzeLD)
                                End If

                                ' Presence pages follow each percipiente when mSequenza is set or
                                ' the layout is differentiated. A Presenze layout with mSequenza
                                ' set does not.
                                If (mPagaPres <> 2 And mSequenza) Or mPagaPres = 1 Then
                                    If Not Nz(AP.AnagraficaDP.Rows(0)("o4"), False, True) Then
                                        If PresenzeLD Then
                                            InserisciTmpPresenze(False, 1, True)
                                            InserisciPresenze(Peri, Percip, False, 1, True)
                                        End If
                                    Else
                                        If PresenzeLD Then
                                            InserisciTmpPresenze(True, 1, True)
                                        End If
                                    End If
                                End If
                            End If

                        Next
                        ' With both settings at 0, presence pages are produced in a second pass
                        ' after all ledger pages of the erogante, so their numbers follow the last
                        ' ledger number.
                        If mSequenza = 0 And mPagaPres = 0 Then
                            'caso di numerazione Normale Orizzonte con pag. intervallata 
                            For ii = 1 To ListaErogPerc(i).ListaPercipienti.Count - 1
                                Percip = ListaErogPerc(i).ListaPercipienti(ii)
                                AP.Init(Erogante, Percip, 0, "", 0)

                                If VerificaStatoPercipiente(Not NoElaborati) Then
                                    ' The t20 flag written on page 1 of the percipiente's ledger
                                    ' row decides whether a presence page is due.
                                    EseguiSQLRS("SELECT t20 FROM W_TmpStampa WHERE IDUtente = " & chiamataBuffer.p_IDUtente & " AND Modello = 1 AND Pagina = 1 AND CodErogante = " & Erogante & " AND CodDipendente = " & Percip, RecSearch, GlobGen.CreateCommand)
                                    If RecSearch.Read() Then PresenzeLD = Nz(RecSearch("t20"), False, True)
                                    RecSearch.Close()
                                    If Not Nz(AP.AnagraficaDP.Rows(0)("o4"), False, True) Then
                                        If PresenzeLD Then
                                            InserisciTmpPresenze(False, 1, True)
                                            InserisciPresenze(Peri, Percip, False, 1, True)
                                        End If
                                    Else
                                        If PresenzeLD Then
                                            InserisciTmpPresenze(True, 1, True)
                                        End If
                                    End If
                                End If

                            Next


                        End If
                    End If
                End If
            Next

            AE = Nothing
            AP = Nothing
            Mansioni = Nothing

            ' NumCedolino is one past the last number printed, so subtracting 1 gives the last
            ' number used. If nothing was printed, the result is Numera - 1.
            Return NumCedolino - 1
        Catch Ex As Exception
            ' On any exception the starting number is returned.
            Return Numera
        End Try
    End Function

    ''' <summary>
    ''' Main entry point, driven by g_chiamata. It validates the erogante list, clears this user's
    ''' numbers and print rows, and loads the shading flags. For every erogante that passes the
    ''' checks, it writes body, summary, ledger and presence rows per percipiente, updating the
    ''' monitor before and after each one. It returns the last number used, or the initial number
    ''' when an exception occurs.
    ''' </summary>
    Public Function StampaLibroUnico(Optional NumeroFinale As Integer = Nothing) As Integer
        Dim i As Integer
        Dim ContinuaRicerca As Boolean
        Dim RecSearch As SqlClient.SqlDataReader = Nothing
        Dim PresenzeLD As Boolean
        Dim elencoTErogPerc As List(Of TErogPerc)

        Try
            ' AP is rebuilt for each percipiente in the first loop. The second loop keeps using
            ' the last instance and re-initialises it.
            AP = Nothing
            With g_chiamata
                ElencoErog = .p_ElencoErog
                ElencoPerc = .p_ElencoPerc
                Ufficiale = .p_Parametri.Ufficiale
                DataSt = .p_Parametri.DataStampa
                ' NumIniziale is the first page number of an official run.
                NumCedolino = .p_Parametri.NumIniziale

                mPagaPres = .p_Parametri.PagaPres
                mSequenza = .p_Parametri.Sequenza

                ' Peri affects CaricaGenPerc and TestBollato. The presence queries below always
                ' take their period from the last seven characters of AM value 5.
                Dim Peri As String = Nz(.p_Parametri.Peri, "", True)
                Dim NoElaborati As Boolean = Nz(.p_Parametri.NoElaborati, False, True)

                Dim TipoStampa As Integer = Nz(.p_Parametri.TipoStampa, 0, True) 'sarà modificato in seguito alla definizione dell'interfaccia comune
                Dim TipoCed As String = Nz(g_chiamata.p_Parametri.TipoCed, "", True)

                Dim NoMemorizUltimoNum As Boolean = Nz(.p_Parametri.NoMemorizUltimoNum, False, True)
                Dim NumerazManuale As Boolean = Nz(.p_Parametri.NumerazManuale, False, True)

                ' Resetting the per-run state means NumElab entries and page counts never carry
                ' over from an earlier call.
                ReDim NumElab(0)
                FileLogoTmp = "" 'FITTIZIO in quanto non inquina
                FileBollTmp = "" 'FITTIZIO 
                ContaPagine = 0

                'carico l'elenco di erogante e percipienti
                If ElencoErog <> "" Then
                    ' The list feeds both the monitor and the main loop, so its order is the
                    ' processing order.
                    elencoTErogPerc = SplittaErogPerc(False)
                    ComponiMonitor(g_chiamata, elencoTErogPerc)
                Else    'SplittaErogPerc ha bisogno della lista degli Eroganti; se questa è vuota devo generare il relativo blocco
                    Throw New Exception("Lista Eroganti vuota")
                End If

                CaricaStatoCivile()

                EseguiSQL("DELETE FROM w_RiepINAILNewTmp WHERE IDUtente =" & g_chiamata.p_IDUtente, GlobGen.CreateCommand, False)
                ' These model numbers are the ones this path writes, so any rows left from a
                ' previous run are gone before new ones are added.
                EseguiSQL("DELETE FROM w_TmpStampa WHERE IDUtente =" & g_chiamata.p_IDUtente & " AND Modello IN(1,400,401,2,3,500,501)", GlobGen.CreateCommand, False)
                ' Loading the flags here makes DuplicazionePresenze available to
                ' VerificaStatoPercipiente.
                ImpostaRetinato()

                MostraPresenze = False

                ' For each erogante: reload its record, check the cedolino type, load period and
                ' authorisations, then walk its percipienti.
                For i = 0 To elencoTErogPerc.Count - 1

                    'Carica Dati Erogante
                    Erogante = elencoTErogPerc(i).Erogante
                    AE = New clsAnagraficaEroganti(Erogante, 0, "", "")

                    ' Official runs skip any erogante whose rieu flag is set. Only eroganti whose
                    ' s39 code matches the requested TipoCed, as judged by TestTipoCedolino, are
                    ' printed.
                    If (AE.dataTable.Rows.Count > 0 Or NoElaborati) AndAlso Not (Ufficiale And Nz(AE.dataTable.Rows(0)("rieu"), False, True)) Then
                        'test del tipo cedolino
                        If TestTipoCedolino(TipoCed, Nz(AE.dataTable.Rows(0)("s39"), "", True)) Then

                            Mansioni = New clsMansioni(Erogante, 0, "")
                            ' CaricaGenPerc must run after AE is loaded and before the
                            ' percipienti, because it fills CampiDP and the period fields.
                            CaricaGenPerc(Peri)

                            'Determina se mostrare o meno le presenze (06/07/06)
                            SetAutorizzazioneLU(AE.dataTable, RecAutorizzazioni, TipoCed)

                            ' Iniz is the first number this erogante will use. Fine is updated by
                            ' every numbered page.
                            If Ufficiale Then
                                ReDim Preserve NumElab(UBound(NumElab) + 1)
                                NumElab(UBound(NumElab)).Erog = Erogante
                                NumElab(UBound(NumElab)).Iniz = NumCedolino
                                NumElab(UBound(NumElab)).Fine = 0
                            End If

                            ' TestBollato also reloads CaricaGenPerc before the percipienti are
                            ' processed.
                            If TestBollato(Ufficiale, Peri) Then
                                ' MostraReport is sized to the highest percipiente code, so it can
                                ' be indexed by code.
                                ReDim MostraReport(elencoTErogPerc(i).ListaPercipienti.Max)
                                'Ciclo Percipienti 
                                For Each Percip In elencoTErogPerc(i).ListaPercipienti
                                    ' The monitor is told 1000 when a percipiente starts and 2000
                                    ' when it ends, whether or not it qualified.
                                    AggiornaMonitor(g_chiamata, Erogante, Percip, 1000, "", 0)

                                    ' A fresh AP is created for each percipiente before
                                    ' VerificaStatoPercipiente reads it.
                                    AP = New clsAnagraficaPercipienti()
                                    AP.Init(Erogante, Percip, 0, "", 0)


                                    If VerificaStatoPercipiente(Not NoElaborati) Then
                                        ' When DP 1620 equals 1, PresenzeLD is forced to False and
                                        ' no presence processing happens.
                                        If m_NumDP1620 <> 1 Then
                                            'Carica Causali Libro Unico da gestione presenze
                                            If mPagaPres <> 2 Then
                                                ' This first call only checks (InserisciTMP False).
                                                ' The legend rows are written later, on the presence
                                                ' page number.
                                                If Not Nz(AP.AnagraficaDP.Rows(0)("o4"), False, True) Then
                                                    PresenzeLD = InserisciTmpCausPresenze(Right(AM.GetVal(5), 7), CInt(Percip), False, False, 1, False)
                                                Else
                                                    PresenzeLD = InserisciTmpCausPresenze(Right(AM.GetVal(5), 7), CInt(Percip), True, False, 1, False)
                                                End If
                                            End If
                                        Else
                                            PresenzeLD = False
                                        End If

                                        ' In the differentiated layout no body or summary rows are
                                        ' written, so the ledger has a single page.
                                        If mPagaPres <> 1 Then
                                            InserisciTmpCorpo(Erogante, Percip)
                                            InserisciTmpCappello(Erogante, Percip)
                                        Else
                                            ' In the differentiated layout no body rows are
                                            ' written, so the ledger is given a single page.
                                            nPagine = 1
                                        End If

                                        ' The ledger header is written in every case except a
                                        ' differentiated run without presences.
                                        If (mPagaPres = 1 And PresenzeLD) Or mPagaPres <> 1 Then
                                            InserisciTmpLibroUnico(PresenzeLD)
                                        End If

                                        ' Presence pages take the page number nPagine, so they
                                        ' line up with the last ledger page.
                                        If (mPagaPres <> 2 And mSequenza) Or mPagaPres = 1 Then
                                            If Not Nz(AP.AnagraficaDP.Rows(0)("o4"), False, True) Then
                                                If PresenzeLD Then
                                                    ' Order matters: the header row, then the daily
                                                    ' grid, then the legend, all on the same page
                                                    ' number.
                                                    InserisciTmpPresenze(False, nPagine, False)
                                                    InserisciPresenze(Right(AM.GetVal(5), 7), Percip, False, nPagine, False)
                                                    InserisciTmpCausPresenze(Right(AM.GetVal(5), 7), CInt(Percip), False, True, nPagine, False)
                                                End If
                                            Else
                                                If PresenzeLD Then
                                                    InserisciTmpPresenze(True, nPagine, False)
                                                    InserisciTmpCausPresenze(Right(AM.GetVal(5), 7), CInt(Percip), True, True, nPagine, False)
                                                End If
                                            End If
                                        End If
                                    End If
                                    ' The monitor is updated even when the percipiente did not
                                    ' qualify.
                                    AggiornaMonitor(g_chiamata, Erogante, Percip, 2000, "", 0)
                                Next

                                ' With both settings at 0, the presence pages of all percipienti
                                ' come after all ledger pages of the erogante, and they are
                                ' numbered after them.
                                If (mSequenza = 0 And mPagaPres = 0) Then
                                    'caso di numerazione Normale Orizzonte con pag. intervallata 
                                    For Each Percip In elencoTErogPerc(i).ListaPercipienti
                                        ' The last AP instance is re-initialised here rather than
                                        ' replaced.
                                        AP.Init(Erogante, Percip, 0, "", 0)

                                        If VerificaStatoPercipiente(Not NoElaborati) Then
                                            If m_NumDP1620 <> 1 Then
                                                ' The t20 flag written on page 1 of the
                                                ' percipiente's ledger row decides whether a
                                                ' presence page is due.
                                                EseguiSQLRS("SELECT t20 FROM W_TmpStampa WHERE IDUtente = " & g_chiamata.p_IDUtente & " AND Modello = 1 AND Pagina = 1 AND CodErogante = " & Erogante & " AND CodDipendente = " & Percip, RecSearch, GlobGen.CreateCommand)
                                                If RecSearch.Read() Then PresenzeLD = Nz(RecSearch("t20"), False, True)
                                                RecSearch.Close()
                                            Else
                                                PresenzeLD = False
                                            End If
                                            If Not Nz(AP.AnagraficaDP.Rows(0)("o4"), False, True) Then
                                                If PresenzeLD Then
                                                    InserisciTmpPresenze(False, 1, False)
                                                    InserisciPresenze(Right(AM.GetVal(5), 7), Percip, False, 1, False)
                                                    InserisciTmpCausPresenze(Right(AM.GetVal(5), 7), CInt(Percip), False, True, 1, False)
                                                End If
                                            Else
                                                If PresenzeLD Then
                                                    InserisciTmpPresenze(True, 1, False)
                                                End If
                                            End If
                                        End If

                                    Next

                                End If
                            End If

                        End If
                    End If
                Next
                AE = Nothing
                AP = Nothing
                Mansioni = Nothing

                ' NumCedolino is one past the last number printed, so subtracting 1 gives the last
                ' number used.
                Return NumCedolino - 1
            End With

        Catch Ex As Exception

            ' On any exception the starting number from the call is returned.
            Return g_chiamata.p_Parametri.NumIniziale
        End Try
    End Function
    ''' <summary>
    ''' Every path returns True, the value set at entry. In official runs it still reads the F5
    ''' state of the erogante and calls CaricaGenPerc again, which reloads CampiDP and resets
    ''' Periodo and Competenza. It then derives a reference date from NumElab's Competenza and the
    ''' print date.
    ''' </summary>
    Private Function TestBollato(Uffi As Boolean, Peri As String) As Boolean
        Dim Cont As New clsControlloStato
        Dim DataBollo As Date, d As Date
        Dim Mese As String, Anno As String
        Dim StatoF5 As Boolean

        ' The function's return value is set here and is not assigned again.
        TestBollato = True
        Try

            If Uffi Then
                If TestBollato Then
                    Cont.Init(Erogante)
                    If Cont.Stato.Rows.Count > 0 Then StatoF5 = Nz(Cont.Stato.Rows(0)("F5"), False, True)
                    Cont = Nothing
                End If
                If TestBollato Then
                    ' This reload happens for each erogante in official runs, after the entry
                    ' points' own call.
                    CaricaGenPerc(Peri)
                    Mese = Mid(NumElab(UBound(NumElab)).Competenza, 4, 2)
                    Anno = Mid(NumElab(UBound(NumElab)).Competenza, 7)
                    ' Competenza is read by position as day/month/year. Example: month 03 gives
                    ' the 16th of that month plus 30 days, which falls in April. An empty
                    ' Competenza makes CDate throw, and True is still returned.
                    DataBollo = CDate("16/" & Mese & "/" & Anno).AddDays(30)
                    ' The date is moved to the day FineMese returns for the resulting month and
                    ' year.
                    DataBollo = CDate(FineMese(Month(DataBollo), Year(DataBollo)) & "/" & Month(DataBollo) & "/" & Year(DataBollo))
                    'Respinta temporaneamente 20080718
                    d = CDate(Left(DataSt, 10))
                    Select Case d >= DataBollo
                    End Select
                End If
            End If
        Catch Ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns the contract code joined by a dash to its sector text. The erogante's free
    ''' description from Z_TabContrattiDescr replaces the default sector when it is non-empty.
    ''' Example: code "A1" with sector "Sector" gives "A1-Sector". An unknown code returns the code
    ''' alone.
    ''' </summary>
    Private Function StringContratto(Codice As String) As String
        Dim Rec As SqlClient.SqlDataReader = Nothing
        Dim CodSettore As Integer
        Dim Settore As String
        Dim App As String
        Dim Rit As String = ""

        Try
            ' Quotes in the code go through MyInstr before being embedded in the query.
            EseguiSQLRS("SELECT * FROM T_TabCodContratti WHERE Codice = '" & MyInstr(Codice, "'") & "'", Rec, GlobGen.CreateCommand)
            If Rec.Read Then
                Settore = Nz(Rec("Settore"), "", True)
                CodSettore = Rec("IDRiga")
            Else
                Settore = ""
                CodSettore = 0
            End If
            Rec.Close()

            ' CodSettore is used as a Boolean, so the second query runs only for a non-zero
            ' IDRiga.
            If CodSettore Then
                EseguiSQLRS("SELECT * FROM Z_TabContrattiDescr WHERE CodErogante = " & Erogante & " AND IDRiga = " & CodSettore, Rec, GlobEro.CreateCommand)
                If Rec.Read Then
                    If Nz(Rec("DescrizioneLibera"), "", True) <> "" Then Settore = Nz(Rec("DescrizioneLibera"), "", True)
                End If
                Rec.Close()
            End If

            ' The dash appears only when both parts are non-blank. Example: a blank code with
            ' sector "Sector" gives "Sector".
            If Trim(Codice) <> "" And Trim(Settore) <> "" Then
                App = "-"
            Else
                App = ""
            End If
            ' After an exception, Rit keeps its empty start value.
            Rit = Codice & App & Settore

        Catch Ex As Exception

        End Try

        Return (Rit)
    End Function

    ''' <summary>
    ''' NU fields build the first-line text, Pa fields the ledger footer and Pr fields the presence
    ''' footer. An APW flag left True by SetAutorizzazioneLU selects the fixed footer texts. TipoCed
    ''' is one of 117 to 120, or 0. RigheCed is the number of body rows per page.
    ''' </summary>
    Public Structure TAutorizzazioni
        Public NUNumero As String
        Public NUData As String
        Public NUSede As String
        Public NUEscl As Boolean

        Public PaNumero As String
        Public PaData As String
        Public PaSede As String
        Public PaAPW As Boolean

        Public PrNumero As String
        Public PrData As String
        Public PrSede As String
        Public PrAPW As Boolean

        Public TipoCed As Long
        Public RigheCed As Long

        Public StampaNumPres As Boolean

        Public NoRetinato As Boolean
        Public DuplicazionePresenze As Boolean
    End Structure

    ''' <summary>
    ''' Code, item, address and town of the INAIL position used for the current percipiente,
    ''' resolved by VerificaStatoPercipiente from the erogante or from the matching filiale.
    ''' </summary>
    Private Structure TINAIL
        Public Inail As String
        Public Voce As String
        Public Indi As String
        Public Comu As String
    End Structure

    Public Structure TCausali
        Public Riga As Long
        Public Caus As Long
        Public CodExt As String
        Public TTor As Single
        Public TTgg As Single
        Public vmor As Long
        Public vmgg As Long

        Public CaGG As String
        Public Ope As String


        Public Blocco As Long
        Public Sessant As Long

    End Structure

    ''' <summary>
    ''' Per-percipiente flags: Cedolino is set when a ledger row was written, Presenze when a
    ''' presence header was written.
    ''' </summary>
    Public Structure TMostraReport
        Public Cedolino As Boolean
        Public Presenze As Boolean
    End Structure

    ''' <summary>
    ''' Iniz and Fine are the first and last numbers printed for an erogante in an official run.
    ''' Competenza is read by position as day/month/year by TestBollato.
    ''' </summary>
    Public Structure TNumElab
        Public Erog As Long
        Public Iniz As Long
        Public Fine As Long
        Public Competenza As String
        Public MensElab As String
    End Structure
End Module
