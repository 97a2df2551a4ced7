' Imports F24 payment files written in a fixed-width layout whose header line must be 1898
' characters long, and stores their rows through a database context. For each chosen file, the
' entry method fixes a period and a starting sheet number, then the reader walks the lines. An M
' record whose code matches the selected payer fills a shared header object. Each V record after
' it becomes one general row plus rows for up to six Erario, four Inps, four Regioni, four Comuni,
' three Inail and two other-entity slots. Module-level lists hold these rows for one file at a
' time, and SalvaDati writes them with a single save. Errors while reading, parsing or saving a
' file are added to Variabili.ListaErrori rather than thrown, so the next file is still tried.
Imports FeniceUCCore
Imports SyriVio
Imports SyriVio.Models
Imports System.IO
Imports DraveRix
Imports APWUtilityCore
Imports FeniceUC

Module F24ImportTelematico
    ''' <summary>
    ''' Running sheet number. It is set for each file from DeterminaUltimoFoglio and raised by one
    ''' before each accepted V record, so every row built from that record shares the same two-digit
    ''' suffix in Peri.
    ''' </summary>
    Private m_Foglio As Integer = 0
    ''' <summary>
    ''' Payer code loaded once per run by CaricaCFErogante; an M record is accepted only when its
    ''' trimmed characters 1 to 16 equal it.
    ''' </summary>
    Private m_PiCf As String = String.Empty

    ''' <summary>
    ''' Rows gathered for the current file only: CancellaListe empties them when each file starts
    ''' and SalvaDati adds them to the context. Section rows are tied to their general row by the
    ''' shared Peri and by the slot number in Nuri.
    ''' </summary>
    Private lFF24Gen As New List(Of FF24gen)
    Private lFF24Erario As New List(Of FF24erario)
    Private lFF24Inps As New List(Of FF24inp)
    Private lFF24Regioni As New List(Of FF24regioni)
    Private lFF24Comuni As New List(Of FF24comuni)
    Private lFF24Inail As New List(Of FF24inail)
    Private lFF24Enti As New List(Of FF24enti)
    ''' <summary>
    ''' Header values from the last accepted M record; each V record copies them into its own new
    ''' FF24gen. The object is not reset between files.
    ''' </summary>
    Private DatiF24Gen As New FF24gen
    ''' <summary>
    ''' Set to False by an M record with a different code, which makes the V records below it be
    ''' ignored; set back to True at the start of each file.
    ''' </summary>
    Private m_MValido As Boolean = True
    ''' <summary>
    ''' Leaves DatiF24Gen, m_Foglio and m_MValido alone; those are set in ImportaTelematico and
    ''' ImportaF24Entratel.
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

    Public Sub ImportaF24Entratel()
        ' The progress form is created before the files are chosen and is closed at the end
        ' whether or not any file was chosen.
        Dim frmAvanz As New FeniceUCCore.frmAvanzamento
        Dim Files() As String = ScegliFile()

        If Not IsNothing(Files) Then
            ' The step total is the file count plus one, and the bar advances by one at the start
            ' of each file.
            frmAvanz.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, Files.Count + 1, 5, 0, "Files", "", Nothing, Nothing, Nothing)
            m_PiCf = CaricaCFErogante()
            For Each file In Files
                frmAvanz.IncBar("P", 1, "", "")

                ' With a file mask set, the period comes from the file name. Either way it then
                ' passes through VerificaCongruitaPeriodo, and an empty result rejects the file
                ' with an error instead of importing it.
                If GlobParametri.F24.MascheraFile <> String.Empty Then
                    GlobParametri.F24.Periodo = EstraiPeriodoDaNomeFile(file)
                Else
                    GlobParametri.F24.Periodo = VerificaCongruitaPeriodo(GlobParametri.F24.Periodo)
                End If
                GlobParametri.F24.Periodo = VerificaCongruitaPeriodo(GlobParametri.F24.Periodo)
                If GlobParametri.F24.Periodo <> String.Empty Then
                    ' The sheet counter restarts for each file from the last sheet already known,
                    ' so new V records continue the numbering; if that value is 4, the file's
                    ' first V record gets suffix 05.
                    m_Foglio = DeterminaUltimoFoglio()
                    ImportaTelematico(file)
                Else
                    Variabili.ListaErrori.Add("Il nome del file non contiene un periodo congruo " & vbCr & vbLf & file)
                End If
            Next
        End If
        frmAvanz.Close()
        frmAvanz = Nothing
    End Sub
    Private Sub ImportaTelematico(ByVal NomeFile As String)
        Try
            Dim linea As String
            ' Clearing here keeps rows of an earlier file, saved or not, out of this file's save.
            CancellaListe()
            m_MValido = True
            If File.Exists(NomeFile) Then
                Using streamReader As StreamReader = File.OpenText(NomeFile)
                    ' Only the first line is tested as a header; the loop then reads line by line
                    ' until ReadLine returns Nothing at end of file.
                    linea = streamReader.ReadLine
                    If TestaCongruitaRecordA(linea) Then
                        While (linea IsNot Nothing)
                            ' The record type is the first character, and lines of other types are
                            ' ignored. An empty line makes this Substring throw, which ends the
                            ' file in the Catch below before SalvaDati, so none of its rows are
                            ' saved.
                            Select Case linea.Substring(0, 1).Trim
                                Case "A"
                                    'Record di testa

                                Case "M"
                                    If linea.Substring(1, 16).Trim = m_PiCf Then
                                        m_MValido = True
                                        With DatiF24Gen
                                            .CodErogante = GlobParametri.CodErogante
                                            ' For a 16-character code, the name joins two fields
                                            ' with a space, so 'AAA' and 'BBB' give 'AAA BBB'; the
                                            ' outer Trim drops the space when the second field is
                                            ' blank. Other codes use a single 55-character field.
                                            If Len(linea.Substring(1, 16).Trim) = 16 Then
                                                .Firm = Trim(linea.Substring(437, 24).Trim & " " & linea.Substring(461, 20).Trim)
                                            Else
                                                .Firm = linea.Substring(517, 55).Trim
                                            End If
                                            ' Only the A record's length is tested, so an M line
                                            ' shorter than these offsets need makes Substring
                                            ' throw and ends the file through the outer Catch.
                                            .Azco = linea.Substring(1785, 5).Trim
                                            .Azca = linea.Substring(1791, 5).Trim
                                            .NuCc = linea.Substring(1740, 27).Trim
                                            .Euro = True
                                            .CodId = linea.Substring(572, 2).Trim
                                            .Cfcob = linea.Substring(574, 16).Trim
                                            If Val(linea.Substring(1887, 10).Trim) <> 0 Then
                                                ' The ten characters at 1887 are day, month and
                                                ' year, so "15032024" becomes "15/03/2024". A zero
                                                ' field clears DaVe. The end of this field,
                                                ' index 1896, is the last position the checked
                                                ' length of 1898 allows.
                                                .DaVe = linea.Substring(1887, 2).Trim & "/" & linea.Substring(1889, 2).Trim & "/" & linea.Substring(1891, 4).Trim
                                            Else
                                                .DaVe = Nothing
                                            End If
                                            ' The balance is fifteen digits in cents, so
                                            ' '000000000012345' gives 123.45. A blank field makes
                                            ' CType throw, which ends the file.
                                            .Sald = CType(linea.Substring(1872, 15).Trim, Double) / 100
                                        End With
                                    Else
                                        ' A code mismatch logs the error, and the V records that
                                        ' follow are skipped until a matching M record. CInt throws if the sheet field is
                                        ' not numeric, and that ends the whole file through the
                                        ' outer Catch.
                                        m_MValido = False
                                        Variabili.ListaErrori.Add("Codice fiscale non corrispondente all'erogante selezionato sul foglio origine " & CStr(CInt((linea.Substring(17, 8).Trim))) & vbCr & vbLf & NomeFile)
                                    End If
                                Case "V"
                                  ' The sheet counter is raised only inside this check, so V
                                  ' records under a rejected M record use no sheet numbers.
                                  If m_MValido Then
                                    'Versamento
                                    m_Foglio += 1
                                    ' The sheet counter has just been raised, before the section
                                    ' helpers run, because each helper reads m_Foglio to build its
                                    ' own Peri. Format '00' turns 7 into 07, and values past 99
                                    ' give three digits.
                                    Dim DatiF24 As New FF24gen
                                    With DatiF24
                                        .CodErogante = DatiF24Gen.CodErogante
                                        .Firm = DatiF24Gen.Firm
                                        .Azco = DatiF24Gen.Azco
                                        .Azca = DatiF24Gen.Azca
                                        .NuCc = DatiF24Gen.NuCc
                                        .Euro = DatiF24Gen.Euro
                                        .CodId = DatiF24Gen.CodId
                                        .Cfcob = DatiF24Gen.Cfcob
                                        .DaVe = DatiF24Gen.DaVe
                                        .Sald = DatiF24Gen.Sald
                                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                                        .CoUf = linea.Substring(90, 3).Trim
                                        ' Val returns 0 for blank or non-numeric text, so CoAt is
                                        ' set only when the field starts with digits worth more
                                        ' than zero.
                                        If Val(linea.Substring(93, 11).Trim) <> 0 Then
                                            .CoAt = linea.Substring(93, 11).Trim
                                        End If
                                        ' Each section helper catches its own errors, so a bad
                                        ' slot loses only the later slots of that section, while
                                        ' this V row is still built and saved.
                                        ImportaErario(linea)
                                        ' TotA and TotB are 15-digit cent amounts that follow the
                                        ' last Erario slot.
                                        .TotA = CType(linea.Substring(452, 15).Trim, Double) / 100
                                        .TotB = CType(linea.Substring(467, 15).Trim, Double) / 100
                                        ' An 'N' flag makes the 15-digit cent amount after it
                                        ' negative, so 'N' then '000000000005000' gives -50.00;
                                        ' any other flag keeps it positive. The same pattern sets
                                        ' SalC, SalE, SalG, SalI and SalM.
                                        If linea.Substring(482, 1).Trim = "N" Then
                                            .SalA = -CType(linea.Substring(483, 15).Trim, Double) / 100
                                        Else
                                            .SalA = CType(linea.Substring(483, 15).Trim, Double) / 100
                                        End If
                                        ImportaInps(linea)
                                        .TotC = CType(linea.Substring(766, 15).Trim, Double) / 100
                                        .TotD = CType(linea.Substring(781, 15).Trim, Double) / 100
                                        If linea.Substring(796, 1).Trim = "N" Then
                                            .SalC = -CType(linea.Substring(797, 15).Trim, Double) / 100
                                        Else
                                            .SalC = CType(linea.Substring(797, 15).Trim, Double) / 100
                                        End If
                                        ImportaRegioni(linea)
                                        .TotE = CType(linea.Substring(988, 15).Trim, Double) / 100
                                        .TotF = CType(linea.Substring(1003, 15).Trim, Double) / 100
                                        If linea.Substring(1018, 1) = "N" Then
                                            .SalE = -CType(linea.Substring(1019, 15).Trim, Double) / 100
                                        Else
                                            .SalE = CType(linea.Substring(1019, 15).Trim, Double) / 100
                                        End If
                                        ImportaComuni(linea)
                                        ' The Detra field lies inside the first Comuni slot (1052
                                        ' to 1119), between its count field and its code at 1078,
                                        ' so moving those offsets moves this one as well.
                                        If Val(linea.Substring(1063, 15).Trim) <> 0 Then
                                            .Detra = CType(linea.Substring(1063, 15).Trim, Double) / 100
                                        End If
                                        .Idoperazione = linea.Substring(1034, 18).Trim
                                        .TotG = CType(linea.Substring(1324, 15).Trim, Double) / 100
                                        .TotH = CType(linea.Substring(1339, 15).Trim, Double) / 100
                                        If linea.Substring(1354, 1) = "N" Then
                                            .SalG = -CType(linea.Substring(1355, 15).Trim, Double) / 100
                                        Else
                                            .SalG = CType(linea.Substring(1355, 15).Trim, Double) / 100
                                        End If
                                        ImportaInail(linea)
                                        .TotI = CType(linea.Substring(1526, 15).Trim, Double) / 100
                                        .TotL = CType(linea.Substring(1541, 15).Trim, Double) / 100
                                        If linea.Substring(1556, 1) = "N" Then
                                            .SalI = -CType(linea.Substring(1557, 15).Trim, Double) / 100
                                        Else
                                            .SalI = CType(linea.Substring(1557, 15).Trim, Double) / 100
                                        End If
                                        ImportaAltriEnti(linea)
                                        ' CoEn is kept only when its four characters read as a
                                        ' nonzero number.
                                        If Val(linea.Substring(1572, 4).Trim) <> 0 Then
                                            .CoEn = linea.Substring(1572, 4).Trim
                                        End If
                                        .TotM = CType(linea.Substring(1696, 15).Trim, Double) / 100
                                        .TotN = CType(linea.Substring(1711, 15).Trim, Double) / 100
                                        If linea.Substring(1726, 1) = "N" Then
                                            .SalM = -CType(linea.Substring(1727, 15).Trim, Double) / 100
                                        Else
                                            .SalM = CType(linea.Substring(1727, 15).Trim, Double) / 100
                                        End If
                                    End With
                                    ' Only V records produce general rows, and SalvaDati saves
                                    ' nothing for a file in which no V record was accepted.
                                    lFF24Gen.Add(DatiF24)
                                  End If
                                ' The trailer is not checked, so a file without one is still
                                ' saved.
                                Case "Z"
                                    'Record di coda

                            End Select
                            linea = streamReader.ReadLine
                        End While
                        'Aggiorna Database
                        SalvaDati()
                    Else
                        ' Reached when the first line is not an A record with 'F24A0' at position
                        ' 15, or is not 1898 characters long. An empty file also ends here, after
                        ' TestaCongruitaRecordA logs its own error for the Nothing line.
                        Variabili.ListaErrori.Add("Il file non rispetta il tracciato ministeriale" & vbCr & vbLf & NomeFile)
                    End If
                End Using
            Else
                Variabili.ListaErrori.Add("File inesistente o non accessibile " & vbCr & vbLf & NomeFile)
            End If
        Catch ex As Exception
            ' Any error not caught in a helper ends this file here. The rows collected so far stay
            ' unsaved in the lists until the next file clears them.
            Variabili.ListaErrori.Add(ex.Message & " in ImportaTelematico of modulo F24ImportTelematico")
        End Try

    End Sub
    ''' <summary>
    ''' Reads six Erario slots of 58 characters each, from position 104 on. Slot i starts at 104 +
    ''' (i-1)*58, so slot 3 starts at 220 and slot 6 ends at 451, just before TotA at 452. Slots
    ''' with a blank code are skipped while Nuri keeps the slot number, so the numbers can have
    ''' gaps.
    ''' </summary>
    Private Sub ImportaErario(ByVal linea As String)
        Try
            For i As Integer = 1 To 6
                If linea.Substring(104 + ((i - 1) * 58), 4).Trim <> String.Empty Then
                    Dim Daticf24 As New FF24erario
                    With Daticf24
                        .CodErogante = GlobParametri.CodErogante
                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                        .Nuri = i
                        .CoTr = linea.Substring(104 + ((i - 1) * 58), 4).Trim
                        .Rate = linea.Substring(124 + ((i - 1) * 58), 4).Trim
                        ' Anno keeps the two-digit month only when the slot's year equals the
                        ' first four characters of the period. With a period starting '2024',
                        ' month '03' and year '2024' give '03/2024', while year '2023' gives
                        ' '00/2023'. A period shorter than four characters throws.
                        If linea.Substring(128 + ((i - 1) * 58), 4).Trim = GlobParametri.F24.Periodo.Substring(0, 4) Then
                            .Anno = linea.Substring(126 + ((i - 1) * 58), 2).Trim & "/" & linea.Substring(128 + ((i - 1) * 58), 4).Trim
                        Else
                            .Anno = "00/" & linea.Substring(128 + ((i - 1) * 58), 4).Trim
                        End If
                        .ImDe = CType(linea.Substring(132 + ((i - 1) * 58), 15).Trim, Double) / 100
                        .Rite = .ImDe
                        .ImCr = CType(linea.Substring(147 + ((i - 1) * 58), 15).Trim, Double) / 100
                    End With
                    lFF24Erario.Add(Daticf24)
                End If
            Next
        Catch ex As Exception
            ' The Try wraps the whole loop, so an error keeps the slots already added and drops
            ' the later ones; every section helper below works the same way.
            Variabili.ListaErrori.Add(ex.Message & " in ImportaErario of modulo F24ImportTelematico")
        End Try

    End Sub
    ''' <summary>
    ''' Reads four slots of 67 characters from 498, and slot 4 ends at 765, just before TotC. A slot
    ''' is skipped only when its code reads '0000', so a blank slot is still parsed and its empty
    ''' amount makes CType throw.
    ''' </summary>
    Private Sub ImportaInps(ByVal linea As String)
        Try
            For i As Integer = 1 To 4
                If linea.Substring(498 + ((i - 1) * 67), 4).Trim <> "0000" Then
                    Dim Daticf24 As New FF24inp
                    With Daticf24
                        .CodErogante = GlobParametri.CodErogante
                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                        .Nuri = i
                        .CoSe = linea.Substring(498 + ((i - 1) * 67), 4).Trim
                        .CaCo = linea.Substring(502 + ((i - 1) * 67), 4).Trim
                        .Main = linea.Substring(506 + ((i - 1) * 67), 17).Trim
                        ' Peda and Peal become 'MM/YYYY' from six characters, so '032024' gives
                        ' '03/2024'; a zero or blank field leaves them unset.
                        If Val(linea.Substring(523 + ((i - 1) * 67), 6).Trim) <> 0 Then
                            .Peda = linea.Substring(523 + ((i - 1) * 67), 2).Trim & "/" & linea.Substring(525 + ((i - 1) * 67), 4).Trim
                        End If
                        If Val(linea.Substring(529 + ((i - 1) * 67), 6).Trim) <> 0 Then
                            .Peal = linea.Substring(529 + ((i - 1) * 67), 2).Trim & "/" & linea.Substring(531 + ((i - 1) * 67), 4).Trim
                        End If
                        .ImDe = CType(linea.Substring(535 + ((i - 1) * 67), 15).Trim, Double) / 100
                        .ImCr = CType(linea.Substring(550 + ((i - 1) * 67), 15).Trim, Double) / 100
                    End With
                    lFF24Inps.Add(Daticf24)
                End If
            Next
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in ImportaInps of modulo F24ImportTelematico")
        End Try

    End Sub

    ''' <summary>
    ''' Reads four slots of 44 characters from 812: a two-character region code, then the code at
    ''' 814 that decides whether the slot is read. Slot 4 ends at 987, before TotE at 988. Anno
    ''' follows the same year rule as ImportaErario.
    ''' </summary>
    Private Sub ImportaRegioni(ByVal linea As String)
        Try
            For i As Integer = 1 To 4
                If linea.Substring(814 + ((i - 1) * 44), 4).Trim <> String.Empty Then
                    Dim Daticf24 As New FF24regioni
                    With Daticf24
                        .CodErogante = GlobParametri.CodErogante
                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                        .CoRe = linea.Substring(812 + ((i - 1) * 44), 2).Trim
                        .Nuri = i
                        .CoTr = linea.Substring(814 + ((i - 1) * 44), 4).Trim
                        .Rate = linea.Substring(818 + ((i - 1) * 44), 4).Trim
                        If linea.Substring(822 + ((i - 1) * 44), 4).Trim = GlobParametri.F24.Periodo.Substring(0, 4) Then
                            .Anno = linea.Substring(820 + ((i - 1) * 44), 2).Trim & "/" & linea.Substring(822 + ((i - 1) * 44), 4).Trim
                        Else
                            .Anno = "00/" & linea.Substring(822 + ((i - 1) * 44), 4).Trim
                        End If
                        .ImDe = CType(linea.Substring(826 + ((i - 1) * 44), 15).Trim, Double) / 100
                        .Rite = .ImDe
                        .ImCr = CType(linea.Substring(841 + ((i - 1) * 44), 15).Trim, Double) / 100
                    End With
                    lFF24Regioni.Add(Daticf24)
                End If
            Next
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in ImportaRegioni of modulo F24ImportTelematico")
        End Try
    End Sub
    ''' <summary>
    ''' Reads four slots of 68 characters from 1052, each read only when its code at 1078 + (i-1)*68
    ''' is not blank. Slot 4 ends at 1323, before TotG. Anno follows the same year rule as
    ''' ImportaErario.
    ''' </summary>
    Private Sub ImportaComuni(ByVal linea As String)
        Try
            For i As Integer = 1 To 4
                If linea.Substring(1078 + ((i - 1) * 68), 4).Trim <> String.Empty Then
                    Dim Daticf24 As New FF24comuni
                    With Daticf24
                        .CodErogante = GlobParametri.CodErogante
                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                        .Core = linea.Substring(1052 + ((i - 1) * 68), 4).Trim
                        .Nuri = i
                        .CoTr = linea.Substring(1078 + ((i - 1) * 68), 4).Trim
                        .Rate = linea.Substring(1082 + ((i - 1) * 68), 4).Trim
                        If linea.Substring(1086 + ((i - 1) * 68), 4).Trim = GlobParametri.F24.Periodo.Substring(0, 4) Then
                            .Anno = linea.Substring(1084 + ((i - 1) * 68), 2).Trim & "/" & linea.Substring(1086 + ((i - 1) * 68), 4).Trim
                        Else
                            .Anno = "00/" & linea.Substring(1086 + ((i - 1) * 68), 4).Trim
                        End If
                        .ImDe = CType(linea.Substring(1090 + ((i - 1) * 68), 15).Trim, Double) / 100
                        .Rite = .ImDe
                        .ImCr = CType(linea.Substring(1105 + ((i - 1) * 68), 15).Trim, Double) / 100
                        ' The four one-character flags at 1056 to 1059 become '/' when set to '1'
                        ' and an empty string otherwise.
                        .Ravv = IIf(linea.Substring(1056 + ((i - 1) * 68), 1).Trim = "1", "/", String.Empty)
                        .Varia = IIf(linea.Substring(1057 + ((i - 1) * 68), 1).Trim = "1", "/", String.Empty)
                        .Acc = IIf(linea.Substring(1058 + ((i - 1) * 68), 1).Trim = "1", "/", String.Empty)
                        .Saldo = IIf(linea.Substring(1059 + ((i - 1) * 68), 1).Trim = "1", "/", String.Empty)
                        ' Nimm is a three-character count; a blank value makes CType throw and
                        ' ends the remaining Comuni slots.
                        .Nimm = CType(linea.Substring(1060 + ((i - 1) * 68), 3).Trim, Single)
                    End With
                    lFF24Comuni.Add(Daticf24)
                End If
            Next
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in ImportaComuni of modulo F24ImportTelematico")
        End Try

    End Sub
    ''' <summary>
    ''' Reads three slots of 52 characters from 1370, skipping a slot when its five-character code
    ''' is '00000'; the last slot ends at 1525, before TotI.
    ''' </summary>
    Private Sub ImportaInail(ByVal linea As String)
        Try
            For i As Integer = 1 To 3
                If linea.Substring(1370 + ((i - 1) * 52), 5).Trim <> "00000" Then
                    Dim DatiF24 As New FF24inail
                    With DatiF24
                        .CodErogante = GlobParametri.CodErogante
                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                        .Nuri = i
                        .CoSe = linea.Substring(1370 + ((i - 1) * 52), 5).Trim
                        .PoNu = linea.Substring(1375 + ((i - 1) * 52), 8).Trim
                        .PoCc = linea.Substring(1383 + ((i - 1) * 52), 2).Trim
                        .Nume = linea.Substring(1385 + ((i - 1) * 52), 6).Trim
                        .Caus = linea.Substring(1391 + ((i - 1) * 52), 1).Trim
                        .ImDe = CType(linea.Substring(1392 + ((i - 1) * 52), 15).Trim, Double) / 100
                        .ImCr = CType(linea.Substring(1407 + ((i - 1) * 52), 15).Trim, Double) / 100
                    End With
                    lFF24Inail.Add(DatiF24)
                End If
            Next
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in ImportaInail of modulo F24ImportTelematico")
        End Try
    End Sub

    ''' <summary>
    ''' Reads two slots of 60 characters from 1576, and slot 2 ends at 1695, before TotM. A slot is
    ''' read when its four characters at 1581 are not blank, although the slot's first field starts
    ''' at 1576.
    ''' </summary>
    Private Sub ImportaAltriEnti(ByVal linea As String)
        Try
            For i As Integer = 1 To 2
                If linea.Substring(1581 + ((i - 1) * 60), 4).Trim <> String.Empty Then
                    Dim DatiF24 As New FF24enti
                    With DatiF24
                        .CodErogante = GlobParametri.CodErogante
                        .Peri = GlobParametri.F24.Periodo & Format(m_Foglio, "00")
                        .Nuri = i
                        .CoSe = linea.Substring(1576 + ((i - 1) * 60), 5).Trim
                        .CaCo = linea.Substring(1581 + ((i - 1) * 60), 4).Trim
                        .CoPo = linea.Substring(1585 + ((i - 1) * 60), 9).Trim
                        ' Unlike in ImportaInps, both periods are always set with no zero check,
                        ' so a blank period field gives a bare '/'.
                        .Peda = linea.Substring(1594 + ((i - 1) * 60), 2).Trim & "/" & linea.Substring(1596 + ((i - 1) * 60), 4).Trim
                        .Peal = linea.Substring(1600 + ((i - 1) * 60), 2).Trim & "/" & linea.Substring(1602 + ((i - 1) * 60), 4).Trim
                        .ImDe = CType(linea.Substring(1606 + ((i - 1) * 60), 15).Trim, Double) / 100
                        .ImCr = CType(linea.Substring(1621 + ((i - 1) * 60), 15).Trim, Double) / 100
                    End With
                    lFF24Enti.Add(DatiF24)
                End If
            Next
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in ImportaAltriEnti of modulo F24ImportTelematico")
        End Try
    End Sub

    ''' <summary>
    ''' AndAlso tests in order, so a line shorter than 20 characters makes Substring(15, 5) throw
    ''' before the length test. The Catch logs it and the result stays False, and a Nothing line
    ''' from an empty file takes the same path.
    ''' </summary>
    Private Function TestaCongruitaRecordA(ByVal linea As String) As Boolean
        Dim risultato As Boolean = False
        Try
            If linea.Substring(0, 1).Trim = "A" AndAlso linea.Substring(15, 5).Trim = "F24A0" AndAlso linea.Length = 1898 Then
                risultato = True
            End If
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in TestaCongruitaRecordF4 of modulo F24ImportTelematico")
        End Try
        Return risultato
    End Function
    ''' <summary>
    ''' Nothing is saved when no general row exists. Otherwise every list is added to one context
    ''' and written with one SaveChanges call. NomeSezione records the step reached, so a failure
    ''' message names the section being added or the save itself.
    ''' </summary>
    Private Sub SalvaDati()
        Dim NomeSezione As String = String.Empty
        ' The context uses the Lav connection string, and Using disposes it even when saving
        ' fails.
        Using context As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
            Try
                If lFF24Gen.Any Then
                    NomeSezione = "Sezione: Generale"
                    For Each record As FF24gen In lFF24Gen
                        context.FF24gens.Add(record)
                    Next
                    NomeSezione = "Sezione: Erario"
                    For Each record As FF24erario In lFF24Erario
                        context.FF24erarios.Add(record)
                    Next
                    NomeSezione = "Sezione: Inps"
                    For Each record As FF24inp In lFF24Inps
                        context.FF24inps.Add(record)
                    Next
                    NomeSezione = "Sezione: Regioni"
                    For Each record As FF24regioni In lFF24Regioni
                        context.FF24regionis.Add(record)
                    Next
                    NomeSezione = "Sezione: Comuni"
                    For Each record As FF24comuni In lFF24Comuni
                        context.FF24comunis.Add(record)
                    Next
                    NomeSezione = "Sezione: Inail"
                    For Each record As FF24inail In lFF24Inail
                        context.FF24inails.Add(record)
                    Next
                    NomeSezione = "Sezione: Altri Enti Previdenziali"
                    For Each record As FF24enti In lFF24Enti
                        context.FF24entis.Add(record)
                    Next
                    NomeSezione = "Salvataggio dati"
                    context.SaveChanges()
                End If
            Catch ex As Exception
                Variabili.ListaErrori.Add(ex.Message & vbCr & vbLf & NomeSezione & vbCr & vbLf & " in SalvaDati of modulo F24ImportTelematico")
            End Try
        End Using
    End Sub
End Module
