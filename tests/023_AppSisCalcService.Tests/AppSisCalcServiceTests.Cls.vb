Imports Xunit

' More cases of the worker's queue, on AppSisCalcServiceTests' helpers.
Partial Public Class AppSisCalcServiceTests

    <Fact>
    Public Sub Attivita1_PiuEroganti_SenzaDipendentiDaElaborare_NonCalcolaNessuno()
        ' With more than one employer only the employees to work on (Flst) are calculated: employer 168 has none.
        CreaErogante(167)
        CreaErogante(168)
        Esegui(csLav, "UPDATE Z_AnaDP SET Flst = 0 WHERE CodErogante = 168")

        Elabora(67, 1, "167168", "", "")

        Assert.Equal(2000D, CDec(Leggi(csLav, "SELECT RV FROM Z_TabRisultati WHERE CodErogante = 167 AND CodDipendente = 1 AND Voce = 1")))
        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabRisultati WHERE CodErogante = 168")))
    End Sub

End Class
