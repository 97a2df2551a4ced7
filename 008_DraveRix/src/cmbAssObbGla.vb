' Binds cmbBox to the TTabGlaAssObbs entries shown as "Codice - Descri", adds a "000 - Nessuno"
' entry, and copies the shown text to TooltipTesto.
Imports EvmeLin
Imports EvmeLin.Models

Public Class cmbAssObbGla
    Private AssObbTA
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then
            cmbBox.Width = Larghezza
        End If

        Try
            Using ctx As New APWGENContext(ConnString)
                ' The placeholder is produced once per table row and merged into one entry by
                ' Union, so it appears only when the table has rows. It is sorted among the others
                ' by C.
                AssObbTA = (From a As TTabGlaAssObb In ctx.TTabGlaAssObbs.AsEnumerable()
                            Select Codice = "000", Descri = "", C = "000 - Nessuno"
                      ).Union(From a As TTabGlaAssObb In ctx.TTabGlaAssObbs
                              Select Codice = a.Codice,
                                     Descri = a.Descri,
                                     C = String.Concat(a.Codice, " - ", a.Descri)).OrderBy(Function(a) a.C).ToList

                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"

                cmbBox.ItemsDataSource = AssObbTA
            End Using
            ' Runs after the data source is set, so the tooltip matches the text the box shows
            ' once binding is done.
            Me.TooltipTesto = cmbBox.Text
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal)
        End Try

    End Sub
End Class
