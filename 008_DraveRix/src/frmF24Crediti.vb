' Edits the F24 tax credits of one CodErogante and, for the credit selected in the upper grid, the
' recoveries drawn from it, loading and saving both through GCreditiF24Class. Init stores the
' erogante code and two connection strings, then shows the form. The form's Load event builds the
' code lists and fills the credits grid, and choosing a credit row loads its recoveries into the
' lower grid. Both grids hold F24CreditiGrid rows whose column order follows the Colonne enum, and
' a recovery points to its credit through IdCredito. Conferma writes both grids, then reloads
' everything from the database.
Imports FeniceUCCore
Imports FeniceUCCore.GestioneMessaggi
Imports QUARETROEntityExt
Imports EvmeLin
Imports Microsoft.EntityFrameworkCore
Imports C1.Win.FlexGrid
Public Class frmF24Crediti
    ''' <summary>
    ''' Filled by Init before the form is shown; every database call and every new row's CodErogante
    ''' read from it.
    ''' </summary>
    Private Parametri As Variabili.SParametri
    Private DatiCrediti As New List(Of Object)
    ''' <summary>
    ''' Recoveries that CaricaRecuperi loaded for the credit last selected; btnCreditiElimina
    ''' refuses to delete while this list holds any item.
    ''' </summary>
    Private DatiRecuperi As New List(Of Object)
    ''' <summary>
    ''' Performs every load and save of credits and recoveries.
    ''' </summary>
    Private cTD As New GCreditiF24Class
    ''' <summary>
    ''' Column layouts for the two grids; each is cleared and rebuilt on every load, so repeated
    ''' reloads do not pile up columns.
    ''' </summary>
    Private GestGriglieCrediti As New GestioneGriglie
    Private GestGriglieRecuperi As New GestioneGriglie
    Private GestInput As New GestioneInput
    ''' <summary>
    ''' Commune codes, one per item, read once on Load and used to validate CodRegCom for section 3.
    ''' </summary>
    Private ElencoCodiciComune As List(Of String)
    ''' <summary>
    ''' One-item list holding the pipe-separated region codes, used as the CodRegCom drop-down for
    ''' section 2.
    ''' </summary>
    Private ElencoCodiciRegione As List(Of String)

#Region "Enumerazioni"
    'Elenco dei valori dei pulsanti della pulsantiera
    Private Enum E_Pulsanti
        Conferma = 1
        Chiudi = 2
    End Enum
    ' Elenco delle colonne del FlexGrid
    Private Enum Colonne
        Modificata = 1
        Riga = 2
        DaDB = 3
        CodErogante = 4
        ID = 5
        Sezione = 6
        CodTributo = 7
        CodRegCom = 8
        Importo = 9
        ImportoResiduo = 10
        Anno = 11
        Mese = 12
        Recupero = 13
        IDCredito = 14
    End Enum

#End Region
#Region "Costanti"
    ''' <summary>
    ''' Data rows start at this index because every column has a two-line caption.
    ''' GridCrediti_GridSelChange tests the same bound with the literal 2.
    ''' </summary>
    Private Const RigheIntestazione As Integer = 2

