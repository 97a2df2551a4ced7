' Provides a window for editing the duplication schemas of one CodErogante: a combo lists the
' saved schemas, and a grid shows the detail rows of the chosen schema, each naming a target table
' and the D1, A1, D2, A2 and Opzioni values. Init stores the connection data and opens the form,
' and Load then fills the buttons, the combo and the table lookup. Picking a schema calls
' CaricaTabella, which loads the rows through cTD and rebuilds the grid columns. Clicking a cell
' builds the allowed values for that row's table and column, and CellChanged checks each edit
' against them, setting the row's Errore flag. Conferma saves only when no row is flagged, and the
' copy, cut, paste and insert handlers add rows with fresh Riga and Nuri numbers.
Imports System.Data.SqlTypes
Imports System.Drawing.Text
Imports QUARETROEntity.Models
Imports QUARETROEntityExt
Imports EvmeLin
Imports C1.Win

Public Class frmDuplicheAutoEdita
    ''' <summary>
    ''' Filled by Init before the form is shown; Load and every database call read CodErogante and
    ''' the two connection strings from here.
    ''' </summary>
    Private Parametri As Variabili.SParametri
    ''' <summary>
    ''' Holds the rows returned by cTD.CaricaDupliche for the current schema, plus a placeholder row
    ''' when none exist; it is handed to GridDuplicheDett.Init.
    ''' </summary>
    Private DatiGriglia As New List(Of Object)
    ''' <summary>
    ''' Column definitions and selection settings for the grid; CaricaTabella clears and rebuilds
    ''' them on every load.
    ''' </summary>
    Private GestGriglie As New FeniceUCCore.GestioneGriglie
    ''' <summary>
    ''' Maps each Valore of the "cmbTabellaDuplicazione" entries to its Descrizione; it is given to
    ''' the Tabella column, so that cell holds a numeric code compared against the Tabelle enum.
    ''' </summary>
    Private DictionaryTabella As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Rebuilt on each grid click for the clicked row and column; with DalAl it holds two keys,
    ''' minimum then maximum, and with ElencoValori it holds every accepted text. Integer keys are
    ''' stored as their text, so 101 becomes "101".
    ''' </summary>
    Private DictionaryValoriConsentiti As New Dictionary(Of String, String)
    ''' <summary>
    ''' Chooses how CellChanged reads DictionaryValoriConsentiti: as a numeric range or as a list of
    ''' exact values.
    ''' </summary>
    Private TipoTestValoriConsentiti As TipoTest
    ''' <summary>
    ''' Performs the loading, saving and schema deletion used by this form.
    ''' </summary>
    Private cTD As New ZTabDuplicheDettClass

    ''' <summary>
    ''' Values passed as button identifiers to Pulsantiera; the same numbers come back in
    ''' Pulsantiera_TastoPremuto.
    ''' </summary>
    Private Enum E_Pulsanti
        Conferma = 1
        Chiudi = 2
        AggiungiSchema = 4
        EliminaSchema = 5
    End Enum
    ''' <summary>
    ''' Starts at 1 and is used directly as the grid column index in OutGrid and SetCellStyle and as
    ''' the identifier of each cColonna, so its order must match the order in which CaricaTabella
    ''' adds the columns.
    ''' </summary>
    Private Enum Colonne
        Modificata = 1
        Riga
        DaDB
        CodErogante
        ID
        Nuri
        Tabella
        D1
        A1
        D2
        A2
        No
        Opzioni
        Errore
    End Enum
    ''' <summary>
    ''' DalAl means a numeric test between a minimum and a maximum; ElencoValori means the cell text
    ''' must be a key of DictionaryValoriConsentiti.
    ''' </summary>
    Private Enum TipoTest
        DalAl = 1
        ElencoValori
    End Enum
    ''' <summary>
    ''' Values are compared with the code held in a row's Tabella cell, so they must match the
    ''' Valore numbers of the table lookup; 5 has no member and falls to the Case Else branch of
    ''' CreaDictionaryValoriValidi.
    ''' </summary>
    Private Enum Tabelle
        CampiPercipienti = 0    'Non modificare l'ordine!
        AusiliariaMese = 1
        IRE = 2
        TabDate = 3
        Servizio = 4
        Categoria = 6
        TrascodificaCategoria = 7
        CodTipiRetribuzione = 8
        Mansioni = 9
        OrdinamentoElaborati = 10
        SistemaCalcolo = 11
        TabPersonalizzati = 12
        IRETFR = 13
        Contratti = 14
        CausaliPresenze = 15
        InsPersonalizzato = 16
        InsPersonalizzatoVM = 17
        CampiPersCedolino = 18
        CentriCosto = 19
        Qualifiche = 20
        AutorizzazioniCIG = 21
        ProspettiContabili = 22
    End Enum

    '********************************************************************************************************************
    Private RigheSelezionate As New List(Of Object)
    ''' <summary>
    ''' Must be used instead of calling Show directly, because the Load handler reads Parametri;
    ''' with Dialog set to True the call blocks until the window closes.
    ''' </summary>
    Public Sub Init(ByVal CodErogante As Integer, ConnStringLav As String, ConnStringGen As String, Optional Dialog As Boolean = False)

        Parametri.CodErogante = CodErogante
        Parametri.ConnStringLav = ConnStringLav
        Parametri.ConnStringGen = ConnStringGen

        'Se richiesto apro come Dialog
        If Dialog Then Me.ShowDialog() Else Me.Show()
    End Sub
    '---------------------------------------------------------------------------
    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Init
        UCCreaSchema.Init(Parametri.CodErogante, Parametri.ConnStringLav)

        ' Registers the four buttons; their E_Pulsanti values are what Pulsantiera_TastoPremuto
        ' receives.
        With Pulsantiera
            Dim Pulsanti As New List(Of FeniceUCCore.clsButtonProperty)

            Pulsanti.Add(New FeniceUCCore.clsButtonProperty(E_Pulsanti.Conferma, "Conferma", 5, Nothing, "Conferma", "Salva il contenuto della tabella"))
            Pulsanti.Add(New FeniceUCCore.clsButtonProperty(E_Pulsanti.Chiudi, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra senza salvare"))
            Pulsanti.Add(New FeniceUCCore.clsButtonProperty(E_Pulsanti.EliminaSchema, "Elimina Schema", 5, Nothing, "Elimina Schema", "Elimina l'intero schema selezionato"))
            Pulsanti.Add(New FeniceUCCore.clsButtonProperty(E_Pulsanti.AggiungiSchema, "Aggiungi Schema", 5, Nothing, "Aggiungi Schema", "Aggiunge un nuovo schema di duplicazione"))

            .Configura(Pulsanti, 112, 0, 51)

        End With

        'Popolamento del cmb schema
        CaricaCombo()

        ' Offers reset, copy, paste, cut and insert on the grid; the form handles the
        ' GridRigheCopia, GridRigheIncolla, GridRigheTaglia and GridRigheInserisci events at the
        ' end of the class.
        GridDuplicheDett.ConfiguraMenuContestuale(New List(Of FeniceUCCore.ucGriglia.ElementiMenu) _
                                                                 From {FeniceUCCore.ucGriglia.ElementiMenu.ResetModifiche, FeniceUCCore.ucGriglia.ElementiMenu.Separatore, FeniceUCCore.ucGriglia.ElementiMenu.Copia,
                                                                            FeniceUCCore.ucGriglia.ElementiMenu.Incolla, FeniceUCCore.ucGriglia.ElementiMenu.Taglia, FeniceUCCore.ucGriglia.ElementiMenu.Separatore2,
                                                                            FeniceUCCore.ucGriglia.ElementiMenu.InserisciRiga})
    End Sub
    '---------------------------------------------------------------------------
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' Tasto carries the E_Pulsanti value given when the buttons were registered in Load.
        Select Case Tasto
            Case E_Pulsanti.Conferma
                'Test grid (se piena di errori, non salvo)
                If Not GridDuplicheDett.listaDatiGriglia.Where(Function(x) x.Errore).Any Then
                    ' Passes both the current rows and the rows queued for deletion, so one save
                    ' applies edits, additions and removals together.
                    cTD.SalvaDupliche(Parametri.CodErogante, GridDuplicheDett.listaDatiGriglia, GridDuplicheDett.listaDatiDaEliminare, Parametri.ConnStringLav)
                    ' Emptying the deletion queue after saving keeps the same rows from being sent
                    ' for deletion again on the next save.
                    GridDuplicheDett.listaDatiDaEliminare.Clear()
                    ' Reloads the schema from the database so the grid shows the saved state
                    ' rather than the edited objects.
                    CaricaTabella(cmbVersioneSchema.Valore)
                    ' Clears the modified styling over the columns from Tabella to Opzioni after
                    ' the reload.
                    GridDuplicheDett.ResetModifiche(Colonne.Tabella, Colonne.Opzioni)
                Else
                    ' Shown when any row has Errore set, which includes a new or placeholder row
                    ' whose Tabella is still empty.
                    FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Impossibile salvare!" & vbCrLf & "Sono presenti errori nella tabella", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
                End If

            ' Closing asks for confirmation only when the grid reports unsaved changes.
            Case E_Pulsanti.Chiudi
                'Esco a meno che non sia stata annullata la scelta della griglia
                If TestaDatiModificati() Then
                    ' Reached when nothing is unsaved or the user chose to continue.
                    Me.Close()
                End If
            ' The schema removed is the one whose Valore is selected in the combo; nothing happens
            ' unless the user answers Yes.
            Case E_Pulsanti.EliminaSchema
                'Chiedo conferma 
                If FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Si desidera eliminare lo schema " & cmbVersioneSchema.Descrizione, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminazione schema", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto <> MsgBoxResult.Yes Then
                    'No: esco
                    Exit Select
                End If
                'Sì: proseguo
                cTD.DeleteSchema(cmbVersioneSchema.Valore, Parametri.ConnStringLav)
                ' Rebuilds the combo so the deleted schema no longer appears in it.
                CaricaCombo()
            ' Creation is handed to UCCreaSchema; the new schema comes back through
            ' UCCreaSchema_TastoPremuto, which hides the control again.
            Case E_Pulsanti.AggiungiSchema
                'Vado su create schema e lo rendo visibile...chiederò all'utente di che schema vuole creare
                UCCreaSchema.Visible = True
        End Select
    End Sub
    '---------------------------------------------------------------------------
    Private Sub CopiaRigheSelezionate()
        ' Any exception is swallowed, so a failed copy leaves the list in whatever state it had
        ' reached.
        Try
            ' Each copy replaces the previous one; the list is not cleared when the schema
            ' changes, so rows copied in one schema can be pasted into another.
            RigheSelezionate.Clear()
            If GridDuplicheDett.RigheSelezionate.Count > 0 Then
                For Each rig As C1.Win.FlexGrid.Row In GridDuplicheDett.RigheSelezionate
                    ' Links a displayed row to its data object through the Riga value read from
                    ' the grid, so Riga must be unique within listaDatiGriglia.
                    Dim Oggetto = GridDuplicheDett.listaDatiGriglia.FirstOrDefault(Function(x) x.Riga.Equals(CInt(GridDuplicheDett.OutGrid(rig.Index, Colonne.Riga))))
                    If Not IsNothing(Oggetto) Then
                        'Aggiungo l'oggetto alle righe copiate
                        RigheSelezionate.Add(Oggetto)
                    End If
                Next
                ' The count shown is the number of selected grid rows, taken before any row
                ' without a matching object is skipped.
                lblRigheCopiate.Text = $"Esistono {GridDuplicheDett.RigheSelezionate.Count} righe copiate"
                lblRigheCopiate.Visible = True
            Else
                ' With no selection the copy list stays empty and the label is hidden.
                lblRigheCopiate.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    '---------------------------------------------------------------------------
    Private Sub IncollaRigheSelezionate()
        ' Any exception ends the paste silently, keeping the rows already added before it.
        Try
            If RigheSelezionate.Count > 0 Then
                For Each copiata In RigheSelezionate
                    ' Each paste adds a new object, so the copied rows and earlier pastes stay as they are.
                    Dim rig As New DuplicheDettGrid With {.Modificata = copiata.Modificata, .CodErogante = copiata.CodErogante, .Tabella = copiata.Tabella, .D1 = copiata.D1, .A1 = copiata.A1, .D2 = copiata.D2, .A2 = copiata.A2, .No = copiata.No, .Protette = copiata.Protette, .Errore = copiata.Errore}
                    ' Marking the row as not from the database lets the save treat it as a new
                    ' row.
                    rig.DaDB = False
                    ' Max is taken again for each pasted row after the previous one was added, so
                    ' with rows numbered 1 to 5, pasting two rows gives them Riga 6 and 7.
                    rig.Riga = GridDuplicheDett.listaDatiGriglia.Max(Function(x) x.Riga) + 1
                    ' Nuri follows the same rule as Riga: one more than the current maximum in the
                    ' grid list.
                    rig.Nuri = GridDuplicheDett.listaDatiGriglia.Max(Function(x) x.Nuri) + 1
                    ' The pasted row is bound to the schema now selected, whatever schema it was
                    ' copied from.
                    rig.Id = cmbVersioneSchema.Valore
                    GridDuplicheDett.listaDatiGriglia.Add(rig)
                    ' Marks the grid as changed so TestaDatiModificati asks before leaving the
                    ' schema or closing.
                    GridDuplicheDett.DatiModificati = True
                    ' Refreshes the grid after each added row so the new row is visible.
                    GridDuplicheDett.AggiornaDataSet()
                Next
            Else
                ' Reached when nothing has been copied since the form opened, or the last copy had
                ' no selected rows.
                FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Non ci sono righe da incollare!", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
            End If
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------
    Private Sub cmbVersioneSchema_SceltaEffettuata(Focused As Boolean) Handles cmbVersioneSchema.SceltaEffettuata
        'Testo dati modificati prima di continuare
        If TestaDatiModificati() Then
            ' Loads the newly chosen schema only after the unsaved-data check passes; if the user
            ' declines, the grid keeps its current rows.
            CaricaTabella(cmbVersioneSchema.Valore)
            ' The freshly loaded rows count as unchanged.
            GridDuplicheDett.DatiModificati = False
        Else
            'Nessun caricamento
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------
    Private Function TestaDatiModificati() As Boolean
        ' Defaults to True, which means the caller may proceed when nothing is unsaved.
        TestaDatiModificati = True
        If GridDuplicheDett.DatiModificati Then
            ' Only an explicit No keeps the caller from going on; any other answer returns True.
            If MsgBoxResult.No = FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Esistono dati non salvati." & vbCrLf & "Si desidera proseguire?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                TestaDatiModificati = False
            End If
        End If
    End Function
    '-------------------------------------------------------------------------------------------------------------
    Private Sub CaricaCombo()
        ' Any database error is swallowed, which leaves the combo or the table lookup unfilled.
        Try
            'Combo Schema
            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                ' Reads the schemas of the current CodErogante; T is the display text, for example
                ' version "2" with description "Base" becomes "2 - Base".
                Dim tupleaVoci = (From x In ctx.ZTabDupliches.Where(Function(x) x.CodErogante = Parametri.CodErogante) Select New With {.ID = x.Id, .Versione = x.Versione, .Descrizione = x.Descrizione, .T = x.Versione & " - " & x.Descrizione}).ToList
                ' Adds a blank entry with ID 1000; CaricaTabella hides the grid for any ID of 1000
                ' or more, so this entry gives the combo a choice that shows no rows.
                Dim lastElement = New With {.ID = 1000, .Versione = String.Empty, .Descrizione = String.Empty, .T = " "}
                Dim allTupleaVoci = tupleaVoci.Concat({lastElement})
                ' Sorting by descending ID puts the blank entry first whenever every schema ID is
                ' below 1000; for schemas 3 and 7 the order is 1000, 7, 3.
                Dim allOrderedTupleaVoci = allTupleaVoci.OrderByDescending(Function(x) x.ID)
                Dim elencoAllVoci As New List(Of EvmeLin.Models.TVociComboBox)
                For Each tuple In allOrderedTupleaVoci
                    ' ID and Valore both carry the schema ID, so cmbVersioneSchema.Valore is the
                    ' ID that CaricaTabella, DeleteSchema and the new rows use.
                    Dim voceCmb As New EvmeLin.Models.TVociComboBox
                    voceCmb.ID = tuple.ID
                    voceCmb.Oggetto = "cmbVersioneSchema"
                    voceCmb.Valore = tuple.ID
                    voceCmb.Descrizione = tuple.T
                    elencoAllVoci.Add(voceCmb)
                Next
                ' Hands the prepared entries to the combo, which shows their Descrizione text.
                cmbVersioneSchema.Init(Parametri.ConnStringLav, "cmbVersioneSchema", "Descrizione", 0, elencoAllVoci)
            End Using

            'Dictionary tabella
            Using ctx As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                ' Table names come from the general database, sorted by description.
                Dim voci = ctx.TVociComboBoxs.Where(Function(x) x.Oggetto.Equals("cmbTabellaDuplicazione")).OrderBy(Function(x) x.Descrizione).ToList
                For Each voce In voci
                    ' Indexer assignment overwrites an existing key instead of failing, so
                    ' repeated calls to CaricaCombo, or duplicate Valore codes, update the lookup
                    ' without raising an error.
                    DictionaryTabella(voce.Valore) = voce.Descrizione
                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------------------
    Private Function CreaDictionaryValoriValidi(Tabella As Integer, Colonna As Integer) As List(Of String)
        ' Results are left in DictionaryValoriConsentiti, TipoTestValoriConsentiti and
        ' lblValoriConsentiti, which GridDuplicheDett_CellChanged reads on the next edit.
        CreaDictionaryValoriValidi = New List(Of String)

        ' Header of the label text; one line per dictionary value is appended after the Select.
        Dim MessaggioTooltip As String = "VALORI AMMESSI: " & vbCrLf
        Try
            ' Every branch starts as a list of exact values and only the range branches switch to
            ' DalAl.
            TipoTestValoriConsentiti = TipoTest.ElencoValori
            'Svuoto ogni volta il dictionary
            DictionaryValoriConsentiti.Clear()
            'Creo il dictonary in base alla tabella scelta in riga
            Select Case Tabella
                ' Tabella holds the numeric code of the row's target table, and Colonna is the
                ' clicked column.
                Case Tabelle.CampiPercipienti 'Campi percipienti
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            ' The minimum is added before the maximum because CellChanged reads
                            ' Keys(0) as the lower bound and Keys(1) as the upper bound; here the
                            ' range is 101 to 4000.
                            DictionaryValoriConsentiti(101) = "Valore minimo: " & 101
                            DictionaryValoriConsentiti(4000) = "Valore massimo: " & 4000
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            ' A lone empty key means only an empty cell is accepted; for example
                            ' "5" in D2 is marked as an error.
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 60 for D1 and A1, no values for D2 and A2, and Opzioni limited to
                ' "0", "1" or "2".
                Case Tabelle.AusiliariaMese
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(60) = "Valore massimo: " & 60
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("0") = "0 - Duplicazione Totale"
                            DictionaryValoriConsentiti("1") = "1 - Solo Valori"
                            DictionaryValoriConsentiti("2") = "2 - Solo Descrizioni"
                    End Select

                ' The bounds come from the smallest and largest NuTa stored for the current
                ' CodErogante.
                Case Tabelle.IRE
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabIrpefs.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.NuTa)
                                Dim max = ctx.ZTabIrpefs.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.NuTa)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 40 for D1 and A1, with D2, A2 and Opzioni accepting only an empty
                ' cell.
                Case Tabelle.TabDate
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(40) = "Valore massimo: " & 40
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Unlike most tables, D2 and A2 also use a numeric range here, 1 to 20, and
                ' Opzioni accepts "0", "1" or "2".
                Case Tabelle.Servizio
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(99) = "Valore massimo: " & 99
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(20) = "Valore massimo: " & 20
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("0") = "0 - Duplicazione Totale"
                            DictionaryValoriConsentiti("1") = "1 - Solo Valori"
                            DictionaryValoriConsentiti("2") = "2 - Solo Descrizioni"
                    End Select

                ' D1 and A1 range from 1 to 9, D2 and A2 take their bounds from the Iddeco values
                ' of this CodErogante, and Opzioni accepts "0" or "1".
                Case Tabelle.Categoria
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(9) = "Valore massimo: " & 9
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            'prendo l'elenco da db
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabCatDes.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Iddeco)
                                Dim max = ctx.ZTabCatDes.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Iddeco)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("0") = "0 - Non sostituire voci protette"
                            DictionaryValoriConsentiti("1") = "1 - Sostituisci voci protette"
                    End Select

                ' D1 and A1 accept a single character from a fixed set and stay under
                ' ElencoValori: the four symbols, digits 0 to 9 stored as "0" to "9", and
                ' uppercase letters A to Z from Chr(65) to Chr(90); matching is exact, so "b" is
                ' rejected.
                Case Tabelle.TrascodificaCategoria
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti("[") = "["
                            DictionaryValoriConsentiti("\") = "\"
                            DictionaryValoriConsentiti("]") = "]"
                            DictionaryValoriConsentiti("^") = "^"
                            For el As Integer = 0 To 9
                                DictionaryValoriConsentiti(el) = el
                            Next
                            For el As Integer = 65 To 90
                                DictionaryValoriConsentiti(Chr(el)) = Chr(el)
                            Next
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 60 for D1 and A1; the other columns accept only an empty cell.
                Case Tabelle.CodTipiRetribuzione
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(60) = "Valore massimo: " & 60
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the Idmans values stored for the current CodErogante.
                Case Tabelle.Mansioni
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabMansionis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Idmans)
                                Dim max = ctx.ZTabMansionis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Idmans)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 20 for D1 and A1; the other columns accept only an empty cell.
                Case Tabelle.OrdinamentoElaborati
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(20) = "Valore massimo: " & 20
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 9999 for D1 and A1, and Opzioni accepts "0" or "1".
                Case Tabelle.SistemaCalcolo
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(9999) = "Valore massimo: " & 9999
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("0") = "0 - Non sostituire voci protette"
                            DictionaryValoriConsentiti("1") = "1 - Sostituisci voci protette"
                    End Select

                ' The bounds come from the Idtab values stored for the current CodErogante.
                Case Tabelle.TabPersonalizzati
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabPersonaliExes.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Idtab)
                                Dim max = ctx.ZTabPersonaliExes.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Idtab)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 11 for D1 and A1; the other columns accept only an empty cell.
                Case Tabelle.IRETFR
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(11) = "Valore massimo: " & 11
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the general database and, unlike the other lookups, are not
                ' filtered by CodErogante.
                Case Tabelle.Contratti
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                                Dim min = ctx.TTabContrattis.Min(Function(x) x.Codice)
                                Dim max = ctx.TTabContrattis.Max(Function(x) x.Codice)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the Codi values stored for the current CodErogante.
                Case Tabelle.CausaliPresenze
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.PTabCauPres.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Codi)
                                Dim max = ctx.PTabCauPres.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Codi)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the Idschema values stored for the current CodErogante.
                Case Tabelle.InsPersonalizzato
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZCampiPerSchemis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Idschema)
                                Dim max = ctx.ZCampiPerSchemis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Idschema)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Every column of this table accepts only an empty cell.
                Case Tabelle.InsPersonalizzatoVM
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti("") = "Nessuno"
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 18 for D1 and A1; the other columns accept only an empty cell.
                Case Tabelle.CampiPersCedolino
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(18) = "Valore massimo: " & 18
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the Idcent values stored for the current CodErogante.
                Case Tabelle.CentriCosto
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabCentriCostos.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Idcent)
                                Dim max = ctx.ZTabCentriCostos.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Idcent)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Range 1 to 9 for D1 and A1; the other columns accept only an empty cell.
                Case Tabelle.Qualifiche
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            DictionaryValoriConsentiti(1) = "Valore minimo: " & 1
                            DictionaryValoriConsentiti(9) = "Valore massimo: " & 9
                            TipoTestValoriConsentiti = TipoTest.DalAl
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the Idcig values stored for the current CodErogante.
                Case Tabelle.AutorizzazioniCIG
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabCigs.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Idcig)
                                Dim max = ctx.ZTabCigs.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Idcig)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' The bounds come from the Idprospetto values stored for the current CodErogante.
                Case Tabelle.ProspettiContabili
                    Select Case Colonna
                        'QUI SI POSSONO INTERCETTARE TUTTE LE COLONNE CHE HANNO FIGUARDO CAMPI
                        Case Colonne.D1, Colonne.A1
                            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                                Dim min = ctx.ZTabProspContabilis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Min(Function(x) x.Idprospetto)
                                Dim max = ctx.ZTabProspContabilis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Max(Function(x) x.Idprospetto)
                                DictionaryValoriConsentiti(min) = "Valore minimo: " & min
                                DictionaryValoriConsentiti(max) = "Valore massimo: " & max
                                TipoTestValoriConsentiti = TipoTest.DalAl
                            End Using
                        'QUI LE COLONNE CON TEST SENZA VALORI AMMESSI
                        Case Colonne.D2, Colonne.A2
                            DictionaryValoriConsentiti("") = "Nessuno"
                        Case Colonne.Opzioni
                            DictionaryValoriConsentiti("") = "Nessuno"
                    End Select

                ' Reached with -1 when GridClick hits a column outside the validated ones, and
                ' with any table code that has no branch.
                Case Else
                    'Nessuna scelta fatta, posso inserire qualsiasi valore: metto un solo valore corretto affinchè lo stile resti standard
                    DictionaryValoriConsentiti("") = "Nessuno"
            End Select

            ' Lists the values in the order they were added, so a range shows its minimum line
            ' before its maximum line.
            For Each valore In DictionaryValoriConsentiti
                MessaggioTooltip &= valore.Value & vbCrLf
            Next
            ' The label is the only place where the allowed values are shown to the user.
            lblValoriConsentiti.Text = MessaggioTooltip
        Catch ex As Exception

        End Try
    End Function
    '-------------------------------------------------------------------------------------------------------------
    Private Sub CaricaTabella(ID As Integer)
        ' Any exception is swallowed, leaving the grid as it was before the call.
        Try
            ' ID is the schema selected in the combo; the rows returned replace the previous list.
            DatiGriglia = cTD.CaricaDupliche(Parametri.CodErogante, ID, Parametri.ConnStringLav)
            'Rilettura se vuota
            If DatiGriglia.Count = 0 Then
                ' An empty schema gets one placeholder row, numbered 1 for both Riga and Nuri, so
                ' the grid always has a row to edit.
                Dim aggiungi As New DuplicheDettGrid
                aggiungi.Modificata = False
                aggiungi.Riga = 1
                aggiungi.DaDB = False
                aggiungi.CodErogante = Parametri.CodErogante
                ' The placeholder takes its schema from the combo rather than from the ID
                ' parameter; the two match when called after a selection.
                aggiungi.Id = cmbVersioneSchema.Valore
                aggiungi.Nuri = 1
                ' Errore starts True so Conferma refuses to save until the placeholder row has
                ' been filled and checked.
                aggiungi.Errore = True
                DatiGriglia.Add(aggiungi)
            End If

            ' Clearing first keeps reloads from adding the same columns again.
            With GestGriglie
                .lColonne.Clear()
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.Modificata, {"MODIFICATA"}.ToList, False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.Riga, {"RIGA"}.ToList, False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.DaDB, {"DADB"}.ToList, False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.CodErogante, {"CODEROGANTE"}.ToList, True, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.ID, {"ID"}.ToList, True, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.Nuri, {"NURI"}.ToList, True, True, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                ' The Tabella column is the only one given a width, left alignment and the
                ' DictionaryTabella lookup.
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.Tabella, {"Tabella"}.ToList, False, True, "", True, 250, "", C1.Win.FlexGrid.TextAlignEnum.LeftCenter, 0, "", DictionaryTabella))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.D1, {"Da1 "}.ToList, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.A1, {"A1"}.ToList, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.D2, {"Da2"}.ToList, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.A2, {"A2"}.ToList, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.No, {"NO"}.ToList, True, True, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.Opzioni, {"Opzioni"}.ToList, True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New FeniceUCCore.cColonna(Colonne.Errore, {"Errore"}.ToList, True, True, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))

                .SolaLettura = False
                ' Row selection mode lets the user pick whole rows, which CopiaRigheSelezionate
                ' reads through RigheSelezionate.
                .SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.ListBox
                ' Resets the stored selected cell so the comparison in CellChanged does not use a
                ' value from the previous schema.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            ' After Init the grid is hidden when the ID is 1000 or more, which covers the blank
            ' combo entry.
            GridDuplicheDett.Init(DatiGriglia, GestGriglie)

            'Visibilità Tabella avvisi
            GridDuplicheDett.Visible = ID < 1000

        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------
    Private Sub GridDuplicheDett_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles GridDuplicheDett.GridCellChanged
        ' Any exception is swallowed, so a failed check leaves the row's Errore flag as set up to
        ' that point.
        Try
            With GridDuplicheDett.GestGriglia
                ' clip is the new text of the edited cell, compared below with the value saved
                ' when the cell was selected.
                Dim clip As String = sender.clip
                'Mi salvo l'oggetto che sto modificando
                Dim Oggetto = GridDuplicheDett.listaDatiGriglia.FirstOrDefault(Function(x) x.Riga.Equals(CInt(GridDuplicheDett.OutGrid(sender.RowSel, Colonne.Riga))))
                ' A grid row whose Riga has no matching object is ignored.
                If Not IsNothing(Oggetto) Then
                    'MODIFICATA
                    If .CellaSelezionata.valore <> clip Then
                        'Il valore inserito è diverso dal precedente
                        GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csModificata)
                        ' A changed value marks both the row and the whole grid as modified.
                        Oggetto.Modificata = True
                        ' Makes TestaDatiModificati ask for confirmation before a reload or close.
                        GridDuplicheDett.DatiModificati = True
                    Else
                        ' A value restored to its original keeps the modified style only if the
                        ' row was already changed by another edit.
                        If Oggetto.Modificata Then
                            'Il valore inserito è uguale a quello precedente, l'oggetto è già modificato: lascio modificato
                            GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csModificata)
                        Else
                            'Il valore inserito è uguale a quello precedente, l'oggetto non è modificato: resetto il valore
                            GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csStandard)
                        End If
                    End If
                    ' Errore is recomputed from the cells between D1 and Opzioni first, and the
                    ' checks below can only turn it on, never off.
                    Oggetto.errore = GridDuplicheDett.PresenzaErrore(sender.RowSel, Colonne.D1, Colonne.Opzioni)
                    'COLONNA TR: errore
                    If APWUtility.Utilità.Nz(GridDuplicheDett.OutGrid(sender.RowSel, Colonne.Tabella), "", True).ToString = String.Empty Then
                        'Il campo è vuoto e non va bene
                        GridDuplicheDett.SetCellStyle(sender.RowSel, Colonne.Tabella, .StiliCella.csErrore)
                        ' An empty Tabella cell always marks the row as in error, whichever column
                        ' was edited.
                        Oggetto.errore = True
                    End If
                    'OPZIONE IN BASE AL TIPO DI TEST
                    Select Case sender.ColSel
                        ' Only these columns are checked against the allowed values, which
                        ' GridClick built for this row's table and this column before the edit.
                        Case Colonne.Opzioni, Colonne.D1, Colonne.A1, Colonne.D2, Colonne.A2
                            ' A missing value becomes an empty string, which matches the lone
                            ' empty key of the columns that accept no value.
                            Dim str As String = APWUtility.Utilità.Nz(GridDuplicheDett.OutGrid(sender.RowSel, sender.ColSel), "", True)
                            Select Case TipoTestValoriConsentiti
                                Case TipoTest.DalAl
                                    If IsNumeric(str) Then
                                        ' Range test against the two stored bounds; for
                                        ' CampiPercipienti the bounds are 101 and 4000, so "50"
                                        ' and "4500" are errors while "150" passes on to the next
                                        ' check.
                                        If CInt(str) < CInt(DictionaryValoriConsentiti.Keys(0)) Or CInt(str) > CInt(DictionaryValoriConsentiti.Keys(1)) Then
                                            GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csErrore)
                                            Oggetto.errore = True
                                        ElseIf APWUtility.Utilità.Nz(GridDuplicheDett.OutGrid(sender.RowSel, Colonne.D1), 0, True) > CInt(APWUtility.Utilità.Nz(GridDuplicheDett.OutGrid(sender.RowSel, Colonne.A1), 0, True)) Then
                                            GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csErrore)
                                            Oggetto.errore = True
                                        End If
                                    Else 'Il campo non è numerico: colore in rosso
                                        ' Under a range test any non-numeric text, including an
                                        ' empty cell, is an error.
                                        GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csErrore)
                                        Oggetto.errore = True
                                    End If

                                Case TipoTest.ElencoValori
                                    ' Exact, case-sensitive key match; with Opzioni limited to
                                    ' "0", "1" and "2", the value "3" is rejected.
                                    If Not DictionaryValoriConsentiti.ContainsKey(str) Then
                                        GridDuplicheDett.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csErrore)
                                        Oggetto.errore = True
                                    End If
                            End Select
                    End Select
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------
    Private Sub GridDuplicheDett_GridClick(sender As Object, e As EventArgs) Handles GridDuplicheDett.GridClick
        ' Any exception is swallowed, leaving the previous allowed values in place.
        Try
            Select Case sender.colsel
                Case Colonne.Opzioni, Colonne.A1, Colonne.D1, Colonne.A2, Colonne.D2
                    ' The Tabella cell's code of the clicked row selects the branch in
                    ' CreaDictionaryValoriValidi.
                    CreaDictionaryValoriValidi(GridDuplicheDett.OutGrid(sender.RowSel, Colonne.Tabella), sender.colsel)
                Case Else
                    ' Passing -1 sends every other column to the Case Else branch, which accepts
                    ' any value.
                    CreaDictionaryValoriValidi(-1, sender.colsel)
            End Select
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------

    Private Sub UCCreaSchema_TastoPremuto(IDSchema As Integer) Handles UCCreaSchema.TastoPremuto
        'Quando viene premuto un tasto sulla usercontrol lo nascondo e carico lo schema appena creato (o al quale aggiunto delle righe)
        UCCreaSchema.Visible = False
        ' Reloads the combo so the schema just created is among its entries before it is selected.
        CaricaCombo()
        ' Selects the schema returned by the creation control, whether new or one that received
        ' rows.
        cmbVersioneSchema.Valore = IDSchema
    End Sub

    Private Sub GridDuplicheDett_GridRigheCopia() Handles GridDuplicheDett.GridRigheCopia
        ' Copy only fills RigheSelezionate; the grid rows are not changed.
        CopiaRigheSelezionate()
    End Sub

    Private Sub GridDuplicheDett_GridRigheIncolla() Handles GridDuplicheDett.GridRigheIncolla
        ' Paste adds copies of the stored rows to the current schema.
        IncollaRigheSelezionate()
    End Sub

    Private Sub GridDuplicheDett_GridRigheTaglia() Handles GridDuplicheDett.GridRigheTaglia
        ' Cut copies first, so the removed rows can still be pasted afterwards.
        CopiaRigheSelezionate()
        ' The selected rows are removed from the grid after their objects have been stored for
        ' pasting.
        GridDuplicheDett.EliminaRigheSelezionate(False)
    End Sub

    Private Sub GridDuplicheDett_GridRigheInserisci() Handles GridDuplicheDett.GridRigheInserisci
        ' A blank row for the current schema, numbered after the highest Riga and Nuri present.
        Dim newRow As New DuplicheDettGrid
        newRow.Modificata = False
        ' Max needs at least one row, which CaricaTabella guarantees by adding a placeholder to an
        ' empty schema.
        newRow.Riga = GridDuplicheDett.listaDatiGriglia.Max(Function(x) x.Riga) + 1
        ' Not from the database, so saving treats it as a new row.
        newRow.DaDB = False
        newRow.CodErogante = Parametri.CodErogante
        newRow.Id = CInt(cmbVersioneSchema.Valore)
        newRow.Nuri = GridDuplicheDett.listaDatiGriglia.Max(Function(x) x.Nuri) + 1
        ' Starts in error so the row cannot be saved until its Tabella and values have been filled
        ' and validated.
        newRow.Errore = True
        GridDuplicheDett.listaDatiGriglia.Add(newRow)
        GridDuplicheDett.AggiornaDataSet()
        ' Shows the empty Tabella cell of the new last row in the error style.
        GridDuplicheDett.SetCellStyle(GridDuplicheDett.UltimaRiga, Colonne.Tabella, GestGriglie.StiliCella.csErrore)
        ' Selects the new row so the user can start filling it.
        GridDuplicheDett.SelezionaUltimaRiga()
    End Sub
End Class
