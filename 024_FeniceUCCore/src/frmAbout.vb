Public Class frmAbout

    Private Sub BtnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
    Public Sub Init(IntestatarioLicenza As String, Vers As String, CRight As String, ImgSfondo As Image, ImgLogo As Image, ImgAziendaSoftwareHouse As Image)
        lblIntestatario.Text = IntestatarioLicenza
        ' Produces text such as "Version: " followed by Vers exactly as the caller passed it.
        Versione.Text = "Version: " & Vers
        Copyright.Text = CRight
        Me.BackgroundImage = ImgSfondo
        pnlLogo.BackgroundImage = ImgLogo
        pnlLogo_sh.BackgroundImage = ImgAziendaSoftwareHouse
        Me.ShowDialog()
    End Sub


End Class