#End Region
#Region "Form"
    ''' <summary>
    ''' Parametri is filled before Show or ShowDialog because showing the form raises Load, which
    ''' already queries the database with these strings. With Dialog the call blocks until the form
    ''' closes.
    ''' </summary>
    Public Sub Init(CodErogante As Integer, ConnStringLav As String, ConnStringGen As String, Optional Dialog As Boolean = False)
        'Passaggio del connectionstring al modulo
        With Parametri
            .CodErogante = CodErogante
            .ConnStringLav = ConnStringLav
            .ConnStringGen = ConnStringGen
        End With
        If Dialog Then
            Me.WindowState = FormWindowState.Normal
            Me.ShowDialog()
        Else
            Me.WindowState = FormWindowState.Maximized
            Me.Show()
        End If

    End Sub

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Button ids are the E_Pulsanti values, which Pulsantiera_TastoPremuto casts back to pick
        ' the action.
        Pulsantiera.Configura(New List(Of clsButtonProperty) From {
                    New clsButtonProperty(E_Pulsanti.Conferma,
                                                  "Conferma",
                                                  BordoPulsante.ExtraLarge,
                                                  Nothing,
                                                  "Conferma",
                                                  "Salva il contenuto della tabella"),
                    New clsButtonProperty(E_Pulsanti.Chiudi,
                                                  "Chiudi",
                                                  BordoPulsante.ExtraLarge,
                                                  Nothing,
                                                  "Chiudi",
                                                  "Chiude la finestra senza salvare")},
                                  112,
                                  BordoPulsantiera.Normale,
                                  51)
        InizializzaPulsanti()

        ' Both lists are read once here and reused by the edit handlers for the whole life of the
        ' form.
        ElencoCodiciComune = CreaElenchi("CodiceComune")
        ElencoCodiciRegione = CreaElenchi("CodiceRegione")
        CaricaDati()

    End Sub
#End Region

#Region "Pulsanti"
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case CType(Tasto, E_Pulsanti)
            Case E_Pulsanti.Conferma
                'SALVA LE MODIFICHE
                cTD.SalvaCrediti(Parametri.CodErogante,
                                                   GridCrediti.listaDatiGriglia,
                                                   GridCrediti.listaDatiDaEliminare,
                                                   Parametri.ConnStringLav)
                cTD.SalvaCrediti(Parametri.CodErogante,
                                                   GridRecuperi.listaDatiGriglia,
                                                   GridRecuperi.listaDatiDaEliminare,
                                                   Parametri.ConnStringLav)
                ' What was deleted is stored now; the selected credit's recoveries are reloaded first: reloading the credits clears the selection.
                GridCrediti.listaDatiDaEliminare.Clear() : GridRecuperi.listaDatiDaEliminare.Clear()
                GridCrediti_GridSelChange(GridCrediti, EventArgs.Empty)
                CaricaDati()

            Case E_Pulsanti.Chiudi
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Sets up the four add and delete buttons beside the two grids, using the same size values as
    ''' the main button bar.
    ''' </summary>
    Private Sub InizializzaPulsanti()
        btnCreditiAggiungi.Init("Aggiungi Credito", BordoPulsante.ExtraLarge, Nothing, "Aggiungi#Aggiunge un elemento alla lista crediti",
                        112, 51)
        btnCreditiElimina.Init("Elimina Credito", BordoPulsante.ExtraLarge, Nothing, "Elimina#Elimina l'elemento selezionato dalla lista crediti",
                       112, 51)
        btnRecuperiAggiungi.Init("Aggiungi Recupero", BordoPulsante.ExtraLarge, Nothing, "Aggiungi#Aggiunge un elemento alla lista crediti recuperati",
                       112, 51)
        btnRecuperiElimina.Init("Elimina Recupero", BordoPulsante.ExtraLarge, Nothing, "Elimina#Elimina l'elemento selezionato dalla lista crediti recuperati",
                       112, 51)
    End Sub
    ''' <summary>
    ''' Builds the drop-down text for a grid column by joining the choices with '|' after a leading
    ''' blank, so the first choice is empty. For example, Sezione returns the single item ' |1 -
    ''' Erario|2 - Regione|3 - Enti Locali'. Tributo keys return a single code instead, and
    ''' CodiceComune returns one item per code. An unknown key returns an empty list, while most
    ''' callers index item 0.
    ''' </summary>
    Private Function CreaElenchi(Tipo As String) As List(Of String)
        Dim lElenchi As New List(Of String)
        Dim Elenco As String = " "
        Try
            Select Case Tipo
                Case "Sezione"
                    Elenco &= "|1 - Erario"
                    Elenco &= "|2 - Regione"
                    Elenco &= "|3 - Enti Locali"
                    lElenchi.Add(Elenco)
                Case "Anno"
                    ' Twelve choices, from next year down to ten years before the current one,
                    ' newest first.
                    For i As Integer = Today.Year + 1 To Today.Year - 10 Step -1
                        Elenco &= "|" & i
                    Next
                    lElenchi.Add(Elenco)
                Case "Mese"
                    For i As Integer = 1 To 12
                        ' Two-digit months, 01 through 12.
                        Elenco &= "|" & Format(i, "00")
                    Next
                    lElenchi.Add(Elenco)
                Case "TributoErario"
                    Elenco = "1627"
                    lElenchi.Add(Elenco)
                Case "TributoRegione"
                    Elenco = "1669"
                    lElenchi.Add(Elenco)
                Case "TributoEntiLocali"
                    Elenco = "1671"
                    lElenchi.Add(Elenco)
                Case "CodiceRegione"
                    Using rstDB As New APWGENContext(Parametri.ConnStringGen)
                        With rstDB
                            ' Regions with an empty code are skipped, so no second blank choice
                            ' follows the leading one.
                            For Each loopFR In .CoRegionis.Where(Function(x) x.Core <> String.Empty)
                                Elenco &= "|" & loopFR.Core
                            Next
                        End With
                    End Using
                    lElenchi.Add(Elenco)

                Case "CodiceComune"
                    Using DB As New APWGENContext(Parametri.ConnStringGen)
                        ' Replaces the list instead of adding a piped string, because these codes
                        ' are searched with Contains rather than shown as a drop-down.
                        lElenchi = (From y In DB.CoAnagraficas
                                    Select y.Codice).ToList
                    End Using
            End Select

        Catch ex As Exception
            ' Errors are only shown. The caller still gets lElenchi, which stays empty unless the
            ' failure came after it was filled.
            FinestraMessaggio(ex.Message & " in CreaElenchi", MsgBoxStyle.Exclamation)
        End Try

        Return lElenchi
    End Function
