' Fills a checked list with the users read from the database context, sorted by user name, then
' lets the caller check the users linked to a given provider code and read back the IDs of all
' checked users. CaricaLista has to run first, because SelezionaUtenti and UtentiSelezionati work
' only on items it has bound. Errors are shown in a frmMsgBox instead of being thrown to the
' caller.
Imports EvmeLin
Imports EvmeLin.Models

Public Class ucListaUtenti
    Public Sub CaricaLista(ConnStringGen As String)

        Try
            Using APWGen As New APWGENContext(ConnStringGen)
                Dim Utenti As List(Of AUtenti) = APWGen.AUtentis.OrderBy(Function(x) x.UserName).ToList

                ' When the query returns no users the DataSource is left as it was, so any earlier
                ' list stays on screen.
                If Utenti.Any = True Then
                    ListUtenti.DataSource = Utenti
                    ListUtenti.DisplayMember = "Username"
                    ListUtenti.ValueMember = "IDUtente"
                End If
            End Using

        Catch ex As Exception
            Dim MsgExc As New frmMsgBox
            MsgExc.Init(ex.Message & " in CaricaLista", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub btnTutti_Click(sender As Object, e As EventArgs) Handles btnTutti.Click

        SelezionaTutto(True)

    End Sub

    Private Sub btnNessuno_Click(sender As Object, e As EventArgs) Handles btnNessuno.Click

        SelezionaTutto(False)

    End Sub

    Private Sub SelezionaTutto(Seleziona As Boolean)

        For n As Integer = 0 To ListUtenti.Items.Count - 1
            ListUtenti.SetItemChecked(n, Seleziona)
        Next

    End Sub

    Public Sub SelezionaUtenti(CodErogante As Integer, ConnStringGen As String)

        Try
            ' Clearing every check first means that only the users linked to this CodErogante end
            ' up checked, not those left from an earlier call.
            SelezionaTutto(False)

            Using APWGen As New APWGENContext(ConnStringGen)
                Dim UtentiC As List(Of AUtentiEroganti) = APWGen.AUtentiErogantis.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList

                For Each usr In UtentiC
                    For n As Integer = 0 To (ListUtenti.Items.Count - 1)
                        ' Each item is read through late binding, so it must expose IDUtente, as
                        ' the AUtenti objects bound by CaricaLista do; every linked user costs one
                        ' pass over the whole list.
                        If ListUtenti.Items(n).IDUtente = usr.IdUtente Then
                            ListUtenti.SetItemChecked(n, True)
                        End If
                    Next
                Next
            End Using

        Catch ex As Exception
            Dim MsgExc As New frmMsgBox
            MsgExc.Init(ex.Message & " in UtentiSelezionati", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Public Function UtentiSelezionati() As List(Of Integer)

        Dim Utenti As New List(Of Integer)

        Try
            For Each itm In ListUtenti.CheckedItems
                ' If reading an item fails, the IDs added before the error are still returned.
                Utenti.Add(itm.idutente)
            Next

        Catch ex As Exception
            Dim MsgExc As New frmMsgBox
            MsgExc.Init(ex.Message & " in UtentiSelezionati", MsgBoxStyle.Exclamation)
        End Try

        ' With nothing checked the result is an empty list, not Nothing.
        Return Utenti

    End Function

End Class
