' Settings dialog for the FattureInCloud connection, whose constructor fills the four text boxes
' from the shared G_ConstVar.ficParametri values. The connect button tests the typed values by
' requesting the company's client list. The company-ID button copies the fields into the shared
' parameters, asks the service for the ID, and stores all four values through clsTbConf when that
' ID is non-zero.
Imports FattureInCloud
Public Class frmFiCconnessione
    Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        txtUID.Text = G_ConstVar.ficParametri.UID
        txtKey.Text = G_ConstVar.ficParametri.KEY
        txtToken.Text = G_ConstVar.ficParametri.Token
        txtCompanyID.Text = G_ConstVar.ficParametri.CompanyID
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Async Sub btnConnetti_Click(sender As Object, e As EventArgs) Handles btnConnetti.Click

        ' The test builds its client straight from the text boxes, so testing never changes the
        ' shared parameters.
        Dim fic As FattureInCloud.FattureInCloud = New FattureInCloud.FattureInCloud(Me.txtUID.Text, txtKey.Text, txtToken.Text, txtCompanyID.Text)

        Dim ris As String = Await fic.FIC_GET(String.Format("/c/{0}/entities/clients", txtCompanyID.Text))

        ' An empty reply counts as failure, and the form stays open so the values can be
        ' corrected.
        If ris <> String.Empty Then
            MsgBox("Connessione a FattureInCloud.it stabilita", vbInformation, "Connessione Stabilita")
            Me.Close()
        Else
            MsgBox("Dati non inseriti correttamente" & vbCrLf & "Controlla i valori di API Token e API Company ID.", vbExclamation, "Connessione Fallita")
        End If

    End Sub


    Private Async Sub btnCompanyID_Click(sender As Object, e As EventArgs) Handles btnCompanyID.Click

        Dim tbConf As New RenvoLin.clsTbConf(G_ConstVar.connectionString)

        ' The shared parameters take the typed values before the lookup, so they keep them even
        ' when the ID is rejected and nothing is saved.
        G_ConstVar.ficParametri.UID = txtUID.Text
        G_ConstVar.ficParametri.KEY = txtKey.Text
        G_ConstVar.ficParametri.Token = txtToken.Text
        G_ConstVar.ficParametri.CompanyID = txtCompanyID.Text

        Dim fic As FattureInCloud.FattureInCloud = New FattureInCloud.FattureInCloud(G_ConstVar.ficParametri.UID, G_ConstVar.ficParametri.KEY, G_ConstVar.ficParametri.Token, G_ConstVar.ficParametri.CompanyID)

        txtCompanyID.Text = CStr(Await fic.GetCompanyID())

        G_ConstVar.ficParametri.CompanyID = txtCompanyID.Text

        ' A zero ID means the token was not recognized; nothing is saved in that case.
        If CDbl(G_ConstVar.ficParametri.CompanyID) = 0 Then
            MsgBox("Il Token inserito non è stato riconosciuto.", vbExclamation, "Errore")
            Exit Sub
        End If

        ' The stored CompanyID is the one the service just returned, replacing whatever was typed.
        tbConf.SetValore("fic_UID", G_ConstVar.ficParametri.UID, 0, Nothing)
        tbConf.SetValore("fic_KEY", G_ConstVar.ficParametri.KEY, 0, Nothing)
        tbConf.SetValore("fic_Token", G_ConstVar.ficParametri.Token, 0, Nothing)
        tbConf.SetValore("fic_CompanyID", G_ConstVar.ficParametri.CompanyID, 0, Nothing)

    End Sub
End Class
