Imports Xunit

Public Class AvvioTests

    ' The caller check: a start whose second value is not ALAPAGPLUS warns and ends before it connects.
    <Fact>
    Public Sub Avvio_SenzaALAPAGPLUS_EsceDopoLAvviso()
        Dim uscita As String = Lancia("1,ALTRO,1,1,0,,1.0")

        Assert.Contains("Errore chiamante!", uscita)
        Assert.DoesNotContain("Impossibile connettersi", uscita)
    End Sub

End Class
