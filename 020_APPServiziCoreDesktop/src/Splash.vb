' StartSplash: missing from the first commit (mdlMain calls it before running the function). Shows 024's
' frmSplash with the program's splash background, the logo embedded under NomeApplicazione & RisorsaLogo,
' the user and the version, for a moment, then closes it.
Module Splash

    Public Sub StartSplash(NomeApplicazione As String, RisorsaLogo As String, Copyright As String, Utente As String, Versione As String)
        Dim Logo As Image = Nothing
        Using s As IO.Stream = GetType(Splash).Assembly.GetManifestResourceStream(NomeApplicazione & RisorsaLogo)
            If s IsNot Nothing Then Logo = New Bitmap(s)
        End Using

        Dim f As New FeniceUCCore.frmSplash
        f.Init(Versione, Copyright, My.Resources.Splash, Logo, Nothing, Nothing, Utente)
        Dim t As Date = Now.AddSeconds(2)
        Do While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        f.Close()
    End Sub

End Module
