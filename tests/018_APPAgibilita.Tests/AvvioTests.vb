Imports System.Diagnostics
Imports System.IO
Imports Xunit

' The program's start, run as its own process by mono (Avvio.vb runs its Sub Main).
Public Class AvvioTests

    <Fact>
    Public Sub Avvio_SenzaALAPAGPLUS_EsceDopoLAvviso()
        Dim exe As String = New Uri(GetType(AvvioTests).Assembly.CodeBase).LocalPath
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ ""1,ALTRO,1,1,0,,1.0""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = Path.GetDirectoryName(exe)}
        Using p As Process = Process.Start(psi)
            Dim uscita = p.StandardOutput.ReadToEndAsync()
            Dim errori = p.StandardError.ReadToEndAsync()
            Dim finito As Boolean = p.WaitForExit(60000)
            If Not finito Then p.Kill()
            Assert.True(finito, "the program did not end: " & uscita.Result & errori.Result)
            Assert.Contains("Errore chiamante!", uscita.Result)
            Assert.DoesNotContain("Impossibile connettersi", uscita.Result)
        End Using
    End Sub

End Class
