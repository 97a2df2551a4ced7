Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class frmSplash
    Private mVers As String
    Private mCRight As String
    Private mImgSfondo As Image
    Private mImgLogo As Image
    Private mImgAziendaCliente As Image
    Private mImgAziendaSoftwareHouse As Image
    Private mTestoLibero As String
    Private mColoreScritta As Color

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le istruzioni di inizializzazione dopo la chiamata a
        ' InitializeComponent().
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog

        ' The shape comes from the client size that InitializeComponent has set, so a later resize
        ' keeps the old outline.
        Me.Region = New Region(CreateRoundedRectanglePath(Me.ClientRectangle, radius:=50))
    End Sub

    ''' <summary>
    ''' Each AddArc box is radius by radius, so with 50 the corner curves have a 25-pixel radius; on
    ''' a 400 by 300 rectangle the top-right box starts at x 350.
    ''' </summary>
    Private Function CreateRoundedRectanglePath(ByVal rect As Rectangle, ByVal radius As Integer) As GraphicsPath
        Dim path As New GraphicsPath()
        path.AddArc(rect.X, rect.Y, radius, radius, 180, 90) ' Angolo superiore sinistro
        path.AddArc(rect.Right - radius, rect.Y, radius, radius, 270, 90) ' Angolo superiore destro
        path.AddArc(rect.Right - radius, rect.Bottom - radius, radius, radius, 0, 90) ' Angolo inferiore destro
        path.AddArc(rect.X, rect.Bottom - radius, radius, radius, 90, 90) ' Angolo inferiore sinistro
        ' Joins the end of the last arc to the start of the first, closing the left edge.
        path.CloseFigure() ' Chiude la figura per disegnare le linee mancanti.
        Return path
    End Function

    ''' <summary>
    ''' Load runs only on the first Show, so these values reach the controls only then; Refresh
    ''' paints right away.
    ''' </summary>
    Public Sub Init(ByVal Vers As String, ByVal CRight As String, ByVal ImgSfondo As Image, ByVal ImgLogo As Image, ByVal ImgAziendaCliente As Image, ByVal ImgAziendaSoftwareHouse As Image, Optional ByVal TestoLibero As String = "", Optional ByVal ColoreScritta As Color = Nothing)
        'Setto gli oggetti da visualizzare.
        mVers = "Version: " & Vers
        mCRight = CRight
        mImgSfondo = ImgSfondo
        mImgLogo = ImgLogo
        mImgAziendaCliente = ImgAziendaCliente
        mImgAziendaSoftwareHouse = ImgAziendaSoftwareHouse
        mTestoLibero = TestoLibero
        ' A default of Nothing becomes Color.Empty.
        mColoreScritta = ColoreScritta
        Me.Show()
        Me.Refresh()
    End Sub

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Versione.Text = mVers
        Copyright.Text = mCRight
        Me.BackgroundImage = mImgSfondo
        pnlLogo.BackgroundImage = mImgLogo
        pnlLogo_azienda.BackgroundImage = mImgAziendaCliente
        pnlLogo_sh.BackgroundImage = mImgAziendaSoftwareHouse
        lblTestoLibero.Text = mTestoLibero
        ' With Color.Empty the label keeps its designer colour.
        If Not mColoreScritta.IsEmpty Then
            lblTestoLibero.ForeColor = mColoreScritta
        End If
    End Sub

End Class
