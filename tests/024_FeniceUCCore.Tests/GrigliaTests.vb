Imports Xunit

Public Class GrigliaTests

    <Fact>
    Public Sub ConfiguraMenuContestuale_VociDellaFinestraDupliche()
        Using f As New Form()
            Dim g As New ucGriglia()
            f.Controls.Add(g)
            ' The grid is hosted on a shown form so its handle and the inner Grid1 control exist
            ' before the menu is built and clicked.
            f.Show()
            ' The list carries two separator values, and the Copia item is later fetched at the
            ' index equal to its enum value, so the menu is expected to place entries at their
            ' enum positions.
            g.ConfiguraMenuContestuale(New List(Of ucGriglia.ElementiMenu) From {
                ucGriglia.ElementiMenu.ResetModifiche, ucGriglia.ElementiMenu.Separatore, ucGriglia.ElementiMenu.Copia,
                ucGriglia.ElementiMenu.Incolla, ucGriglia.ElementiMenu.Taglia, ucGriglia.ElementiMenu.Separatore2,
                ucGriglia.ElementiMenu.InserisciRiga})
            Assert.True(g.VisualizzaMenuContestuale)

            Dim copiate As Integer = 0
            AddHandler g.GridRigheCopia, Sub() copiate += 1
            g.Controls("Grid1").ContextMenuStrip.Items(ucGriglia.ElementiMenu.Copia).PerformClick()
            ' Expecting exactly 1 catches GridRigheCopia being raised more than once for a single
            ' click.
            Assert.Equal(1, copiate)
        End Using
    End Sub

End Class
