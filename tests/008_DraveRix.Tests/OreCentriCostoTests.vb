Imports C1.Win.FlexGrid
Imports DraveRix
Imports TestSupport
Imports Xunit

Public Class OreCentriCostoTests

    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    <Fact>
    Public Sub Init_MostraLeOreDelDipendentePerCentroDiCosto()
        ' Centres 1 and 2 belong to employer 81 and centre 3 to employer 82, so the grid of
        ' employer 81 must list only 1 and 2.
        Esegui(csLav, "INSERT INTO Z_TabCentriCosto (CodErogante, IDCent, Decc) VALUES (81, 1, 'SEDE'), (81, 2, 'MAGAZZINO'), (82, 3, 'ALTRA DITTA')")
        ' Employee 5 has hours on centre 2 only. The 40 on centre 1 belong to employee 6 and must
        ' not reach employee 5's grid.
        Esegui(csLav, "INSERT INTO Z_AnaOreCC (CodErogante, CodDipendente, IDCent, Valore) VALUES (81, 5, 2, 12.5), (81, 6, 1, 40)")
        Dim Ore As New Dictionary(Of Integer, Double)

        Using f As New frmOreCentriCosto
            ' The handler is attached before Init so it runs once the form shows. It reads every
            ' row below the fixed ones into Ore and then presses cmd_2.
            AddHandler f.Shown, Sub()
                                    Dim g = Trova(Of C1FlexGrid)(f, "Grid1")
                                    For r As Integer = g.Rows.Fixed To g.Rows.Count - 1
                                        Ore(CInt(g(r, "Idcent"))) = CDbl(g(r, "Ore"))
                                    Next
                                    Premi(Trova(Of Control)(f, "cmd_2"))
                                End Sub
            f.Init(81, 5, csLav, csGen)
        End Using

        Assert.Equal({1, 2}, Ore.Keys.OrderBy(Function(k) k).ToArray)
        Assert.Equal(12.5, Ore(2))
        ' Centre 1 is listed with 0 for employee 5, not with employee 6's 40.
        Assert.Equal(0.0, Ore(1))
    End Sub

End Class
