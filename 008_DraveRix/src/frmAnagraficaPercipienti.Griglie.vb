' Builds and fills three grids on the form: family members, DP entries and addresses. The family
' and DP grids share the form-level GestGriglie column set, so each loader first calls its Setta
' method to rebuild that set, then fetches a list from the data layer and passes both to the
' grid's Init before styling rows. The addresses grid uses its own local GestioneGriglie and never
' touches the shared one. Ticking chkMostraElaborati rebuilds the DP column set and reapplies it
' to the existing grid without reloading data. Each routine reports exceptions through
' GestioneMessaggi.GestisciErrore with its own name and does not rethrow, so callers carry on.
Imports FeniceUCCore
Imports QUARETROEntityExt

Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    '*** area variabili

#Region "Area controlli"

#End Region
    ''' <summary>
    ''' Each header is a two-string list. Columns 6–9 share the first string "Relazione di
    ''' parentela" and differ in the second. Columns 16–17 share "N. mesi detraz.". Single-line
    ''' headers pad the second string with "".
    ''' </summary>
    Private Sub SettaGrigliaFamiliari()
        Try


            With GestGriglie
                ' Clearing is required because GestGriglie may still hold the DP columns from
                ' SettaGrigliaDP. Without it, the family columns would be appended after them.
                .lColonne.Clear()
                .lColonne.Add(New cColonna(1, New String() {"MODIFICATA", ""}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(2, New String() {"RIGA", ""}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(3, New String() {"DADB", ""}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))

                .lColonne.Add(New cColonna(4, New String() {"N.", ""}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(5, New String() {"", ""}.ToList(), True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(6, New String() {"Relazione di parentela", "C/F1/F"}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(7, New String() {"Relazione di parentela", "Ascend."}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(8, New String() {"Relazione di parentela", "Disabile"}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(9, New String() {"Relazione di parentela", "Non asc."}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(10, New String() {"Codice fiscale familiare", ""}.ToList(), True, True, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.LeftCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(11, New String() {"Mesi", ""}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(12, New String() {"Min 3", "anni"}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(13, New String() {"% detraz.", ""}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(14, New String() {"C", ""}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(15, New String() {"Affidam.", "det.100%"}.ToList(), False, True, "", True, 60, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(16, New String() {"N. mesi detraz.", "figli gen/feb"}.ToList(), False, True, "", True, 90, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(17, New String() {"N. mesi detraz.", "figli >= 21 anni"}.ToList(), False, True, "", True, 90, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .SolaLettura = False
                ' Resets the selected cell to row 0, column 0 with no value, so a selection
                ' recorded under the previous column set is not carried into this grid.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SettaGrigliaFamiliari")
        End Try
    End Sub
    Private Sub CaricaGrigliaFamiliari()
        Try
            ' The column set must be rebuilt before Init, since GestGriglie may currently describe
            ' the DP grid.
            SettaGrigliaFamiliari()
            ' The result is kept in the form field listaDatiFami rather than a local variable,
            ' unlike the address list, so it stays reachable after loading.
            listaDatiFami = cFami.CaricaFamiliari(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
            GridFamiliari.Init(listaDatiFami, GestGriglie)
            ' Colours only data rows: the loop runs from the grid's Fixed row count, the first
            ' non-header row, to the last row. If the list is empty, the loop body does not run.
            For k As Integer = GridFamiliari.GridRows().Fixed To GridFamiliari.GridRows().Count - 1
                ControlloColoreFamiliari(k, True)
            Next
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaGrigliaFamiliari")
        End Try
    End Sub
    Private Sub SettaGrigliaDP()
        Try
            With GestGriglie
                .lColonne.Clear()
                .lColonne.Add(New cColonna(1, New String() {"MODIFICATAPER"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(2, New String() {"MODIFICATAELA"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(3, New String() {"RIGA"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(4, New String() {"DADB"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(5, New String() {"DP"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(6, New String() {"Tipo"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(7, New String() {"Descrizione"}.ToList(), False, False, "", True, 200, "", C1.Win.FlexGrid.TextAlignEnum.LeftCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(8, New String() {"Permanente"}.ToList(), False, True, "", True, 150, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                ' This is the one column whose arguments vary at run time. The fourth argument
                ' comes from the Flst value of ListaDati(0) through Utilità.Nz and CBool. The
                ' sixth follows chkMostraElaborati.Checked. If ListaDati is empty, indexing it
                ' throws, the Catch reports it, and SolaLettura and the selection reset below are
                ' skipped.
                .lColonne.Add(New cColonna(9, New String() {"Elaborato"}.ToList(), False, CBool(Utilità.Nz(ListaDati(0).Flst, False, True)), "", chkMostraElaborati.Checked, 150, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .SolaLettura = False
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SettaGrigliaDP")
        End Try
    End Sub
    ''' <summary>
    ''' Same order as the family loader: rebuild the shared columns, load listaDatiDP, Init the
    ''' grid, then style the Tipo cell of each row.
    ''' </summary>
    Private Sub CaricaGrigliaDP()
        Try
            SettaGrigliaDP()
            listaDatiDP = cDP.CaricaDP(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, 4000, Parametri.ConnStringLav)
            GridDP.Init(listaDatiDP, GestGriglie)
            ' Starts at row 1, treating row 0 as the only header row; every DP column header has a
            ' single string.
            For k As Integer = 1 To GridDP.GridRows().Count - 1
                ' Column 6 is the "Tipo" column. Its text picks the style that ImpostaStileTipoDP
                ' applies to that same cell.
                ImpostaStileTipoDP(CStr(GridDP.OutGrid(k, 6)), k)
            Next
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaGrigliaDP")
        End Try
    End Sub
    ''' <summary>
    ''' Maps a Tipo code to a style for column 6 of the given row. For example, "C" at row 2500 gets
    ''' csDPCodiceXL and "C" at row 12 gets csDPCodice. "D" and "N" get the data and number styles.
    ''' Any other value, including an empty one, leaves the cell style untouched.
    ''' </summary>
    Private Sub ImpostaStileTipoDP(ByVal Valore As String, riga As Integer)
        Try
            ' cStyle is only a local alias for the shared GestGriglie. Setting it to Nothing
            ' afterwards drops the local reference, not the shared object.
            Dim cStyle As GestioneGriglie = GestGriglie

            Select Case Valore
                Case "C"
                    ' The switch happens strictly above row 2000, so row 2000 itself still gets
                    ' csDPCodice.
                    If riga > 2000 Then
                        GridDP.SetCellStyle(riga, 6, cStyle.StiliCella.csDPCodiceXL)
                    Else
                        GridDP.SetCellStyle(riga, 6, cStyle.StiliCella.csDPCodice)
                    End If
                Case "D"
                    GridDP.SetCellStyle(riga, 6, cStyle.StiliCella.csDPData)
                Case "N"
                    GridDP.SetCellStyle(riga, 6, cStyle.StiliCella.csDPNumero)
            End Select
            cStyle = Nothing
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "ImpostaStileTipoDP")
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilding the columns re-reads chkMostraElaborati.Checked for column 9. SetGrid then
    ''' applies the new set to GridDP without calling CaricaDP again, so the loaded rows stay as
    ''' they are. This overwrites GestGriglie even if it last held the family columns.
    ''' </summary>
    Private Sub chkMostraElaborati_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostraElaborati.CheckedChanged
        SettaGrigliaDP()
        GridDP.SetGrid(GestGriglie)
    End Sub

    ''' <summary>
    ''' Public, unlike the other loaders. Its list and column set are local, so it can run before or
    ''' after the family and DP loaders without affecting the shared GestGriglie.
    ''' </summary>
    Public Sub CaricaDatiIndirizzi()
        Try
            Dim listaDatiIndiri As List(Of Object)
            Dim cIndiri As New AnaIndirizziClass
            listaDatiIndiri = cIndiri.CaricaTabella(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
            Dim GestGriglieIndi As New GestioneGriglie
            With GestGriglieIndi
                .lColonne.Clear()
                .lColonne.Add(New cColonna(1, New String() {"MODIFICATA"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(2, New String() {"RIGA"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(3, New String() {"DADB"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                ' CodErogante and CodPercipiente are carried in the rows but configured like
                ' MODIFICATA, RIGA and DADB rather than like the address columns from 6 onward.
                .lColonne.Add(New cColonna(4, New String() {"CodErogante"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(5, New String() {"CodPercipiente"}.ToList(), False, False, "", False, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))

                .lColonne.Add(New cColonna(6, New String() {"Indirizzo"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.LeftCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(7, New String() {"Comune"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.LeftCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(8, New String() {"Prov."}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(9, New String() {"CAP"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(10, New String() {"Cod.Comune"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(11, New String() {"Inizio Validità"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(12, New String() {"Fine Validità"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.CenterCenter, 0, "", Nothing))
                .lColonne.Add(New cColonna(13, New String() {"Blocco"}.ToList(), True, False, "", True, -1, "", C1.Win.FlexGrid.TextAlignEnum.RightCenter, 0, "", Nothing))
                ' This is the only grid here configured with SolaLettura True. The family and DP
                ' column sets set it to False.
                .SolaLettura = True
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            ' Init receives the local GestGriglieIndi, so the address grid's columns are
            ' independent of whatever GestGriglie currently describes.
            GridIndirizzi.Init(listaDatiIndiri, GestGriglieIndi)

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaDatiIndirizzi")
        End Try

    End Sub


End Class
