' Loads, for the current SistemaElaborazioneStart.CodE, each row from GetDataCoVoeDescr into a
' checked list as "Covo - Devo" text, so the user can choose which entries to export. The export
' button copies the checked texts into the public Voci list and sets sc_SisCalc.dialogReturn to 1
' before closing. Load and the close button leave dialogReturn at 0, so that value marks a
' cancelled choice.
Imports System.Data.SqlClient
Public Class EsportaVoci

    ''' <summary>
    ''' Gets the full display text of each checked item, in list order. It is never cleared here.
    ''' </summary>
    Public Voci As New Collections.ArrayList

    Private Sub EsportaVoci_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SqlConn As New SqlConnection(sc_SisCalc.GlobConnString)
        Dim Z_ScaTeTab As New _Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
        Dim Z_ScaTeData As _Z_ScaTe.Z_SCaTeDataTable = Nothing

        Z_ScaTeTab.Connection = SqlConn

        Dim i As Integer

        ' The reset comes first so that closing the form by any path other than export reports 0.
        sc_SisCalc.dialogReturn = 0

        Z_ScaTeData = Z_ScaTeTab.GetDataCoVoeDescr(SistemaElaborazioneStart.CodE)

        Dim numCoVo As Integer = Z_ScaTeData.Rows.Count
        i = 0
        For i = 0 To numCoVo - 1
            ' Voci later receives this formatted string, not the bare Covo value.
            lstVoci.Items.Add(Z_ScaTeData.Rows(i)("Covo") & " - " & Z_ScaTeData.Rows(i)("Devo"))
        Next

    End Sub

    Private Sub btmEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmEsporta.Click
        Dim i As Integer

        For i = 0 To lstVoci.Items.Count - 1
            If lstVoci.GetItemChecked(i) = True Then
                Voci.Add(lstVoci.Items(i))
            End If
        Next

        sc_SisCalc.dialogReturn = 1
        Me.Close()

    End Sub

    Private Sub cmbSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmSelect.Click
        Dim i As Integer

        ' The caption also holds the toggle state, so both caption strings must match the literals
        ' compared here.
        If btmSelect.Text = "Seleziona tutto" Then
            For i = 0 To lstVoci.Items.Count - 1
                lstVoci.SetItemChecked(i, True)
            Next
            btmSelect.Text = "Deseleziona tutto"
        Else
            For i = 0 To lstVoci.Items.Count - 1
                lstVoci.SetItemChecked(i, False)
            Next
            btmSelect.Text = "Seleziona tutto"
        End If

    End Sub

    Private Sub btmChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmChiudi.Click
        sc_SisCalc.dialogReturn = 0
        Me.Close()
    End Sub

End Class
