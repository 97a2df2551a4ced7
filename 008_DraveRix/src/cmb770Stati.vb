' Fills cmbBox with the states in TTabStatos, showing "Codice - Descrizione" and using Codice as
' the value, after an optional width change. Errors appear in a modal message box.
Imports EvmeLin
Imports EvmeLin.Models

Public Class cmb770Stati
    Private StatiTA
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then
            cmbBox.Width = Larghezza
        End If

        Try
            Using ctx As New APWGENContext(ConnString)
                ' The first query yields one blank row per state, and Union merges these into a
                ' single blank entry that sorts first by C. An empty table gives no blank entry at
                ' all.
                StatiTA = (From a As TTabStato In ctx.TTabStatos.AsEnumerable()
                           Select Codice = "", Descrizione = "", C = ""
                      ).Union(From a As TTabStato In ctx.TTabStatos
                              Select Codice = CStr(a.Codice),
                                     Descrizione = a.Descrizione,
                                     C = String.Concat(CStr(a.Codice), " - ", a.Descrizione)).OrderBy(Function(a) a.C).ToList

                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"

                cmbBox.ItemsDataSource = StatiTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal)
        End Try

    End Sub
End Class
