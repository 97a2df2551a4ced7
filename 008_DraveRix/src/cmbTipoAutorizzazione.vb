' Loads the TipoPermessoSoggiorno values from the database into the inherited combo box, preceded
' by one empty entry, using the same text for both display and value.
Imports System.Windows.Forms
Imports EvmeLin

Public Class cmbTipoAutorizzazione
    Inherits ucComboBox

    Private AutorizzazioniTA As Object

    Sub Init(ConnString As String, Optional ByVal Larghezza As Integer = Nothing)
        ' An omitted width becomes 0, so the control keeps its current width unless a positive
        ' value is passed.
        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using ctx As APWGENContext = New APWGENContext(ConnString)
                'Popola l'elenco
                AutorizzazioniTA = ctx.CoTipoAutorizzaziones.AsEnumerable().Select(Function(a) New With {Key .TipoPermessoSoggiorno = String.Empty}).Union(
                ctx.CoTipoAutorizzaziones.Select(Function(a) New With {Key .TipoPermessoSoggiorno = a.TipoPermessoSoggiorno})).OrderBy(Function(a) a.TipoPermessoSoggiorno).ToList()
                cmbBox.ItemsValueMember = "TipoPermessoSoggiorno"
                cmbBox.ItemsDisplayMember = "TipoPermessoSoggiorno"
                cmbBox.ItemsDataSource = AutorizzazioniTA
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
