Imports Xunit

Public Class LoginTests

    ' The licence service (My.Settings FeniceUC_WSRevisioni1_Service, 127.0.0.1:8085) is the stubs/Web stand-in,
    ' which refuses: the online check must refuse.
    <Fact>
    Public Sub VerificaLogin_OnlineIlServizioRifiuta()
        Using servizio As New Stubs.Web.WSRevisioniService()
            servizio.Start(8085)
            Assert.Equal(-1, New clsLogin().VerificaLogin("utente", "password", 109, "1.0", False, "FeniceUCTest", False))
        End Using
    End Sub

    <Fact>
    Public Sub VerificaLogin_OfflineRifiutaUnaChiaveErrata()
        Assert.Equal(0, New clsLogin().VerificaLogin("utente", "chiave-errata", 109, "1.0", True, "FeniceUCTest", False))
    End Sub

End Class
