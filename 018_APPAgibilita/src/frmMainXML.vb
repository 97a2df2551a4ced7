' Builds an XML file in the folder named in txtPercorso from the erogante and percipiente codes
' picked in the CSelezione control. On load the form sets up the two-button bar and the selection
' control, and uses Tipologia to choose the title and whether the frame with the two radio buttons
' is shown. The Esporta button sends control to one of three builders. Each builder walks the
' fixed-width code lists, reads the employee row and the dp array filled by CaricaDPGen, and
' builds an XmlDocument in memory. The document is saved only after all loops end, so an exception
' part way through writes no file.
Imports RenvoLin
Imports APWUtility
Imports System.Xml

Public Class frmMainXML

    ''' <summary>
    ''' Runs once before the form is shown, so the button bar, the selection control and the title
    ''' are ready before the user can press Esporta.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The order of the labels sets the button index raised by TastoPremuto: Esporta
            ' arrives as 1 and Chiudi as 2, which is what Pulsantiera_TastoPremuto tests for.
            Me.Pulsantiera.Init(New String() {"Esporta", "Chiudi", ""}, New Byte() {5, 5},
                                {My.Resources.OK, My.Resources.esci}, {"Esporta tracciato", "Chiudi"}, New String() {"", ""}, 112, 0, 60)
            Me.RibbonLabel1.Text = "Utente: " & GlobUtente.name & " - Server: " & GlobUtente.svr & " - Database: " & GlobUtente.DBLav

            ' The builders later read ElencoErog, ElencoPerc and TipoArch from this control, so it
            ' must be initialised here before any export can run.
            CSelezione.Init(8, CodErogante, True, GlobConnString, "", "", False, "", "", False, SelectionMode.One, SelectionMode.MultiExtended, GlobUtente.IDUtente, False, "")

            ' Tipologia values other than 2 and 4 leave the designer title and the frame state as
            ' they are, and the Esporta button then does nothing for them.
            Select Case Tipologia
                Case 2
                    Me.Text = "ESPORTAZIONE XML INPS"
                    FrameTipoFile.Visible = True
                Case 4
                    Me.Text = "ESPORTAZIONE XML FLUSSO TPL SALUTE"
                    FrameTipoFile.Visible = False
            End Select

        Catch ex As Exception
            ' The error is only shown to the user, and the form still opens with whatever setup
            ' finished before the exception.
            MsgBox(ex.Message & vbCrLf & "in Frm_Load of frmMainXML")
        End Try
    End Sub

    ''' <summary>
    ''' Tasto is the index of the pressed button, in the order of the labels given to
    ''' Pulsantiera.Init.
    ''' </summary>
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ' Only the folder is checked before exporting; an empty selection still runs the
                ' export and saves a file that holds just the root element.
                If IO.Directory.Exists(Me.txtPercorso.Text) Then
                    Select Case Tipologia
                        Case 2
                            ' If neither radio button is checked, nothing is exported and no
                            ' message is shown.
                            If RadioButton1.Checked Then
                                EsportaXMLTicketLicenziamento()
                            ElseIf RadioButton2.Checked Then
                                EsportaXMLQuotaTFR()
                            End If
                        Case 4
                            EsportaXMLTPLSalute()
                    End Select
                Else
                    MsgBox("Specificare un percorso valido!", MsgBoxStyle.Exclamation)
                End If
            Case 2
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Writes one Dipendente element per selected percipiente of each erogante whose anagraphic
    ''' Init succeeds. Each element takes fields from the Z_AnaDP row, from fixed slots of the dp
    ''' array and from the address returned by EstraiIndirizzo.
    ''' </summary>
    Private Sub EsportaXMLTPLSalute()
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlElement As XmlElement
        Dim elencoErog As String
        Dim elencoPerc As String
        Dim err As Boolean = False
        Dim codErog As Integer
        Dim codPerc As Integer
        Dim nomeFile As String
        Dim objIndirizzi As New ClsIndirizzi()
        Dim indirizzo As ClsIndirizzi.TIndirizzo
        Dim objMatricola As New clsMatricola
        Dim clsEroganti As New clsAnagraficaEroganti

        Try
            ' Of the three exports, only this one adds an explicit XML declaration, here with
            ' standalone set to yes.
            Dim xmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
            xmlDoc.AppendChild(xmlDeclaration)
            'importazione azienda
            Dim xmlElementImportAzienda = xmlDoc.CreateElement("ImportAzienda")
            xmlDoc.AppendChild(xmlElementImportAzienda)
            elencoErog = CSelezione.ElencoErog
            elencoPerc = CSelezione.ElencoPerc
            'carico gli eroganti selezionati
            For numPrat = 1 To Len(elencoErog) / 3
                codErog = Val(Mid(elencoErog, (numPrat - 1) * 3 + 1, 3))

                ' When Init returns False the erogante is skipped silently, together with all of
                ' its percipienti.
                If clsEroganti.Init(codErog, 0, "", "") Then
                    'carica i percipienti selezionati
                    For numPerc = 1 To Len(elencoPerc) / 5
                        ' ElencoPerc uses 5-character slots, so "0000700120" gives the percipienti
                        ' 7 and 120.
                        codPerc = Val(Mid(elencoPerc, (numPerc - 1) * 5 + 1, 5))
                        ' A new adapter is created for each percipiente. Its connection string
                        ' must be set before GetDataByCodErogPerc runs the query, so that the
                        ' query uses GlobConnString.
                        Dim ta As New DataSet3TableAdapters.Z_AnaDPTableAdapter
                        ta.Connection.ConnectionString = GlobConnString
                        Dim dt As DataSet3.Z_AnaDPDataTable = ta.GetDataByCodErogPerc(codErog, codPerc)

                        ' The Dipendente element is created before the row count is checked and
                        ' appended at the end in any case. A percipiente with no Z_AnaDP row
                        ' therefore still produces an empty Dipendente element.
                        Dim xmlElementDipendente = xmlDoc.CreateElement("Dipendente")

                        If dt.Rows.Count > 0 Then
                            ' dp is sized to MaxDP and is indexed directly by the fixed slot
                            ' numbers used below, for example 126, 266, 407 and 1026.
                            Dim dp(MaxDP) As UtilDatabaseGen.T_GenDP 'Array in cui caricare i dati storicizzati relativi all'anno e mese selezionato 
                            CaricaDPGen(GlobConnString, codErog, CSelezione.TipoArch, dp, codPerc)

                            ' A single address is fetched for this erogante and percipiente. Its
                            ' Indirizzo, CAP and Comune fill the three Residenza elements.
                            indirizzo = objIndirizzi.EstraiIndirizzo(codErog, codPerc, 2, Date.MinValue)
                            'matricolaINPS
                            xmlElement = xmlDoc.CreateElement("MatricolaINPS")
                            ' The registration number is computed from the erogante's Main value
                            ' read through clsEroganti and from dp slot 1026.
                            xmlElement.InnerText = objMatricola.CalcMatricola(codErog, CStr(clsEroganti!Main), dp(1026).valore)
                            xmlElementDipendente.AppendChild(xmlElement)
                            'codice fiscale
                            xmlElement = xmlDoc.CreateElement("CodiceFiscale")
                            xmlElement.InnerText = dt(0).Cofi
                            xmlElementDipendente.AppendChild(xmlElement)
                            'Nome
                            xmlElement = xmlDoc.CreateElement("Nome")
                            xmlElement.InnerText = dt(0).Nomd
                            xmlElementDipendente.AppendChild(xmlElement)
                            'cognome
                            xmlElement = xmlDoc.CreateElement("Cognome")
                            xmlElement.InnerText = dt(0).Cogd
                            xmlElementDipendente.AppendChild(xmlElement)
                            'sesso
                            xmlElement = xmlDoc.CreateElement("Sesso")
                            xmlElement.InnerText = dp(126).valore
                            xmlElementDipendente.AppendChild(xmlElement)
                            'datanascita
                            xmlElement = xmlDoc.CreateElement("DataNascita")
                            ' Unlike the hire and leaving dates below, this value is not checked
                            ' with IsDate. A value that CDate cannot convert throws, and the whole
                            ' export ends in the Catch.
                            xmlElement.InnerText = Format(CDate(dp(266).valore), "yyyy-MM-dd")
                            xmlElementDipendente.AppendChild(xmlElement)
                            'comune nascita
                            xmlElement = xmlDoc.CreateElement("ComuneNascita")
                            xmlElement.InnerText = dt(0).Cmna
                            xmlElementDipendente.AppendChild(xmlElement)
                            'indirizzo
                            xmlElement = xmlDoc.CreateElement("ResidenzaIndirizzo")
                            xmlElement.InnerText = indirizzo.Indirizzo
                            xmlElementDipendente.AppendChild(xmlElement)
                            'cap
                            xmlElement = xmlDoc.CreateElement("ResidenzaCAP")
                            xmlElement.InnerText = indirizzo.CAP
                            xmlElementDipendente.AppendChild(xmlElement)
                            'comune
                            xmlElement = xmlDoc.CreateElement("ResidenzaComune")
                            xmlElement.InnerText = indirizzo.Comune
                            xmlElementDipendente.AppendChild(xmlElement)
                            'CCNL
                            xmlElement = xmlDoc.CreateElement("CCNL")
                            ' CCNL and Livello are written as the same constants for every
                            ' employee.
                            xmlElement.InnerText = "C02"
                            xmlElementDipendente.AppendChild(xmlElement)
                            'livello
                            xmlElement = xmlDoc.CreateElement("Livello")
                            xmlElement.InnerText = "L01"
                            xmlElementDipendente.AppendChild(xmlElement)
                            'tipologia contratto
                            xmlElement = xmlDoc.CreateElement("TipologiaContratto")
                            ' Only a value of exactly 100 gives FT. Any other value, including 0,
                            ' gives PT.
                            If dp(407).valore = 100 Then
                                xmlElement.InnerText = "FT"
                            Else
                                xmlElement.InnerText = "PT"
                            End If
                            xmlElementDipendente.AppendChild(xmlElement)
                            'percentuale parttime
                            xmlElement = xmlDoc.CreateElement("PercentualeParttime")
                            ' The same slot is bucketed by the first matching case: 20 gives P01,
                            ' 50 gives P02, 60 gives P03, and 100 gives P04 next to FT.
                            Select Case dp(407).valore
                                Case Is < 25
                                    xmlElement.InnerText = "P01"
                                Case Is <= 50
                                    xmlElement.InnerText = "P02"
                                Case Is <= 75
                                    xmlElement.InnerText = "P03"
                                Case Else
                                    xmlElement.InnerText = "P04"
                            End Select

                            xmlElementDipendente.AppendChild(xmlElement)
                            'data assunzione
                            If IsDate(dp(286).valore) Then
                                ' The hire and leaving dates are left out entirely, not written
                                ' empty, when the stored value is not a valid date.
                                xmlElement = xmlDoc.CreateElement("DataAssunzione")
                                xmlElement.InnerText = Format(CDate(dp(286).valore), "yyyy-MM-dd")
                                xmlElementDipendente.AppendChild(xmlElement)
                            End If
                            'data cessazione
                            If IsDate(dp(268).valore) Then
                                xmlElement = xmlDoc.CreateElement("DataCessazione")
                                xmlElement.InnerText = Format(CDate(dp(268).valore), "yyyy-MM-dd")
                                xmlElementDipendente.AppendChild(xmlElement)
                            End If

                            'telefono
                            If Nz(dt(0).Tedi, "", True) <> "" Then
                                ' Each contact field and the IBAN become an element only when Nz
                                ' returns a non-empty string, so missing values produce no element
                                ' at all.
                                xmlElement = xmlDoc.CreateElement("Telefono")
                                xmlElement.InnerText = dt(0).Tedi
                                xmlElementDipendente.AppendChild(xmlElement)
                            End If
                            'cellulare
                            If Nz(dt(0).Cell, "", True) <> "" Then
                                xmlElement = xmlDoc.CreateElement("Cellulare")
                                xmlElement.InnerText = dt(0).Cell
                                xmlElementDipendente.AppendChild(xmlElement)
                            End If
                            'email
                            If Nz(dt(0).Email, "", True) <> "" Then
                                xmlElement = xmlDoc.CreateElement("Email")
                                ' The e-mail is written in lower case, whatever case is stored in
                                ' the row.
                                xmlElement.InnerText = dt(0).Email.ToLower
                                xmlElementDipendente.AppendChild(xmlElement)
                            End If
                            'iban
                            If Nz(dt(0).IBAN, "", True) <> "" Then
                                xmlElement = xmlDoc.CreateElement("IBAN")
                                xmlElement.InnerText = dt(0).IBAN
                                xmlElementDipendente.AppendChild(xmlElement)
                            End If

                        End If
                        xmlElementImportAzienda.AppendChild(xmlElementDipendente)
                    Next

                End If
            Next

            ' The name uses codErog as the last pass of the outer loop left it. With several
            ' eroganti, one file is still written, named after the last code, for example
            ' TPLSalute_007_ followed by today's date as yyyyMMdd. With no eroganti the code stays
            ' 0 and gives 000. A second run on the same day with the same last code replaces the
            ' earlier file.
            nomeFile = Me.txtPercorso.Text & "\" & "TPLSalute_" & Format(codErog, "000") & "_" & Format(Now, "yyyyMMdd") & ".xml"

            xmlDoc.Save(nomeFile)

        Catch ex As Exception
            ' The error is logged with this method's label. The flag then makes the code after the
            ' Try show the failure message instead of the success prompt.
            Utilità.StampaErr(0, ex.Message, "EsportaXMLTPLSalute of frmMain", "")
            err = True
        End Try

        If err Then
            MsgBox("Errori nella creazione del file!", vbCritical)
        Else
            ' The success prompt appears only when no exception was caught, and opening the folder
            ' is offered on top of it.
            If vbYes = MsgBox("Esportazione eseguita." & vbCrLf & "I file sono stati generati nella cartella " & Me.txtPercorso.Text & vbCrLf & "Si desidera aprire la cartella?", vbQuestion + vbYesNo) Then
                If IO.Directory.Exists(Me.txtPercorso.Text) Then
                    ' Starting a folder path opens it in the Windows shell; elsewhere xdg-open opens it.
                    ApriPercorso(Me.txtPercorso.Text)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Writes one Lavoratore element for every pair of erogante and percipiente codes, holding the
    ''' fiscal code and the TFR amount. There is no Init check here, so every pair produces an
    ''' element.
    ''' </summary>
    Private Sub EsportaXMLQuotaTFR()
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlElement As XmlElement
        Dim elencoErog As String
        Dim elencoPerc As String
        Dim err As Boolean = False
        Dim codErog As Integer
        Dim codPerc As Integer
        Dim nomeFile As String

        ' The configuration uses GlobConnStringGEN, while the employee data comes from
        ' GlobConnString. The two connections feed different parts of the record.
        Dim clsConf As New clsTbConf(GlobConnStringGEN)

        Try
            ' The root Lavoratori is the first node appended; no XML declaration is added in this
            ' export.
            Dim xmlElementLavoratori = xmlDoc.CreateElement("Lavoratori")
            xmlDoc.AppendChild(xmlElementLavoratori)

            elencoErog = CSelezione.ElencoErog
            elencoPerc = CSelezione.ElencoPerc
            'carico gli eroganti selezionati
            For numPrat = 1 To Len(elencoErog) / 3
                codErog = Val(Mid(elencoErog, (numPrat - 1) * 3 + 1, 3))
                'carica i percipienti selezionati
                For numPerc = 1 To Len(elencoPerc) / 5
                    codPerc = Val(Mid(elencoPerc, (numPerc - 1) * 5 + 1, 5))
                    Dim ta As New DataSet1TableAdapters.Z_AnaDPTableAdapter
                    ta.Connection.ConnectionString = GlobConnString
                    Dim dt As DataSet1.Z_AnaDPDataTable = ta.GetDataByCodErogPerc(codErog, codPerc)

                    Dim xmlElementLavoratore = xmlDoc.CreateElement("Lavoratore")
                    'codice fiscale
                    xmlElement = xmlDoc.CreateElement("CodiceFiscale")
                    ' When no Z_AnaDP row exists, CodiceFiscale is still appended, but empty.
                    If dt.Rows.Count > 0 Then
                        xmlElement.InnerText = dt(0).Cofi
                    End If
                    xmlElementLavoratore.AppendChild(xmlElement)

                    Dim dp(MaxDP) As UtilDatabaseGen.T_GenDP 'Array in cui caricare i dati storicizzati relativi all'anno e mese selezionato 
                    CaricaDPGen(GlobConnString, codErog, CSelezione.TipoArch, dp, codPerc)

                    Dim codCampo As String
                    ' The dp slot for the amount is not hard-coded: it is read from configuration
                    ' under DPImportoQuotaTFR. The String result is converted implicitly when used
                    ' as an array index, so a non-numeric value throws and ends the export.
                    codCampo = clsConf.GetValore("DPImportoQuotaTFR", 0, 377, Nothing)
                    xmlElement = xmlDoc.CreateElement("ImportoQuotaTFR")
                    xmlElement.InnerText = dp(codCampo).valore
                    xmlElementLavoratore.AppendChild(xmlElement)

                    xmlElementLavoratori.AppendChild(xmlElementLavoratore)

                Next
            Next

            ' As in the other exports, the name takes the last erogante code from the loop and
            ' today's date, here with the QUOTATFR_ prefix.
            nomeFile = Me.txtPercorso.Text & "\" & "QUOTATFR_" & Format(codErog, "000") & "_" & Format(Now, "yyyyMMdd") & ".xml"

            xmlDoc.Save(nomeFile)

        Catch ex As Exception
            ' The ticket export logs under this same label, so the log text alone does not show
            ' which of the two failed.
            Utilità.StampaErr(0, ex.Message, "EsportaXML of frmMain", "")
            err = True
        End Try

        If err Then
            MsgBox("Errori nella creazione del file!", vbCritical)
        Else
            If vbYes = MsgBox("Esportazione eseguita." & vbCrLf & "I file sono stati generati nella cartella " & Me.txtPercorso.Text & vbCrLf & "Si desidera aprire la cartella?", vbQuestion + vbYesNo) Then
                If IO.Directory.Exists(Me.txtPercorso.Text) Then
                    ' The folder is checked again just before it is opened, even though it was
                    ' checked when Esporta was pressed.
                    ApriPercorso(Me.txtPercorso.Text)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same loop and save path as the TFR export. For each pair it writes the fiscal
    ''' code, the ticket amount and the leaving date, and both dp slots come from configuration.
    ''' </summary>
    Private Sub EsportaXMLTicketLicenziamento()
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlElement As XmlElement
        Dim elencoErog As String
        Dim elencoPerc As String
        Dim err As Boolean = False
        Dim codErog As Integer
        Dim codPerc As Integer
        Dim nomeFile As String

        Dim clsConf As New clsTbConf(GlobConnStringGEN)

        Try
            Dim xmlElementLavoratori = xmlDoc.CreateElement("Lavoratori")
            xmlDoc.AppendChild(xmlElementLavoratori)

            elencoErog = CSelezione.ElencoErog
            elencoPerc = CSelezione.ElencoPerc
            'carico gli eroganti selezionati
            For numPrat = 1 To Len(elencoErog) / 3
                codErog = Val(Mid(elencoErog, (numPrat - 1) * 3 + 1, 3))
                'carica i percipienti selezionati
                For numPerc = 1 To Len(elencoPerc) / 5
                    codPerc = Val(Mid(elencoPerc, (numPerc - 1) * 5 + 1, 5))
                    Dim ta As New DataSet1TableAdapters.Z_AnaDPTableAdapter
                    ta.Connection.ConnectionString = GlobConnString
                    Dim dt As DataSet1.Z_AnaDPDataTable = ta.GetDataByCodErogPerc(codErog, codPerc)

                    Dim xmlElementLavoratore = xmlDoc.CreateElement("Lavoratore")
                    'codice fiscale
                    xmlElement = xmlDoc.CreateElement("CodiceFiscale")
                    If dt.Rows.Count > 0 Then
                        xmlElement.InnerText = dt(0).Cofi
                    End If
                    xmlElementLavoratore.AppendChild(xmlElement)

                    Dim dp(MaxDP) As UtilDatabaseGen.T_GenDP 'Array in cui caricare i dati storicizzati relativi all'anno e mese selezionato 
                    CaricaDPGen(GlobConnString, codErog, CSelezione.TipoArch, dp, codPerc)

                    Dim codCampo As String
                    ' The ticket amount slot is read from configuration under DPImportoTicket and
                    ' is converted to an index in the same way as the TFR slot.
                    codCampo = clsConf.GetValore("DPImportoTicket", 0, 2900, Nothing)
                    xmlElement = xmlDoc.CreateElement("ImportoTicket")
                    xmlElement.InnerText = dp(codCampo).valore
                    xmlElementLavoratore.AppendChild(xmlElement)

                    ' The leaving date slot is also read from configuration. Unlike the TPL
                    ' export, the DataCessazione element is always appended here and is left empty
                    ' when the value is not a date.
                    codCampo = clsConf.GetValore("DPDataCessazione", 0, 268, Nothing)
                    xmlElement = xmlDoc.CreateElement("DataCessazione")
                    If IsDate(dp(codCampo).valore) Then
                        xmlElement.InnerText = Format(CDate(dp(codCampo).valore), "yyyy-MM-dd")
                    End If
                    xmlElementLavoratore.AppendChild(xmlElement)


                    xmlElementLavoratori.AppendChild(xmlElementLavoratore)

                Next
            Next

            ' The file name follows the same pattern as the other exports, with the
            ' TICKETLICENZIAMENTO_ prefix.
            nomeFile = Me.txtPercorso.Text & "\" & "TICKETLICENZIAMENTO_" & Format(codErog, "000") & "_" & Format(Now, "yyyyMMdd") & ".xml"

            xmlDoc.Save(nomeFile)

        Catch ex As Exception
            ' Any exception from the query, CaricaDPGen, the configuration lookup or Save lands
            ' here. No partial file is left, because Save is the last step in the Try.
            Utilità.StampaErr(0, ex.Message, "EsportaXML of frmMain", "")
            err = True
        End Try

        If err Then
            MsgBox("Errori nella creazione del file!", vbCritical)
        Else
            If vbYes = MsgBox("Esportazione eseguita." & vbCrLf & "I file sono stati generati nella cartella " & Me.txtPercorso.Text & vbCrLf & "Si desidera aprire la cartella?", vbQuestion + vbYesNo) Then
                If IO.Directory.Exists(Me.txtPercorso.Text) Then
                    ApriPercorso(Me.txtPercorso.Text)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only a confirmed dialog replaces the path. The user can still type a path by hand, and the
    ''' Esporta button checks it with Directory.Exists.
    ''' </summary>
    Private Sub BtnSelezionePercorso_Click(sender As Object, e As EventArgs) Handles btnSelezionePercorso.Click
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            txtPercorso.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
End Class
