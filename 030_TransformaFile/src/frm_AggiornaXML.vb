Imports System.Xml
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports APWUtility
Imports FeniceUC
Imports System.IO


''' <summary>
''' Depending on the start mode /b, /u or /d, this form bonifies files, merges them by sender or
''' imports declarations. It writes outputs to a Modificati folder, plus a log.
''' </summary>
Public Class frm_AggiornaXML

    ''''''''''''''''''''''''''''''''
    '
    ' DESCRIZIONE DEI SOTTOPROGRAMMI
    '
    ' Sub frm_AggiornaXML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '
    ' Sub LoadFiles ()
    '
    ' Sub EsaminaFiles()
    ' 
    ' Sub EsaminaAziende (fileEstratto As XmlDocument)
    '
    ' Sub EsaminaPosContributiva (nodi_PosContributiva As XmlNodeList, AnnoMeseDenuncia As String)
    '
    ' Sub EsaminaDenunciaIndividuale (nodi_DenunciaIndividuale As XmlNodeList, AnnoMeseDenuncia As String)
    '
    ' Function ContaGGlavorati (nodi_Giorno As XmlNodeList) As Integer
    '
    ' Sub EsaminaGiorno_M (DenunciaIndividuale As XmlNode, datiRetributivi As XmlNode, nodi_Giorno As XmlNodeList, AnnoMeseDenuncia As String, conLav As Boolean, nuMens As Boolean)
    '
    ' Sub EsaminaGiorno_G (DenunciaIndividuale As XmlNode, DatiRetributivi As XmlNode,  nodi_Giorno As XmlNodeList, AnnoMeseDenuncia As String, gCond As Boolean, conLav As Boolean)
    '
    ' Sub ggContr_Lavor (Giorno_Selezionato As XmlNode, data As DateTime, primoFiglio As String, stringaLav As String, AnnoMeseDenuncia As String, ByRef lavoratoreIns As Boolean)
    '
    ' Sub compilaLog_utente (s As String, lavoratoreIns As Boolean) 
    '
    ' Sub compilaLog (S1 As String)
    '
    ' Sub salvaLog (s1 As String)
    '
    ' Private Sub Pulsantiera_TastoPremuto (Tasto As Integer) Handles Pulsantiera.TastoPremuto
    '
    ' Private Sub btnSfoglia_TastoPremuto() Handles btnSfoglia.TastoPremuto
    '
    ''''''''''''''''''''''''''''''''

    ''''''''''''''''''''''''''''''''
    '
    ' DICHIARAZIONI COSTANTI E VARIABILI
    '
    Dim fileEstratto As XmlDocument ' variabile contenente il file Uniemens aperto
    ''' <summary>
    ''' Starts as an empty array, not Nothing, so the loops run zero times before any selection.
    ''' </summary>
    Dim listaFile As String() = New String(-1) {} ' array contenente tutti i file da esaminare
    Dim FilePrincipale As String = "" ' contiene il file principale nel quale importare le denunce
    Dim listaFileUnificati As Hashtable
    Dim modificato As Boolean = False ' variabile di controllo per stabilire se il file e' stato modificato o no
    Dim nonvalido As Boolean = False ' variabile di controllo per stabilire se il file e' un UNIEMENS valido
    Dim NFile As String ' nome del file su cui salvare gli aggiornamenti
    Dim rapporto As String ' contiene il rapporto delle operazioni eseguite
    Dim TipoChiamata As String ' contiene il tipo di chiamata del programma (/B, /U o /D)
    ' B = Bonifica
    ' U = Unione
    ' D = DenunceIndividuali
    '
    ''''''''''''''''''''''''''''''''
    Private Sub frm_AggiornaXML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stBottone As String
        Dim stToolBtn As String
        Dim stTextBtn As String
        Dim idxIcon As Integer
        ' A non-empty TIPOCHIAMATA in the GENERALI section takes precedence over the command line.
        Dim strTipoChiamata As String = Ini_Log_File.INIRead(Application.ExecutablePath, "GENERALI", "TIPOCHIAMATA", "", "")
        If strTipoChiamata = "" Then
            strTipoChiamata = Command()
        End If
        ' Lowercasing lets /B, /U and /D match. The whole string is compared, so extra arguments
        ' or spaces fall into Case Else.
        TipoChiamata = strTipoChiamata.ToLower ' recupero il tipo di chiamata ("/B" Oppure "/U")

        lblFilePrincipale.Visible = False

        'A seconda del tipo di chiamata modifica il contenuto delle label
        Select Case TipoChiamata
            Case "/b" ' Bonifica del blocco datiretributivi (rimozione Lavorato="N" e inserimento tipocopertura X)
                Me.Text = "APP Bonifica XML - " & Application.ProductVersion
                Me.Name = "APP Bonifica XML"
                Label1.Text = "Seleziona i file da aggiornare:"
                stBottone = "Bonifica"
                stToolBtn = "Effettua la bonifica del file XML"
                stTextBtn = "Seleziona i file da aggiornare"
                idxIcon = 8
            Case "/u" ' Unione dei file dello stesso mittente
                Me.Text = "APP Unisci XML - " & Application.ProductVersion
                Me.Name = "APP Unisci XML"
                Label1.Text = "Seleziona i file da unire:"
                stBottone = "Unisci"
                stToolBtn = "Unisce i file XML"
                stTextBtn = "Seleziona i file da unire"
                idxIcon = 8
            Case "/d" ' Trasporto di Denunce dai file secondari a quello principale
                Me.Text = "APP Unisci XML - " & Application.ProductVersion
                Me.Name = "APP Unisci XML"
                Label1.Text = "Seleziona i file da importare:"
                stBottone = "Importa"
                stToolBtn = "Importa le denunce individuali dai file selezionati al file principale"
                stTextBtn = "Seleziona i file da cui prelevare le denunce individuali da importare"
                idxIcon = 5
                lblFilePrincipale.Visible = True
            Case Else
                ' End stops the process here, so the code below never runs with stBottone unset.
                MsgBox("Modifica i file UNIEMENS bonificandoli o unendoli per evitare invii multipli" & vbCrLf & vbCrLf &
         "APPAggiornaXML" & vbCrLf &
         "APPAggiornaXML {/B|/U}" & vbCrLf & vbCrLf &
         "/b" & vbTab & "Bonifica del blocco " & Chr(34) & "DatiRetributivi" & Chr(34) & " dei file UNIEMENS" & vbCrLf &
         "/u" & vbTab & "Unisce più file UNIEMENS con un mittente comune" & vbCrLf &
         "/d" & vbTab & "Importa denunce individuali da file secondari a file principale" & vbCrLf, vbInformation, MsgBoxStyle.Information)
                End
        End Select
        ' The order of the three buttons must match Tasto 1, 2 and 3 in Pulsantiera_TastoPremuto.
        With Pulsantiera
            .Init({stBottone, "Chiudi", "Help"},
              {ucPulsante.TipoStileBottoneEnum.CommandButton, ucPulsante.TipoStileBottoneEnum.CommandButton, ucPulsante.TipoStileBottoneEnum.CommandButton},
              {My.Resources.unisci, My.Resources.chiudi, My.Resources.question},
              {stToolBtn, "Chiudi la finestra", "Help"},
              {"", "", ""},
              112, 60, 51)
        End With
        btnSfogliaPrincipale.Init("Sfoglia", idxIcon, My.Resources.apriFile, "Seleziona il file principale nel quale importare le denunce individuali", 96, 39)
        btnSfoglia.Init("Sfoglia", ucPulsante.TipoStileBottoneEnum.CommandButton, My.Resources.apriFile, stTextBtn, 96, 39)
    End Sub
    ''' <summary>
    ''' Shown after salvaLog, so NFile already holds this run's lines.
    ''' </summary>
    Private Sub AvvisoPopUp() ' Disegna il pop up 
        'Ridisegna il Log
        Dim f1 As New frm_DialogRisultato(NFile)
        f1.rcbColora()

        f1.ShowDialog()
    End Sub

    Public Sub LoadFiles() ' Apre la finestra di dialogo per caricare i file da bonificare
        Dim dlgInput As New OpenFileDialog
        Dim myStream As Stream

        dlgInput.Multiselect = True
        dlgInput.Filter = "Xml Files (*.xml)|*.xml"

        ' Se l'apertura e' andata a buon fine salva q array SELEZIONE i nomi dei file caricati
        If dlgInput.ShowDialog() = DialogResult.OK Then
            myStream = dlgInput.OpenFile()
            If myStream IsNot Nothing Then
                listaFile = dlgInput.FileNames
                ' Selecting C:\Dati\gen.xml gives C:\Dati\Modificati, so all outputs and the log
                ' go beside the first selected file.
                TextBox1.Text = listaFile(0).Replace(Path.GetFileName(listaFile(0)), "") ' salva il path in cui verra' creato il file "modificato" ... eliminando l'ultimo "\Nome file" 
                TextBox1.Text = TextBox1.Text + "Modificati" ' Verra' creata una sottocartella ...\Modificati
                ' inserita live nel path-nome file da salvare
            End If
        End If

        ' Imposta il nome del file LOG che memorizza le modifiche effettuate ai file
        ' (percorso memorizzato in TextBox + "modificato_" + data e ora)
        NFile = TextBox1.Text + "\modificato_" + Format(Now, "yyyyMMdd-hhmmss") + ".Log"
    End Sub

    Private Sub UnisciFiles()
        fileEstratto = New System.Xml.XmlDocument()
        Dim laListaDeiMittenti As New Uniemens
        Dim listaEsaminata As New Uniemens 'Lista di appoggio per ottenere la lista dei mittenti completa

        Dim documento As New XmlDocument()

        Try
            If Not Directory.Exists(TextBox1.Text) Then Directory.CreateDirectory(TextBox1.Text)

            'Estrai nome CF dai files e salvali nelle relative liste
            For i As Integer = 0 To listaFile.Count - 1
                Dim fil As New XmlDocument()
                fil.Load(listaFile(i))

                ' Files without CFPersonaMittente all get the key "errore" and are merged together
                ' like one sender.
                listaEsaminata.add(EsaminaMittente(fil), fil, listaFile(i))
            Next

            'Salva nella lista completa solo i files non unificati
            For g As Integer = 0 To listaEsaminata.count - 1
                Dim chiave As String = listaEsaminata.mittente(g)
                If laListaDeiMittenti.contains(chiave) Then
                    Dim indice As Integer = laListaDeiMittenti.index(chiave)
                    Dim file_s As XmlDocument = listaEsaminata.documento(g)
                    Dim file_p As XmlDocument = laListaDeiMittenti.documento(indice)
                    ' The result replaces the stored document. The stored path, and so the output
                    ' name, stays that of the first file of this sender.
                    Dim valore As XmlDocument = UnisciperMittente(file_s, file_p)
                    laListaDeiMittenti.mittente(indice) = chiave
                    laListaDeiMittenti.documento(indice) = valore
                    laListaDeiMittenti.indirizzo(indice) = laListaDeiMittenti.indirizzo(indice)
                Else
                    laListaDeiMittenti.add(listaEsaminata.mittente(g), listaEsaminata.documento(g), listaEsaminata.indirizzo(g))
                End If
            Next

            'Creare un file combinato per ciascuna chiave della lista dei mittenti e salvarla nella cartella che contiene 
            'il file main
            Dim filePercorso As String
            For q As Integer = 0 To laListaDeiMittenti.count - 1
                laListaDeiMittenti.documento(q) = OrdinaFile(laListaDeiMittenti.documento(q))
                filePercorso = laListaDeiMittenti.indirizzo(q)

                filePercorso = Path.GetFileName(filePercorso)

                Dim save_file As XmlDocument = laListaDeiMittenti.documento(q)
                save_file.CreateXmlDeclaration("1.0", "UTF-8", "no")
                ' One output per sender, named U_ plus the name of the first selected file of that
                ' sender. An existing file with that name is overwritten.
                save_file.Save(TextBox1.Text + "\U_" + filePercorso)

                compilaLog("UNIFICATO - " + laListaDeiMittenti.indirizzo(q) + filePercorso)
            Next

        Catch ex As Exception
            ' Any error, not only a parse error, ends the whole merge here. Outputs saved before
            ' it remain, and the caller still writes the log.
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido", vbOKOnly + vbCritical)

        End Try
    End Sub

    Private Sub ImportaDenunceIndividuali()
        Dim documento As New XmlDocument()

        Try
            If Not Directory.Exists(TextBox1.Text) Then Directory.CreateDirectory(TextBox1.Text)

            ' Store the base file name.
            Dim file_name As String = System.IO.Path.GetFileName(FilePrincipale)

            Dim path As String = FilePrincipale
            Dim SaveFileP As New XmlDocument()

            ' The namespace manager predeclares the xsi prefix, so a main file that uses xsi:
            ' without declaring it can still be read.
            Dim settings As XmlReaderSettings = New XmlReaderSettings With {.NameTable = New NameTable}
            Dim namespaceMgr As XmlNamespaceManager = New XmlNamespaceManager(settings.NameTable)
            namespaceMgr.AddNamespace("xsi", "http://www.w3.org/2001/XMLSchema-instance")
            Dim context As XmlParserContext = New XmlParserContext(Nothing, namespaceMgr, "", XmlSpace.Default)
            Dim reader As XmlReader = XmlReader.Create(path, settings, context)

            SaveFileP.Load(reader)

            Dim nodes As XmlNodeList = SaveFileP.SelectNodes("/DenunceMensili[1]/Azienda/PosContributiva/DenunciaIndividuale", namespaceMgr)

            'Estrai nome CF dai files e salvali nelle relative liste
            For i As Integer = 0 To listaFile.Count - 1
                Dim fil As New XmlDocument()
                fil.Load(listaFile(i))

                Dim noda As XmlNodeList = fil.SelectNodes("/DenunceMensili[1]/Azienda/PosContributiva/DenunciaIndividuale", namespaceMgr)

                For k As Integer = 0 To noda.Count - 1
                    ' Every imported declaration goes after the last DenunciaIndividuale of the
                    ' main file, inside that declaration's PosContributiva, whatever Azienda it
                    ' came from. If the main file has no DenunciaIndividuale this raises and
                    ' nothing is saved.
                    nodes(nodes.Count - 1).ParentNode.InsertAfter(SaveFileP.ImportNode(noda(k), True), nodes(nodes.Count - 1))

                Next

                ' A secondary file with no declarations is still logged as imported.
                compilaLog("IMPORTATO - " + listaFile(i))
            Next

            ' Written only when every file was read without error. The name is U_ plus the main
            ' file's name, in the folder derived from the first secondary file.
            SaveFileP.Save(TextBox1.Text + "\U_" + file_name)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf + "in ImportaDenunceIndividuali", vbExclamation + vbOKOnly)
        End Try

    End Sub

    Private Function OrdinaFile(documento As XmlDocument) As XmlDocument
        Dim list As List(Of XmlNode) = New List(Of XmlNode)()
        Dim scambio As XmlNode = Nothing
        Dim annoMese As String
        Dim annoMeseMinimo As String = Nothing
        Dim nodes As XmlNodeList
        Dim ordinato As New XmlDocument()
        Dim nodoImportato As XmlNode
        Dim root As XmlNode = documento.DocumentElement
        Try
            nodes = documento.SelectNodes("//Azienda")

            For i As Integer = 0 To nodes.Count - 1
                list.Add(nodes(i))
            Next
            For i As Integer = 0 To list.Count - 1
                For j As Integer = i + 1 To list.Count - 1
                    If IsNothing(annoMeseMinimo) Then
                        annoMeseMinimo = list(i).SelectSingleNode("AnnoMeseDenuncia").InnerText
                    End If
                    annoMese = list(j).SelectSingleNode("AnnoMeseDenuncia").InnerText
                    ' This is a plain text comparison. A year-month written with four and two
                    ' digits orders the same as text and as time. A smaller value found later is
                    ' swapped into position i and becomes the new bound, so after each inner loop
                    ' position i holds the earliest month.
                    If annoMeseMinimo > annoMese Then
                        annoMeseMinimo = annoMese
                        scambio = list(i)
                        list.Item(i) = list(j)
                        list.Item(j) = scambio
                    End If
                Next
                ' Reset so the next pass takes its bound from the element now at position i.
                annoMeseMinimo = Nothing
            Next
            ' Azienda nodes must be direct children of the root, or RemoveChild raises and the
            ' Catch returns an empty document. Removing and re-appending places every Azienda
            ' after the other root children.
            For j As Integer = 0 To nodes.Count - 1
                root.RemoveChild(nodes(j))
            Next
            For y_i As Integer = 0 To list.Count - 1
                nodoImportato = documento.ImportNode(list(y_i), True)
                root.AppendChild(nodoImportato)
            Next
            ' The result is a new document built from the root element only. The XML declaration
            ' and anything outside the root are not carried over.
            ordinato.LoadXml(root.OuterXml)
        Catch t As Exception
            MsgBox("Errore nell'ordinamento del file Uniemens", vbOKOnly + vbCritical)
        End Try
        ' On error ordinato is still empty, so the caller receives a document with no root.
        Return ordinato
    End Function

    ''' <summary>
    ''' Keeps the root and all content of primoFile and appends copies of every Azienda of
    ''' secondoFile; primoFile itself is modified. UnisciFiles passes the newly read file first, so
    ''' the header of the file read later for that sender is kept.
    ''' </summary>
    Private Function UnisciperMittente(primoFile As XmlDocument, secondoFile As XmlDocument) As XmlDocument
        Dim root As XmlNode = primoFile.DocumentElement, yItem As XmlNode
        Dim yItemList = secondoFile.SelectNodes("//Azienda")
        Dim nodesToAdd As XmlNodeList, unito As New XmlDocument()
        If yItemList.Count <> 0 Then
            For y_i As Integer = 0 To yItemList.Count - 1
                yItem = primoFile.ImportNode(yItemList(y_i), True)
                root.AppendChild(yItem)
            Next
        End If
        unito.LoadXml(root.OuterXml)
        Return unito
    End Function

    Private Function EsaminaMittente(fileEstratto As XmlDocument) As String
        Dim name As String
        ' The text search avoids an error on files without the element. Only the first
        ' CFPersonaMittente counts, and the name is the value of its last child.
        If (fileEstratto.InnerXml.IndexOf("CFPersonaMittente") <> -1) Then
            name = fileEstratto.GetElementsByTagName("CFPersonaMittente").Item(0).LastChild.Value
        Else
            name = "errore"
        End If
        Return name
    End Function

    Public Sub EsaminaFiles() ' Esamina TUTTI i file caricati ad uno ad uno e chiama rutine bonifica aziende
        Try
            fileEstratto = New System.Xml.XmlDocument()
            If Not Directory.Exists(TextBox1.Text) Then Directory.CreateDirectory(TextBox1.Text)

            For i As Integer = 0 To listaFile.Count() - 1
                ' One document is reused and Load replaces its content. fileEstratto also owns the
                ' nodes created in ggContr_Lavor.
                fileEstratto.Load(listaFile(i))        ' carica il file successivo in memoria
                EsaminaAziende(fileEstratto)           ' passa la palla alle rutine specifiche

                ' Se il file e' stato modificato allora salvo il file e scrivo il relativo LOG
                If modificato Then
                    ' The output name is B_ plus the input name. Files not modified are only
                    ' logged, not written.
                    fileEstratto.Save(TextBox1.Text + "\B_" + Path.GetFileName(listaFile(i)))
                    compilaLog("MODIFICATO - " & Path.GetFileName(listaFile(i)))
                Else
                    If nonvalido Then
                        compilaLog("ERRORE - Il file non contiene una denuncia UNIEMENS - " & Path.GetFileName(listaFile(i)))
                    Else
                        compilaLog("INFORMAZIONE - Il file non necessita della bonifica - " & Path.GetFileName(listaFile(i)))
                    End If

                End If

                ' modificato and nonvalido are set by the nested routines for the file just
                ' examined and must be reset before the next file.
                modificato = False ' resetta il flag per nuovo file
                nonvalido = False ' resetta il flag per nuovo file
            Next

        Catch ex As Exception
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido", vbOKOnly + vbCritical)

        End Try
    End Sub

    Public Sub EsaminaAziende(fileEstratto As XmlDocument) ' Esamina le aziende e chiama la rutine per le PosContributiva del file selezionato	

        Dim nodi_Aziende As XmlNodeList = fileEstratto.GetElementsByTagName("Azienda")
        Dim iNumAziende As Integer = nodi_Aziende.Count
        Dim AnnoMeseDenuncia As String
        Dim nodi_PosContributiva As XmlNodeList

        Try
            ' A file with no Azienda is logged as an error and not saved.
            If iNumAziende = 0 Then
                nonvalido = True
            End If

            For i As Integer = 0 To iNumAziende - 1
                Dim Azienda_Selezionata As XmlNode = nodi_Aziende.Item(i)
                AnnoMeseDenuncia = Azienda_Selezionata.SelectSingleNode("AnnoMeseDenuncia").InnerText 'legge l'anno/mese di denuncia dell'azienda esaminata
                nodi_PosContributiva = Azienda_Selezionata.SelectNodes("PosContributiva")      'gestione delle posizioni contributive
                EsaminaPosContributiva(nodi_PosContributiva, AnnoMeseDenuncia)
            Next

        Catch ex As Exception
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido - EsaminaAziende", vbOKOnly + vbCritical)

        End Try
    End Sub

    Public Sub EsaminaPosContributiva(nodi_PosContributiva As XmlNodeList, AnnoMeseDenuncia As String) ' Esamina le PosContributiva e chiama la rutine per gestire le denuncie individuali per l'Azienda in esame
        Dim nodi_Denuncia_Ind As XmlNodeList

        Try
            For i As Integer = 0 To nodi_PosContributiva.Count - 1
                Dim PosizioneContributivaSelezionata As XmlNode = nodi_PosContributiva.Item(i)
                nodi_Denuncia_Ind = PosizioneContributivaSelezionata.SelectNodes("DenunciaIndividuale")     'gestione delle denunciaindividuali
                EsaminaDenunciaIndividuale(nodi_Denuncia_Ind, AnnoMeseDenuncia)
            Next

        Catch ex As Exception
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido - EsaminaPosContributiva", vbOKOnly + vbCritical)

        End Try
    End Sub

    Public Sub EsaminaDenunciaIndividuale(nodi_DenunciaIndividuale As XmlNodeList, AnnoMeseDenuncia As String) ' Esamina le DenunciaIndividuali e chiama la rutine per aggiornare i Percipienti

        Dim iDenunciaInEsame As Integer
        Dim iNumDenunce As Integer = nodi_DenunciaIndividuale.Count
        Dim TipoPaga As String = ""
        Dim giorniCond As Boolean = False
        Dim numMeCond As Boolean = False
        Dim numMens As Boolean = False
        Dim tipoLav As String = ""

        ' One Try covers the whole loop. An error in one declaration skips every later declaration
        ' of the same PosContributiva, but changes already made to earlier ones stay and are saved
        ' if modificato is set.
        Try
            For i As Integer = 0 To iNumDenunce - 1
                giorniCond = False
                numMeCond = False
                numMens = False
                iDenunciaInEsame = i ' serve per gestione errore

                Dim DenunciaIndividualeSelezionata As XmlNode = nodi_DenunciaIndividuale.Item(i)
                'verifica tipo paga
                If DenunciaIndividualeSelezionata.OuterXml.IndexOf("TipoPaga") <> -1 Then
                    TipoPaga = DenunciaIndividualeSelezionata.SelectSingleNode("TipoPaga").InnerText

                    'verifica se ci sono i giorni e se forfettario
                    Dim DatiRetributivi As XmlNode = DenunciaIndividualeSelezionata.Item("DatiRetributivi")

                    If DatiRetributivi.SelectNodes("TipoLavStat").Count > 0 Then
                        tipoLav = DatiRetributivi.SelectSingleNode("TipoLavStat").InnerText
                    Else
                        tipoLav = ""
                    End If

                    ' NR00 days all get TipoCoperturaGiorn 0 with no log line and without setting
                    ' modificato. This change is written only if another change in the same file
                    ' sets the flag. Every Giorno must already have TipoCoperturaGiorn.
                    If tipoLav = "NR00" Then
                        Dim gg As XmlNodeList = DatiRetributivi.SelectNodes("Giorno")
                        Dim nodoNumMens As XmlNode = DenunciaIndividualeSelezionata.SelectSingleNode("NumMensilita")
                        For g As Integer = 0 To gg.Count - 1
                            gg(g).SelectSingleNode("TipoCoperturaGiorn").InnerText = 0
                        Next
                    ElseIf tipoLav = "NFOR" Then
                        ' forfettario: nessuna bonifica
                    Else
                        Dim gg As XmlNodeList = DatiRetributivi.SelectNodes("Giorno")
                        Dim nodoNumMens As XmlNode = DenunciaIndividualeSelezionata.SelectSingleNode("NumMensilita")
                        ' GiorniRetribuiti is required for every declaration that reaches this
                        ' branch. Without it, the loop ends for the remaining declarations of this
                        ' PosContributiva.
                        Dim giornilavorati As String = DatiRetributivi.SelectSingleNode("GiorniRetribuiti").InnerText
                        Dim gg_total As Integer = ContaGGlavorati(gg)
                        ' Only Year and Month of DenMens are used, and AnnoMeseDenuncia must
                        ' convert to a date.
                        Dim DenMens As DateTime = AnnoMeseDenuncia
                        Dim assLaz As XmlNode = DenunciaIndividualeSelezionata.SelectSingleNode("Assunzione")
                        Dim cesLaz As XmlNode = DenunciaIndividualeSelezionata.SelectSingleNode("Cessazione")
                        Dim giorno_ass As Integer = 1
                        Dim giorno_ces As Integer = DateTime.DaysInMonth(DenMens.Year, DenMens.Month)
                        Dim giorno As DateTime

                        If Not IsNothing(assLaz) Then giorno_ass = assLaz.SelectSingleNode("GiornoAssunzione").InnerText
                        If Not IsNothing(cesLaz) Then giorno_ces = cesLaz.SelectSingleNode("GiornoCessazione").InnerText

                        ' Bonifica Qualifiche NSP
                        Dim domeniche As Integer = 0
                        ' The range includes both ends. GiornoAssunzione and GiornoCessazione must
                        ' be valid day numbers of the declaration month, or New Date raises and
                        ' the Catch skips the rest of this list.
                        For j As Integer = giorno_ass To giorno_ces
                            giorno = New Date(DenMens.Year, DenMens.Month, j)
                            If ((giorno.DayOfWeek = DayOfWeek.Sunday)) Then
                                domeniche = domeniche + 1
                            End If
                        Next
                        ' In a 30-day month with no Assunzione or Cessazione and 4 Sundays, 30 - 1
                        ' - 4 + 1 = 26, so numMens is True only when GiorniRetribuiti is 26.
                        ' Saturdays and holidays count as working days here.
                        If ((giorno_ces - giorno_ass - domeniche + 1) = CType(giornilavorati, Double)) Then
                            numMens = True
                        End If

                        If ((CType(giornilavorati, Double) = gg_total)) Then
                            giorniCond = True
                        End If

                        ' NumMensilita is optional; numMeCond stays False when it is missing.
                        If ((Not IsNothing(nodoNumMens) AndAlso (CType(nodoNumMens.InnerText, Double) = 12000.0))) Then
                            numMeCond = True
                        End If

                        'Se TipoLav = SC o SY,SR,SX,ST,SZ
                        'richiama EsaminaGiorno

                        If (Regex.IsMatch(DatiRetributivi.OuterXml, "\<TipoLavoratore\>(SC|SY|SR|SX|ST|SZ)")) Then
                            ' se il tipo paga è giornaliero
                            If TipoPaga = "G" Then
                                ' EsaminaGiorno_G receives numMens as gCond and giorniCond as
                                ' conLav. When numMens holds, every day goes to ggContr_Lavor;
                                ' otherwise giorniCond decides between removing unworked days and
                                ' calling ggContr_Lavor.
                                EsaminaGiorno_G(DenunciaIndividualeSelezionata, DatiRetributivi, gg, AnnoMeseDenuncia, numMens, giorniCond)
                            ElseIf TipoPaga = "M" Then
                                ' EsaminaGiorno_M receives giorniCond as conLav and numMeCond as
                                ' nuMens. Days are removed only when both hold; otherwise every
                                ' day goes to ggContr_Lavor.
                                EsaminaGiorno_M(DenunciaIndividualeSelezionata, DatiRetributivi, gg, AnnoMeseDenuncia, giorniCond, numMeCond)
                            End If
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido - EsaminaDenunciaIndividuale " & iDenunciaInEsame, vbOKOnly + vbCritical)

        End Try

    End Sub

    ''' <summary>
    ''' Counts days already marked X; days without TipoCoperturaGiorn are skipped.
    ''' </summary>
    Private Function ContaGGlavorati(nodi_Giorno As XmlNodeList) As Integer
        Dim giorni As Integer = 0
        For i As Integer = 0 To nodi_Giorno.Count - 1
            Dim giorno As XmlNode = nodi_Giorno.Item(i)
            If Not IsNothing(giorno.SelectSingleNode("TipoCoperturaGiorn")) Then
                If giorno.SelectSingleNode("TipoCoperturaGiorn").InnerText = "X" Then
                    giorni += 1
                End If
            End If
        Next
        Return giorni
    End Function

    Private Sub EsaminaGiorno_M(DenunciaIndividuale As XmlNode, datiRetributivi As XmlNode, nodi_Giorno As XmlNodeList, AnnoMeseDenuncia As String, conLav As Boolean, nuMens As Boolean) ' Esamina il singolo Percipiente e bonifica il tag "TipoCopertura" 
        Dim lavoratoreIns As Boolean = False 'Variabile che controlla se il nome del lavoratore in esame è già stato inserito nel log

        Try
            Dim iNumGiorni As Integer = nodi_Giorno.Count

            'formatta uno stringa con Nome e Cognome per il log
            Dim stringaLav As String = "Percipiente: " & DenunciaIndividuale.SelectSingleNode("Cognome").InnerText & " " & DenunciaIndividuale.SelectSingleNode("Nome").InnerText

            For i As Integer = 0 To iNumGiorni - 1
                Dim Giorno_Selezionato As XmlNode = nodi_Giorno.Item(i)
                Dim figliGiorno As XmlNodeList = Giorno_Selezionato.ChildNodes
                ' Every Giorno needs at least one child, or Item(0) is Nothing and the Catch ends
                ' the loop for this worker.
                Dim primoFiglio As String = figliGiorno.Item(0).OuterXml
                'crea il nodo "TipoCoperturaGiorn" per l'inserimento nella denuncia
                Dim xmlTipoCoperturaGiorn As XmlNode = fileEstratto.CreateNode("element", "TipoCoperturaGiorn", "")
                ' The year comes from characters 0-3 and the month from characters 5-6 of
                ' AnnoMeseDenuncia, so it must have the form YYYY-MM. The day number must be the
                ' first attribute of Giorno.
                Dim data As DateTime = New DateTime(AnnoMeseDenuncia.Substring(0, 4), AnnoMeseDenuncia.Substring(5, 2), Giorno_Selezionato.Attributes(0).Value)
                If nuMens Then
                    If conLav Then
                        ' Only a day whose sole child is the exact text <Lavorato>N</Lavorato> is
                        ' removed. The name line is logged before lavoratoreIns is set, so it
                        ' appears once, above the first change.
                        If (primoFiglio.IndexOf("<Lavorato>N</Lavorato>") <> -1) And figliGiorno.Count = 1 Then
                            datiRetributivi.RemoveChild(Giorno_Selezionato)
                            modificato = True
                            compilaLog_utente(stringaLav, lavoratoreIns)
                            lavoratoreIns = True
                            compilaLog(vbTab & "Rimosso nodo Data:" & AnnoMeseDenuncia & "-" & Giorno_Selezionato.Attributes(0).Value)
                        End If
                    Else
                        ggContr_Lavor(Giorno_Selezionato, data, primoFiglio, stringaLav, AnnoMeseDenuncia, lavoratoreIns)
                    End If
                Else

                    ggContr_Lavor(Giorno_Selezionato, data, primoFiglio, stringaLav, AnnoMeseDenuncia, lavoratoreIns)
                End If

            Next

        Catch ex As Exception
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido - EsaminaGiorno_M", vbOKOnly + vbCritical)

        End Try
    End Sub

    Public Sub EsaminaGiorno_G(DenunciaIndividuale As XmlNode, DatiRetributivi As XmlNode, nodi_Giorno As XmlNodeList, AnnoMeseDenuncia As String, gCond As Boolean, conLav As Boolean) ' Esamina il singolo Percipiente e bonifica il tag "TipoCopertura" 
        Dim lavoratoreIns As Boolean = False 'Variabile che controlla se il nome del lavoratore in esame è già stato inserito nel log

        Try
            Dim iNumGiorni As Integer = nodi_Giorno.Count

            'formatta uno stringa con Nome e Cognome per il log
            Dim stringaLav As String = "Percipiente: " & DenunciaIndividuale.SelectSingleNode("Cognome").InnerText & " " & DenunciaIndividuale.SelectSingleNode("Nome").InnerText

            'crea il nodo "TipoCoperturaGiorn" per l'inserimento nella denuncia
            Dim xmlTipoCoperturaGiorn As XmlNode = fileEstratto.CreateNode("element", "TipoCoperturaGiorn", "")

            For i As Integer = 0 To iNumGiorni - 1
                Dim Giorno_Selezionato As XmlNode = nodi_Giorno.Item(i)
                Dim figliGiorno As XmlNodeList = Giorno_Selezionato.ChildNodes
                Dim data As DateTime = New DateTime(AnnoMeseDenuncia.Substring(0, 4), AnnoMeseDenuncia.Substring(5, 2), Giorno_Selezionato.Attributes(0).Value)

                Dim primoFiglio As String = figliGiorno.Item(0).OuterXml 'In questo nodo si ricavano le informazioni necessarie per determinare il valore da inserire in "TipoCoperturaGiorn"
                If gCond Then
                    ggContr_Lavor(Giorno_Selezionato, data, primoFiglio, stringaLav, AnnoMeseDenuncia, lavoratoreIns)
                Else
                    If conLav Then
                        ' Same removal rule as in EsaminaGiorno_M.
                        If (primoFiglio.IndexOf("<Lavorato>N</Lavorato>") <> -1) And figliGiorno.Count = 1 Then
                            DatiRetributivi.RemoveChild(Giorno_Selezionato)
                            modificato = True
                            compilaLog_utente(stringaLav, lavoratoreIns)
                            lavoratoreIns = True
                            compilaLog(vbTab & "Rimosso nodo Data:" & AnnoMeseDenuncia & "-" & Giorno_Selezionato.Attributes(0).Value)
                        End If
                    Else
                        ggContr_Lavor(Giorno_Selezionato, data, primoFiglio, stringaLav, AnnoMeseDenuncia, lavoratoreIns)
                    End If
                End If

            Next

        Catch ex As Exception
            MsgBox("ATTENZIONE! uno dei files selezionati non è un xml valido - EsaminaGiorno_G", vbOKOnly + vbCritical)

        End Try
    End Sub

    Private Sub ggContr_Lavor(Giorno_Selezionato As XmlNode, data As DateTime, primoFiglio As String, stringaLav As String, AnnoMeseDenuncia As String, ByRef lavoratoreIns As Boolean)
        Dim xmlTipoCoperturaGiorn As XmlNode = fileEstratto.CreateNode("element", "TipoCoperturaGiorn", "")
        Dim xmlLavStat As XmlNodeList = Giorno_Selezionato.ChildNodes
        xmlTipoCoperturaGiorn.InnerText = "X"
        ' Saturdays and days for which IsFestivo is True must carry TipoCoperturaGiorn X: it is
        ' added when missing and replaced when different. A Sunday that IsFestivo reports also
        ' takes this branch and gets X.
        If data.DayOfWeek = DayOfWeek.Saturday Or APWUtility.Utilità.IsFestivo(data) Then
            If IsNothing(Giorno_Selezionato.SelectSingleNode("TipoCoperturaGiorn")) Then
                Giorno_Selezionato.AppendChild(xmlTipoCoperturaGiorn)
                compilaLog_utente(stringaLav, lavoratoreIns)
                lavoratoreIns = True
                compilaLog(vbTab & "Aggiunto nodo Data:" & AnnoMeseDenuncia & "-" & Giorno_Selezionato.Attributes(0).Value & " - TipoCopertura: " & xmlTipoCoperturaGiorn.InnerText)
            ElseIf Giorno_Selezionato.SelectSingleNode("TipoCoperturaGiorn").InnerText <> "X" Then
                Giorno_Selezionato.ReplaceChild(xmlTipoCoperturaGiorn, Giorno_Selezionato.SelectSingleNode("TipoCoperturaGiorn"))
                compilaLog_utente(stringaLav, lavoratoreIns)
                lavoratoreIns = True
                compilaLog(vbTab & "Aggiornato nodo Data:" & AnnoMeseDenuncia & "-" & Giorno_Selezionato.Attributes(0).Value & " - TipoCopertura: " & xmlTipoCoperturaGiorn.InnerText)
            End If
            If lavoratoreIns = True Then
                modificato = True
            End If
        ElseIf (primoFiglio.IndexOf("<Lavorato>N</Lavorato>") <> -1) And xmlLavStat.Count = 1 Then
            If data.DayOfWeek = DayOfWeek.Sunday Then xmlTipoCoperturaGiorn.InnerText = "0"
            Giorno_Selezionato.AppendChild(xmlTipoCoperturaGiorn)
            modificato = True
            compilaLog_utente(stringaLav, lavoratoreIns)
            lavoratoreIns = True
            compilaLog(vbTab & "Aggiunto nodo Data:" & AnnoMeseDenuncia & "-" & Giorno_Selezionato.Attributes(0).Value & " - TipoCopertura: " & xmlTipoCoperturaGiorn.InnerText)
        End If
    End Sub

    ''' <summary>
    ''' Called with the flag before it is set, so the worker's name line is written once, above
    ''' their first change.
    ''' </summary>
    Sub compilaLog_utente(s As String, lavoratoreIns As Boolean)
        'Se il nome del dipendente non è stato già inserito nel log lo aggiunge 
        If lavoratoreIns = False Then
            compilaLog(s)
        End If
    End Sub

    ''' <summary>
    ''' Nothing reaches disk until salvaLog; the caller clears rapporto at the start of each run.
    ''' </summary>
    Sub compilaLog(S1 As String) ' compila una riga nel log File. La riga di log viene tenuta in memoria sino al salvataggio del file
        rapporto = rapporto & S1 + vbCrLf
    End Sub

    ''' <summary>
    ''' New lines follow any earlier run's lines in the same file. The folder of NFile must exist,
    ''' or File.Create raises.
    ''' </summary>
    Sub salvaLog(s1 As String) ' salva tutte le righe di log contenute nella variabile 'rapporto' sul file in memoria che, essendo 'Append' si aggiunge ai precedenti.
        Dim Esiste As Integer
        Dim s As FileStream
        Esiste = 0
        If File.Exists(NFile) Then
            Esiste = 1
        End If
        If Esiste = 1 Then ' appende
            s = File.Open(NFile, FileMode.Append)
        Else ' crea il nuovo file
            s = File.Create(NFile)
        End If
        Dim w As StreamWriter = New StreamWriter(s)
        w.WriteLine(s1)
        w.Close()
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case Is = 1 ' OK
                ' The empty Catch swallows every error, including one from the log write; in that
                ' case the result dialog is not shown.
                Try
                    Select Case TipoChiamata
                        Case Is = "/u" 'Unifica Mittente (UNISCI)
                            rapporto = ""
                            UnisciFiles()
                            ' After clearing, a second press without a new selection processes no
                            ' files.
                            listaFile = New String(-1) {}
                            ' Scrive la rubrica di bonifica del file (aggiunge il log se il file e' gia' esistente)
                            salvaLog(rapporto)
                            AvvisoPopUp()
                        Case Is = "/b" 'Bonifica
                            rapporto = ""
                            EsaminaFiles()
                            listaFile = New String(-1) {}
                            ' Scrive la rubrica di bonifica del file (aggiunge il log se il file e' gia' esistente)
                            salvaLog(rapporto)
                            AvvisoPopUp()
                        Case Is = "/d" 'Importa denunce individuali
                            rapporto = ""
                            ImportaDenunceIndividuali()
                            listaFile = New String(-1) {}
                            ' Scrive la rubrica di bonifica del file (aggiunge il log se il file e' gia' esistente)
                            salvaLog(rapporto)
                            AvvisoPopUp()
                    End Select

                Catch
                    ' Non e' ancora stato selezionato alcun file


                End Try
            Case Is = 2 ' Esci
                Me.Close()
            Case Is = 3 ' Help
                Dim oHelp As New frm_Help
                oHelp.Init(TipoChiamata)
        End Select
    End Sub
    Private Sub btnSfoglia_TastoPremuto() Handles btnSfoglia.TastoPremuto
        LoadFiles()
    End Sub

    Private Sub btnSfogliaPrincipale_TastoPremuto() Handles btnSfogliaPrincipale.TastoPremuto
        ' Apre la finestra di dialogo per caricare i file da bonificare
        Dim dlgInput As New OpenFileDialog
        Dim myStream As Stream

        dlgInput.Multiselect = True
        dlgInput.Filter = "Xml Files (*.xml)|*.xml"
        dlgInput.Multiselect = False

        ' Se l'apertura e' andata a buon fine salva q array SELEZIONE i nomi dei file caricati
        If dlgInput.ShowDialog() = DialogResult.OK Then
            myStream = dlgInput.OpenFile()
            If myStream IsNot Nothing Then
                ' Only FileName is kept. The output folder and NFile still come from LoadFiles, so
                ' the files to import must be selected there.
                FilePrincipale = dlgInput.FileName
            End If
        End If

    End Sub
End Class
