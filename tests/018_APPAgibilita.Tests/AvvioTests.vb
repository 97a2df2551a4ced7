Imports Xunit

Public Class AvvioTests

    ' The caller check: a start whose second value is not ALAPAGPLUS warns and ends before it connects.
    <Fact>
    Public Sub Avvio_SenzaALAPAGPLUS_EsceDopoLAvviso()
        Dim uscita As String = Lancia("1,ALTRO,1,1,0,,1.0")

        Assert.Contains("Errore chiamante!", uscita)
        Assert.DoesNotContain("Impossibile connettersi", uscita)
    End Sub

    ' A user that is not in A_Utenti: the warning, then the program ends before its window opens.
    <Fact>
    Public Sub Avvio_UtenteNonValido_EsceDopoLAvviso()
        Esegui(CsGen, "DELETE FROM A_Utenti WHERE IDUtente = 1899")

        Dim uscita As String = Lancia("1,ALAPAGPLUS,181,7,1899,,1.0", "AvvioTests.Finestra")

        Assert.Contains("Utente non valido!", uscita)
        Assert.DoesNotContain("FINESTRA APERTA", uscita)
    End Sub

    Public Shared Sub Finestra(ByVal f As Form)
        Console.WriteLine("FINESTRA APERTA")
    End Sub

End Class
