' Builds XML export files for the employees picked in an embedded selection control and writes
' them to a folder the user chooses. On load, the form configures the selection control, the
' button bar and a title that depends on GlobParametri.Funzione. The Esporta button checks the
' folder first and then calls one of three export methods. Each export method walks the erogante
' and employee code strings from CSelezione, builds one node per pair from database records, saves
' a single file and offers to open the folder. Any exception during the build stops the export, so
' no file is saved.
Imports APWEntity.APWCORRENTEContext
Imports APWUtilityCore

Public Class frmXMLExport
    ''' <summary>
    ''' Built in code rather than by the designer. Its ElencoErog, ElencoPerc and TipoArch values
    ''' drive every export method, so it must be initialised in Load before any button is pressed.
    ''' </summary>
    Public CSelezione As New FeniceUC.cnt_Selezione
    ''' <summary>
    ''' Steps run in order inside one Try. If an early step throws, the later ones are skipped, the
    ''' error goes to StampaErr, and the form stays open with only part of its setup done.
    ''' </summary>
    Private Sub FrmXMLExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            With CSelezione
                .Left = 0 : .Top = 0
            End With
            Me.Controls.Add(CSelezione)

            Dim ElencoBtn As New List(Of FeniceUCCore.clsButtonProperty)
            ElencoBtn.Add(New FeniceUCCore.clsButtonProperty(FeniceUCCore.Pulsanti.Esporta, "Esporta", 5, Nothing, "Esporta", "Esporta tracciato"))
            ElencoBtn.Add(New FeniceUCCore.clsButtonProperty(FeniceUCCore.Pulsanti.Chiudi, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra"))

            ' Configures the button bar with the two buttons above. Pulsantiera_TastoPremuto later
            ' matches the pressed key against the same Pulsanti values.
            Pulsantiera.Configura(ElencoBtn, 112, 0, 51)

            RibbonLabel1.Text = "Utente: " & GlobParametri.Utente.Username & _
                " - Server: " & GlobParametri.SVR & " - Database: " & GlobParametri.DBLAV

            With CSelezione
                ' Must run before any export, because the export methods read ElencoErog,
                ' ElencoPerc and TipoArch from this control.
                .Init(8, GlobParametri.CodErogante, True, GlobParametri.ConnStrings.Lav, String.Empty, String.Empty, False, "", "", False,
                      SelectionMode.One, SelectionMode.MultiExtended, GlobParametri.Utente.IDUtente, False, "")
            End With
            ' The radio-button frame is shown only for function 10, where RadioButton1 and
            ' RadioButton2 choose between the two export methods. Any other value keeps the
            ' designer's title and frame visibility.
            Select Case GlobParametri.Funzione
                Case 9
                    Text = "ESPORTAZIONE XML FLUSSO TPL SALUTE"
                    FrameTipoFile.Visible = False
                Case 10
                    Text = "ESPORTAZIONE XML INPS"
                    FrameTipoFile.Visible = True
            End Select

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message, "FrmXMLExport_Load of FrmXMLExport", "")
        End Try
    End Sub


    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case FeniceUCCore.Pulsanti.Esporta
                ' The folder is checked before any database work. A missing or empty path stops
                ' the export here, so no export method ever runs with an invalid folder.
                If Not System.IO.Directory.Exists(txtPercorso.Text) Then
                    Dim oFrm As New FeniceUCCore.frmMsgBox
                    oFrm.Init("Specificare un percorso valido!", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, String.Empty, 0, 14.0F, True, False, "", "", "", "", "")
                    Exit Sub
                End If
                Select Case GlobParametri.Funzione
                    Case 9
                        EsportaXMLTPLSalute()
                    Case 10
                        ' If neither radio button is checked, nothing is exported and no message
                        ' is shown.
                        If RadioButton1.Checked Then
                            EsportaXMLTicketLicenziamento()
                        ElseIf RadioButton2.Checked Then
                            EsportaXMLQuotaTFR()
                        End If

                End Select
            Case FeniceUCCore.Pulsanti.Chiudi
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Writes an ImportAzienda document that has an XML declaration, with one Dipendente node per
    ''' erogante/employee pair. Each node is filled from ZAnaDps, the Campidb array loaded by
    ''' CaricaDPGen, the residence address and a lookup in CoComunis.
    ''' </summary>
    Private Sub EsportaXMLTPLSalute()
        Dim Erogante As Integer
        Dim Dipendente As Integer
        Dim xmlDoc As New System.Xml.XmlDocument()
        Dim nodoFiglio As System.Xml.XmlElement
        Dim Errori As Boolean = False

        Try
            Dim xmlNode = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
            xmlDoc.AppendChild(xmlNode)

            Dim Lavoratore As System.Xml.XmlElement
            Lavoratore = xmlDoc.CreateElement("ImportAzienda")
            xmlDoc.AppendChild(Lavoratore)
            Dim Indirizzo As New DraveRix.ClsIndirizzo
            Dim MyIndirizzo As DraveRix.ClsIndirizzo.CIndirizzo
            Dim Matricola As New clsMatricola
            Dim ElencoErog As String = CSelezione.ElencoErog
            Dim ElencoPerc As String = CSelezione.ElencoPerc
            Using DbCorrente As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                ' ElencoErog holds fixed three-character codes. For example, "001002" gives Len/3
                ' = 2 passes, with Mid$ at positions 1 and 4 and Val giving 1 and 2. Trailing
                ' characters that do not fill a whole code are ignored.
                For xx As Double = 1 To Len(ElencoErog) / 3
                    Erogante = Val(Mid$(ElencoErog, (xx - 1) * 3 + 1, 3))
                    ' An erogante code that has no GAnaErogs row is skipped entirely, so none of
                    ' its employees get a node.
                    Dim OGAnaErog As SyriVio.Models.GAnaErog = DbCorrente.GAnaErogs.Find(CShort(Erogante))
                    If IsNothing(OGAnaErog) Then Continue For
                    ' ElencoPerc is read the same way, in five-character codes, and every employee
                    ' code is paired with every erogante code.
                    For yy As Double = 1 To Len(ElencoPerc) / 5
                        Dim ElencoZAnaDp As IQueryable(Of SyriVio.Models.ZAnaDp)
                        Dipendente = Val(Mid$(ElencoPerc, (yy - 1) * 5 + 1, 5))
                        ElencoZAnaDp = From x In DbCorrente.ZAnaDps
                                       Where x.CodErogante = Erogante _
                                                                   AndAlso x.CodDipendente = Dipendente

                        ' The node is created before the record check and appended at the end
                        ' either way, so a pair with no ZAnaDps row produces an empty Dipendente
                        ' element.
                        Dim nodoPadre As System.Xml.XmlElement = xmlDoc.CreateElement("Dipendente")
                        If ElencoZAnaDp.Any Then
                            ' A new 4001-slot array for each employee. Later steps read fixed
                            ' slots such as 1026, 126, 266, 407, 286 and 268 after CaricaDPGen has
                            ' run.
                            Dim Campidb(4000) As RenvoLin.UtilDatabaseGen.T_GenDP

                            RenvoLin.UtilDatabaseGen.CaricaDPGen(
                                                    GlobParametri.ConnStrings.Lav, Erogante,
                                                    CSelezione.TipoArch, Campidb,
                                                    Dipendente)

                            MyIndirizzo = Indirizzo.EstraiIndirizzo(Erogante, Dipendente,
                                                                        DraveRix.ClsIndirizzo.E_TipoIndirizzo.Residenza,
                                                        GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen)

                            nodoFiglio = xmlDoc.CreateElement("MatricolaInps")
                            ' Nz turns a null Main into an empty string before it is passed to
                            ' CalcMatricola.
                            nodoFiglio.InnerText = Matricola.CalcMatricola(Erogante, Nz(OGAnaErog.Main, ""), Campidb(1026).valore)

                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("CodiceFiscale")
                            nodoFiglio.InnerText = ElencoZAnaDp(0).Cofi
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("Nome")
                            nodoFiglio.InnerText = ElencoZAnaDp(0).Nomd
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("Cognome")
                            nodoFiglio.InnerText = ElencoZAnaDp(0).Cogd
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("Sesso")
                            nodoFiglio.InnerText = Campidb(126).valore
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("DataNascita")
                            ' CDate throws when the slot does not hold a date. Unlike the optional
                            ' dates below, this aborts the whole export and no file is saved.
                            nodoFiglio.InnerText = Format(CDate(Campidb(266).valore), "yyyy-MM-dd")
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("ComuneNascita")
                            ' A separate APWGENContext is opened and disposed for each employee.
                            ' If no row in CoComunis matches Cmna, the ComuneNascita element is
                            ' still appended, but empty.
                            Using DbGen As New EvmeLin.APWGENContext(GlobParametri.ConnStrings.Gen)
                                Dim ComuneNascita = ElencoZAnaDp(0).Cmna
                                Dim Comuni = (From x In DbGen.CoComunis
                                              Where x.Comune = ComuneNascita).ToList
                                If Comuni.Any Then
                                    nodoFiglio.InnerText = Comuni(0).Codice
                                End If
                            End Using

                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("ResidenzaIndirizzo")
                            nodoFiglio.InnerText = MyIndirizzo.Indirizzo.Indd
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("ResidenzaCAP")
                            nodoFiglio.InnerText = MyIndirizzo.CAP
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("ResidenzaComune")
                            nodoFiglio.InnerText = MyIndirizzo.Coco
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("CCNL")
                            nodoFiglio.InnerText = "C02"
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("PianoSanitario")
                            nodoFiglio.InnerText = "Lavoratore Base Trimestrale"
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("RegimeOrario")
                            ' Only a value of exactly 100 gives FT. For example, 60 gives PT here
                            ' and P03 in the next element.
                            If Campidb(407).valore = 100 Then
                                nodoFiglio.InnerText = "FT"
                            Else
                                nodoFiglio.InnerText = "PT"
                            End If
                            nodoPadre.AppendChild(nodoFiglio)

                            nodoFiglio = xmlDoc.CreateElement("PercentualeParttime")
                            ' Cases are tested in order: below 25 gives P01, 25 to 50 gives P02,
                            ' 51 to 75 gives P03, and anything higher gives P04. A full-time value
                            ' of 100 therefore also gets P04.
                            Select Case Campidb(407).valore
                                Case < 25
                                    nodoFiglio.InnerText = "P01"
                                Case <= 50
                                    nodoFiglio.InnerText = "P02"
                                Case <= 75
                                    nodoFiglio.InnerText = "P03"
                                Case Else
                                    nodoFiglio.InnerText = "P04"
                            End Select
                            nodoPadre.AppendChild(nodoFiglio)

                            ' Optional elements are added only when the slot parses as a date.
                            ' Contact fields further down are added only when they are neither
                            ' null nor empty, so they may be missing from the output entirely.
                            If IsDate(Campidb(286).valore) Then
                                nodoFiglio = xmlDoc.CreateElement("DataAssunzione")
                                nodoFiglio.InnerText = Format(CDate(Campidb(286).valore), "yyyy-MM-dd")
                                nodoPadre.AppendChild(nodoFiglio)
                            End If

                            If IsDate(Campidb(268).valore) Then
                                nodoFiglio = xmlDoc.CreateElement("DataCessazione")
                                nodoFiglio.InnerText = Format(CDate(Campidb(268).valore), "yyyy-MM-dd")
                                nodoPadre.AppendChild(nodoFiglio)
                            End If

                            If Nz(ElencoZAnaDp(0).Tedi, "") <> String.Empty Then
                                nodoFiglio = xmlDoc.CreateElement("Telefono")
                                nodoFiglio.InnerText = ElencoZAnaDp(0).Tedi
                                nodoPadre.AppendChild(nodoFiglio)
                            End If

                            If Nz(ElencoZAnaDp(0).S03, "") <> String.Empty Then
                                nodoFiglio = xmlDoc.CreateElement("Cellulare")
                                nodoFiglio.InnerText = ElencoZAnaDp(0).S03
                                nodoPadre.AppendChild(nodoFiglio)
                            End If

                            If Nz(ElencoZAnaDp(0).S01, "") <> String.Empty Then
                                nodoFiglio = xmlDoc.CreateElement("Email")
                                ' The email address is written in lower case. The other contact
                                ' fields are copied as stored.
                                nodoFiglio.InnerText = ElencoZAnaDp(0).S01.ToLower
                                nodoPadre.AppendChild(nodoFiglio)
                            End If

                            If Nz(ElencoZAnaDp(0).S09, "") <> String.Empty Then
                                nodoFiglio = xmlDoc.CreateElement("IBAN")
                                nodoFiglio.InnerText = ElencoZAnaDp(0).S09
                                nodoPadre.AppendChild(nodoFiglio)
                            End If
                        End If
                        Lavoratore.AppendChild(nodoPadre)

                    Next
                Next
            End Using
            ' Erogante holds the code from the last pass of the outer loop. For example, "001002"
            ' gives TPLSalute_002_ followed by today's date, and an empty list gives 000. Saving
            ' again on the same day with the same last code overwrites the earlier file.
            Dim Percorso As String = $"{txtPercorso.Text}\TPLSalute_{Format(Erogante, "000")}_{Format(Now, "yyyyMMdd")}.xml"
            xmlDoc.Save(Percorso)
        Catch ex As Exception
            Utilità.StampaErr(ex.HResult, ex.Message, NameOf(EsportaXMLTPLSalute) & " of " & Me.Name)
            Errori = True
        End Try
        ' Errori is set only in the Catch block. A failed export shows an error box and skips the
        ' prompt to open the folder.
        If Errori Then
            MsgBox("Errori nella creazione del file!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBoxResult.Yes = MsgBox($"Esportazione eseguita.{vbCrLf}I file sono" _
           & $" stati generati nella cartella {txtPercorso.Text}{vbCrLf}Si desidera" _
           & " aprire la cartella?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) Then
            ' The folder is checked again before Explorer starts, because the path text can change
            ' while the message box is open.
            If System.IO.Directory.Exists(txtPercorso.Text) Then Process.Start("explorer.exe", txtPercorso.Text)
        End If

    End Sub

    ''' <summary>
    ''' Writes a Lavoratori document, without an XML declaration, holding each pair's fiscal code
    ''' and the amount read from one Campidb slot. There is no GAnaErogs check here, so every
    ''' erogante/employee pair gets a Lavoratore node.
    ''' </summary>
    Private Sub EsportaXMLQuotaTFR()
        Dim Erogante As Integer
        Dim Dipendente As Integer
        Dim xmlDoc As New System.Xml.XmlDocument()
        Dim nodoFiglio As System.Xml.XmlElement
        Dim Errori As Boolean = False
        Dim ImpQuotaTFR As String
        Dim Tabdb As New RenvoLin.clsTbConf(GlobParametri.ConnStrings.Gen)

        Try
            Dim Lavoratori As System.Xml.XmlElement
            Lavoratori = xmlDoc.CreateElement("Lavoratori")
            xmlDoc.AppendChild(Lavoratori)

            Dim ElencoErog As String = CSelezione.ElencoErog
            Dim ElencoPerc As String = CSelezione.ElencoPerc

            Using DbCorrente As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                For xx As Double = 1 To Len(ElencoErog) / 3
                    Erogante = Val(Mid$(ElencoErog, (xx - 1) * 3 + 1, 3))
                    For yy As Double = 1 To Len(ElencoPerc) / 5
                        Dim ElencoZAnaDp As IQueryable(Of SyriVio.Models.ZAnaDp)
                        Dipendente = Val(Mid$(ElencoPerc, (yy - 1) * 5 + 1, 5))
                        ElencoZAnaDp = From x In DbCorrente.ZAnaDps
                                       Where x.CodErogante = Erogante _
                                                                   AndAlso x.CodDipendente = Dipendente

                        Dim nodoPadre As System.Xml.XmlElement = xmlDoc.CreateElement("Lavoratore")
                        nodoFiglio = xmlDoc.CreateElement("CodiceFiscale")
                        ' CodiceFiscale is always appended. It is left empty when ZAnaDps has no
                        ' row for the pair, and CaricaDPGen still runs for that pair.
                        If ElencoZAnaDp.Any Then
                            nodoFiglio.InnerText = ElencoZAnaDp(0).Cofi
                        End If
                        nodoPadre.AppendChild(nodoFiglio)

                        Dim Campidb(4000) As RenvoLin.UtilDatabaseGen.T_GenDP

                        RenvoLin.UtilDatabaseGen.CaricaDPGen(
                                                    GlobParametri.ConnStrings.Lav, Erogante,
                                                    CSelezione.TipoArch, Campidb,
                                                    Dipendente)

                        ' The slot index comes from the configuration table under this key, with 0
                        ' and 377 passed as further arguments. It is fetched again for every
                        ' employee, and the returned string is converted implicitly to the array
                        ' index on the next line.
                        ImpQuotaTFR = Tabdb.GetValore("DPImportoQuotaTFR", 0, 377)
                        nodoFiglio = xmlDoc.CreateElement("ImportoQuotaTFR")
                        nodoFiglio.InnerText = Campidb(ImpQuotaTFR).valore
                        nodoPadre.AppendChild(nodoFiglio)
                        Lavoratori.AppendChild(nodoPadre)
                    Next
                Next
            End Using

            ' Named after the last erogante processed, just like the other exports.
            Dim Percorso As String = $"{txtPercorso.Text}\QUOTATFR_{Format(Erogante, "000")}_{Format(Now, "yyyyMMdd")}.xml"
            xmlDoc.Save(Percorso)
        Catch ex As Exception
            Utilità.StampaErr(ex.HResult, ex.Message, NameOf(EsportaXMLQuotaTFR) & " of " & Me.Name)
            Errori = True
        End Try
        If Errori Then
            MsgBox("Errori nella creazione del file!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBoxResult.Yes = MsgBox($"Esportazione eseguita.{vbCrLf}I file sono" _
           & $" stati generati nella cartella {txtPercorso.Text}{vbCrLf}Si desidera" _
           & " aprire la cartella?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) Then
            If System.IO.Directory.Exists(txtPercorso.Text) Then Process.Start("explorer.exe", txtPercorso.Text)
        End If
    End Sub
    ''' <summary>
    ''' Has the same loop and node layout as EsportaXMLQuotaTFR. Each Lavoratore node gets
    ''' CodiceFiscale, ImportoTicket and DataCessazione, and the two Campidb slot indexes are read
    ''' from configuration under their own keys.
    ''' </summary>
    Private Sub EsportaXMLTicketLicenziamento()
        Dim Erogante As Integer
        Dim Dipendente As Integer
        Dim xmlDoc As New System.Xml.XmlDocument()
        Dim nodoFiglio As System.Xml.XmlElement
        Dim Errori As Boolean = False
        Dim ImpQuotaTFR As String
        Dim Tabdb As New RenvoLin.clsTbConf(GlobParametri.ConnStrings.Gen)

        Try
            Dim Lavoratori As System.Xml.XmlElement
            Lavoratori = xmlDoc.CreateElement("Lavoratori")
            xmlDoc.AppendChild(Lavoratori)

            Dim ElencoErog As String = CSelezione.ElencoErog
            Dim ElencoPerc As String = CSelezione.ElencoPerc

            Using DbCorrente As New SyriVio.APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                For xx As Double = 1 To Len(ElencoErog) / 3
                    Erogante = Val(Mid$(ElencoErog, (xx - 1) * 3 + 1, 3))
                    For yy As Double = 1 To Len(ElencoPerc) / 5
                        Dim ElencoZAnaDp As IQueryable(Of SyriVio.Models.ZAnaDp)
                        Dipendente = Val(Mid$(ElencoPerc, (yy - 1) * 5 + 1, 5))
                        ElencoZAnaDp = From x In DbCorrente.ZAnaDps
                                       Where x.CodErogante = Erogante _
                                                                   AndAlso x.CodDipendente = Dipendente

                        Dim nodoPadre As System.Xml.XmlElement = xmlDoc.CreateElement("Lavoratore")
                        nodoFiglio = xmlDoc.CreateElement("CodiceFiscale")
                        If ElencoZAnaDp.Any Then
                            nodoFiglio.InnerText = ElencoZAnaDp(0).Cofi
                        End If
                        nodoPadre.AppendChild(nodoFiglio)

                        Dim Campidb(4000) As RenvoLin.UtilDatabaseGen.T_GenDP

                        RenvoLin.UtilDatabaseGen.CaricaDPGen(
                                                    GlobParametri.ConnStrings.Lav, Erogante,
                                                    CSelezione.TipoArch, Campidb,
                                                    Dipendente)

                        ' The ImpQuotaTFR variable is reused to hold slot indexes for both fields
                        ' in this method.
                        ImpQuotaTFR = Tabdb.GetValore("DPImportoTicket", 0, 2900)
                        nodoFiglio = xmlDoc.CreateElement("ImportoTicket")
                        nodoFiglio.InnerText = Campidb(ImpQuotaTFR).valore
                        nodoPadre.AppendChild(nodoFiglio)

                        ImpQuotaTFR = Tabdb.GetValore("DPDataCessazione", 0, 268)
                        nodoFiglio = xmlDoc.CreateElement("DataCessazione")
                        ' DataCessazione is always appended but is left empty when the configured
                        ' slot does not parse as a date, whereas the TPL export leaves this
                        ' element out in that case.
                        If IsDate(Campidb(ImpQuotaTFR).valore) Then
                            nodoFiglio.InnerText = Format(CDate(Campidb(ImpQuotaTFR).valore), "yyyy-MM-dd")
                        End If
                        nodoPadre.AppendChild(nodoFiglio)

                        Lavoratori.AppendChild(nodoPadre)
                    Next
                Next
            End Using

            ' The file name uses the last erogante code, so several eroganti selected together
            ' still produce one file.
            Dim Percorso As String = $"{txtPercorso.Text}\TICKETLICENZIAMENTO_{Format(Erogante, "000")}_{Format(Now, "yyyyMMdd")}.xml"
            xmlDoc.Save(Percorso)
        Catch ex As Exception
            Utilità.StampaErr(ex.HResult, ex.Message, NameOf(EsportaXMLTicketLicenziamento) & " of " & Me.Name)
            Errori = True
        End Try
        If Errori Then
            MsgBox("Errori nella creazione del file!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBoxResult.Yes = MsgBox($"Esportazione eseguita.{vbCrLf}I file sono" _
           & $" stati generati nella cartella {txtPercorso.Text}{vbCrLf}Si desidera" _
           & " aprire la cartella?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) Then
            If System.IO.Directory.Exists(txtPercorso.Text) Then Process.Start("explorer.exe", txtPercorso.Text)
        End If
    End Sub

    Private Sub BtnSelezionePercorso_Click(sender As Object, e As EventArgs) Handles btnSelezionePercorso.Click
        ' The chosen folder is copied into txtPercorso only when the dialog returns OK. Cancelling
        ' keeps the previous path, which is checked again at export time.
        Dim Res As DialogResult = FolderBrowserDialog1.ShowDialog()
        If Res = DialogResult.OK Then
            txtPercorso.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
End Class
