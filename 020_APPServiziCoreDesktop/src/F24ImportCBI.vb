' Imports F24 payment forms from CBI fixed-width text files into the database, one file at a time.
' ImportaF24CBI lets the user pick files and loads the payer's fiscal code once. For each file it
' works out the period and the last sheet number already stored, then calls ImportaCBI. ImportaCBI
' reads the file line by line into the module-level lists: one general row per accepted form, plus
' section rows built by the Importa* helpers. SalvaDati then writes all the lists in a single
' save. Failures are not thrown; they are appended to ListaErrori.
Imports System.IO
Imports APPServiziCoreDesktop.Utilita
Imports FeniceUC
Imports SyriVio
Imports DraveRix
Imports SyriVio.Models

Module F24ImportCBI
    ''' <summary>
    ''' Sheet counter for the current period. It is seeded per file by DeterminaUltimoFoglio and
    ''' raised once per accepted "10" record, and every Importa* helper reads it so section rows
    ''' carry the same Peri as their form.
    ''' </summary>
    Dim m_Foglio As Integer = 0
    ''' <summary>
    ''' Fiscal code of the selected payer, loaded once per run; each "10" record's code is compared
    ''' against it.
    ''' </summary>
    Dim m_PiCf As String = String.Empty
    ''' <summary>
    ''' Rows collected for the file being imported; cleared by CancellaListe at the start of each
    ''' file and written by SalvaDati.
    ''' </summary>
    Dim lFF24Gen As New List(Of FF24gen)
    Dim lFF24Erario As New List(Of FF24erario)
    Dim lFF24Inps As New List(Of FF24inp)
    Dim lFF24Regioni As New List(Of FF24regioni)
    Dim lFF24Comuni As New List(Of FF24comuni)
    Dim lFF24Inail As New List(Of FF24inail)
    Dim lFF24Enti As New List(Of FF24enti)

    ''' <summary>
    ''' Empties every collection list so rows from a previous file are never saved again with the
    ''' next one.
    ''' </summary>
    Private Sub CancellaListe()
        lFF24Gen.Clear()
        lFF24Erario.Clear()
        lFF24Inps.Clear()
        lFF24Regioni.Clear()
        lFF24Comuni.Clear()
        lFF24Inail.Clear()
        lFF24Enti.Clear()
    End Sub
    ''' <summary>
    ''' Entry point. Each chosen file is imported and saved on its own, so an error in one file does
    ''' not discard rows already saved from earlier files.
    ''' </summary>
    Public Sub ImportaF24CBI()
        Dim fAvanza As New frmAvanzamento
        Dim listaFile As String() = ScegliFile()
        If Not IsNothing(listaFile) Then
            ' The bar's maximum is one more than the file count; IncBar is called once per file
            ' before that file is processed.
            fAvanza.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, listaFile.Count + 1, 5, 0, "Files")
            ' Read once for the whole run, because every file is checked against the same payer.
            m_PiCf = CaricaCFErogante()
            For Each f In listaFile
                fAvanza.IncBar("P")
                ' With a file-name mask, each file carries its own period. Without one, the period
                ' already set in GlobParametri is revalidated and used for every file.
                If GlobParametri.F24.MascheraFile <> String.Empty Then
                    GlobParametri.F24.Periodo = EstraiPeriodoDaNomeFile(f)
                Else
                    GlobParametri.F24.Periodo = VerificaCongruitaPeriodo(GlobParametri.F24.Periodo)
                End If
                ' An empty period means validation failed, so the file is skipped and only an
                ' error is logged.
                If GlobParametri.F24.Periodo <> String.Empty Then
                    ' Must run after the period is set, because it looks up sheets stored for that
                    ' period.
                    m_Foglio = DeterminaUltimoFoglio()
                    ImportaCBI(f)
                Else
                    ListaErrori.Add($"Il nome del file non contiene un periodo congruo {vbCrLf}{f}")
                End If
            Next
        End If
        ' Reached even when the user picked no files, so the form is closed in both cases.
        fAvanza.Close()
        fAvanza = Nothing
    End Sub
    ''' <summary>
    ''' Takes the year and month from the file name at the positions where "AAAA" and "MM" appear in
    ''' the mask. For example, with mask "F24_AAAAMM", InStr finds "AAAA" at 5 and "MM" at 9, so
    ''' characters 4–7 and 8–9 (zero-based) of the name are taken. A name shorter than the mask
    ''' makes Substring throw; the error is logged and an empty string is returned.
    ''' </summary>
    Public Function EstraiPeriodoDaNomeFile(NomeFile As String) As String
        Dim Ris As String = String.Empty
        Try
            Dim Nome As String = Path.GetFileNameWithoutExtension(NomeFile)
            ' InStr is 1-based, which is why one is subtracted before Substring.
            Dim PosAACC As Integer = InStr(GlobParametri.F24.MascheraFile, "AAAA")
            Dim PosMM As Integer = InStr(GlobParametri.F24.MascheraFile, "MM")
            If PosAACC > 0 And PosMM > 0 Then
                Ris = VerificaCongruitaPeriodo(Nome.Substring(PosAACC - 1, 4) & Nome.Substring(PosMM - 1, 2))
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in EstraiPeriodoDaNomeFile of modulo F24ImportCBI")
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' Returns the six-character period only when the year part is numeric and within ten years
    ''' before to two years after the current year, and the month is 01–12. Otherwise it returns an
    ''' empty string. For example, a valid year with month "13" leaves Ris four characters long, so
    ''' it is cleared. Input shorter than six characters throws inside the Try, and an empty string
    ''' is returned.
    ''' </summary>
    Public Function VerificaCongruitaPeriodo(Periodo As String) As String
        Dim aa As String
        Dim mm As String
        Dim Ris As String = String.Empty
        Try
            aa = Periodo.Substring(0, 4)
            ' The string fields are compared with numbers, so VB converts them numerically.
            ' IsNumeric is checked first, with AndAlso, so the comparison only runs on numeric
            ' text.
            If IsNumeric(aa) AndAlso (aa >= Year(Today) - 10 And aa <= Year(Today) + 2) Then
                Ris = aa
            End If
            mm = Periodo.Substring(4, 2)
            If IsNumeric(mm) AndAlso (mm >= 1 And mm <= 12) Then
                Ris = Ris & mm
            End If
            If Ris.Length <> 6 Then
                Ris = String.Empty
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in VerificaCongruitaPeriodo of modulo F24ImportCBI")
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' Reads the fiscal code of the payer selected in GlobParametri. If the lookup fails, the error
    ''' is logged and an empty string is returned. Every "10" record then mismatches, so nothing
    ''' from the file is imported.
    ''' </summary>
    Public Function CaricaCFErogante() As String
        Dim Ris As String = String.Empty
        Try
            Using db As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                Dim erogante As GAnaErog = db.GAnaErogs.First(Function(y) y.CodErogante.Equals(GlobParametri.CodErogante))
                If Not IsNothing(erogante) Then
                    Ris = erogante.PiCf
                End If
            End Using
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaCFErogante of modulo F24ImportCBI")
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' Finds the highest Peri already stored for this payer and period and returns its last two
    ''' characters as a number. For example, if the highest stored Peri ends "07", it returns 7, and
    ''' the next form imported gets sheet 08. On any failure it returns 0, so numbering starts at
    ''' 01.
    ''' </summary>
    Public Function DeterminaUltimoFoglio() As Integer
        Dim Ris As Integer = 0
        Try
            Using db As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                Dim Foglio As String = db.FF24gens.
                    Where(Function(y) y.CodErogante.Equals(GlobParametri.CodErogante) And y.Peri.Substring(0, 6).Equals(GlobParametri.F24.Periodo)).
                    Max(Function(x) x.Peri)
                If Not IsNothing(Foglio) Then
                    Ris = CType(Foglio.Substring(6, 2), Integer)
                End If
            End Using
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in DeterminaUltimoFoglio of modulo F24ImportCBI")
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' Accepts the file only if its first line has record type "F4" in characters 1–2 and is
    ''' exactly 120 characters long. A Nothing line (empty file) or a line shorter than three
    ''' characters throws, and the result is False.
    ''' </summary>
    Private Function TestaCongruitaRecordF4(linea As String) As Boolean
        Dim Ris As Boolean = False
        Try
            If linea.Substring(1, 2).Trim = "F4" AndAlso linea.Length = 120 Then
                Ris = True
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in TestaCongruitaRecordF4 of modulo F24ImportCBI")
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' Parses one CBI file. The record type sits in characters 1–2. An "F4" record supplies the SIA
    ''' code and the user type. A "10" record opens a form only if its fiscal code matches the
    ''' payer. "20", "40" and "50" records fill that form while Autorizza is True. A "50" record
    ''' with subtype "01" closes the form and queues it. Amount fields are 15 digits in cents, e.g.
    ''' "000000000012345" becomes 123.45.
    ''' </summary>
    Private Sub ImportaCBI(NomeFile As String)
        Dim Autorizza As Boolean = False
        Dim TipoUtenza As String = String.Empty
        Dim CodiceSIA As String = String.Empty
        Try
            ' Cleared before the file is opened, so a missing or malformed file leaves nothing
            ' queued for saving.
            CancellaListe()
            If IO.File.Exists(NomeFile) Then
                Using sr As StreamReader = IO.File.OpenText(NomeFile)
                    Dim RecordLetto As String = sr.ReadLine
                    If TestaCongruitaRecordF4(RecordLetto) Then
                        Dim WKFF24gen As FF24gen = Nothing
                        Do Until RecordLetto Is Nothing
                            Select Case RecordLetto.Substring(1, 2).Trim
                                Case "F4"
                                    CodiceSIA = RecordLetto.Substring(3, 5)
                                    TipoUtenza = RecordLetto.Substring(106, 5)
                                Case "10"
                                    ' Characters 10–25 hold the fiscal code. Only a match starts a
                                    ' new form and consumes a sheet number, so rejected forms
                                    ' leave no gaps in the numbering.
                                    If RecordLetto.Substring(10, 16).Trim = m_PiCf Then
                                        Autorizza = True
                                        m_Foglio += 1
                                        WKFF24gen = New FF24gen
                                        WKFF24gen.CodErogante = GlobParametri.CodErogante
                                        ' Peri is the six-character period plus a two-digit sheet
                                        ' number, e.g. sheet 3 gives the period followed by "03".
                                        ' From sheet 100 on, Format yields three digits.
                                        WKFF24gen.Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                                        WKFF24gen.Firm = Trim(RecordLetto.Substring(26, 24).Trim & " " & RecordLetto.Substring(50, 20).Trim)
                                        WKFF24gen.Veic = TipoUtenza
                                        WKFF24gen.Sia = CodiceSIA
                                        WKFF24gen.Euro = True
                                    Else
                                        ' The sheet number in the message is characters 3–9
                                        ' converted to Integer. If they are not numeric, the
                                        ' conversion throws and the import of this file stops.
                                        ListaErrori.Add("Codice fiscale non corrispondente all'erogante selezionato sul foglio origine " & CType(RecordLetto.Substring(3, 7).Trim, Integer) & vbCrLf & NomeFile)
                                    End If
                                Case "20"
                                    If Autorizza Then
                                        WKFF24gen.Cfcob = RecordLetto.Substring(81, 16)
                                        WKFF24gen.CodId = RecordLetto.Substring(97, 2)
                                    End If
                                Case "40"
                                    If Autorizza Then
                                        ' For "40" records, characters 10–11 select the F24
                                        ' section. Odd subtypes carry detail lines handed to the
                                        ' Importa* helpers; even subtypes carry totals and
                                        ' balances stored on the general row.
                                        Select Case RecordLetto.Substring(10, 2).Trim
                                            Case "01"
                                                With WKFF24gen
                                                    .CoUf = RecordLetto.Substring(56, 3)
                                                    If Val(RecordLetto.Substring(59, 11)) <> 0 Then .CoAt = RecordLetto.Substring(59, 11)
                                                End With
                                                ' Office and deed codes come from each "01" line. A
                                                ' later line overwrites them, and the deed code only
                                                ' when its field is not zero.
                                                ImportaErario(RecordLetto)
                                            Case "02"
                                                WKFF24gen.TotA = CDbl(RecordLetto.Substring(12, 15)) / 100
                                                WKFF24gen.TotB = CDbl(RecordLetto.Substring(27, 15)) / 100
                                                WKFF24gen.SalA = CDbl(RecordLetto.Substring(44, 15)) / 100
                                            Case "03"
                                                ImportaInps(RecordLetto)
                                            Case "04"
                                                WKFF24gen.TotC = CDbl(RecordLetto.Substring(12, 15)) / 100
                                                WKFF24gen.TotD = CDbl(RecordLetto.Substring(27, 15)) / 100
                                                WKFF24gen.SalC = CDbl(RecordLetto.Substring(44, 15)) / 100
                                            Case "05"
                                                ImportaRegioni(RecordLetto)
                                            Case "06"
                                                WKFF24gen.TotE = CDbl(RecordLetto.Substring(14, 15)) / 100
                                                WKFF24gen.TotF = CDbl(RecordLetto.Substring(29, 15)) / 100
                                                WKFF24gen.SalE = CDbl(RecordLetto.Substring(46, 15)) / 100
                                            Case "07"
                                                With WKFF24gen
                                                    ' Only the line whose characters 16–17 are "01"
                                                    ' supplies the deduction and operation id. Every
                                                    ' "07" line still becomes a Comuni row.
                                                    If RecordLetto.Substring(16, 2) = "01" Then
                                                        .Detra = CDbl(RecordLetto.Substring(67, 15)) / 100
                                                        .Idoperazione = RecordLetto.Substring(82, 18)
                                                    End If
                                                End With
                                                ImportaComuni(RecordLetto)
                                            Case "08"
                                                WKFF24gen.TotG = CDbl(RecordLetto.Substring(16, 15)) / 100
                                                WKFF24gen.TotH = CDbl(RecordLetto.Substring(31, 15)) / 100
                                                WKFF24gen.SalG = CDbl(RecordLetto.Substring(48, 15)) / 100
                                            Case "09"
                                                ImportaInail(RecordLetto)
                                            Case "10"
                                                WKFF24gen.TotI = CDbl(RecordLetto.Substring(12, 15)) / 100
                                                WKFF24gen.TotL = CDbl(RecordLetto.Substring(27, 15)) / 100
                                                WKFF24gen.SalI = CDbl(RecordLetto.Substring(44, 15)) / 100
                                            Case "11"
                                                ' Set from each "11" line, so the last one read is
                                                ' the value kept.
                                                WKFF24gen.CoEn = RecordLetto.Substring(14, 4)
                                                ImportaAltriEnti(RecordLetto)
                                            Case "12"
                                                WKFF24gen.TotM = CDbl(RecordLetto.Substring(16, 15)) / 100
                                                WKFF24gen.TotN = CDbl(RecordLetto.Substring(31, 15)) / 100
                                                WKFF24gen.SalM = CDbl(RecordLetto.Substring(48, 15)) / 100
                                        End Select
                                    End If
                                Case "50"
                                    If Autorizza Then
                                        ' Subtype "01" of record "50" completes the form. Subtypes
                                        ' "02" and "03" are accepted but change nothing.
                                        Select Case RecordLetto.Substring(10, 2).Trim
                                            Case "01"
                                                With WKFF24gen
                                                    .Azco = RecordLetto.Substring(12, 5)
                                                    .Azca = RecordLetto.Substring(17, 5)
                                                    .NuCc = String.Empty
                                                    ' Rearranges characters 70–77: the last two come
                                                    ' first, then the middle two, then the first four,
                                                    ' joined by slashes.
                                                    .DaVe = RecordLetto.Substring(76, 2) & "/" & RecordLetto.Substring(74, 2) & "/" & RecordLetto.Substring(70, 4)
                                                    .Sald = CDbl(RecordLetto.Substring(35, 15)) / 100
                                                    ' CBool on a one-character string parses it as a
                                                    ' number or as "True"/"False". A blank or other text
                                                    ' throws and stops the file.
                                                    .Casf = CBool(RecordLetto.Substring(50, 1))
                                                End With
                                                ' Only here does the general row enter the list.
                                                ' Section rows were added as their lines were read,
                                                ' and SalvaDati saves nothing unless at least one
                                                ' general row exists.
                                                lFF24Gen.Add(WKFF24gen)
                                                ' Resetting stops later records from changing the
                                                ' queued form until the next matching "10" record.
                                                Autorizza = False
                                            Case "02", "03"
                                        End Select
                                    End If
                                Case "EF"

                            End Select

                            RecordLetto = sr.ReadLine
                        Loop
                        ' Runs once after the whole file is read. An exception earlier in the Try
                        ' skips it, so nothing from that file is saved.
                        SalvaDati()

                    Else
                        ListaErrori.Add("Il file non rispetta il tracciato CBI" & vbCrLf & NomeFile)
                    End If
                End Using
            Else
                ListaErrori.Add("File inesistente o non accessibile " & vbCrLf & NomeFile)
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaCBI of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one Erario row from a "40"/"01" line, tagged with the current period and sheet.
    ''' </summary>
    Private Sub ImportaErario(linea As String)
        Dim rErario As New FF24erario
        Try
            With rErario
                .CodErogante = GlobParametri.CodErogante
                .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                .Nuri = linea.Substring(12, 2)
                .CoTr = linea.Substring(14, 4)
                .Rate = linea.Substring(18, 4)
                ' If the year in characters 22–25 matches the period's year, Anno is characters
                ' 20–21, a slash and that year. Otherwise it is "00/" plus the year. Characters
                ' 20–21 are also the last two of the Rate field.
                If linea.Substring(22, 4) = GlobParametri.F24.Periodo.Substring(0, 4) Then
                    .Anno = linea.Substring(20, 2) & "/" & linea.Substring(22, 4)
                Else
                    .Anno = "00/" & linea.Substring(22, 4)
                End If
                .ImDe = CDbl(linea.Substring(26, 15)) / 100
                ' Rite is given the same value as the debit amount.
                .Rite = .ImDe
                .ImCr = CDbl(linea.Substring(41, 15)) / 100
            End With
            lFF24Erario.Add(rErario)
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaErario of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one INPS row from a "40"/"03" line. Each period field is two characters, a slash,
    ''' then four, e.g. "01" and "2023" from adjacent positions.
    ''' </summary>
    Private Sub ImportaInps(linea As String)
        Dim rInps As New FF24inp
        Try
            With rInps
                .CodErogante = GlobParametri.CodErogante
                .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                .Nuri = linea.Substring(12, 2)
                .CoSe = linea.Substring(14, 4)
                .CaCo = linea.Substring(18, 4)
                .Main = linea.Substring(22, 17)
                .Peda = linea.Substring(39, 2) & "/" & linea.Substring(41, 4)
                .Peal = linea.Substring(45, 2) & "/" & linea.Substring(47, 4)
                .ImDe = CDbl(linea.Substring(51, 15)) / 100
                .ImCr = CDbl(linea.Substring(66, 15)) / 100
            End With
            lFF24Inps.Add(rInps)
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaInps of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as the Erario row, shifted two characters right by the region code in characters
    ''' 12–13. The same year-matching rule decides Anno.
    ''' </summary>
    Private Sub ImportaRegioni(linea As String)
        Dim rRegioni As New FF24regioni
        Try
            With rRegioni
                .CodErogante = GlobParametri.CodErogante
                .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                .CoRe = linea.Substring(12, 2)
                .Nuri = linea.Substring(14, 2)
                .CoTr = linea.Substring(16, 4)
                .Rate = linea.Substring(20, 4)
                If linea.Substring(24, 4) = GlobParametri.F24.Periodo.Substring(0, 4) Then
                    .Anno = linea.Substring(22, 2) & "/" & linea.Substring(24, 4)
                Else
                    .Anno = "00/" & linea.Substring(24, 4)
                End If
                .ImDe = CDbl(linea.Substring(28, 15)) / 100
                .Rite = .ImDe
                .ImCr = CDbl(linea.Substring(43, 15)) / 100
            End With
            lFF24Regioni.Add(rRegioni)
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaRegioni of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a Comuni row from a "40"/"07" line. The layout is shifted four characters right of
    ''' Erario by the municipality code, then extended by flag and count fields.
    ''' </summary>
    Private Sub ImportaComuni(linea As String)
        Dim rComuni As New FF24comuni
        Try
            With rComuni
                .CodErogante = GlobParametri.CodErogante
                .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                .Core = linea.Substring(12, 4)
                .Nuri = linea.Substring(16, 2)
                .CoTr = linea.Substring(18, 4)
                .Rate = linea.Substring(22, 4)
                If linea.Substring(26, 4) = GlobParametri.F24.Periodo.Substring(0, 4) Then
                    .Anno = linea.Substring(24, 2) & "/" & linea.Substring(26, 4)
                Else
                    .Anno = "00/" & linea.Substring(26, 4)
                End If
                .ImDe = CDbl(linea.Substring(30, 15)) / 100
                .Rite = .ImDe
                .ImCr = CDbl(linea.Substring(45, 15)) / 100
                ' Each of characters 60–63 is a flag. "1" is stored as "/" and anything else as an
                ' empty string.
                .Ravv = IIf(linea.Substring(60, 1) = "1", "/", String.Empty)
                .Varia = IIf(linea.Substring(61, 1) = "1", "/", String.Empty)
                .Acc = IIf(linea.Substring(62, 1) = "1", "/", String.Empty)
                .Saldo = IIf(linea.Substring(63, 1) = "1", "/", String.Empty)
                ' The three-character count must be numeric, or the row is dropped and the error
                ' logged.
                .Nimm = CSng(linea.Substring(64, 3))
            End With
            lFF24Comuni.Add(rComuni)
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaComuni of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Builds an INAIL row from a "40"/"09" line. Characters 30–33 are not read into any field.
    ''' </summary>
    Private Sub ImportaInail(linea As String)
        Dim rInail As New FF24inail
        Try
            With rInail
                .CodErogante = GlobParametri.CodErogante
                .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                .Nuri = linea.Substring(12, 2)
                .CoSe = linea.Substring(14, 5)
                .PoNu = linea.Substring(19, 8)
                .PoCc = linea.Substring(27, 2)
                .Caus = linea.Substring(29, 1)
                .Nume = linea.Substring(34, 6)
                .ImDe = CDbl(linea.Substring(40, 15)) / 100
                .ImCr = CDbl(linea.Substring(55, 15)) / 100
            End With
            lFF24Inail.Add(rInail)
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaInail of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a row for the other-entities section from a "40"/"11" line. Characters 14–17 were
    ''' already stored as CoEn on the general row, and the layout resumes at 18.
    ''' </summary>
    Private Sub ImportaAltriEnti(linea As String)
        Dim rEnti As New FF24enti
        Try
            With rEnti
                .CodErogante = GlobParametri.CodErogante
                .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                .Nuri = linea.Substring(12, 2)
                .CoSe = linea.Substring(18, 5)
                .CaCo = linea.Substring(23, 4)
                .CoPo = linea.Substring(27, 9)
                .Peda = linea.Substring(36, 2) & "/" & linea.Substring(38, 4)
                .Peal = linea.Substring(42, 2) & "/" & linea.Substring(44, 4)
                .ImDe = CDbl(linea.Substring(48, 15)) / 100
                .ImCr = CDbl(linea.Substring(63, 15)) / 100
            End With
            lFF24Enti.Add(rEnti)
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ImportaAltriEnti of modulo F24ImportCBI")
        End Try
    End Sub
    ''' <summary>
    ''' Adds every queued row to one context and commits them with a single SaveChanges, so a failed
    ''' save writes none of the file's rows. passo records the last stage reached, so the logged
    ''' error shows which section was being added or whether the save itself failed.
    ''' </summary>
    Private Sub SalvaDati()
        Dim passo As String = String.Empty
        Using db As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
            Try

                ' Section rows are saved only when at least one general row was accepted. A file
                ' whose forms were all rejected writes nothing.
                If lFF24Gen.Any Then
                    passo = "Sezione: Generale"
                    For Each F24Gen As FF24gen In lFF24Gen
                        db.FF24gens.Add(F24Gen)
                    Next
                    passo = "Sezione: Erario"
                    For Each F24Erario As FF24erario In lFF24Erario
                        db.FF24erarios.Add(F24Erario)
                    Next
                    passo = "Sezione: Inps"
                    For Each F24Inps As FF24inp In lFF24Inps
                        db.FF24inps.Add(F24Inps)
                    Next
                    passo = "Sezione: Regioni"
                    For Each F24Regioni As FF24regioni In lFF24Regioni
                        db.FF24regionis.Add(F24Regioni)
                    Next
                    passo = "Sezione: Comuni"
                    For Each F24Comuni As FF24comuni In lFF24Comuni
                        db.FF24comunis.Add(F24Comuni)
                    Next
                    passo = "Sezione: Inail"
                    For Each F24Inail As FF24inail In lFF24Inail
                        db.FF24inails.Add(F24Inail)
                    Next
                    passo = "Sezione: Altri Enti Previdenziali"
                    For Each F24Enti As FF24enti In lFF24Enti
                        db.FF24entis.Add(F24Enti)
                    Next
                    passo = "Salvataggio dati"
                    db.SaveChanges()
                End If
            Catch ex As Exception
                ListaErrori.Add(ex.Message & vbCrLf & passo & vbCrLf & " in SalvaDati of modulo F24ImportCBI")
            End Try
        End Using
    End Sub
End Module
