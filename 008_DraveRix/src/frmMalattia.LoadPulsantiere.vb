' Wires up the sick-leave form and handles its two button bars. On load it builds the main bar and
' the download bar, sets tooltips, loads auxiliary data and the employee selector, then attaches
' recalculation handlers to numbered input boxes chosen by their names. The main bar dispatches on
' button ids 1 to 8 to save, close, create, delete, write a hand-off file, import, or open the
' download panel. The download bar runs the export and then returns to the main panel. Saving goes
' through SalvaMalattia, which links the case to its origin, writes the case and its daily rows,
' logs the event and rebuilds the export grid schema.
Imports System.IO
Imports QUARETROEntity
Imports QUARETROEntity.Models
Imports QUARETROEntityExt
Imports FeniceUCCore

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. Any exception inside is caught here with no message, so a
    ''' failure partway leaves the later buttons, tooltips or handlers unset.
    ''' </summary>
    Private Sub frmMalattia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cButtonProperty As New List(Of clsButtonProperty)
        Try
            ' The first argument is the button id that Pulsantiera_TastoPremuto receives as Tasto,
            ' so ids 1 to 8 here must match its Select Case branches.
            cButtonProperty.Add(New clsButtonProperty(1, "Conferma", ucPulsante.TipoPulsante.btnConferma, Nothing, "Salva", "Salva il contenuto della finestra"))
            cButtonProperty.Add(New clsButtonProperty(2, "Chiudi", ucPulsante.TipoPulsante.btnStampa, Nothing, "Chiudi", "Chiude la finestra senza salvare"))
            cButtonProperty.Add(New clsButtonProperty(3, "Nuovo", ucPulsante.TipoPulsante.btnConferma, Nothing, "Nuovo", "Crea una nuova pratica di malattia"))
            cButtonProperty.Add(New clsButtonProperty(4, "Elimina", ucPulsante.TipoPulsante.btnConferma, Nothing, "Elimina", "Elimina la pratica di malattia selezionata"))
            cButtonProperty.Add(New clsButtonProperty(5, "Stampa", ucPulsante.TipoPulsante.btnConferma, Nothing, "Stampa", "Stampa la pratica di malattia"))
            cButtonProperty.Add(New clsButtonProperty(6, "Carica dati", ucPulsante.TipoPulsante.btnConferma, Nothing, "Carica dati", "Carica i dati della pratica di malattia"))
            cButtonProperty.Add(New clsButtonProperty(7, "Scarica dati", ucPulsante.TipoPulsante.btnConferma, Nothing, "Scarica dati", "Scarica i dati della pratica di malattia"))
            cButtonProperty.Add(New clsButtonProperty(8, "Ricalcola", ucPulsante.TipoPulsante.btnCheck, Nothing, "Ricalcola", "Esegue il ricalcolo dei dati"))
            Pulsantiera.Configura(cButtonProperty, 112, 0, 51)

            ' The same list is emptied and refilled for the download bar. Its ids 1 and 2 are the
            ' ones PulsantieraScarico_TastoPremuto handles.
            cButtonProperty.Clear()
            cButtonProperty.Add(New clsButtonProperty(1, "Scarica", ucPulsante.TipoPulsante.btnStampa, Nothing, "Scarica", "Scarica i dati della pratica di malattia su DP e VM"))
            cButtonProperty.Add(New clsButtonProperty(2, "Chiudi", ucPulsante.TipoPulsante.btnStampa, Nothing, "Chiudi", "Chiude la finestra di scarico"))
            PulsantieraScarico.Configura(cButtonProperty, 112, 0, 51)

            UchkCaricaDaElaborato.Tooltip = "Carica Dati#Indica se caricare i dati da Archivi Elaborati.§Se non spuntato verranno utilizzati Archivi Permanenti."
            CHRicalcola.Tooltip = "Ricalcolo Sezioni#Indica che le sezioni vengono ricalcolate automaticamente.§Per forzare i valori manualmente togliere la spunta."
            btnSalvaTipoCopertura.Init("", ucPulsante.TipoPulsante.btnStampa, My.Resources.Resource1.Save32, "Salva Giornaliera UniEMENS#Salva le modifiche all'elemento TipoCoperturaGiorn che verrà esportato sull'UniEMENS", 53, 51)
            CaricaAusiliariaMese()
            SelDip.CaricaDati(Parametri.ConnStringLav, Parametri.CodErogante)
            ' Handlers are wired by control name. Only ucNI boxes named TNTN followed by exactly
            ' two digits are considered, since # in a Like pattern matches one digit. Substring(4)
            ' yields those two digits, so TNTN07 gives 07, which is checked against each section's
            ' first and last bound. A box that falls inside both ranges gets both handlers, and
            ' each one fires on txtValidated.
            For Each TNtn As ucNI In cGestInput.GetAllControlsOfType(Of ucNI)(Me)
                If TNtn.Name Like "TNTN##" Then
                    If TNtn.Name.Substring(4) >= cCostantiLocali.PrimoTNSezINPS And TNtn.Name.Substring(4) <= cCostantiLocali.UltimoTNSezINPS Then
                        AddHandler TNtn.txtValidated, AddressOf RicalcolaINPS
                    End If
                    If TNtn.Name.Substring(4) >= cCostantiLocali.PrimoTNSezAzienda And TNtn.Name.Substring(4) <= cCostantiLocali.UltimoTNSezAzienda Then
                        AddHandler TNtn.txtValidated, AddressOf RicalcolaAzienda
                    End If
                End If
            Next
            ' Same scheme for ucND boxes named NDND##. Here there is a third range, which triggers
            ' the pay recalculation alongside the INPS and company ones.
            For Each NDnd As ucND In cGestInput.GetAllControlsOfType(Of ucND)(Me)
                If NDnd.Name Like "NDND##" Then
                    If NDnd.Name.Substring(4) >= cCostantiLocali.PrimoNDSezRetr And NDnd.Name.Substring(4) <= cCostantiLocali.UltimoNDSezRetr Then
                        AddHandler NDnd.txtValidated, AddressOf RicalcolaRetribuzione
                    End If
                    If NDnd.Name.Substring(4) >= cCostantiLocali.PrimoNDSezINPS And NDnd.Name.Substring(4) <= cCostantiLocali.UltimoNDSezINPS Then
                        AddHandler NDnd.txtValidated, AddressOf RicalcolaINPS
                    End If
                    If NDnd.Name.Substring(4) >= cCostantiLocali.PrimoNDSezAzienda And NDnd.Name.Substring(4) <= cCostantiLocali.UltimoNDSezAzienda Then
                        AddHandler NDnd.txtValidated, AddressOf RicalcolaAzienda
                    End If
                End If
            Next
            ' Date boxes named DTDT## in the event-period range also recompute the event's day
            ' count, in addition to any INPS or company recalculation they qualify for.
            For Each DTdt As ucDT In cGestInput.GetAllControlsOfType(Of ucDT)(Me)
                If DTdt.Name Like "DTDT##" Then
                    If DTdt.Name.Substring(4) >= cCostantiLocali.DTEventoDal And DTdt.Name.Substring(4) <= cCostantiLocali.DTEventoAl Then AddHandler DTdt.txtValidated, AddressOf CalcolaGGEvento
                    If DTdt.Name.Substring(4) >= cCostantiLocali.PrimoDTSezINPS And DTdt.Name.Substring(4) <= cCostantiLocali.UltimoDTSezINPS Then AddHandler DTdt.txtValidated, AddressOf RicalcolaINPS
                    If DTdt.Name.Substring(4) >= cCostantiLocali.PrimoDTSezAzienda And DTdt.Name.Substring(4) <= cCostantiLocali.UltimoDTSezAzienda Then AddHandler DTdt.txtValidated, AddressOf RicalcolaAzienda
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks the chain of linked cases back to the first one. Tn28 holds the Idpratica of the
    ''' preceding case, and a case whose Tn28 is Nothing or 0 is an origin.
    ''' </summary>
    Private Function RestituisciPraticaOrigine(DatiMalattiaLoc As ZTabMalattium) As ZTabMalattium
        Dim DatiMalattia As ZTabMalattium = Nothing
        Try
            ' With no predecessor the case is its own origin, but only when TipoEvento is 1. Any
            ' other type is reported as a continuation missing its link, and Nothing is returned.
            If Utilità.Nz(DatiMalattiaLoc.Tn28, 0) = 0 Then
                'è una nuova pratica malattia, quindi non ha pratiche precedenti collegate
                If DatiMalattiaLoc.TipoEvento = 1 Then
                    DatiMalattia = DatiMalattiaLoc
                Else
                    APWUtility.Utilità.StampaErr(0, "La pratica di continuazione non ha una pratica precedente collegata!", "RestituisciPraticaOrigine")
                End If
            Else
                Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                    ' Candidates are limited to the current erogante and the same employee. Count
                    ' below bounds the number of hops.
                    Dim Pratiche = From x In Ctx.ZTabMalattia Where x.CodErogante = Parametri.CodErogante And x.CodDipendente = DatiMalattiaLoc.CodDipendente
                    Dim Tn28 As Integer = DatiMalattiaLoc.Tn28
                    Dim lunghezza As Integer = Pratiche.Count

                    ' The loop allows at most Count + 1 lookups, which stops a chain whose links
                    ' form a cycle. Example: the start case has Tn28 = 20, case 20 has Tn28 = 10,
                    ' and case 10 has Tn28 = 0. The first lookup moves to 10 after one counted
                    ' hop, and the second lookup returns case 10 as the origin.
                    Dim TentativiFatti As Integer = 0
                    Dim TrovataOriginale = False
                    While Not TrovataOriginale And TentativiFatti <= lunghezza
                        Dim Pratica = Pratiche.Where(Function(x) x.Idpratica = Tn28).FirstOrDefault
                        If Not IsNothing(Pratica) Then
                            If Utilità.Nz(Pratica.Tn28, 0) = 0 Then
                                'è la pratica originale: termino con successo il ciclo e lo ritorno come pratica di origine che sarà utilizzata
                                DatiMalattia = Pratica : TrovataOriginale = True
                            Else
                                'non è la pratica originale, quindi cerco la pratica successiva portandomi dietro il valore Tn28 che sarà utilizzato per la ricerca successiva
                                Tn28 = Pratica.Tn28.Value
                                TentativiFatti = TentativiFatti + 1
                            End If
                        Else
                            ' A broken link ends the search. Because TrovataOriginale stays False,
                            ' the check after the loop reports a second message with the hop
                            ' count.
                            APWUtility.Utilità.StampaErr(0, "La pratica precedente non esiste!", "RestituisciPraticaOrigine")
                            Exit While
                        End If
                    End While

                    If Not TrovataOriginale Then
                        APWUtility.Utilità.StampaErr(0, "La pratica precedente non esiste!" & vbNewLine & "Sono stati effettuati " & TentativiFatti & " tentativi.", "RestituisciPraticaOrigine")
                    End If
                End Using
            End If
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message, "RestituisciPraticaOrigine")
        End Try
        ' This is Nothing when no origin is found or an exception is reported. SalvaMalattia then
        ' leaves Tn40 unchanged.
        Return DatiMalattia
    End Function

    ''' <summary>
    ''' Handles the download panel's bar. Button 1 exports and then reuses button 2's branch to go
    ''' back. Button 2 reverses the panel swap done by button 7 of the main bar. If ScaricaDati
    ''' throws, the panel stays open and the error is reported.
    ''' </summary>
    Private Sub PulsantieraScarico_TastoPremuto(Tasto As Integer) Handles PulsantieraScarico.TastoPremuto
        Try
            Select Case Tasto
                Case 1
                    ScaricaDati()
                    PulsantieraScarico_TastoPremuto(2)
                Case 2
                    Panel1.Visible = True
                    Pulsantiera.Visible = True
                    PanelScaricoDati.Visible = False
            End Select
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message, "PulsantieraScarico_TastoPremuto")
        End Try
    End Sub

    Private Sub SalvaMalattia()
        ' Tn40 receives the origin case's Idpratica only when PraticaOrigine is set; otherwise the
        ' loaded value is kept.
        If Not IsNothing(PraticaOrigine) Then
            ListaDati(0).Tn40 = PraticaOrigine.Idpratica
        End If
        ' This order matters. The case is saved, then its daily rows, then the event is logged.
        ' After that the export schema is rebuilt, so the export grid reflects the saved values.
        ' There is no local handler, so an exception skips the later steps and reaches the
        ' caller's Catch, which reports it.
        cTD.SalvaMalattia(ListaDati(0), Parametri.ConnStringLav)
        SalvaMalattiaGiornaliera()
        FENRegistroEventiCore.RegistroEventi.RegistraEvento(14, Parametri.IDUtente, 100, Parametri.ConnStringGen, -1, Parametri.CodErogante, SelDip.Percipiente.CodDipendente, "", "", "Salvataggio Tabella Malattia", "", "", False)
        CaricaSchemaScaricoDati()
        cGestInput.CancColor(Me, visMsgBoxStop)
    End Sub

    ''' <summary>
    ''' Dispatches the main bar's button ids set up in frmMalattia_Load. Every branch runs inside
    ''' one Try, so an error from any step is reported here and the steps after it in that branch
    ''' are skipped.
    ''' </summary>
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Try
            Select Case Tasto
                Case 1
                    Dim SNCheckPrt As Boolean = True
                    ' The prompt appears only when both Tx10 and Tx11 are empty. VB string
                    ' equality treats Nothing like an empty string, so unset fields count as empty
                    ' too. Answering No skips the save.
                    If ListaDati(0).Tx10 = String.Empty And ListaDati(0).Tx11 = String.Empty Then
                        SNCheckPrt = (vbYes = GestioneMessaggi.FinestraMessaggio("Non sono stati inseriti PUC o Protocollo." & vbNewLine & "Si desidera salvare ugualmente?", vbQuestion + vbYesNo, "", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto)
                    End If
                    If SNCheckPrt Then
                        SalvaMalattia()
                    End If

                Case 2
                    ' Closing validates no box: Mono's Close validates every one, and their handlers recompute and save the case.
                    For Each c As Control In cGestInput.GetAllControlsOfType(Of Control)(Me) : c.CausesValidation = False : Next
                    Me.Close()
                Case 3
                    CreaNuovaPratica()
                Case 4
                    EliminaPraticaMalattia()
                ' Import and both period calculations run only when TestaCampiChiave returns True.
                ' INPS periods are computed before company periods.
                Case 6
                    If TestaCampiChiave() Then
                        ImportaDati()
                        CalcolaPeriodiINPS()
                        CalcolaPeriodiAzienda()
                    End If
                Case 5
                    ' Unless APPEsterna is set, this button does nothing. When it is set, the file
                    ' is written for operation 1 and the form closes.
                    If Parametri.APPEsterna Then
                        CreaFileTMP(1)
                        Me.Close()
                    End If
                Case 7
                    ' A case already flagged as downloaded cannot be exported again, and the
                    ' panels are left unchanged.
                    If ListaDati(0).ScaricoDati Then
                        GestioneMessaggi.FinestraMessaggio("I dati sono già stati scaricati!", vbInformation, "Scarico Dati", 0, 14.0F, True, False, "", "", "", "", "")
                        Exit Sub
                    End If
                    ' Saving first makes SalvaMalattia rebuild the export grid from the stored
                    ' values before it is shown. If the save throws, the panels are not swapped.
                    SalvaMalattia()

                    'Dettaglio della pratica malattia calcolata
                    Panel1.Visible = False
                    Pulsantiera.Visible = False
                    ' The download panel takes Panel1's left position and size, so it fills the
                    ' same area while the main panel and bar are hidden.
                    PanelScaricoDati.Left = Panel1.Left
                    PanelScaricoDati.Size = Panel1.Size
                    PanelScaricoDati.Visible = True
                Case 8
            End Select
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message, "Pulsantiera_TastoPremuto")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the erogante code, case id and employee code, separated by semicolons, to a file
    ''' named after the user and the operation.
    ''' </summary>
    Public Sub CreaFileTMP(Operazione As Integer)
        ' The folder is TMP, two levels above the application base directory. Example: user 5 with
        ' operation 1 gives the file 5_1.mal in that folder.
        Dim PercorsoFile As String = AppContext.BaseDirectory() & "..\..\TMP"
        Dim NomeFile As String = "\" & Parametri.IDUtente & "_" & Operazione & ".mal"

        Dim Testo As String = Parametri.CodErogante & ";" & ListaDati(0).Idpratica & ";" & SelDip.Percipiente.CodDipendente

        Try
            ' When CheckMakeDir returns False, nothing is written and no error is raised, so
            ' button 5 still closes the form.
            If GestioneFile.CheckMakeDir(PercorsoFile) Then
                File.WriteAllText(PercorsoFile & NomeFile, Testo)
            End If
        Catch ex As Exception
            ' Write failures are rethrown with the original message. Case 5 then skips Me.Close,
            ' and the caller reports the exception.
            Throw New Exception("Errore nella creazione del file: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Scans rows from 1 to the last and applies the forced style to column 8 wherever column 10
    ''' holds a true value. Row 0 is never checked.
    ''' </summary>
    Private Sub ColoraTipoCoperturaDiversi()
        For i As Integer = 1 To Grid1.GridRows().Count - 1
            If Grid1.OutGrid(i, 10) Then
                Grid1.SetCellStyle(i, 8, GestGriglie.StiliCella.csForzato)
            End If
        Next
    End Sub

    Private Sub CaricaSchemaScaricoDati()
        Dim GestGriglia As GestioneGriglie
        Try
            DatiScarico = cTD.CaricaSchemaScarico(Parametri.CodErogante, ListaDati(0).Idpratica, Parametri.ConnStringLav, Parametri.ConnStringGen)
            'CREO LA GRIGLIA
            GestGriglia = GestGriglieScarico
            ' The column list is cleared and rebuilt on every call, since this runs after each
            ' save. Columns 10 to 12 are the only ones whose third argument is True, and they are
            ' the three explained in the grid tooltip.
            With GestGriglia
                .lColonne.Clear()
                .lColonne.Add(New cColonna(1, New List(Of String) From {"MODIFICATA"}, False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(2, New List(Of String) From {"RIGA"}, False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(3, New List(Of String) From {"DADB"}, False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(4, New List(Of String) From {"CODEROGANTE"}, True, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(5, New List(Of String) From {"PRATICA"}, True, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(6, New List(Of String) From {"CODDIPENDENTE"}, True, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(7, New List(Of String) From {"TIPO"}, True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(8, New List(Of String) From {"CODICE"}, True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(9, New List(Of String) From {"DESCRIZIONE"}, True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.LeftCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(10, New List(Of String) From {"VALORE"}, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(11, New List(Of String) From {"NO EXPORT"}, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(12, New List(Of String) From {"OPERAZIONE"}, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .SolaLettura = False
                ' The selected cell is reset to row 0, column 0 with no value before the grid is
                ' loaded with the new rows.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            'CARICO LA GRIGLIA
            GridScaricoDati.Init(DatiScarico, GestGriglia)
            ' The caption is sized to the grid only after Init, so it matches the width the grid
            ' gets from its new columns.
            LabelScaricoDati.Width = GridScaricoDati.Width
            GridScaricoDati.ToolTip = "Legenda colonne#Valore: Valore che verrà esportato nel relativo campo§No Export: Se selezionato il valore non verrà esportato§Operazione: Se 'I' l'attuale valore del DP/VM verrà incrementato, se 'D' verrà decrementato, se vuoto verrà sostituito§"

        Catch ex As Exception
            ' Any failure while loading the rows or building the grid is reported under this
            ' method's name, and the exception does not reach SalvaMalattia.
            Utilità.StampaErr(0, ex.Message, "CaricaSchemaScaricoDati")
        End Try
    End Sub

End Class
