' Fills the certification-code combo from the TTabEmensCodCerts table and adds a "000 - Nessuno"
' entry. The combo's value is Codice and its shown text is "code - description".
Imports QUARETROEntity
Imports QUARETROEntityCO
Imports EvmeLin
Imports EvmeLin.Models


Public Class cmbCodCert

    ''' <summary>
    ''' Tabella dei codici di certificazione
    ''' </summary>
    Private CodCertTA

    Public Sub Init(ConnString As String,
                    Optional Larghezza As Integer = 0)

        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using dbGen As New APWGENContext(ConnString)
                ' Rows are sorted by the combined text as plain strings, so "000 - Nessuno" comes
                ' before codes such as "001". The placeholder row is projected from the table's
                ' own rows.
                CodCertTA = (From a In dbGen.TTabEmensCodCerts.AsEnumerable()
                             Select Codice = "000", Descri = "", C = "000 - Nessuno").Union(
                            From a In dbGen.TTabEmensCodCerts
                             Select Codice = a.Codice, Descri = a.Descri, C = a.Codice & " - " & a.Descri
                             ).OrderBy(Function(a) a.C).ToList

                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = CodCertTA

            End Using

            ' Takes the tooltip text from the combo's text as it stands right after binding.
            TooltipTesto = cmbBox.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
