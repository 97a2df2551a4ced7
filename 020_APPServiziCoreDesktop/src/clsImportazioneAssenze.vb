' Imports a spreadsheet of absences into each employee's monthly presence records for the period
' in GlobParametri.F24.Periodo. ImportaAssenze first reads the sheet rows into lDatiImport. The
' column positions and the header row count for that read come from the settings row for
' GlobParametri.CodErogante, kept in ICol. ImportaDati then checks that all rows fall in that
' single month. For each employee it replaces the record of each imported cause with a new one
' holding a value per day, and by default subtracts each value from the same day of the employee's
' ordinary-hours record. RicalcolaTotali then recomputes the totals of all that employee's
' records.
Imports System.IO
Imports Microsoft.EntityFrameworkCore
Imports System.Globalization
Imports SyriVio
Imports SyriVio.Models
Imports FeniceUCCore
Imports QuaneLix
Imports APWUtilityCore

Public Class clsImportazioneAssenze
    ''' <summary>
    ''' One spreadsheet row after loading; Data is expected as dd/MM/yyyy text, and its first two
    ''' characters are used as the day number when filling the daily fields.
    ''' </summary>
    Private Class DatiImport
        Public CoNo As String
        Public CodDipendente As String
        Public Data As String
        Public DescCausale As String
        Public PUC As String
        Public Valore As Double
        ''' <summary>
        ''' Set to True by any non-empty cell in the configured column; True keeps that row's value
        ''' out of the ordinary-hours subtraction.
        ''' </summary>
        Public NonDecrementare As Boolean = False
    End Class
    ''' <summary>
    ''' Filled by CaricaExcelInLista and read by ImportaDati; cleared at the start of each load and
    ''' again if the load fails, so a bad sheet leaves it empty.
    ''' </summary>
    Private lDatiImport As New List(Of DatiImport)
    ''' <summary>
    ''' Zero-based column positions of each field in the sheet; -1 means the column is not
    ''' configured and the field is left at its default when rows are read.
    ''' </summary>
    Private Class IndiceColonne
        Public CoNo As Integer = -1
        Public CodDipendente As Integer = -1
        Public Data As Integer = -1
        Public DescCausale As Integer = -1
        Public PUC As Integer = -1
        Public Valore As Integer = -1
        Public NonDecrementare As Integer = -1
        ''' <summary>
        ''' Number of leading sheet rows to skip; 0 means every row is data.
        ''' </summary>
        Public RigaIntestazione As Integer = 0
    End Class
    ''' <summary>
    ''' Created once per instance and only overwritten for columns that are configured, so a
    ''' position loaded by an earlier import stays in place if the setting is later emptied.
    ''' </summary>
    Private ICol As New IndiceColonne

    ''' <summary>
    ''' The order is required: ImportaDati reads only lDatiImport, and an empty list fails the
    ''' period check, so nothing is written.
    ''' </summary>
    Public Sub ImportaAssenze()
        CaricaExcelInLista()
        ImportaDati()
    End Sub

    ''' <summary>
    ''' Returns 0 when the employee cannot be resolved or the lookup fails; ImportaDati skips every
    ''' employee whose code is 0.
    ''' </summary>
    Private Function EstraiCodDipendente(ByVal IDDipendente As String) As Integer
        Dim PartialRet As Integer = 0
        Try
            If GlobParametri.UsaCodEsternoPercip Then
                Using ctx As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                    ' With external codes enabled, the file's identifier is matched against the
                    ' S14 field of the employee registry for the current CodErogante, not against
                    ' the internal code.
                    Dim z = ctx.ZAnaDps.FirstOrDefault(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.S14.Equals(IDDipendente))
                    If Not IsNothing(z) Then PartialRet = z.CodDipendente
                End Using
            Else
                If UtilitaClass.IsNumeric(IDDipendente) Then
                    PartialRet = CInt(IDDipendente)
                End If
            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in EstraiCodDipendente")
        End Try
        Return PartialRet
    End Function
    ''' <summary>
    ''' Resolves a cause description from the file to its code by a case-insensitive, trimmed match
    ''' on Caus; 0 means no match, and ImportaDati then skips that cause's rows.
    ''' </summary>
    Private Function EstraiCodCausale(ByVal IDCausale As String) As Integer
        Dim PartialRet As Integer = 0
        Try
            Using ctx As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                Dim z = ctx.PTabCauPres.FirstOrDefault(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.Caus.ToLower.Trim.Equals(IDCausale.ToLower.Trim))
                If Not IsNothing(z) Then PartialRet = z.Codi
            End Using

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in EstraiCodCausale")
        End Try
        Return PartialRet
    End Function
    ''' <summary>
    ''' Reads the ordinary-hours cause code stored in the employee's N37 field; a missing employee
    ''' or an empty field gives 0.
    ''' </summary>
    Private Function EstraiCausOreOrdinarie(CodDipendente As Integer) As Integer
        Dim PartialRet As Integer = 0
        Try
            Using ctx As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                Dim z = ctx.ZAnaDps.FirstOrDefault(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodDipendente.Equals(CodDipendente))
                If Not IsNothing(z) Then PartialRet = CInt(Utilità.Nz(z.N37, 0, True))
            End Using

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in EstraiCausOreOrdinarie")
        End Try
        Return PartialRet
    End Function
    ''' <summary>
    ''' True only when every loaded row parses as a dd/MM/yyyy date and all dates fall in the year
    ''' and month of Periodo. A date that does not parse throws, reports the error and returns
    ''' False.
    ''' </summary>
    Private Function TestCongruitaPeriodo() As Boolean
        Dim PartialRet As Boolean = False
        Dim cinfo = New CultureInfo("it-IT")
        Try
            Dim gItemsByAnnoMese = lDatiImport.GroupBy(
        Function(x)
            ' Parsed with the Italian culture so that the day comes first; for example
            ' "05/03/2024" groups under year 2024, month 3.
            Dim dataParsed As Date = Date.ParseExact(x.Data, "dd/MM/yyyy", cinfo)
            Return New With {Key .Anno = dataParsed.Year, Key .Mese = dataParsed.Month}
        End Function
        )

            ' Aggregare i gruppi per ottenere totali e medie
            Dim aggregatedItems = gItemsByAnnoMese.Select(
        Function(g) New With {
            .Anno = g.Key.Anno,
            .Mese = g.Key.Mese,
            .SommaValore = g.Sum(Function(x) x.Valore),
            .MediaValore = g.Average(Function(x) x.Valore),
            .Conteggio = g.Count()
        }
    ).OrderBy(Function(x) x.Anno).ThenBy(Function(x) x.Mese).ToList
            ' An empty list also lands in the Else branch, since it gives zero groups, and reports
            ' the several-periods message.
            If aggregatedItems.Count = 1 Then
                ' Periodo is read as yyyyMM: for "202403" the single group must be year 2024 and
                ' month 3.
                If aggregatedItems(0).Anno = CDbl(GlobParametri.F24.Periodo.Substring(0, 4)) And aggregatedItems(0).Mese = CInt(GlobParametri.F24.Periodo.Substring(4, 2)) Then
                    PartialRet = True
                Else
                    Utilità.StampaErr(0, "Impossibile eseguire l'importazione!" & vbCrLf & vbCrLf & "Periodo non congruente con quello selezionato")
                End If
            Else
                Utilità.StampaErr(0, "Impossibile eseguire l'importazione!" & vbCrLf & vbCrLf & "Nel file sono presenti più periodi")
            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in TestCongruitaPeriodo")
        End Try
        Return PartialRet
    End Function

    ''' <summary>
    ''' Returns a boxed Boolean. It is True when the employee has no ordinary-hours cause (code 0)
    ''' or when every cause in the file uses the same minutes/decimals setting as the ordinary
    ''' cause. If the ordinary cause is not in lCausali, the property access throws and the result
    ''' is False.
    ''' </summary>
    Private Function TestCongruitaCausali(CodCausaleOrdinaria As Integer, lCausali As List(Of PTabCauPre), lCausaliFile As List(Of IGrouping(Of String, DatiImport))) As Object

        Dim PartialRet As Boolean = True

        Try
            If CodCausaleOrdinaria > 0 Then
                ' --------------------------------------------
                ' Verifica di congruità Decimali/Sessantesimi
                ' --------------------------------------------
                Dim SessantesimiCausOrd As Boolean? = lCausali.FirstOrDefault(Function(x) x.Codi.Equals(CodCausaleOrdinaria)).Sessantesimi
                For Each Causale In lCausaliFile
                    ' A file cause missing from the table yields Nothing here; comparing with
                    ' Nothing gives Nothing, which If treats as False, so such a cause does not
                    ' fail the test.
                    Dim SessantesimiCausale As Boolean? = lCausali.FirstOrDefault(Function(x) x.Caus.ToLower.Trim.Equals(Causale.Key.ToLower.Trim))?.Sessantesimi
                    If SessantesimiCausale <> SessantesimiCausOrd Then
                        PartialRet = False
                        Exit For
                    End If
                Next

            End If
        Catch ex As Exception
            PartialRet = False
            Utilità.StampaErr(0, ex.Message & " in TestCongruitaCausali")
        End Try

        Return PartialRet
    End Function
    ''' <summary>
    ''' Returns the ordinary hours left for a day after removing the imported value, never below 0;
    ''' on an error the result is 0.
    ''' </summary>
    Private Function DecrementaCausaleOrd(ByVal CausaleOrdinaria As PTabCauPre, ByVal ValoreCausOrd As Decimal, ByVal ValoreImportato As Decimal) As Decimal
        Dim PartialRet As Decimal = 0
        Try
            ' In minute-based causes both figures go through UtilitaClass minute conversion before
            ' subtracting, rather than subtracting the stored figures directly; in decimal causes
            ' the subtraction is plain: 8 - 2.5 gives 5.5, and 2 - 3 gives 0 after the floor.
            If CausaleOrdinaria.Sessantesimi Then
                PartialRet = UtilitaClass.MinutiToOre(UtilitaClass.OreToMinuti(ValoreCausOrd) - UtilitaClass.OreToMinuti(ValoreImportato))
            Else
                PartialRet = ValoreCausOrd - ValoreImportato
            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in DecrementaCausaleOrd")
        End Try
        Return Utilità.Max(PartialRet, 0)
    End Function

    ''' <summary>
    ''' Runs only after CaricaExcelInLista. Changes are saved once per cause group, so employees and
    ''' causes already processed stay saved if a later step fails or the loop stops.
    ''' </summary>
    Private Sub ImportaDati()
        Dim frmAvanz As New FeniceUCCore.frmAvanzamento
        Try
            ' ----------------------------------------------------
            ' Verifica che i dati siano congruenti con il periodo
            ' ----------------------------------------------------
            If TestCongruitaPeriodo() Then

                frmAvanz.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, 0, 5, 0, "Importazione Assenze/Ticket", "",, Nothing, Nothing)


                ' ------------------------------------------------
                ' Per ogni persona esegue l'importazione
                ' ------------------------------------------------
                Using ctx As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                    ' All cause definitions of the current CodErogante are loaded once and shared
                    ' by the decrement, the congruity check and the recalculation of totals.
                    Dim CausaliOrdinarie = ctx.PTabCauPres.Where(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante)).ToList

                    ' Rows are grouped by the raw employee identifier from the file, before it is
                    ' resolved to an internal code.
                    Dim gPercipienti = lDatiImport.GroupBy(Function(x) x.CodDipendente)
                    frmAvanz.Max1 = gPercipienti.Count

                    For Each Percip In gPercipienti

                        frmAvanz.IncBar("P", 1, "Percipiente: " & Percip.Key)

                        ' --------------------------------------------
                        ' Recupera i Codici dal file di importazione
                        ' --------------------------------------------
                        Dim CodDipe = EstraiCodDipendente(Percip.Key)

                        ' ------------------------------------------------------------
                        ' Recupera gli eventuali record di assenza già presenti
                        ' ------------------------------------------------------------
                        Dim strPeriodo As String = GlobParametri.F24.Periodo.Substring(4, 2) & "/" & GlobParametri.F24.Periodo.Substring(0, 4)
                        Dim lPresenze = ctx.PGesPresenzeLus.Where(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodDipendente.Equals(CodDipe) And x.Peri.Equals(strPeriodo)).ToList
                        Dim bloccomese = False
                        If lPresenze.Any Then
                            ' The lock flag is taken from the first existing record only; a locked
                            ' month, or an unresolved employee, leaves that employee untouched.
                            bloccomese = CBool(Utilità.Nz(lPresenze(0).Blocco, False, True))
                        End If

                        If Not bloccomese AndAlso CodDipe > 0 Then
                            ' --------------------------
                            ' Recupera le ore ordinarie
                            ' --------------------------
                            Dim CausOreOrd = EstraiCausOreOrdinarie(CodDipe)
                            ' The employee's ordinary-hours record for the month; Nothing when it
                            ' has no such record, in which case no day is decremented.
                            Dim lOreOrd = lPresenze.FirstOrDefault(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodDipendente.Equals(CodDipe) And x.Peri.Equals(strPeriodo) And x.Codi.Equals(CausOreOrd))
                            Dim CaOrdi = CausaliOrdinarie.FirstOrDefault(Function(x) x.Codi.Equals(CausOreOrd))

                            ' --------------------------------------------
                            ' Verifica di congruità Decimali/Sessantesimi
                            ' --------------------------------------------
                            If TestCongruitaCausali(CausOreOrd, CausaliOrdinarie, Percip.GroupBy(Function(x) x.DescCausale).ToList) Then

                                ' Each distinct cause description in this employee's rows becomes
                                ' one new record covering all its days.
                                For Each sCausFile In Percip.GroupBy(Function(x) x.DescCausale)

                                    Dim CodDiCa = EstraiCodCausale(sCausFile.Key)
                                    If CodDiCa > 0 Then
                                        ' ---------------------------------------------------------------
                                        ' Elimina tutti i record con la stessa causale prima di crearne uno nuovo 
                                        ' ---------------------------------------------------------------
                                        lPresenze.RemoveAll(Function(x) x.Codi.Equals(CodDiCa))
                                        Dim FPresenze = ctx.PGesPresenzeLus.Where(Function(x) x.CodErogante = GlobParametri.CodErogante AndAlso x.CodDipendente = CodDipe AndAlso x.Peri = strPeriodo AndAlso x.Codi = CodDiCa).ToList
                                        If FPresenze.Any Then
                                            ctx.PGesPresenzeLus.RemoveRange(FPresenze)
                                        End If

                                        ' -------------------------------
                                        ' Crea il record di assenza
                                        ' -------------------------------

                                        Dim nNewRecord As New SyriVio.Models.PGesPresenzeLu With {.CodErogante = GlobParametri.CodErogante, .CodDipendente = CodDipe, .Peri = strPeriodo, .Codi = CodDiCa}
                                        ' All 31 daily fields start as empty strings, so days
                                        ' absent from the file are blank rather than null.
                                        Dim iG As Integer
                                        For iG = 1 To 31
                                            SetCampoG(nNewRecord, CStr(iG), String.Empty)
                                        Next

                                        ' --------------------------------------------
                                        ' Valorizza i campi per ogni giorno di assenza
                                        ' --------------------------------------------
                                        For Each GiornoAss In sCausFile
                                            ' --------------------------------------------------------------------
                                            ' Valorizza i campi per il record che verrà inserito in PGesPresenze
                                            ' --------------------------------------------------------------------
                                            SetCampoG(nNewRecord, GiornoAss.Data.Substring(0, 2), CStr(GiornoAss.Valore))

                                            If Not GiornoAss.NonDecrementare Then
                                                ' -------------------------------------------------------
                                                ' Decrementa le ore ordinarie del giorno
                                                ' -------------------------------------------------------
                                                If Not IsNothing(lOreOrd) Then
                                                    ' Reads the ordinary hours already recorded for that
                                                    ' day in the tracked ordinary record, so the change
                                                    ' is saved with the next SaveChanges.
                                                    Dim OreOrdGConcreto As String = GetCampoG(lOreOrd, GiornoAss.Data.Substring(0, 2))
                                                    Dim FinalNewValue As String = String.Empty

                                                    ' An empty or non-numeric ordinary value leaves
                                                    ' FinalNewValue empty, which clears that day's
                                                    ' ordinary cell; the Decimal result is converted to
                                                    ' text on assignment.
                                                    If Not IsNothing(OreOrdGConcreto) AndAlso UtilitaClass.IsNumeric(OreOrdGConcreto) Then
                                                        FinalNewValue = DecrementaCausaleOrd(CaOrdi, CDec(OreOrdGConcreto), CDec(GiornoAss.Valore))

                                                    End If
                                                    SetCampoG(lOreOrd, GiornoAss.Data.Substring(0, 2), FinalNewValue)
                                                End If
                                            End If

                                        Next
                                        ' ---------------------------------------------------------------
                                        ' Aggiunge il record alle Presenze estratte
                                        ' ---------------------------------------------------------------
                                        lPresenze.Add(nNewRecord)
                                        ctx.PGesPresenzeLus.Add(nNewRecord)
                                        ' -----------------------------------------
                                        ' Ricalcola i totali nel nNewRecord
                                        ' -----------------------------------------
                                        RicalcolaTotali(lPresenze, CausaliOrdinarie)

                                    End If
                                    ' Saves after every cause group, including groups whose
                                    ' description did not resolve to a code.
                                    ctx.SaveChanges()
                                Next

                            Else
                                Utilità.StampaErr(0, "Impossibile eseguire l'importazione!" & vbCrLf & vbCrLf & "Incongruenza in Decimali/Sessantesimi nelle causali da importare.")
                                ' Exit For stops the import for all remaining employees, not only
                                ' the current one.
                                Exit For
                            End If
                        End If
                    Next
                End Using
            End If
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in ImportaDati")
        End Try
        ' Runs on every path, including a failed period check, so the progress form is always
        ' closed.
        frmAvanz.Close()
        frmAvanz = Nothing
    End Sub
    ''' <summary>
    ''' Fills ICol from the AssenzeCol1 to AssenzeCol7 settings of the current CodErogante, in the
    ''' order CoNo, CodDipendente, Data, DescCausale, PUC, Valore, NonDecrementare.
    ''' </summary>
    Private Sub CaricaPosizioneColonne()
        Try
            Using ctx As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                Dim z = ctx.GAnaErog2s.FirstOrDefault(Function(x) x.CodErogante.Equals(CShort(GlobParametri.CodErogante)))
                If Not IsNothing(z) Then
                    With ICol
                        ' Each non-empty setting is turned into a column position by
                        ' DraveRix.Utilità.ExcelColumnToIndex; an empty one keeps the current
                        ' value.
                        If Utilità.Nz(z.AssenzeCol1, String.Empty, True) <> String.Empty Then .CoNo = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol1)
                        If Utilità.Nz(z.AssenzeCol2, String.Empty, True) <> String.Empty Then .CodDipendente = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol2)
                        If Utilità.Nz(z.AssenzeCol3, String.Empty, True) <> String.Empty Then .Data = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol3)
                        If Utilità.Nz(z.AssenzeCol4, String.Empty, True) <> String.Empty Then .DescCausale = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol4)
                        If Utilità.Nz(z.AssenzeCol5, String.Empty, True) <> String.Empty Then .PUC = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol5)
                        If Utilità.Nz(z.AssenzeCol6, String.Empty, True) <> String.Empty Then .Valore = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol6)
                        If Utilità.Nz(z.AssenzeCol7, String.Empty, True) <> String.Empty Then .NonDecrementare = DraveRix.Utilità.ExcelColumnToIndex(z.AssenzeCol7)
                        ' The header row count is taken only when it is greater than 0.
                        If Utilità.Nz(z.AssenzeRigaIntestazione, 0, True) > 0 Then .RigaIntestazione = z.AssenzeRigaIntestazione.Value
                    End With
                End If
            End Using
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in CaricaPosizioneColonne")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first sheet of the file at GlobParametri.PercorsoEsportazione into lDatiImport,
    ''' one DatiImport per data row.
    ''' </summary>
    Private Sub CaricaExcelInLista()
        Dim CntBody As Integer = 0
        Dim _DataSet As DataSet
        ' ----------------------------------------------------
        ' Svuota la lista e tenta di caricare l'excel
        ' ----------------------------------------------------
        lDatiImport.Clear()
        Try
            ' The column positions are loaded after the file is opened but before any row is read,
            ' so a failure to open skips them.
            _DataSet = (New clsExcel).ApriExcel(GlobParametri.PercorsoEsportazione, False)

            ' ----------------------------------------------------
            ' Carica le posizioni delle colonne nella tabella parametri
            ' ----------------------------------------------------
            CaricaPosizioneColonne()

            ' --------------------------------------------
            ' Salta gli eventuali righe di intestazione
            ' --------------------------------------------
            For Each _datarow As DataRow In _DataSet.Tables(0).Rows
                CntBody += 1
                ' CntBody counts from 1, so with RigaIntestazione = 2 the first two rows are
                ' skipped and the third is the first data row.
                If CntBody > ICol.RigaIntestazione Then
                    Dim nElem As New DatiImport
                    With nElem
                        If ICol.CoNo > -1 Then .CoNo = CStr(Utilità.Nz(_datarow(ICol.CoNo), "", True))
                        ' Employee code and date are taken from the cell as they are, with no
                        ' empty-value default.
                        If ICol.CodDipendente > -1 Then .CodDipendente = _datarow(ICol.CodDipendente)
                        If ICol.Data > -1 Then .Data = _datarow(ICol.Data)
                        If ICol.DescCausale > -1 Then .DescCausale = CStr(Utilità.Nz(_datarow(ICol.DescCausale), "", True))
                        If ICol.PUC > -1 Then .PUC = CStr(Utilità.Nz(_datarow(ICol.PUC), "", True))
                        ' An empty value cell gives 0. A value that is not a number makes CDbl throw:
                        ' the loop ends and the list is emptied, so a partial file is not imported.
                        If ICol.Valore > -1 Then .Valore = CDbl(Utilità.Nz(_datarow(ICol.Valore), 0, True))
                        ' The extra count check lets rows shorter than the NonDecrementare column
                        ' leave the flag False instead of failing.
                        If (ICol.NonDecrementare > -1) AndAlso (_datarow.ItemArray.Count > ICol.NonDecrementare) Then
                            If Utilità.Nz(_datarow(ICol.NonDecrementare), "", True) <> String.Empty Then .NonDecrementare = True
                        End If
                    End With
                    lDatiImport.Add(nElem)
                End If
            Next
            _DataSet = Nothing
        Catch ex As Exception
            ' Clearing on error discards rows already read, so a partly read sheet is never
            ' imported.
            lDatiImport.Clear()
            Utilità.StampaErr(0, ex.Message & " in CaricaExcelInLista")
        End Try
    End Sub
    ''' <summary>
    ''' Writes Valore into the daily property Gnn of any object by reflection. A name with no
    ''' matching writable property, such as day "32", is silently ignored; a property that does not
    ''' take a String makes SetValue throw, which is reported.
    ''' </summary>
    Private Sub SetCampoG(ByVal elemento As Object, ByVal Giorno As String, ByVal Valore As String)
        Try
            ' The day is padded to two digits: "3" gives G03 and "15" gives G15.
            Dim gCampoG = "G" & Giorno.PadLeft(2, "0"c)
            Dim propertyInfo As Reflection.PropertyInfo = elemento.GetType.GetProperty(gCampoG)
            If Not propertyInfo Is Nothing AndAlso propertyInfo.CanWrite Then
                propertyInfo.SetValue(elemento, Valore)
            End If
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in SetCampoG")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the daily property Gnn by name, the counterpart of SetCampoG; it returns Nothing when
    ''' the property is missing, unreadable or null.
    ''' </summary>
    Private Function GetCampoG(ByVal elemento As Object, ByVal Giorno As String) As String
        Dim gCampoG = "G" & Giorno.PadLeft(2, "0"c)
        Dim propertyInfo As Reflection.PropertyInfo = elemento.GetType.GetProperty(gCampoG)
        Dim RetValue As String = Nothing
        Try
            If Not propertyInfo Is Nothing AndAlso propertyInfo.CanRead Then
                Dim o = propertyInfo.GetValue(elemento, Nothing)
                ' Non-string values are returned through ToString, so numeric cells come back as
                ' text.
                RetValue = If(o Is Nothing, Nothing, o.ToString())
            End If
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in SetCampoG")
        End Try
        Return RetValue
    End Function

    ''' <summary>
    ''' For each record it sums the daily values into TVmor and TVmgg according to its cause's
    ''' operation code in Ope, then drops records whose totals are both zero from the list only, not
    ''' from the database.
    ''' </summary>
    Private Sub RicalcolaTotali(ByRef lPresenze As List(Of PGesPresenzeLu), lCausali As List(Of PTabCauPre))
        Try

            ' ---------------------------------------------------------
            ' Per ogni presenza deve riscrivere i campi di:
            '   -   Assenza
            '   -   Presenza 
            ' in base a  GIORNO-esima valorizzazione effettuata.
            ' In particolare il campo + o - per la causale estratta
            ' ---------------------------------------------------------

            For Each presenza In lPresenze
                Dim TotDed As Double = 0
                Dim TotAss As Double = 0
                Dim TotGg As Double = 0
                Dim campo As String
                Dim bufCella As String
                Dim intGiorno As Integer
                Dim causale As PTabCauPre
                Dim adr As Double
                Dim pos As Integer
                Dim Vettore() As String
                ' Each record's cause definition decides how its daily cells are counted.
                causale = lCausali.FirstOrDefault(Function(x) x.Codi.Equals(presenza.Codi))
                For intGiorno = 1 To 31
                    ' GetCampoG receives the Integer day converted to text, so day 7 reads G07.
                    bufCella = Trim(CStr(Utilità.Nz(GetCampoG(presenza, intGiorno), String.Empty, True)))

                    ' With Ope "X" any non-empty cell is overwritten with the cause's Cagg text
                    ' and counts one day; this test runs before the numeric one, so numbers in
                    ' such a cause are replaced too.
                    If bufCella <> String.Empty And causale.Ope = "X" Then
                        Utilità.SetProp(presenza, "G" & Format(intGiorno, "00"), Trim(causale.Cagg))
                        TotGg += 1
                    ElseIf (UtilitaClass.IsNumeric(bufCella) And causale.Ope <> "C") Then
                        adr = CDbl(bufCella)
                        If (causale.Sessantesimi) Then
                            ' Minute-based values are stored as hours.minutes, so 2.30 becomes 2 *
                            ' 60 + 0.30 * 100 = 150 minutes.
                            adr = Int(adr) * 60 + (adr - Int(adr)) * 100
                            If causale.Vmgg Then
                                TotAss = TotAss + adr
                            Else
                                TotDed = TotDed + adr
                            End If
                        Else
                            If causale.Vmgg Then
                                TotAss = TotAss + adr
                            Else
                                TotDed = TotDed + adr
                            End If
                        End If
                    ElseIf (UtilitaClass.IsNumeric(bufCella) And causale.Ope = "C") Then
                        ' With Ope "C" a numeric cell counts one day only when it equals the
                        ' trimmed Cagg text.
                        If Trim(causale.Cagg) = bufCella Then
                            TotGg += 1
                        End If
                    ElseIf bufCella <> String.Empty And causale.Ope = "Y" Then

                        ' With Ope "Y" any non-empty cell counts one day.
                        TotGg += 1
                    ElseIf bufCella <> String.Empty Then
                        ' For other causes Cagg holds accepted codes separated by "#"; a cell
                        ' counts one day when it equals any of them.
                        campo = causale.Cagg
                        ' Index 0 is left unused and the tokens start at index 1, so "F#M" gives
                        ' {"", "F", "M"}, and the loop below begins at 1.
                        Vettore = New String(0) {}
                        If campo <> String.Empty Then
                            Do
                                pos = InStr(campo, "#")
                                ReDim Preserve Vettore(UBound(Vettore) + 1)
                                If pos = 0 Then
                                    Vettore(UBound(Vettore)) = campo
                                Else
                                    Vettore(UBound(Vettore)) = Left(campo, pos - 1)
                                    campo = Mid(campo, pos + 1)
                                End If
                            Loop Until pos = 0
                        End If
                        For pos = 1 To UBound(Vettore)
                            If Vettore(pos) = bufCella Then
                                TotGg += 1
                            End If
                        Next
                    End If
                Next

                ' Minute totals go back to hours.minutes form: 150 becomes 150 \ 60 = 2 plus (150
                ' Mod 60) / 100 = 0.30, so 2.30.
                If causale.Sessantesimi Then
                    TotDed = CLng(TotDed) \ 60 + (TotDed Mod 60) / 100
                    TotAss = CLng(TotAss) \ 60 + (TotAss Mod 60) / 100
                End If
                presenza.TVmor = CSng(TotDed)
                ' TVmgg adds the counted days to the summed amounts of causes with Vmgg set.
                presenza.TVmgg = CSng(TotAss + TotGg)
            Next
            ' Only the in-memory list loses zero-total records, so a later call for the same
            ' employee no longer recomputes them; their database rows stay as they are.
            lPresenze.RemoveAll(Function(x) (x.TVmor.Equals(0.0F) And x.TVmgg.Equals(0.0F)))
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in RicalcolaTotali")
        End Try

    End Sub

End Class