#End Region
#Region "Crediti"
    Private Sub btnCreditiAggiungi_TastoPremuto() Handles btnCreditiAggiungi.TastoPremuto
    ' A new credit gets the next row number after the largest present; for example, rows 1, 2 and
    ' 5 give 6. This needs at least one row in the list, since Max throws on an empty sequence.
    ' IdCredito equals the row's own Id, and the recoveries added under it copy that value.
    Dim oCD As New F24CreditiGrid With {
        .Modificata = False,
        .Riga = GridCrediti.listaDatiGriglia.Max(Function(x) x.Riga) + 1,
        .DaDB = False,
        .CodErogante = Parametri.CodErogante,
        .Id = Guid.NewGuid,
        .Sezione = String.Empty,
        .CodTributo = String.Empty,
        .CodRegCom = String.Empty,
        .Importo = 0,
        .ImportoResiduo = 0,
        .Anno = String.Empty,
        .Mese = String.Empty,
        .Recupero = False,
        .IdCredito = .Id
    }
        GridCrediti.listaDatiGriglia.Add(oCD)
        GridCrediti.AggiornaDataSet()

    End Sub

    Private Sub btnCreditiElimina_TastoPremuto() Handles btnCreditiElimina.TastoPremuto

        Try
            ' Deletion is refused while DatiRecuperi, the recoveries CaricaRecuperi loaded for the
            ' selected credit, holds any row.
            If Not DatiRecuperi.Any Then
                GridCrediti.EliminaRigaSelezionata()
            Else
                FinestraMessaggio("Impossibile eliminare!" & vbCrLf &
                                  "Esistono crediti recuperati.", MsgBoxStyle.Exclamation)

            End If

        Catch ex As Exception
            FinestraMessaggio(ex.Message & " btnCreditiElimina_TastoPremuto",
                              MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnRecuperiAggiungi_TastoPremuto() Handles btnRecuperiAggiungi.TastoPremuto
        ' The recovery inherits section, tribute code and region or commune code from the credit
        ' row selected in the upper grid. Its IdCredito is that credit's ID, the key
        ' CaricaRecuperi filters on. Its row number is one past the largest in the lower grid, so
        ' that list must not be empty.
        Dim oCD As New F24CreditiGrid With {
            .Modificata = False,
        .Riga = GridRecuperi.listaDatiGriglia.Max(Function(x) x.Riga) + 1,
        .DaDB = False,
        .CodErogante = Parametri.CodErogante,
        .Id = Guid.NewGuid,
        .Sezione = GridCrediti.OutGrid(GridCrediti.RowSel, Colonne.Sezione),
        .CodTributo = GridCrediti.OutGrid(GridCrediti.RowSel, Colonne.CodTributo),
        .CodRegCom = GridCrediti.OutGrid(GridCrediti.RowSel, Colonne.CodRegCom),
        .Importo = 0,
        .ImportoResiduo = 0,
        .Anno = String.Empty,
        .Mese = String.Empty,
        .Recupero = True,
        .IdCredito = GridCrediti.OutGrid(GridCrediti.RowSel, Colonne.ID)
    }
        GridRecuperi.listaDatiGriglia.Add(oCD)
        GridRecuperi.AggiornaDataSet()
        ' The lower panel is shown only while the recoveries grid has rows.
        SplitContainer3.Visible = GridRecuperi.listaDatiGriglia.Any

    End Sub

    Private Sub btnRecuperiElimina_TastoPremuto() Handles btnRecuperiElimina.TastoPremuto

        GridRecuperi.EliminaRigaSelezionata()
        SplitContainer3.Visible = GridRecuperi.listaDatiGriglia.Any

    End Sub

    ''' <summary>
    ''' Reloads the credits and rebuilds the column layout before handing both to GridCrediti.Init.
    ''' A failure, including an empty list from CreaElenchi indexed with (0), is only reported, and
    ''' the grid is then not re-initialised.
    ''' </summary>
    Private Sub CaricaDati()
        Try
            DatiCrediti = cTD.CaricaCrediti(Parametri.CodErogante, Parametri.ConnStringLav)
            With GestGriglieCrediti
                .lColonne.Clear()
                ' Each cColonna carries its Colonne index and two caption lines, one for each
                ' header row counted by RigheIntestazione.
                .lColonne.Add(New cColonna(Colonne.Modificata, {"", Colonne.Modificata.ToString.ToUpper}.ToList,
                               False, False))
                .lColonne.Add(New cColonna(Colonne.Riga, {"", Colonne.Riga.ToString.ToUpper}.ToList,
                               False, False))
                .lColonne.Add(New cColonna(Colonne.DaDB, {"", Colonne.DaDB.ToString.ToUpper}.ToList,
                               False, False))
                .lColonne.Add(New cColonna(Colonne.CodErogante, {"", Colonne.CodErogante.ToString.ToUpper}.ToList,
                               True, False))

                .lColonne.Add(New cColonna(Colonne.ID, {"", Colonne.ID.ToString.ToUpper}.ToList,
                               True, False))

                ' Sezione, Anno and Mese use the first item of CreaElenchi as their drop-down. The
                ' enum name must match a key there, or the empty result makes (0) throw.
                .lColonne.Add(New cColonna(Colonne.Sezione, {"SEZIONE", "F24"}.ToList,
                               False, True, "",
                               True, 120, "A",
                               TextAlignEnum.LeftCenter, 0,
                               CreaElenchi(Colonne.Sezione.ToString)(0)))
                ' Filled from the chosen Sezione in GridCrediti_CellChanged rather than typed.
                .lColonne.Add(New cColonna(Colonne.CodTributo, {"CODICE ", "TRIBUTO"}.ToList,
                               True, False, "",
                               True))

                .lColonne.Add(New cColonna(Colonne.CodRegCom, {"CODICE", "REG./COM."}.ToList,
                               True, True, "",
                               True, , , TextAlignEnum.LeftCenter, 4))

                .lColonne.Add(New cColonna(Colonne.Importo, {"IMPORTO", "CREDITO"}.ToList,
                               True, True, "N2",
                               True))

                .lColonne.Add(New cColonna(Colonne.ImportoResiduo, {"CREDITO", "RESIDUO"}.ToList,
                               True, False, "N2",
                               True))
                .lColonne.Add(New cColonna(Colonne.Anno, {"VALIDO DA", "ANNO"}.ToList,
                               False, True, "",
                               True, 60, "2",
                               TextAlignEnum.CenterCenter, 0, CreaElenchi(Colonne.Anno.ToString)(0)))
                .lColonne.Add(New cColonna(Colonne.Mese, {"VALIDO DA", "MESE"}.ToList,
                               False, True, "",
                               True, 60, "2",
                               TextAlignEnum.CenterCenter, 0, CreaElenchi(Colonne.Mese.ToString)(0)))
                .lColonne.Add(New cColonna(Colonne.Recupero, {"", Colonne.Recupero.ToString}.ToList,
                               True, True))

                .lColonne.Add(New cColonna(Colonne.IDCredito, {"", Colonne.IDCredito.ToString}.ToList,
                               True, True))


                .SolaLettura = False
                ' Starts with no selected cell and no remembered value.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            GridCrediti.Init(DatiCrediti, GestGriglieCrediti)
            GridCrediti.ToolTip = "Lista dei crediti da recuperare#"
        Catch ex As Exception
            FinestraMessaggio(ex.Message & " in CaricaDati", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same column scheme as CaricaDati but with recovery captions, where Anno and Mese
    ''' give when the amount was recovered. IDCredito selects which credit's recoveries are loaded.
    ''' </summary>
    Private Sub CaricaRecuperi(IDCredito As Guid)
        Try
            DatiRecuperi = cTD.CaricaRecuperi(Parametri.CodErogante, IDCredito, Parametri.ConnStringLav)
            With GestGriglieRecuperi
                .lColonne.Clear()

                .lColonne.Add(New cColonna(Colonne.Modificata, {"", Colonne.Modificata.ToString.ToUpper}.ToList,
                               False, False))
                .lColonne.Add(New cColonna(Colonne.Riga, {"", Colonne.Riga.ToString.ToUpper}.ToList,
                               False, False))
                .lColonne.Add(New cColonna(Colonne.DaDB, {"", Colonne.DaDB.ToString.ToUpper}.ToList,
                               False, False))
                .lColonne.Add(New cColonna(Colonne.CodErogante, {"", Colonne.CodErogante.ToString.ToUpper}.ToList,
                               True, False))

                .lColonne.Add(New cColonna(Colonne.ID, {"", Colonne.ID.ToString.ToUpper}.ToList,
                               True, False))

                .lColonne.Add(New cColonna(Colonne.Sezione, {"", Colonne.Sezione.ToString.ToUpper}.ToList,
                               True, True))
                .lColonne.Add(New cColonna(Colonne.CodTributo, {"CODICE ", "TRIBUTO"}.ToList,
                               True, False))

                .lColonne.Add(New cColonna(Colonne.CodRegCom, {"CODICE", "REG./COM."}.ToList,
                               True, True))

                .lColonne.Add(New cColonna(Colonne.Importo, {"IMPORTO", "RECUPERATO"}.ToList,
                               True, True, "N2",
                               True))

                .lColonne.Add(New cColonna(Colonne.ImportoResiduo, {"", "RESIDUO"}.ToList,
                               True, True))
                .lColonne.Add(New cColonna(Colonne.Anno, {"RECUPERATO IN", "ANNO"}.ToList,
                               False, True, "",
                               True, 60, "2",
                               TextAlignEnum.CenterCenter, 0, CreaElenchi(Colonne.Anno.ToString)(0)))
                .lColonne.Add(New cColonna(Colonne.Mese, {"RECUPERATO IN", "MESE"}.ToList,
                               False, True, "",
                               True, 60, "2",
                               TextAlignEnum.CenterCenter, 0, CreaElenchi(Colonne.Mese.ToString)(0)))
                .lColonne.Add(New cColonna(Colonne.Recupero, {"", Colonne.Recupero.ToString}.ToList,
                               True, True))

                .lColonne.Add(New cColonna(Colonne.IDCredito, {"", Colonne.IDCredito.ToString}.ToList,
                               True, True))

                .SolaLettura = False
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With


            GridRecuperi.Init(DatiRecuperi, GestGriglieRecuperi)
            GridRecuperi.ToolTip = "Lista dei crediti recuperati#"
            ' Hides the lower panel when the credit has no recoveries.
            SplitContainer3.Visible = DatiRecuperi.Any
        Catch ex As Exception
            FinestraMessaggio(ex.Message & " in CaricaRecuperi", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub GridCrediti_GridSelChange(sender As Object, e As EventArgs) Handles GridCrediti.GridSelChange
        ' Rows 0 and 1 are the caption rows, so only data rows load recoveries. The ID column
        ' holds the credit's Guid.
        If GridCrediti.RowSel >= 2 Then
            CaricaRecuperi(GridCrediti.OutGrid(GridCrediti.RowSel, Colonne.ID))
        End If

    End Sub
    Private Sub GridCrediti_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles GridCrediti.GridCellChanged
        With GridCrediti.GestGriglia
            If sender.RowSel >= RigheIntestazione Then
                ' Text of the selected cell after the edit.
                Dim ValoreCella As String = sender.clip

                ' The data object is matched through the Riga column instead of the grid row
                ' index. If none matches, the handler does nothing.
                Dim rigaSelezionata = (GridCrediti.listaDatiGriglia.FirstOrDefault(Function(x) x.Riga.Equals(CInt(GridCrediti.OutGrid(sender.RowSel, Colonne.Riga)))))
                If Not IsNothing(rigaSelezionata) Then
                    ' A value different from the stored cell value marks the row as changed. Once
                    ' changed, a row keeps the modified style even if this cell is put back, and
                    ' only untouched rows return to the standard style.
                    If .CellaSelezionata.valore <> ValoreCella Then
                        GridCrediti.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csModificata)
                        rigaSelezionata.Modificata = True
                    ElseIf rigaSelezionata.Modificata Then
                        GridCrediti.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csModificata)
                    Else
                        GridCrediti.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csStandard)
                    End If
                    Select Case sender.colsel
                        Case Colonne.Sezione
                            Dim pCodTributo As String = String.Empty
                            Dim Sezione As String = GridCrediti.OutGrid(sender.RowSel, sender.ColSel)
                            If Not Sezione = String.Empty Then
                                ' Only the first character picks the tribute code, so choosing '2
                                ' - Regione' writes the TributoRegione code into CodTributo. An
                                ' empty section, or the blank ' ' choice whose first character
                                ' matches no case, writes an empty code.
                                Select Case Sezione.Substring(0, 1)
                                    Case "1"
                                        pCodTributo = CreaElenchi("TributoErario")(0)
                                    Case "2"
                                        pCodTributo = CreaElenchi("TributoRegione")(0)
                                    Case "3"
                                        pCodTributo = CreaElenchi("TributoEntiLocali")(0)
                                End Select
                            End If
                            GridCrediti.InGrid(sender.RowSel, Colonne.CodTributo, pCodTributo)
                        Case Colonne.CodRegCom

                            Dim Sezione As String = GridCrediti.OutGrid(sender.RowSel, Colonne.Sezione)
                            If Not Sezione = String.Empty Then
                                Select Case Sezione.Substring(0, 1)
                                    Case "3"
                                        ' Only section 3 is checked here. An upper-cased value
                                        ' found among the commune codes is written back through
                                        ' FormattaValore with 'U'; otherwise the cell gets the
                                        ' error style and keeps what was typed.
                                        If ElencoCodiciComune.Contains(ValoreCella.ToUpper) Then
                                            GridCrediti.InGrid(sender.RowSel, sender.ColSel, GestInput.FormattaValore(ValoreCella, "U"))
                                        Else
                                            GridCrediti.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csErrore)
                                        End If
                                End Select
                            End If
                    End Select
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' Uses the same change tracking as the credits grid, without the derived columns.
    ''' </summary>
    Private Sub GridRecuperi_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles GridRecuperi.GridCellChanged
        With GridRecuperi.GestGriglia
            If sender.RowSel >= RigheIntestazione Then

                Dim ValoreCella As String = sender.clip

                Dim rigaSelezionata = (GridRecuperi.listaDatiGriglia.FirstOrDefault(Function(x) x.Riga.Equals(CInt(GridRecuperi.OutGrid(sender.RowSel, Colonne.Riga)))))
                If Not IsNothing(rigaSelezionata) Then
                    If .CellaSelezionata.valore <> ValoreCella Then
                        GridRecuperi.SetCellStyle(sender.RowSel,
                                                                sender.ColSel, .StiliCella.csModificata)
                        rigaSelezionata.Modificata = True

                    ElseIf rigaSelezionata.Modificata Then
                        GridRecuperi.SetCellStyle(sender.RowSel,
                                                                sender.ColSel, .StiliCella.csModificata)
                    Else
                        GridRecuperi.SetCellStyle(sender.RowSel,
                                                            sender.ColSel, .StiliCella.csStandard)
                    End If


                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets the CodRegCom choices before an edit, based on the row's full section text. Erario gets
    ''' a single blank choice, Regione gets the region codes, and Enti Locali gets an empty list,
    ''' with its entry checked afterwards against ElencoCodiciComune. Any other section text sets no
    ''' list here.
    ''' </summary>
    Private Sub GridCrediti_GridBeforeEdit(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles GridCrediti.GridBeforeEdit

        Select Case e.Col

            Case Colonne.CodRegCom
                Select Case GridCrediti.OutGrid(e.Row, Colonne.Sezione)
                    Case "1 - Erario"
                        GridCrediti.ImpostaComboList(" ", Colonne.CodRegCom)


                    Case "2 - Regione"
                        GridCrediti.ImpostaComboList(ElencoCodiciRegione(0), Colonne.CodRegCom)


                    Case "3 - Enti Locali"
                        GridCrediti.ImpostaComboList("", Colonne.CodRegCom)

                End Select


        End Select
    End Sub

#End Region
End Class
