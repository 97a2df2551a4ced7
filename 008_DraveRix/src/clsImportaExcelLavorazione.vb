' Imports an Excel sheet of per-employee work data for one erogante into the VM archive, and
' writes an outcome for each row back into the workbook. ImportaLavorazione stores the call's
' parameters and the default hours per day in Parametri, then calls LeggiExcel. LeggiExcel opens
' the file, sets the column positions through CaricaPosizioneColonne and checks each data row,
' using EstraiCodDipendente to turn the fiscal code into an employee code. The rows that pass are
' handed to ImportaDati, which writes DP values and IBANs for each employee. The workbook is saved
' with the outcome column only when that step succeeds, and errors in each step are shown in a
' message window instead of being rethrown.
Imports FeniceUCCore
Imports SyriVio.Models
Imports SyriVio
Imports ClosedXML
Imports ClosedXML.Excel

Public Class clsImportaExcelLavorazione
    Private lDatiImport As New List(Of DatiImport)
    ''' <summary>
    ''' Parametri is a structure held in a field, so the With block in ImportaLavorazione changes it
    ''' in place. Later methods read the erogante code and connection string from here, so
    ''' ImportaLavorazione must fill it before LeggiExcel runs.
    ''' </summary>
    Private Parametri As SParametri
    ''' <summary>
    ''' Every position starts at -1 and the header row at 0 until CaricaPosizioneColonne fills them
    ''' at the start of LeggiExcel.
    ''' </summary>
    Private ICol As New IndiceColonne
    Public Sub ImportaLavorazione(ByVal CodErogante As Integer, ByVal ConnStringLav As String, ByVal ConnStringGen As String,
                                  ByVal IDUtente As Integer, ByVal PercorsoFile As String)
        Try
            With Parametri
                .CodErogante = CodErogante
                .ConnStringLav = ConnStringLav
                .ConnStringGen = ConnStringGen
                .IDUtente = IDUtente
                .PercorsoFile = PercorsoFile
            End With

            Dim EroganteCorr As GAnaErog = (New clsAnagraficaErogante(Parametri.ConnStringLav, "")).CaricaErogante(Parametri.CodErogante)
            ' If the erogante is not found, NOreDefault keeps the structure default of 0, and
            ' ImportaDati uses that 0 when it works out hours for permanent contracts.
            If Not IsNothing(EroganteCorr) Then
                If Nz(EroganteCorr.N17, 0, True) > 0 Then
                    Parametri.NOreDefault = EroganteCorr.N17
                Else
                    Parametri.NOreDefault = 8
                End If
            End If
            LeggiExcel()

        Catch ex As Exception
            FinestraMessaggio(ex.Message & " in ImportaLavorazione", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try


    End Sub

    ''' <summary>
    ''' Holds one sheet row that passed every check and is ready to be written by ImportaDati.
    ''' </summary>
    Private Class DatiImport
        Public CodDipendente As Integer
        Public CoFi As String
        Public TipologiaContrattuale As Integer
        Public TotGiorni As Integer
        Public ImportoGiornaliero As Decimal
        Public GiorniContributivi As Integer
        Public GiorniDetrazione As Integer
        Public IBAN As String = String.Empty
    End Class
    Private Class IndiceColonne
        Public CoFi As Integer = -1
        Public TipologiaContrattuale As Integer = -1
        Public TotGiorni As Integer = -1
        Public ImportoGiornaliero As Integer = -1
        Public GiorniContributivi As Integer = -1
        Public GiorniDetrazione As Integer = -1
        Public IBAN As Integer = -1
        Public RisultatoImportazione As Integer = -1
        Public RigaIntestazione As Integer = 0
    End Class
    ''' <summary>
    ''' Returns the highest CodDipendente with this fiscal code under the current erogante. A result
    ''' of 0 means no match or a failed lookup, and LeggiExcel treats both as no employee.
    ''' </summary>
    Private Function EstraiCodDipendente(ByVal CodFisc As String) As Integer
        Dim CodDipendente As Integer = 0
        Try
            Using dbAPW As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim DipEsIT = (From x In dbAPW.ZAnaDps Where x.CodErogante = Parametri.CodErogante And x.Cofi = CodFisc
                               Order By x.CodDipendente Descending).FirstOrDefault()


                If Not DipEsIT Is Nothing Then
                    CodDipendente = DipEsIT.CodDipendente
                End If
            End Using
        Catch ex As Exception
            FinestraMessaggio(ex.Message & " in EstraiCodDipendente", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try
        Return CodDipendente
    End Function
    Public Sub LeggiExcel()
        ' This local list hides the field of the same name, and only rows that pass every check
        ' are added to it.
        Dim lDatiImport As New List(Of DatiImport)
        Try
            Using wb As New XLWorkbook(Parametri.PercorsoFile)

            Dim ws As IXLWorksheet = wb.Worksheet(1)

            Dim RigaMax As Integer = ws.LastRowUsed().RowNumber()


            CaricaPosizioneColonne()

            ' The header is on row 6, so data is read from row 7 down to the last used row.
            For r = ICol.RigaIntestazione + 1 To RigaMax
                Dim Riga As New DatiImport

                Dim Risultato As String = String.Empty

                With Riga
                    ' A row with an empty fiscal code is skipped entirely and gets no outcome
                    ' text.
                    If Not ws.Cell(r, ICol.CoFi).IsEmpty Then
                        .CoFi = ws.Cell(r, ICol.CoFi).GetValue(Of String)
                        .CodDipendente = EstraiCodDipendente(.CoFi)
                        Risultato = String.Empty
                        If .CodDipendente > 0 Then
                            If Not ws.Cell(r, ICol.TipologiaContrattuale).IsEmpty Then
                                ' Only the first character of the contract type text is kept and
                                ' converted to Integer. Text starting with "1" becomes 1, which
                                ' ImportaDati treats as permanent.
                                .TipologiaContrattuale = ws.Cell(r, ICol.TipologiaContrattuale).GetValue(Of String).Substring(0, 1)
                            Else
                                ' Each missing field overwrites Risultato. When several fields are
                                ' missing, only the last message is written, and the row is not
                                ' imported.
                                Risultato = "Mancanza tipologia contrattuale"
                            End If
                            If Not ws.Cell(r, ICol.TotGiorni).IsEmpty Then
                                .TotGiorni = ws.Cell(r, ICol.TotGiorni).GetValue(Of Integer)
                                ' Contributory days and deduction days are read only when total
                                ' days are present.
                                .GiorniContributivi = ws.Cell(r, ICol.GiorniContributivi).GetValue(Of Integer)
                                .GiorniDetrazione = ws.Cell(r, ICol.GiorniDetrazione).GetValue(Of Integer)
                            Else
                                Risultato = "Mancanza numero giorni"
                            End If
                            If Not ws.Cell(r, ICol.ImportoGiornaliero).IsEmpty Then
                                .ImportoGiornaliero = ws.Cell(r, ICol.ImportoGiornaliero).GetValue(Of Decimal)
                            Else
                                Risultato = "Mancanza importo giornaliero"
                            End If

                            ' IBAN is optional. When it is empty it stays String.Empty, and
                            ' ImportaDati then skips the employee update.
                            If Not ws.Cell(r, ICol.IBAN).IsEmpty Then
                                .IBAN = ws.Cell(r, ICol.IBAN).GetValue(Of String)
                            End If

                            If Risultato = String.Empty Then
                                Risultato = "Importato percipiente " & .CodDipendente & " su erogante " & Parametri.CodErogante
                                lDatiImport.Add(Riga)
                            End If
                        Else
                            ' When no employee matches, ZalberixTestCfPIVA decides the message: a
                            ' valid code is reported as not found, anything else as a malformed
                            ' code.
                            If ZalberixTestCfPIVA(.CoFi) Then
                                Risultato = "Percipiente non trovato"
                            Else
                                Risultato = "Codice fiscale non congruo"
                            End If
                        End If

                        ' The outcome goes into column AX of the same row. It is kept on disk only
                        ' if wb.Save runs later.
                        ws.Cell(r, ICol.RisultatoImportazione).Value = Risultato


                    End If
                End With


            Next
            ' Save writes the outcomes back to PercorsoFile. When ImportaDati returns False, no
            ' outcome text is saved, even though rows handled before the failure may already be in
            ' the database.
            If ImportaDati(lDatiImport) Then
                wb.Save()
                FinestraMessaggio("Importazione effettuata con successo", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
            End If
            End Using
        Catch ex As Exception
            FinestraMessaggio(ex.Message & " in LeggiExcel", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub
    Private Sub CaricaPosizioneColonne()
        Try
            With ICol
                ' Each position is ExcelColumnToIndex of the column letter plus one, which is the
                ' form that ws.Cell receives in LeggiExcel.
                .CoFi = Utilità.ExcelColumnToIndex("C") + 1
                .TipologiaContrattuale = Utilità.ExcelColumnToIndex("G") + 1
                .TotGiorni = Utilità.ExcelColumnToIndex("AO") + 1
                .ImportoGiornaliero = Utilità.ExcelColumnToIndex("AP") + 1
                .GiorniContributivi = Utilità.ExcelColumnToIndex("AR") + 1
                .GiorniDetrazione = Utilità.ExcelColumnToIndex("AS") + 1
                .IBAN = Utilità.ExcelColumnToIndex("AW") + 1
                .RisultatoImportazione = Utilità.ExcelColumnToIndex("AX") + 1
                .RigaIntestazione = 6
            End With

        Catch ex As Exception
            FinestraMessaggio(ex.Message & " in CaricaPosizioneColonne", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' For each row, ImportaDati builds a list of DP values, sends it to InsDPVM, then updates the
    ''' IBAN. Any exception stops the remaining rows and makes the result False.
    ''' </summary>
    Private Function ImportaDati(ByVal lDatiImport As List(Of DatiImport)) As Boolean
        Dim Esito As Boolean = True

        Dim DPVM As New ClsGenDPVM(Parametri.CodErogante, Parametri.ConnStringLav)
        Dim Avanzamento As New frmAvanzamento

        Try
            Avanzamento.Init(My.Resources.Resource1.Splash, My.Resources.Resource1.LogoFENALA, lDatiImport.Count, 5, 0, "Importazione VM", "", Nothing, Nothing, Nothing)
            For Each Riga In lDatiImport
                Avanzamento.IncBar("P", 1, "Percipiente: " & Riga.CodDipendente, "")

                Dim lDip240 As New List(Of ClsGenDPVM.ClsDPVM)
                ' DP 240 always receives the contributory days, whatever the amount or contract
                ' type.
                lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 240, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.GiorniContributivi})

                ' With a zero daily amount, only total days are stored, in DP 2420, and the
                ' contract type is ignored.
                If Riga.ImportoGiornaliero = 0 Then
                    lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 2420, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.TotGiorni})
                Else
                    Select Case Riga.TipologiaContrattuale
                        Case 1 'Permanente
                            ' Loaded for this employee before DP 374 is read below.
                            DPVM.CaricaDPGen(Parametri.CodErogante, Riga.CodDipendente, ClsGenDPVM.TipoArch.Permanente)
                            lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 330, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.TotGiorni})
                            lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 500, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.ImportoGiornaliero})
                            lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 270, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.GiorniDetrazione})
                            ' Hours per day come from DP 374 of the permanent archive when that
                            ' value is positive, otherwise from NOreDefault. For example, 20 days
                            ' with DP 374 at 0 and a default of 8 gives DP 8020 = 160, and with DP
                            ' 374 at 6 it gives 120. The code expects GenDP to hold a DP 374
                            ' entry, because the Find result is used directly.
                            Dim NOreGiorno As Decimal = Parametri.NOreDefault
                            If DPVM.GenDP.Find(Function(x) x.DP = 374).Valore > 0 Then NOreGiorno = DPVM.GenDP.Find(Function(x) x.DP = 374).Valore
                            lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 8020, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.TotGiorni * NOreGiorno})
                        ' Any other contract type stores total days in DP 2160 and the daily
                        ' amount in DP 2150.
                        Case Else
                            lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 2160, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.TotGiorni})
                            lDip240.Add(New ClsGenDPVM.ClsDPVM With {.DP = 2150, .Tipo = "VM", .TipoArchivio = ClsGenDPVM.TipoArch.VM, .Valore = Riga.ImportoGiornaliero})
                    End Select
                End If


                DPVM.InsDPVM(Parametri.CodErogante, Riga.CodDipendente, lDip240)
                ' The IBAN is stored in S09 of the employee record. If that record is not found,
                ' SaveChanges still runs with nothing changed.
                If Riga.IBAN <> String.Empty Then
                    Using dbAPW As New APWCORRENTEContext(Parametri.ConnStringLav)
                        Dim DipEsIT = dbAPW.ZAnaDps.FirstOrDefault(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.CodDipendente.Equals(Riga.CodDipendente))
                        If Not IsNothing(DipEsIT) Then
                            DipEsIT.S09 = Riga.IBAN
                        End If
                        dbAPW.SaveChanges()
                    End Using
                End If

            Next
        Catch ex As Exception
            Esito = False
            FinestraMessaggio(ex.Message & " in ImportaDati", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try

        ' The progress window is closed after both success and failure, because these lines follow
        ' the Try block.
        Avanzamento.Close()
        Avanzamento = Nothing

        Return Esito
    End Function
    ''' <summary>
    ''' NOreDefault is the default number of hours per working day that ImportaDati uses.
    ''' </summary>
    Private Structure SParametri
        Public CodErogante As Integer
        Public ConnStringLav As String
        Public ConnStringGen As String
        Public IDUtente As Integer
        Public PercorsoFile As String
        Public NOreDefault As Decimal
    End Structure
End Class
