' Fills the inherited combo box from the TTabNatGius table through APWGENContext, with a blank
' first entry. Init must run before the box lists anything, and a load error is shown in a message
' box.
Imports EvmeLin

Public Class cmbTabNatGiu
    Inherits ucComboBox

    Dim StatiTA As Object
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbBox.Width = Larghezza

        Try
            Using context As New APWGENContext(ConnString)
                ' Formatting runs in memory after ToList. For example, code 7 gives the value "7"
                ' and the text "07 - description".
                Dim ent = context.TTabNatGius.Select(Function(a) New With {.Codice = a.Codice, .Descrizione = a.Descrizione}).ToList.Select(Function(a) New With {.Codice = a.Codice.ToString, .Descrizione = a.Descrizione, .C = a.Codice.ToString("00") & " - " & a.Descrizione})
                StatiTA = ent.ToList

                ' The empty entry at index 0 allows no selection.
                StatiTA.Insert(0, New With {.Codice = "", .Descrizione = "", .C = ""})

                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = StatiTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
