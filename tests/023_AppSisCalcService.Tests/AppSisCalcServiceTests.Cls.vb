Imports AppSisCalc_Service
Imports Xunit

' More cases of the worker (its queue, its event log), on AppSisCalcServiceTests' helpers.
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

    <Fact>
    Public Sub RegistraEvento_ArchiviaTabPer_RegistraIlTestoPassato()
        ' The archive-table event has a code of its own, so it is not logged as an options change with no text.
        GlobConnStringGen = csGen
        GlobGen = New SqlClient.SqlConnection(csGen)
        GlobEro = New SqlClient.SqlConnection(csLav)
        sc_SisCalc.IDUtente = "69"
        sc_SisCalc.Archivio = "APWCORRENTE"

        RegistraEvento(E_Eventi.Reg_ArchiviaTabPer, -1, -1, "Tabella percipienti")

        Assert.Equal("Tabella percipienti", Leggi(csGen, "SELECT Descrizione FROM E_RegistroEventi WHERE IDUtente = 69"))
    End Sub

End Class
