''' <summary>
''' Lets the user pick two XML files and an optional destination folder, then passes the four text
''' box values to ZenteFen.Main.IntegraFile. The integrate button becomes enabled once both file
''' boxes hold a path. An empty return string means success and offers to open the output folder in
''' Explorer. Any other return string is shown as the error text.
''' </summary>
Public Class frmIntegraUniemens

  Private Sub btnIntegra_Click(sender As Object, e As EventArgs) Handles btnIntegra.Click
    Dim path As String
    Dim output As String = ZenteFen.Main.IntegraFile(txtFilePrincipale.Text, txtFileSecondario.Text, txtDestinazione.Text, txtNomeFile.Text)
    If output = "" Then
      Dim risposta As MsgBoxResult = MsgBox("L'integrazione ha avuto successo, vuoi aprire la cartella in cui è stato creato il file?", MsgBoxStyle.Information + MsgBoxStyle.YesNo)
      If risposta = MsgBoxResult.Yes Then
        ' With no destination chosen, the folder of the main file is the one opened.
        If txtDestinazione.Text = "" Then
          path = txtFilePrincipale.Text
          ' Drops the last path segment and its backslash. For example, "C:\dati\a.xml" has length
          ' 13 and "a.xml" has length 5, so it keeps 13 - 6 = 7 characters, giving "C:\dati".
          path = path.Substring(0, path.Length - (path.Split("\").Last.Length + 1))
          Process.Start("explorer.exe", """" & path & """")
        Else
          Process.Start("explorer.exe", """" & txtDestinazione.Text & """")
        End If
      End If
    Else
      MsgBox("La procedura non è andata a buon fine, riscontrato il seguente errore: " & vbNewLine & output)
    End If
  End Sub

  Private Sub btnPrimoFile_Click(sender As Object, e As EventArgs) Handles btnPrimoFile.Click
    LoadFiles(txtFilePrincipale)
    If txtFilePrincipale.Text <> "" And txtFileSecondario.Text <> "" Then
      btnIntegra.Enabled = True
    End If
  End Sub

  Private Sub btnSecondoFile_Click(sender As Object, e As EventArgs) Handles btnSecondoFile.Click
    LoadFiles(txtFileSecondario)
    If txtFilePrincipale.Text <> "" And txtFileSecondario.Text <> "" Then
      btnIntegra.Enabled = True
    End If
  End Sub

  Public Sub LoadFiles(ByVal txtbox As TextBox)
    Dim o As OpenFileDialog = New OpenFileDialog
    o.Multiselect = False
    o.Filter = "Xml Files (*.xml)|*.xml"
    If o.ShowDialog = DialogResult.OK Then
      ' The chosen file is opened only to confirm it can be read. The stream is closed at once and
      ' only the path is kept.
      Using s As System.IO.Stream = o.OpenFile
        If Not s Is Nothing Then
          txtbox.Text = o.FileName
        End If
      End Using
    End If
  End Sub

  Private Sub btnDestinazione_Click(sender As Object, e As EventArgs) Handles btnDestinazione.Click
    Dim dia As FolderBrowserDialog = New FolderBrowserDialog
    If dia.ShowDialog = DialogResult.OK Then
      txtDestinazione.Text = dia.SelectedPath
    End If
  End Sub

End Class
