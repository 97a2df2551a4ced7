''' <summary>
''' Shows entries parsed from an XML string and lets the user check which ones to import. The caller
''' passes the XML to init, which stores it in temp and opens the form modally. Load lists the
''' "CoVo" and "Descrizione" values side by side, matched by index. Importa copies the "Voce" values
''' at the checked indexes into daImportare, which the caller reads once the dialog returns.
''' </summary>
Public Class ImportaVoci
    Private temp As String
    Public daImportare As New ArrayList


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btmAnnulla.Click
        Me.Close()
    End Sub

    Private Sub ImportaVoci_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cosa As New ArrayList
        Dim descrizione As New ArrayList

        cosa = xmlExtractorDatas(temp, "CoVo")
        descrizione = xmlExtractorDatas(temp, "Descrizione")
        ' The three extracted lists must have the same order and length; if there are fewer
        ' descriptions than codes, descrizione(i) throws.
        For i = 0 To cosa.Count - 1
            Me.lstVoci.Items.Add(cosa(i) & " - " & descrizione(i))
        Next

        If lstVoci.Items.Count > 0 Then lstVoci.SelectedIndex = 0
    End Sub

    Private Sub btmImporta_Click(sender As Object, e As EventArgs) Handles btmImporta.Click
        Dim Prezzi As New ArrayList

        Prezzi = xmlExtractorDatas(temp, "Voce")

        ' List index i is used directly as an index into Prezzi, so the fourth checked row imports
        ' the fourth "Voce".
        For i = 0 To Me.lstVoci.Items.Count - 1
            If lstVoci.GetItemChecked(i) = True Then
                daImportare.Add(Prezzi(i))
            End If
        Next
        Me.Close()

    End Sub

    Public Sub init(temp As String)
        Me.temp = temp
        Me.ShowDialog()
    End Sub

    Private Sub btmSelAll_Click(sender As Object, e As EventArgs) Handles btmSelAll.Click
        ' The button caption records the current mode, so each click toggles between checking and
        ' unchecking every row.
        If Me.btmSelAll.Text = "Seleziona tutto" Then
            For i = 0 To Me.lstVoci.Items.Count - 1
                Me.lstVoci.SetItemChecked(i, True)
            Next
            Me.btmSelAll.Text = "Deseleziona tutto"
        Else
            For i = 0 To Me.lstVoci.Items.Count - 1
                Me.lstVoci.SetItemChecked(i, False)
            Next
            Me.btmSelAll.Text = "Seleziona tutto"
        End If
    End Sub
End Class
