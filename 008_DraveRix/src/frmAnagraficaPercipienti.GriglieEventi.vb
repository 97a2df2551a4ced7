' Handles cell edits and row selection for two grids on the percipienti form: a DP value grid and
' a family-member grid. On each cell change, the typed text is normalised through GestInput,
' written back into the grid, and compared with the value the cell held when it was selected. That
' comparison picks a modified, standard or error/warning style for the cell. The matching row
' object in listaDatiGriglia is found by its IDRigaEnte and its modified flag is set, so once a
' change has been recorded the cell keeps the modified style even if the old text is typed back.
' Selecting a DP row reloads the DPRange1 control for that row's number, and every handler
' swallows exceptions silently.
Imports System.Data.Common
Imports System.Linq.Expressions
Imports SyriVio
Imports BrisaLia
Imports APWEntityEXT.Extensions
Imports EvmeLin
Imports MiriMex
Imports MiriMex.Esteso
Imports C1.Win.FlexGrid
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports Microsoft.EntityFrameworkCore.Internal
Imports ToolTip = C1.Win.SuperTooltip.C1SuperTooltip
Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    Private Sub GridDP_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles GridDP.GridCellChanged
        Try
            Dim GestGriglia As FeniceUCCore.GestioneGriglie = GridDP.GestGriglia
            Dim cValoreCella As String
            ' Only the two value columns are handled; edits in any other column leave the cell as
            ' typed.
            If (sender.colsel = ColonneDP.ValoreDPPer OrElse sender.colsel = ColonneDP.ValoreDPEla) Then
                cValoreCella = sender.clip
                Select Case sender.colsel
                    Case ColonneDP.ValoreDPPer, ColonneDP.ValoreDPEla
                        ' The format code depends on the row's Tipo: C uses "U", D uses "A" and N
                        ' uses "N5". For any other type the raw text is kept and ValoreValido is
                        ' not set here, so whatever value it already holds decides the branch
                        ' below.
                        Select Case GridDP.OutGrid(sender.RowSel, ColonneDP.Tipo)
                            Case "C"
                                ' formatta il campo
                                cValoreCella = GestInput.FormattaValore(sender.clip, "U")
                            Case "D"
                                cValoreCella = GestInput.FormattaValore(sender.clip, "A")
                            Case "N"
                                cValoreCella = GestInput.FormattaValore(sender.clip, "N5")
                        End Select
                End Select

                If GestInput.ValoreValido Then
                    GridDP.InGrid(sender.rowSel, sender.ColSel, cValoreCella)

                    ' First throws if no row object has this ID; the empty Catch then ends the
                    ' handler after the grid text has already been updated.
                    Dim ReDP As Object = GridDP.listaDatiGriglia.First(Function(x) x.IDRigaEnte = GridDP.OutGrid(sender.RowSel, ColonneDP.ID))

                    ' The formatted value is compared, not the raw text, so input that formats
                    ' back to the original value counts as unchanged.
                    If GestGriglia.CellaSelezionata.valore <> cValoreCella Then
                        GridDP.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csModificata)

                        Select Case sender.colsel
                            Case ColonneDP.ValoreDPPer
                                ReDP.ModificataPer = True
                            Case ColonneDP.ValoreDPEla
                                ReDP.ModificataEla = True
                        End Select
                    Else
                        ' The flags are per column, so a row's Per and Ela values track their
                        ' modified state independently.
                        Select Case sender.colsel
                            Case ColonneDP.ValoreDPPer
                                If (ReDP.ModificataPer) Then
                                    GridDP.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csModificata)
                                Else
                                    GridDP.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csStandard)
                                End If

                            Case ColonneDP.ValoreDPEla
                                If (ReDP.ModificataEla) Then
                                    GridDP.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csModificata)
                                Else
                                    GridDP.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csStandard)
                                End If
                        End Select


                    End If
                Else
                    GridDP.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csErrore)
                End If
            End If

            GestGriglia = Nothing
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridDP_GridSelChange(sender As Object, e As EventArgs) Handles GridDP.GridSelChange
        ' Row 0 is skipped, so no DPRange1 lookup is made for it.
        If sender.RowSel > 0 Then
            Try
                ' DPRange1 is re-initialised with the selected row's Numero and both connection
                ' strings, then shown only when Pieno reports that it holds data.
                DPRange1.Init(Parametri.CodErogante, GridDP.OutGrid(sender.RowSel, ColonneDP.Numero), Parametri.ConnStringLav, Parametri.ConnStringGen, "")

                DPRange1.Visible = DPRange1.Pieno


            Catch ex As Exception

            End Try
        End If


    End Sub

    Private Sub GridFamiliari_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles GridFamiliari.GridCellChanged
        Try
            Dim GestGriglia As FeniceUCCore.GestioneGriglie = GridFamiliari.GestGriglia
            Dim cValoreCella As String


            ' The range test relies on the ColonneFami values from cConiugeFiglio to
            ' cNMesiDetr21Anni being contiguous; columns outside that range are ignored.
            If (sender.colsel >= ColonneFami.cConiugeFiglio) AndAlso (sender.colsel <= ColonneFami.cNMesiDetr21Anni) Then
                cValoreCella = sender.clip

                Select Case sender.colsel
                    Case ColonneFami.cCF
                        ' formatta il campo
                        cValoreCella = GestInput.FormattaValore(sender.clip, "F")

                    Case ColonneFami.cColC

                        ' Any non-empty entry becomes the single flag letter, so this column
                        ' behaves as a checkbox stored as "C" or empty.
                        cValoreCella = IIf(sender.clip <> String.Empty, "C", String.Empty)
                        GestInput.ValoreValido = True
                    Case ColonneFami.cAffDet100

                        cValoreCella = IIf(sender.clip <> String.Empty, "X", String.Empty)
                        GestInput.ValoreValido = True

                    ' Other columns in range are accepted as typed, so only cCF can fail
                    ' validation.
                    Case Else
                        GestInput.ValoreValido = True
                End Select

                If GestInput.ValoreValido Then
                    GridFamiliari.InGrid(sender.rowSel, sender.ColSel, cValoreCella)

                    Dim ReFamiliari As Object = GridFamiliari.listaDatiGriglia.First(Function(x) x.IDRigaEnte = GridFamiliari.OutGrid(sender.RowSel, ColonneFami.Fami_ID))
                    If GestGriglia.CellaSelezionata.valore <> cValoreCella Then
                        GridFamiliari.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csModificata)
                        ' A single Modificata flag covers the whole family row, unlike the
                        ' per-column flags of the DP grid.
                        ReFamiliari.Modificata = True
                    Else

                        If (ReFamiliari.Modificata) Then
                            GridFamiliari.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csModificata)
                        Else
                            GridFamiliari.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csStandard)
                        End If

                    End If
                Else
                    ' A failed cCF value gets the warning style here, whereas the DP grid marks
                    ' invalid input with the error style.
                    GridFamiliari.SetCellStyle(sender.RowSel, sender.ColSel, GestGriglia.StiliCella.csWarning)
                End If

            End If

            GestGriglia = Nothing
        Catch ex As Exception

        End Try
    End Sub
End Class
