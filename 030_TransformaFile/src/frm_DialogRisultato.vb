' Loads a text log file into a text box and, when rcbColora is called, copies it into a rich text
' box, colouring each whole line by the keywords it contains. rcbColora depends on the text box
' the constructor fills. The button bar set up at load offers yes and no: yes opens the log's
' folder in the system file manager, and either choice closes the form.
Imports System.ComponentModel

Public Class frm_DialogRisultato

    Private percorsoFile As String

    Public Sub New(_percorsoFile As String)
        ' This call is required by the designer.
        InitializeComponent()

        txtlog.Text = ""
        RichTextBox1.Text = ""
        percorsoFile = _percorsoFile
        ' ReadAllLines throws if the file is missing or unreadable, so the form cannot be built
        ' without a readable file.
        Dim righe() As String = System.IO.File.ReadAllLines(_percorsoFile)
        For i As Integer = 0 To righe.Count - 1
            txtlog.Text = txtlog.Text & righe(i) & vbCrLf
        Next
    End Sub

    Public Sub rcbColora()
        Dim righe() As String = txtlog.Lines
        Dim selector As Integer = 0
        RichTextBox1.Text = txtlog.Text
        For i As Integer = 0 To righe.Count - 1

            ' Keyword checks are case-sensitive and the first matching branch wins, so a line with
            ' both "ERRORE" and "Aggiunto" turns black.
            If righe(i).IndexOf("MODIFICATO") <> -1 Or righe(i).IndexOf("UNIFICATO") <> -1 Then
                RichTextBox1.Select(RichTextBox1.Text.IndexOf(righe(i), selector), righe(i).Length)
                RichTextBox1.SelectionColor = Color.Green
            ElseIf righe(i).IndexOf("Aggiunto") <> -1 Or righe(i).IndexOf("Rimosso") <> -1 Or righe(i).IndexOf("Aggiornato") <> -1 Then
                RichTextBox1.Select(RichTextBox1.Text.IndexOf(righe(i), selector), righe(i).Length)
                RichTextBox1.SelectionColor = Color.Black
            ElseIf righe(i).IndexOf("ERRORE") <> -1 Or righe(i).IndexOf("INFORMAZIONE") <> -1 Then
                RichTextBox1.Select(RichTextBox1.Text.IndexOf(righe(i), selector), righe(i).Length)
                RichTextBox1.SelectionColor = Color.Red
            ElseIf righe(i).IndexOf("Percipiente") <> -1 Then
                RichTextBox1.Select(RichTextBox1.Text.IndexOf(righe(i), selector), righe(i).Length)
                RichTextBox1.SelectionColor = Color.Blue
            End If

            ' The offset grows by the line length only, without the line break, so the next search
            ' starts at or before the next line.
            selector = selector + righe(i).Length
        Next
    End Sub

    Private Sub frm_DialogRisultato_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Pulsantiera.Init({"SI", "NO"},
                  New Byte() {5, 5},
                  New Image() {},
                  {"SI", "NO"},
                  {"", "", ""},
                  112, 0, 51)
    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ' Only the folder is kept, because the file manager is opened on the directory.
                percorsoFile = IO.Path.GetDirectoryName(percorsoFile)
                ' On Unix the path is quoted for xdg-open; elsewhere explorer.exe receives it
                ' unquoted.
                If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", """" & percorsoFile & """") Else Process.Start("explorer.exe", percorsoFile)
                Me.Close()
            Case 2
                Me.Close()
        End Select
    End Sub

End Class
