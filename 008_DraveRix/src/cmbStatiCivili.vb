' Fills the inherited combo box with the rows of TTabStatoCiviles through APWGENContext, plus a "0
' - Nessuno" entry, sorted by display text. Init must run before the box lists anything, and a
' load error is shown in a message box.
Imports EvmeLin

Public Class cmbStatiCivili
    Inherits ucComboBox

    Dim StatiCiviliTA As Object
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbBox.Width = Larghezza

        Try
            Using context As New APWGENContext(ConnString)
                ' Anonymous types with Key fields compare by value, so Union keeps a single "0 -
                ' Nessuno" row. With an empty table, that row is absent.
                Dim ent = context.TTabStatoCiviles.AsEnumerable().Select(Function(a) New With {Key .Codice = "0", Key .Descrizione = "", Key .C = "0 - Nessuno"}).Union(context.TTabStatoCiviles.Select(Function(a) New With {Key .Codice = CStr(a.Codice), Key .Descrizione = a.Descrizione, Key .C = a.Codice & " - " & a.Descrizione}))

                ' The sort is by text, so "10 - X" comes before "2 - Y".
                StatiCiviliTA = ent.OrderBy(Function(a) a.C).ToList()
                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = StatiCiviliTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
