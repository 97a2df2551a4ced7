''' <summary>
''' An about box that fills its labels and panels from the values passed to Init and then shows
''' itself modally. Init returns only after the user closes the form with btnChiudi.
''' </summary>
Public Class frmAbout


    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Public Sub Init(IntestatarioLicenza As String, Vers As String, CRight As String, ImgSfondo As Image, ImgLogo As Image, ImgAziendaSoftwareHouse As Image)
        lblIntestatario.Text = IntestatarioLicenza

        Versione.Text = "Version: " & Vers
        Copyright.Text = CRight

        Me.BackgroundImage = ImgSfondo
        pnlLogo.BackgroundImage = ImgLogo
        pnlLogo_sh.BackgroundImage = ImgAziendaSoftwareHouse

        ShowDialog()

    End Sub


End Class
