' Exports an XML file for the current payer and production that lists the current user's placement
' rows as workers grouped by period, then runs an external validation on it and reports the
' outcome. Load fills the form from the working database and the global parameters. The Export
' button checks two required fields and then calls EsportaXML, which rebuilds the whole document
' from the database on every click. Periods come from the date pickers when chkScegliDate is
' ticked, and otherwise from the distinct start and end pairs in the placement table. The
' validation result file next to the output is deleted first and read back last, so the outcome
' shown belongs to this run.
Imports System.Xml
Imports SyriVio
Imports SyriVio.Models
Imports APWDataTransfer.GestioneFileVario
Imports APWDataTransfer.DataContracts

Public Class frmAgibilita
    Private Sub FrmAgibilita_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim lsBox = New List(Of FeniceUCCore.clsButtonProperty)
            ' Button ids 1 and 2 are the values Pulsantiera_TastoPremuto switches on, so they must
            ' stay in step with that Select Case.
            lsBox.Add(New FeniceUCCore.clsButtonProperty(1, "Esporta", 5, Nothing, "Esporta", "Esporta tracciato"))
            lsBox.Add(New FeniceUCCore.clsButtonProperty(2, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra"))
            Pulsantiera.Configura(lsBox, 112, 0, 51)

            RibbonLabel1.Text = "Utente: " & GlobParametri.Utente.Username & " - Server: " & GlobParametri.SVR & " - Database: " & GlobParametri.DBLAV

            'CARICO DATI INIZIALI
            ListaComuni.Init(GlobParametri.ConnStrings.Gen, 325)
            ' Index 0 preselects the first entry of each combo. EsportaXML writes only the first
            ' character of each combo's text as the Tipo and TipoRetribuzione codes.
            cmbTipo.SelectedIndex = 0
            cmbTipoRetribuzione.SelectedIndex = 0
            ' The default output name is the export folder, then "AGIB", the payer code padded to
            ' three digits, the production code padded to four, an underscore and an eight-digit
            ' day stamp. Payer 7 and production 42 give AGIB0070042_ followed by the stamp. The
            ' validation result file is later looked for in the folder of this path.
            txtPercorso.Text = GlobParametri.PercorsoEsportazione & "\AGIB" & Format(GlobParametri.CodErogante, "000") & Format(GlobParametri.CodProduzione, "0000") & "_" & Format(Now, "yyyyMMdd") & ".xml"

            Using DBCorrente = New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                ' The key is cast to Short to match the table's key. A missing payer leaves both
                ' labels empty, and the export then writes an empty CodiceFiscaleAzienda.
                Dim Erog = DBCorrente.GAnaErogs.Find(CShort(GlobParametri.CodErogante))
                If Not IsNothing(Erog) Then
                    lblErogante.Text = Format(GlobParametri.CodErogante, "000") & " - " & APWUtilityCore.Utilità.Nz(Erog.Rags, "", True)
                    lblCFErog.Text = APWUtilityCore.Utilità.Nz(Erog.PiCf, "", True)
                Else
                    lblErogante.Text = String.Empty
                    lblCFErog.Text = String.Empty
                End If

                'LEGGO DATI PRODUZIONE
                Dim tipPro = From x In DBCorrente.PTabCollocTesta Where x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodProduzione.Equals(GlobParametri.CodProduzione)
                ' The query is deferred, so Any and the indexed read each go to the database. Only
                ' the first matching header row is used.
                If tipPro.Any Then
                    lblProduzione.Text = tipPro(0).Produzione
                Else
                    lblProduzione.Text = ""
                End If

                'LEGGO DATI PRIMO E ULTIMO DISTACCO PER INIZIALIZZAZIONE CONTROLLI
                Dim PrimoDistacco = From x In DBCorrente.PTabCollocamentos Where x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodProduzione.Equals(GlobParametri.CodProduzione) And x.Utente.Equals(GlobParametri.Utente.IDUtente)
                If PrimoDistacco.Any Then
                    ' Inizio and Fine can be null. Min and Max skip nulls, so .Value throws only
                    ' when every row lacks that date. The Catch below then ends the rest of the
                    ' loading and reports the error, which leaves the branch list empty.
                    DTInizio.Value = PrimoDistacco.Min(Function(r) r.Inizio).Value
                    DTFine.Value = PrimoDistacco.Max(Function(r) r.Fine).Value
                End If

                'CARICO FILIALI
                cmbINPS.Items.Clear()
                If Not IsNothing(Erog) Then
                    ' The payer's own position goes first, with the suffix " - 000". Every entry
                    ' ends in " - " plus three digits, which are the six characters EsportaXML
                    ' strips to get the Matricola.
                    cmbINPS.Items.Add(APWUtilityCore.Utilità.Nz(Erog.Main, "", True) & " - 000")
                End If
                ' Branches with an empty Main are left out, and the rest are sorted by Main.
                Dim tab = From x In DBCorrente.ZTabFilialis Where x.CodErogante.Equals(GlobParametri.CodErogante) And Not String.IsNullOrEmpty(x.Main) Order By x.Main
                For Each riga As ZTabFiliali In tab
                    cmbINPS.Items.Add(riga.Main & " - " & Format(riga.Codice, "000"))
                Next riga
                ' Preselects the position stored on the production header. It matches an item only
                ' when the stored text has the same "Main - code" form as the items.
                If tipPro.Any Then cmbINPS.SelectedItem = tipPro(0).Inps
            End Using
        Catch ex As Exception
            ' Any failure stops the remaining loading steps at that point, and the form still
            ' opens with whatever was already filled.
            APWUtilityCore.Utilità.StampaErr(0, ex.Message, "FrmAgibilita_Load of frmAgibilita", "")
        End Try
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ' The export runs only when both required fields pass.
                If Not TestaCampiObbligatori() Then Exit Sub
                EsportaXML()

            Case 2
                Me.Close()
        End Select
    End Sub

   Private Function TestaCampiObbligatori() As Boolean
        Dim e As Boolean = True

        If txtIndirizzo.Text = String.Empty Then
            MsgBox("Compilare l'indirizzo dell'agibilità!", vbExclamation)
            e = False
        End If

        ' The comune check runs only when the address is filled, so one click shows at most one
        ' message.
        If e Then
            If ListaComuni.Comune = String.Empty Then
                MsgBox("Scegliere il comune dell'agibilità!", vbExclamation)
                e = False
            End If
        End If

        Return e
    End Function

    Private Sub EsportaXML()
        ' This is the name of the validator's result file, joined to the output folder. It is
        ' deleted before the export and read after validation.
        Const PercorsoFileRisultatoValidazione = "\RisultatoValidazione.txt"

        Dim xmlDocument As XmlDocument = New XmlDocument()
        Dim xmlElement1 As XmlElement
        Dim xmlElement2 As XmlElement
        Dim xmlElement3 As XmlElement
        Dim xmlElement4 As XmlElement
        Dim Errore As Boolean = False

        Dim lsPeriodi As New List(Of T_Periodi)

        Try
            Using DBCorrente = New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                'ELIMINO EVENTUALE FILE RISULTATO VALIDAZIONE PRECEDENTE ESISTENTE
                Dim RisultatoValidazione As String = IO.Path.GetDirectoryName(txtPercorso.Text) & PercorsoFileRisultatoValidazione
                ' Removing a previous result keeps VerificaXML from reading the outcome of an
                ' earlier run.
                If IO.File.Exists(RisultatoValidazione) Then Kill(RisultatoValidazione)

                'RACCOLTA PERIODI ESPORTAZIONE
                If chkScegliDate.Checked Then
                    Dim A As T_Periodi
                    A.Inizio = DTInizio.Value
                    A.Fine = DTFine.Value
                    lsPeriodi.Add(A)
                Else
                    Dim temp = From p In DBCorrente.PTabCollocamentos Where p.CodErogante.Equals(GlobParametri.CodErogante) And p.CodProduzione.Equals(GlobParametri.CodProduzione) And p.Utente.Equals(GlobParametri.Utente.IDUtente)
                    ' Grouping runs in memory after AsEnumerable and yields one period per
                    ' distinct start and end pair. Rows that share both dates end up under one
                    ' Occupazione.
                    Dim gr = From p In temp.AsEnumerable() Group By p.Inizio, p.Fine Into g = Group
                    For Each riga In gr.ToList
                        Dim A As T_Periodi
                        A.Inizio = riga.Inizio
                        A.Fine = riga.Fine
                        lsPeriodi.Add(A)
                    Next
                End If

                'INIZIO XMLCREAZIONE
                Dim Agibilita = xmlDocument.CreateElement("ImportAgibilita")
                xmlDocument.AppendChild(Agibilita)

                Dim ElencoAgibilita = xmlDocument.CreateElement("ElencoAgibilita")

                ' A single Agibilita element holds the header fields. Its Occupazioni child is
                ' appended only after the period loop has filled it.
                Dim Agibilita1 = xmlDocument.CreateElement("Agibilita")

                xmlElement1 = xmlDocument.CreateElement("Tipo")
                xmlElement1.InnerText = "N"
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("CodiceFiscaleAzienda")
                xmlElement1.InnerText = lblCFErog.Text
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("Matricola")
                ' Drops the last six characters, which are the " - 000" style suffix, so "ABC -
                ' 012" becomes "ABC".
                If cmbINPS.Text <> "" Then xmlElement1.InnerText = cmbINPS.Text.Substring(0, cmbINPS.Text.Length - 6)
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("Descrizione")
                xmlElement1.InnerText = lblProduzione.Text
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("Indirizzo")
                xmlElement1.InnerText = txtIndirizzo.Text
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("CodiceComune")
                xmlElement1.InnerText = ListaComuni.CodiceComune
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("Provincia")
                xmlElement1.InnerText = ListaComuni.Provincia
                Agibilita1.AppendChild(xmlElement1)

                xmlElement1 = xmlDocument.CreateElement("Cap")
                xmlElement1.InnerText = ListaComuni.CAP
                Agibilita1.AppendChild(xmlElement1)

                'INIZIO PERIODO
                xmlElement1 = xmlDocument.CreateElement("Occupazioni")

                ' There is one Occupazione per period, and its place and description fields repeat
                ' those of the header.
                For Each rigaperiodo In lsPeriodi

                    Dim Occupazione = xmlDocument.CreateElement("Occupazione")

                    xmlElement2 = xmlDocument.CreateElement("Tipo")
                    ' Only the first character of the chosen entry is written as the code.
                    If cmbTipo.Text <> "" Then xmlElement2.InnerText = cmbTipo.Text.Substring(0, 1)
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("TipoRetribuzione")
                    If cmbTipoRetribuzione.Text <> "" Then xmlElement2.InnerText = cmbTipoRetribuzione.Text.Substring(0, 1)
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("Descrizione")
                    xmlElement2.InnerText = lblProduzione.Text
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("Indirizzo")
                    xmlElement2.InnerText = txtIndirizzo.Text
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("CodiceComune")
                    xmlElement2.InnerText = ListaComuni.CodiceComune
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("Provincia")
                    xmlElement2.InnerText = ListaComuni.Provincia
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("Cap")
                    xmlElement2.InnerText = ListaComuni.CAP
                    Occupazione.AppendChild(xmlElement2)

                    xmlElement2 = xmlDocument.CreateElement("Note")
                    xmlElement2.InnerText = txtNote.Text
                    Occupazione.AppendChild(xmlElement2)


                    xmlElement2 = xmlDocument.CreateElement("Periodi")

                    xmlElement3 = xmlDocument.CreateElement("Periodo")

                    xmlElement4 = xmlDocument.CreateElement("DataDal")
                    ' Both period dates are written as yyyy-MM-dd.
                    xmlElement4.InnerText = Format(rigaperiodo.Inizio, "yyyy-MM-dd")
                    xmlElement3.AppendChild(xmlElement4)

                    xmlElement4 = xmlDocument.CreateElement("DataAl")
                    xmlElement4.InnerText = Format(rigaperiodo.Fine, "yyyy-MM-dd")
                    xmlElement3.AppendChild(xmlElement4)

                    xmlElement2.AppendChild(xmlElement3)

                    Occupazione.AppendChild(xmlElement2)


                    xmlElement2 = xmlDocument.CreateElement("Lavoratori")
                    ' These rows are read again for every period. With dates chosen all of them
                    ' are used; otherwise only rows whose start and end equal the current
                    ' period's.
                    Dim SoloDipendente = (From p In DBCorrente.PTabCollocamentos Where p.CodErogante.Equals(GlobParametri.CodErogante) And p.CodProduzione.Equals(GlobParametri.CodProduzione) And p.Utente.Equals(GlobParametri.Utente.IDUtente)).ToList
                    Dim DatiDip As List(Of PTabCollocamento)
                    If Not chkScegliDate.Checked Then
                        DatiDip = (From tb As PTabCollocamento In SoloDipendente Where tb.Inizio.Equals(rigaperiodo.Inizio) And tb.Fine.Equals(rigaperiodo.Fine)).ToList
                    Else
                        DatiDip = SoloDipendente
                    End If

                    For Each rigadip In DatiDip
                        ' This is a deferred query, so each Any and each (0) below queries again.
                        ' When no employee matches, the three name fields are written empty but
                        ' the Lavoratore is still added.
                        Dim Dipendente = DBCorrente.ZAnaDps.Where(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodDipendente.Equals(rigadip.CodDipendente))

                        xmlElement3 = xmlDocument.CreateElement("Lavoratore")

                        xmlElement4 = xmlDocument.CreateElement("CodiceFiscale") : If Dipendente.Any Then xmlElement4.InnerText = Dipendente(0).Cofi
                        xmlElement3.AppendChild(xmlElement4)
                        xmlElement4 = xmlDocument.CreateElement("Cognome") : If Dipendente.Any Then xmlElement4.InnerText = Dipendente(0).Cogd
                        xmlElement3.AppendChild(xmlElement4)
                        xmlElement4 = xmlDocument.CreateElement("Nome") : If Dipendente.Any Then xmlElement4.InnerText = Dipendente(0).Nomd
                        xmlElement3.AppendChild(xmlElement4)
                        ' LegaleRappresentante is always NO.
                        xmlElement4 = xmlDocument.CreateElement("LegaleRappresentante") : xmlElement4.InnerText = "NO" : xmlElement3.AppendChild(xmlElement4)
                        ' The category is padded to three digits. The amount has two decimals, and
                        ' Format uses the current culture's decimal separator.
                        xmlElement4 = xmlDocument.CreateElement("CodiceQualifica") : xmlElement4.InnerText = Format(rigadip.CodCat, "000") : xmlElement3.AppendChild(xmlElement4)
                        xmlElement4 = xmlDocument.CreateElement("Retribuzione") : xmlElement4.InnerText = Format(rigadip.Importo, "0.00") : xmlElement3.AppendChild(xmlElement4)
                        xmlElement2.AppendChild(xmlElement3)

                    Next
                    Occupazione.AppendChild(xmlElement2)
                    xmlElement1.AppendChild(Occupazione)

                Next rigaperiodo

                Agibilita1.AppendChild(xmlElement1)
                ElencoAgibilita.AppendChild(Agibilita1)

                'FINE PERIODO

                Agibilita.AppendChild(ElencoAgibilita)
                ' Save overwrites any file at the chosen path. Validation then runs on the saved
                ' file after the database context is closed.
                xmlDocument.Save(txtPercorso.Text)
            End Using

            'ESEGUE VALIDAZIONE
            FeniceUCCore.Validazione.EseguiValidazione(9, txtPercorso.Text, Application.StartupPath)
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message, "EsportaXML of frmMain", "")
            ' Errore starts False and this is the only place it changes, so the flip always sets
            ' it to True.
            Errore = Not Errore
        End Try

        ' This is recomputed from the path box, which gives the same folder used for the deletion
        ' above.
        Dim NomeRisultatoValidazione As String = IO.Path.GetDirectoryName(txtPercorso.Text) & PercorsoFileRisultatoValidazione
        Dim PercorsoXML As String = IO.Path.GetDirectoryName(txtPercorso.Text)
        If Errore = True Then
            MsgBox("Errori nella creazione del file!", MsgBoxStyle.Critical)
        Else
            ' A False result from VerificaXML takes the not-validated path, which offers both the
            ' report and the folder. True offers only the folder.
            If FeniceUCCore.Validazione.VerificaXML(NomeRisultatoValidazione) = False Then
                If MsgBoxResult.Yes = MsgBox("Esportazione eseguita." & vbCrLf & vbCrLf & "FILE NON VALIDATI!" & vbCrLf & vbCrLf & "Si desidera aprire il rapporto di esportazione?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) Then
                    ' Each open step first checks that the file or folder exists, since a run may
                    ' have produced neither.
                    If IO.File.Exists(NomeRisultatoValidazione) Then Process.Start("explorer.exe", NomeRisultatoValidazione)
                End If
                If MsgBoxResult.Yes = MsgBox("Si desidera aprire la cartella contenente i FILE NON VALIDATI?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) Then
                    If IO.Directory.Exists(PercorsoXML) Then Process.Start("explorer.exe", PercorsoXML)
                End If
            Else
                If MsgBoxResult.Yes = MsgBox("Esportazione eseguita. File validati." & vbCrLf & "I file sono stati generati nella cartella " & PercorsoXML & vbCrLf & "Si desidera aprire la cartella?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) Then
                    If IO.Directory.Exists(PercorsoXML) Then Process.Start("explorer.exe", PercorsoXML)
                End If
            End If
        End If
    End Sub

    Private Sub chkScegliDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkScegliDate.CheckedChanged
        ' The date pickers are shown only while manual dates are chosen. Load sets their values
        ' either way.
        PanelDate.Visible = chkScegliDate.Checked
    End Sub

    ''' <summary>
    ''' Holds the start and end of one exported period. As a value type, each Add stores its own
    ''' copy of A.
    ''' </summary>
    Private Structure T_Periodi
        Dim Inizio As Date
        Dim Fine As Date
    End Structure
End Class
