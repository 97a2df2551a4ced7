' Loads situation codes from the database into the inherited combo box, with a blank leading
' entry, showing "code - description" text and binding the code as the value.
Imports System.Windows.Forms
Imports EvmeLin

Public Class cmbTabSituaz
    Inherits ucComboBox

    Private StatiTA As Object

    Sub Init(ConnString As String, Optional ByVal Larghezza As Integer = Nothing)
        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using ctx As New APWGENContext(ConnString)
                'Popola l'elenco
                StatiTA = ctx.TTabSituazs.AsEnumerable().Select(Function(a) New With {Key .Codice = "", Key .Descrizione = "", Key .C = ""}).Union(
                ctx.TTabSituazs.Select(Function(a) New With {Key .Codice = CStr(a.Codice), Key .Descrizione = a.Descrizione,
                    Key .C = a.Codice & " - " & a.Descrizione})).OrderBy(Function(a) a.Codice).ToList()
                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = StatiTA

            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
