' Loads TTabEmensTipoRapps codes into the inherited combo box with an added "00 - Nessuno" entry,
' then copies the shown text into the tooltip.
Imports System.Windows.Forms
Imports EvmeLin

Public Class cmbTipoRapporto
    Inherits ucComboBox
    Private TipoRappTA As Object

    Sub Init(ConnString As String, Optional ByVal Larghezza As Integer = Nothing)
        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using ctx As New APWGENContext(ConnString)
                'Popola l'elenco
                TipoRappTA = ctx.TTabEmensTipoRapps.AsEnumerable().Select(Function(a) New With {Key .Codice = "00", Key .Descri = "", Key .C = "00 - Nessuno"}).Union(
                ctx.TTabEmensTipoRapps.Select(Function(a) New With {Key .Codice = a.Codice, Key .Descri = a.Descri, Key .C = a.Codice & " - " & a.Descri})).OrderBy(Function(a) a.C).ToList()
                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = TipoRappTA
            End Using
            ' This runs after binding, so it takes the text the bound combo currently shows. If an
            ' exception occurs, this line is skipped and only the message appears.
            TooltipTesto = cmbBox.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
