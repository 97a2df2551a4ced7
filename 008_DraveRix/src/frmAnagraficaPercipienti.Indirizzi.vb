Imports FeniceUCCore

''' <summary>
''' The three buttons of the address list (TabAnagrafica): a new address, once saved, closes the open one the day
''' before it starts, an address is edited or deleted on the selected row; the list is reloaded after each.
''' </summary>
Partial Public Class frmAnagraficaPercipienti

    Private Sub btnNuovoIndirizzo_Click(sender As Object, e As EventArgs) Handles btnNuovoIndirizzo.Click
        Try
            If IsNothing(SelDip.Percipiente) OrElse SelDip.Percipiente.CodDipendente <= 0 Then Exit Sub
            Dim CodDip As Integer = SelDip.Percipiente.CodDipendente
            Dim DataInizio As String = String.Empty

            Dim frmData As New frmIndirizzoData
            frmData.Init(Parametri.CodErogante, CodDip, DataInizio, Parametri.ConnStringLav, Nuovo:=True)
            If DataInizio = String.Empty Then Exit Sub
            Dim Inizio As Date = Date.ParseExact(DataInizio, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

            Dim cIndiri As New AnaIndirizziClass
            Dim Aperto As AnaIndirizziGrid = cIndiri.CaricaTabella(Parametri.CodErogante, CodDip, Parametri.ConnStringLav).Cast(Of AnaIndirizziGrid).FirstOrDefault(Function(x) Not x.DataFine.HasValue)

            Dim Nuovo As New AnaIndirizziGrid With {.CodErogante = Parametri.CodErogante, .CodDipendente = CodDip,
                                                   .DataInizio = DateOnly.FromDateTime(Inizio), .DaDB = False}
            Dim frmModifica As New frmIndirizzoModifica
            frmModifica.Init(Nuovo, Parametri.ConnStringLav, Parametri.ConnStringGen)

            ' The open address is closed only once the new one is on file (the dialog closed without saving leaves it open).
            If Not IsNothing(Aperto) AndAlso cIndiri.CaricaTabella(Parametri.CodErogante, CodDip, Parametri.ConnStringLav).Cast(Of AnaIndirizziGrid).Any(Function(x) x.DataInizio = Nuovo.DataInizio) Then
                Aperto.DataFine = DateOnly.FromDateTime(Inizio.AddDays(-1))
                cIndiri.SalvaIndirizzo(Aperto, Parametri.ConnStringLav)
            End If

            CaricaDatiIndirizzi()
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "btnNuovoIndirizzo_Click")
        End Try
    End Sub

    Private Sub btnModificaIndirizzo_Click(sender As Object, e As EventArgs) Handles btnModificaIndirizzo.Click
        Try
            Dim Indirizzo As AnaIndirizziGrid = IndirizzoSelezionato()
            If IsNothing(Indirizzo) Then Exit Sub

            Dim frmModifica As New frmIndirizzoModifica
            frmModifica.Init(Indirizzo, Parametri.ConnStringLav, Parametri.ConnStringGen)

            CaricaDatiIndirizzi()
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "btnModificaIndirizzo_Click")
        End Try
    End Sub

    Private Sub btnEliminaIndirizzo_Click(sender As Object, e As EventArgs) Handles btnEliminaIndirizzo.Click
        Try
            Dim Indirizzo As AnaIndirizziGrid = IndirizzoSelezionato()
            If IsNothing(Indirizzo) Then Exit Sub

            If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio(Msg06, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Indirizzi").TastoPremuto Then
                Dim cIndiri As New AnaIndirizziClass
                cIndiri.Delete(New List(Of ZAnaIndirizzi) From {New ZAnaIndirizzi With {.CodErogante = Indirizzo.CodErogante,
                                                                                          .CodDipendente = Indirizzo.CodDipendente,
                                                                                          .DataInizio = Indirizzo.DataInizio}}, Parametri.ConnStringLav)
                CaricaDatiIndirizzi()
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "btnEliminaIndirizzo_Click")
        End Try
    End Sub

    ''' <summary>
    ''' The address of the selected grid row (found by its Riga column), or Nothing with no row selected.
    ''' </summary>
    Private Function IndirizzoSelezionato() As AnaIndirizziGrid
        If GridIndirizzi.RowSel < GridIndirizzi.GridRows.Fixed Then Return Nothing
        Dim Riga As Integer = CInt(GridIndirizzi.OutGrid(GridIndirizzi.RowSel, ColonneIndirizzi.Riga))
        Return GridIndirizzi.listaDatiGriglia.Cast(Of AnaIndirizziGrid).FirstOrDefault(Function(x) x.Riga = Riga)
    End Function

End Class
