Public Class frmSplash
    Private mVers As String
    Private mCRight As String
    Private mImgSfondo As Image
    Private mImgLogo As Image
    Private mImgAziendaCliente As Image
    Private mImgAziendaSoftwareHouse As Image
    Private mTestoLibero As String
    Private mColoreScritta As Color
    '
    ' Inizializzazione
    '
    Public Sub Init(Vers As String, CRight As String, ImgSfondo As Image, ImgLogo As Image, ImgAziendaCliente As Image, ImgAziendaSoftwareHouse As Image, Optional TestoLibero As String = "", Optional ColoreScritta As Color = Nothing)
        ' The prefix is added here, so callers pass only the version text itself.
        mVers = "Version: " & Vers
        mCRight = CRight
        mImgSfondo = ImgSfondo
        mImgLogo = ImgLogo
        mImgAziendaCliente = ImgAziendaCliente
        mImgAziendaSoftwareHouse = ImgAziendaSoftwareHouse
        mTestoLibero = TestoLibero
        mColoreScritta = ColoreScritta
        ' Show raises Load, which reads these fields, so they are assigned first. Refresh forces
        ' painting now rather than waiting for the message loop.
        MyBase.Show()
        Me.Refresh()
    End Sub

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles Me.Load
        '
        ' Mostro i dati
        '
        Versione.Text = mVers
        Copyright.Text = mCRight
        Me.BackgroundImage = mImgSfondo
        pnlLogo.BackgroundImage = mImgLogo
        pnlLogo_azienda.BackgroundImage = mImgAziendaCliente
        pnlLogo_sh.BackgroundImage = mImgAziendaSoftwareHouse
        lblTestoLibero.Text = mTestoLibero
        ' A Nothing argument becomes Color.Empty, so the label keeps its designer colour unless a
        ' colour is given.
        If Not mColoreScritta.IsEmpty Then
            lblTestoLibero.ForeColor = mColoreScritta
        End If
    End Sub

End Class
