' Loads TTabGlaCodAtts into the inherited combo box as "code - description" items plus a "00 -
' Nessuno" entry, then copies the shown text to TooltipTesto. A load failure only shows a message.
Imports EvmeLin.Models
Imports EvmeLin
Public Class cmbCodAttGla
    Inherits ucComboBox

    Private CodAttTA As Object
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then Me.cmbBox.Width = Larghezza
        Try
            Using bo As New APWGENContext(ConnString)
                ' One default item is projected per table row, so an empty table leaves no default
                ' entry at all.
                Dim DefaultCodAttItem = (From a In bo.TTabGlaCodAtts.AsEnumerable()
                                         Select Codice = "00", Descri = "", C = "00 - Nessuno")

                ' Codice is text, so ordering by C is textual: a code "10" sorts before "9".
                Me.CodAttTA = DefaultCodAttItem.Union((From a In bo.TTabGlaCodAtts
                                         Select a.Codice, a.Descri, C = a.Codice + " - " + a.Descri)).OrderBy(Function(a) a.C).ToList

                Me.cmbBox.ItemsValueMember = "Codice"
                Me.cmbBox.ItemsDisplayMember = "C"
                Me.cmbBox.ItemsDataSource = CodAttTA
            End Using
            Me.TooltipTesto = Me.cmbBox.Text

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


End Class
