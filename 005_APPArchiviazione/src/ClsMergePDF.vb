' Combines a new PDF with an existing one by appending its pages after the existing pages, or
' copies it when the output file does not exist yet. MergePDF moves the existing output aside to a
' temporary name held in the public filerename field. MergePdfFiles then joins that file and the
' input into the output name, and deletes the temporary file when it succeeds.
Imports System.IO
Imports org.pdfbox.util

Public Class clsMergePDF

    Public filerename As String

    Public Sub MergePDF(filein As String, fileout As String)
        If File.Exists(fileout) Then
            ' Example: C:\Doc\rep.pdf becomes C:\Doc\rep_.pdf; the last four characters are
            ' dropped before _.pdf is added.
            filerename = Mid(fileout, 1, (fileout.Length) - 4) & "_.pdf"
            Dim pdfFileList As New List(Of String)
            Try
                ' Clears a temporary file left by an earlier run, because File.Move fails when its
                ' target already exists.
                File.Delete(filerename)

                Dim fop As New FileInfo(fileout)
                If (fop.Exists = True) Then
                    File.Move(fileout, filerename)
                Else
                    Throw New FileNotFoundException()
                End If

            Catch ex As FileNotFoundException
                MsgBox(ex.Message & " in sub MergePDF", MsgBoxStyle.Exclamation)
                Return
            Catch e As Exception
                ' Matches the Italian system message for a file locked by another process, which
                ' here means a print preview still holds the output open.
                If e.Message.ToString = "Il processo non può accedere al file perché è in uso da un altro processo." Then
                    MsgBox("Anteprima di stampa aperta! Chiuderla e ripetere la stampa", MsgBoxStyle.OkOnly, "Anteprima stampa")
                    Return
                Else
                    MsgBox(e.Message & " in sub MergePDF", MsgBoxStyle.Exclamation)
                    Return
                End If
            End Try

            ' List order sets page order: the existing pages come first, then the new input.
            pdfFileList.Add(filerename)
            pdfFileList.Add(filein)
            Dim outputFileFullName As String = fileout
            If Not CBool(MergePdfFiles(pdfFileList, outputFileFullName)) Then
                ' Puts the earlier pages back under the original name.
                File.Delete(fileout)
                File.Move(filerename, fileout)
            End If
            Return
        End If
        File.Copy(filein, fileout)
    End Sub


    Private Function MergePdfFiles(ByVal pdfFileList As List(Of String), ByVal outputFileFullName As String)
        Dim success As Boolean = False
        ' Always two sources, the renamed file and the input, so only the first two list entries
        ' are used.
        Dim countPdfFiles As Integer = 2
        If (countPdfFiles > 1) Then
            Try
                Dim pdfMergerUtility As New PDFMergerUtility
                Dim indexInFileList As Integer
                pdfMergerUtility.setDestinationFileName(outputFileFullName)

                For indexInFileList = 0 To countPdfFiles - 1
                    pdfMergerUtility.addSource(pdfFileList.Item(indexInFileList))
                Next
                pdfMergerUtility.mergeDocuments()
                success = True
                pdfMergerUtility = Nothing
                ' Runs only after a successful merge; on failure the temporary file is kept so
                ' MergePDF can move it back.
                File.Delete(filerename)
            Catch e As Exception
                MsgBox(e.Message & " in Function MergePdfFiles", MsgBoxStyle.Exclamation)
            End Try
        End If

        Return success
    End Function

End Class
