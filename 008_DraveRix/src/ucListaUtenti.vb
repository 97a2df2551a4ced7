' Shows every user in a checked list and tracks which are ticked. CaricaLista must run first,
' because SelezionaUtenti and UtentiSelezionati read the IDUtente member of the list's bound
' items. Errors go to GestioneMessaggi.GestisciErrore and are not rethrown.
Imports EvmeLin
Imports FeniceUCCore

Public Class ucListaUtenti

    Public Sub CaricaLista(ConnStringGen As String)
        Try
            Using ctx As APWGENContext = New APWGENContext(ConnStringGen)
                Dim lstUtenti As List(Of Models.AUtenti) = ctx.AUtentis.OrderBy(Function(x) x.UserName).ToList()
                ' An empty query leaves any earlier DataSource and its items in place.
                If lstUtenti.Any Then
                    ListUtenti.DataSource = lstUtenti
                    ListUtenti.DisplayMember = "Username"
                    ListUtenti.ValueMember = "IDUtente"
                End If
            End Using
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaLista")
        End Try
    End Sub

    Private Sub btnTutti_Click(sender As Object, e As EventArgs) Handles btnTutti.Click
        SelezionaTutto(True)
    End Sub

    Private Sub btnNessuno_Click(sender As Object, e As EventArgs) Handles btnNessuno.Click
        SelezionaTutto(False)
    End Sub

    Private Sub SelezionaTutto(Seleziona As Boolean)
        For i As Integer = 0 To ListUtenti.Items.Count - 1
            ListUtenti.SetItemChecked(i, Seleziona)
        Next
    End Sub

    Public Sub SelezionaUtenti(CodErogante As Integer, ConnStringGen As String)
        Try
            ' Clearing every tick first means the checks end up matching only this CodErogante's
            ' rows.
            SelezionaTutto(False)
            Using ctx As APWGENContext = New APWGENContext(ConnStringGen)
                Dim lstUtenti As List(Of Models.AUtentiEroganti) = ctx.AUtentiErogantis.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList()
                For Each row In lstUtenti
                    For i As Integer = 0 To ListUtenti.Items.Count - 1
                        ' Each row scans every item, so a duplicate row just re-checks the same
                        ' item. The item is read late-bound and must expose IDUtente.
                        If ListUtenti.Items(i).IDUtente = row.IdUtente Then
                            ListUtenti.SetItemChecked(i, True)
                        End If
                    Next
                Next

            End Using
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "UtentiSelezionati")
        End Try
    End Sub

    Public Function UtentiSelezionati() As List(Of Integer)
        Dim lstIDU As List(Of Integer) = New List(Of Integer)
        Try
            ' If an item fails while being read, the IDs gathered so far are still returned.
            For Each riga In ListUtenti.CheckedItems
                lstIDU.Add(riga.idutente)
            Next
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "UtentiSelezionati")
        End Try
        Return lstIDU
    End Function

End Class
