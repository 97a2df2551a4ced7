' Builds an XML file of agibilità data for the current erogante and production, then runs a
' validation step on it and reports the result. On load the form fills the labels, the INPS choice
' and the default dates from the database, and proposes an output path. The export button first
' checks the mandatory fields, then EsportaXML writes one Occupazione per period, each with its
' workers, saves the file and checks the validation results file. CodErogante, CodProduzione,
' GlobUtente and the connection strings are read from outside the form and must be set before it
' opens.
Imports System.Xml
Imports System.IO
Imports QUARETROUtility

Public Class frmMain
    ''' <summary>
    ''' Holds one period's start and end as strings; they are filled from date pickers or table
    ''' columns by implicit conversion and turned back into dates with CDate when written.
    ''' </summary>
    Private Structure T_Periodi
        Dim Inizio As String
        Dim Fine As String
    End Structure
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Captions are given in the order Esporta, Chiudi; Pulsantiera_TastoPremuto treats key 1
        ' as export and key 2 as close.
        Pulsantiera.Init({"Esporta", "Chiudi", ""}, {5, 5}, {My.Resources.OK, My.Resources.esci}, {"Esporta tracciato", "Chiudi"}, {"", ""}, 112, 0, 60)
        RibbonLabel1.Text = "Utente: " & GlobUtente.name & " - Server: " & GlobUtente.svr & " - Database: " & GlobUtente.DBLav
        ListaComuni.Init(GlobConnStringGEN, 325)
        cmbTipo.SelectedIndex = 0
        cmbTipoRetribuzione.SelectedIndex = 0
        ' Default file name is prefix, erogante padded to three digits, production padded to four,
        ' an underscore, today as yyyyMMdd, then the extension; for example erogante 7 and
        ' production 42 give 0070042 before the underscore.
        txtPercorso.Text = PercorsoEsportazione & "\" & PrefissoFile & Format(CodErogante, "000") & Format(CodProduzione, "0000") & _
            "_" & Format(Now, "yyyyMMdd") & EstensioneFile

        ' The connection string is set on each adapter before it queries, so every query here runs
        ' against GlobConnString.
        FilialiTableAdapter.Connection.ConnectionString = GlobConnString
        FilialiTableAdapter.FillByCodErogante(DataSet1.Filiali, CodErogante)

        Dim AnaErog As New DataSet1TableAdapters.G_AnaErogTableAdapter
        AnaErog.Connection.ConnectionString = GlobConnString
        Dim ADes As DataSet1.G_AnaErogDataTable = AnaErog.GetDataByCodErog(CodErogante)

        ' With no registry row both labels are cleared, and the export will then write an empty
        ' CodiceFiscaleAzienda.
        If ADes.Rows.Count > 0 Then
            lblErogante.Text = Format(CodErogante, "000") & " - " & ADes(0).Rags
            lblCFErog.Text = ADes(0).PiCf
        Else
            lblErogante.Text = ""
            lblCFErog.Text = ""
        End If
        Dim TabCollocTesta As New DataSet1TableAdapters.P_TabCollocTestaTableAdapter
        TabCollocTesta.Connection.ConnectionString = GlobConnString
        Dim Produz As DataSet1.P_TabCollocTestaDataTable = TabCollocTesta.GetDataByErogProd(CodErogante, CodProduzione)
        ' The production header gives the description and preselects the INPS entry; when there is
        ' no row, cmbINPS keeps its previous selection and Matricola is later taken from whatever
        ' it shows.
        If Produz.Rows.Count > 0 Then
            lblProduzione.Text = Produz(0).Produzione
            cmbINPS.SelectedValue = Produz(0).INPS
        Else
            lblProduzione.Text = ""
        End If

        Dim TabPeriodi As New DataSet1TableAdapters.PeriodiTableAdapter
        TabPeriodi.Connection.ConnectionString = GlobConnString
        Dim Periodi As DataSet1.PeriodiDataTable = TabPeriodi.GetDataByErogProdUtente(CodErogante, CodProduzione, GlobUtente.IDUtente)
        ' Only the first returned period becomes the default range shown in the date pickers.
        If Periodi.Rows.Count > 0 Then
            DTInizio.Value = Periodi(0).Inizio
            DTFine.Value = Periodi(0).Fine
        End If

    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                'Esporta
                If TestaCampiObbligatori() Then
                    EsportaXML()
                End If
            Case 2 'Chiudi
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Shows at most one message per click, because the comune is checked only when the address is
    ''' filled.
    ''' </summary>
    Private Function TestaCampiObbligatori() As Boolean
        Dim Ret As Boolean = True
        If txtIndirizzo.Text = "" Then
            MsgBox("Compilare l'indirizzo dell'agibilità!", MsgBoxStyle.Exclamation)
            Ret = False
        End If
        If Ret AndAlso ListaComuni.Comune = "" Then
            MsgBox("Scegliere il comune dell'agibilità!", MsgBoxStyle.Exclamation)
            Ret = False
        End If
        Return Ret
    End Function
    ''' <summary>
    ''' Collects the periods, builds the whole XML tree in memory, saves it, validates it, then
    ''' reports the outcome; any exception inside the Try ends building and is shown as a creation
    ''' error.
    ''' </summary>
    Private Sub EsportaXML()
        Dim xDoc As XmlDocument = New XmlDocument()
        Dim XMLCurr, XMLOccup, XMLProf, XMLChild, XMLLavor As XmlElement
        Dim Errore As Boolean = False

        Dim Periodi() As T_Periodi
        Try
            ' The old results file is removed first, so the check after validation reads only the
            ' outcome of this run.
            If System.IO.File.Exists(Path.GetDirectoryName(txtPercorso.Text) & stRisultatiXML) Then
                Kill(Path.GetDirectoryName(txtPercorso.Text) & stRisultatiXML)
            End If
            ' With manual dates there is exactly one period from the pickers; otherwise there is
            ' one period per row of the grouped query.
            If chkScegliDate.Checked Then
                ReDim Periodi(0)
                Periodi(0).Inizio = DTInizio.Value
                Periodi(0).Fine = DTFine.Value
            Else
                Dim TabPeriodi As New DataSet1TableAdapters.PeriodiTableAdapter
                TabPeriodi.Connection.ConnectionString = GlobConnString
                Dim DTPeriodi As DataSet1.PeriodiDataTable = TabPeriodi.GetDataGroupBy(CodErogante, CodProduzione, GlobUtente.IDUtente)

                ' If the query returns no rows this creates an empty array, so no Occupazione is
                ' written and Occupazioni stays empty.
                ReDim Periodi(DTPeriodi.Rows.Count - 1)
                For I As Integer = 0 To DTPeriodi.Rows.Count - 1
                    Periodi(I).Inizio = DTPeriodi(I).Inizio
                    Periodi(I).Fine = DTPeriodi(I).Fine
                Next
            End If

            ' Tree shape is ImportAgibilita, ElencoAgibilita, a single Agibilita, then the site
            ' fields and Occupazioni; the outer nodes are linked to each other only at the end,
            ' before saving.
            Dim XMLRootNode As XmlElement = xDoc.CreateElement("ImportAgibilita") 'Definizione nodo root
            xDoc.AppendChild(XMLRootNode)
            Dim XMLElencoPers As XmlElement = xDoc.CreateElement("ElencoAgibilita")
            Dim XMLElencoPer As XmlElement = xDoc.CreateElement("Agibilita")
            XMLChild = xDoc.CreateElement("Tipo")
            XMLChild.InnerText = "N"
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("CodiceFiscaleAzienda")
            XMLChild.InnerText = lblCFErog.Text
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("Matricola")
            If cmbINPS.Text <> "" Then
                ' Drops the last eight characters of the shown text; an 18-character entry gives a
                ' 10-character Matricola. Text shorter than eight characters throws, and the Catch
                ' reports it as a creation error.
                XMLChild.InnerText = cmbINPS.Text.Substring(0, cmbINPS.Text.Length - 8)
            End If
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("Descrizione")
            XMLChild.InnerText = lblProduzione.Text
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("Indirizzo")
            XMLChild.InnerText = txtIndirizzo.Text
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("CodiceComune")
            XMLChild.InnerText = ListaComuni.CodiceComune
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("Provincia")
            XMLChild.InnerText = ListaComuni.Provincia
            XMLElencoPer.AppendChild(XMLChild)
            XMLChild = xDoc.CreateElement("Cap")
            XMLChild.InnerText = ListaComuni.CAP
            XMLElencoPer.AppendChild(XMLChild)
            XMLProf = xDoc.CreateElement("Occupazioni")
            ' Each period repeats the site data (description, address, comune, province, CAP,
            ' notes) and adds its own single Periodo and its own worker list.
            For Each CPeriodo As T_Periodi In Periodi
                XMLOccup = xDoc.CreateElement("Occupazione")
                XMLCurr = xDoc.CreateElement("Tipo")
                If cmbTipo.Text <> "" Then
                    ' Only the first character of the combo text is exported, for both Tipo and
                    ' TipoRetribuzione.
                    XMLCurr.InnerText = cmbTipo.Text.Substring(0, 1)
                End If
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("TipoRetribuzione")
                If cmbTipoRetribuzione.Text <> "" Then
                    XMLCurr.InnerText = cmbTipoRetribuzione.Text.Substring(0, 1)
                End If
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("Descrizione")
                XMLCurr.InnerText = lblProduzione.Text
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("Indirizzo")
                XMLCurr.InnerText = txtIndirizzo.Text
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("CodiceComune")
                XMLCurr.InnerText = ListaComuni.CodiceComune
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("Provincia")
                XMLCurr.InnerText = ListaComuni.Provincia
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("Cap")
                XMLCurr.InnerText = ListaComuni.CAP
                XMLOccup.AppendChild(XMLCurr)
                XMLCurr = xDoc.CreateElement("Note")
                XMLCurr.InnerText = txtNote.Text
                XMLOccup.AppendChild(XMLCurr)

                XMLCurr = xDoc.CreateElement("Periodi")
                XMLChild = xDoc.CreateElement("Periodo")
                Dim XMLPeriodo = xDoc.CreateElement("DataDal")
                ' CDate parses the stored string with the current culture, and the result is
                ' written as yyyy-MM-dd.
                XMLPeriodo.InnerText = Format(CDate(CPeriodo.Inizio), "yyyy-MM-dd")
                XMLChild.AppendChild(XMLPeriodo)
                XMLPeriodo = xDoc.CreateElement("DataAl")
                XMLPeriodo.InnerText = Format(CDate(CPeriodo.Fine), "yyyy-MM-dd")
                XMLChild.AppendChild(XMLPeriodo)
                XMLCurr.AppendChild(XMLChild)

                XMLOccup.AppendChild(XMLCurr)
                XMLLavor = xDoc.CreateElement("Lavoratori")

                Dim TabCollocamento As New APPAgibilita.DataSet1TableAdapters.P_TabCollocamentoTableAdapter
                TabCollocamento.Connection.ConnectionString = GlobConnString
                Dim CollocLavoratori As APPAgibilita.DataSet1.P_TabCollocamentoDataTable
                ' With manual dates, workers are read without a period filter; otherwise only
                ' those inside this period's bounds are read. The user identifier is passed before
                ' the production code.
                If chkScegliDate.Checked Then
                    CollocLavoratori = TabCollocamento.GetDataByErogProdUtente(CodErogante, GlobUtente.IDUtente, CodProduzione)
                Else
                    CollocLavoratori = TabCollocamento.GetDataByErogProdUtentePeriodo(CodErogante, GlobUtente.IDUtente, CodProduzione, CPeriodo.Inizio, CPeriodo.Fine)
                End If
                TabCollocamento = Nothing
                ' Each worker gets a separate registry lookup; if none is found, CodiceFiscale,
                ' Cognome and Nome are still written, but empty.
                For j As Integer = 0 To CollocLavoratori.Rows.Count - 1
                    Dim TabZAnaDP As New APPAgibilita.DataSet1TableAdapters.Z_AnaDPTableAdapter
                    TabZAnaDP.Connection.ConnectionString = GlobConnString
                    Dim Pers As APPAgibilita.DataSet1.Z_AnaDPDataTable = _
                        TabZAnaDP.GetDataByCodErogPerc(CodErogante, CollocLavoratori(j).CodDipendente)
                    XMLChild = xDoc.CreateElement("Lavoratore")
                    XMLCurr = xDoc.CreateElement("CodiceFiscale")
                    If Pers.Rows.Count > 0 Then
                        XMLCurr.InnerText = Pers(0).Cofi
                    End If
                    XMLChild.AppendChild(XMLCurr)
                    XMLCurr = xDoc.CreateElement("Cognome")
                    If Pers.Rows.Count > 0 Then XMLCurr.InnerText = Pers(0).Cogd
                    XMLChild.AppendChild(XMLCurr)
                    XMLCurr = xDoc.CreateElement("Nome")
                    If Pers.Rows.Count > 0 Then XMLCurr.InnerText = Pers(0).Nomd
                    XMLChild.AppendChild(XMLCurr)
                    XMLCurr = xDoc.CreateElement("LegaleRappresentante")
                    XMLCurr.InnerText = "NO"
                    XMLChild.AppendChild(XMLCurr)

                    XMLCurr = xDoc.CreateElement("CodiceQualifica")
                    ' The category is padded to three digits, and the amount is written with two
                    ' decimals and the current culture's decimal separator, so 1234.5 becomes
                    ' 1234,50 under a comma-decimal culture.
                    XMLCurr.InnerText = Format(CollocLavoratori(j).CodCat, "000")
                    XMLChild.AppendChild(XMLCurr)

                    XMLCurr = xDoc.CreateElement("Retribuzione")
                    XMLCurr.InnerText = Format(CollocLavoratori(j).Importo, "0.00")
                    XMLChild.AppendChild(XMLCurr)

                    XMLLavor.AppendChild(XMLChild)
                Next
                XMLOccup.AppendChild(XMLLavor)
                XMLProf.AppendChild(XMLOccup)
            Next

            XMLElencoPer.AppendChild(XMLProf)
            XMLElencoPers.AppendChild(XMLElencoPer)
            XMLRootNode.AppendChild(XMLElencoPers)
            ' Saving replaces any file already at the chosen path.
            xDoc.Save(txtPercorso.Text)

            ' Validation runs only after a successful save; because it is inside the Try, its
            ' exceptions are also reported as creation errors.
            Call Validazione.EseguiValidazione(9, txtPercorso.Text, Application.StartupPath)
        Catch ex As Exception
            StampaErr(0, ex.Message, "EsportaXML of frmMain", "")
            ' Errore starts False and this line is reached at most once, so it always ends as True
            ' here.
            Errore = Not Errore
        End Try
        Dim RisultatoValidazione As String = Path.GetDirectoryName(txtPercorso.Text) & stRisultatiXML
        Dim CartellaFile As String = Path.GetDirectoryName(txtPercorso.Text)

        If Errore Then
            MsgBox("Errori nella creazione del file!", MsgBoxStyle.Critical)
        Else
            ' The content of the results file decides between the not-validated messages and the
            ' success message.
            If Not (VerificaXML(RisultatoValidazione)) Then
                If MsgBoxResult.Yes = MsgBox("Esportazione eseguita." & vbCrLf & vbCrLf & _
                                             "FILE NON VALIDATI!" & vbCrLf & vbCrLf & _
                                             "Si desidera aprire il rapporto di esportazione?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) Then
                    ' Each path is checked for existence before it is opened, so a missing report
                    ' or folder is skipped silently.
                    If System.IO.File.Exists(RisultatoValidazione) Then
                        ApriPercorso(RisultatoValidazione)
                    End If
                End If
                If MsgBoxResult.Yes = MsgBox("Si desidera aprire la cartella contenente i FILE NON VALIDATI?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) Then
                    If System.IO.Directory.Exists(CartellaFile) Then
                        ApriPercorso(CartellaFile)
                    End If
                End If
            Else
                If MsgBoxResult.Yes = MsgBox("Esportazione eseguita. File validati." & vbCrLf & _
                            "I file sono stati generati nella cartella " & CartellaFile & vbCrLf & _
                            "Si desidera aprire la cartella?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) Then
                    If System.IO.Directory.Exists(CartellaFile) Then
                        ApriPercorso(CartellaFile)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checkbox also decides where EsportaXML takes its periods from and which worker query it
    ''' uses.
    ''' </summary>
    Private Sub chkScegliDate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkScegliDate.CheckedChanged
        PanelDate.Visible = chkScegliDate.Checked
    End Sub
End Class
