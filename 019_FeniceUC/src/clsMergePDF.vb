Imports org.pdfbox
Imports org.pdfbox.ExceptionHandler
Imports java.io
Imports System
Imports System.Collections.Generic
Imports org.pdfbox.util
Imports System.IO

''' <summary>
''' Appends one PDF to another in place: MergePDF sets the filerename field and MergePdfFiles reads
''' it, so MergePdfFiles only works when called from MergePDF.
''' </summary>
Public Class clsMergePDF
    Public filerename As String

    Public Sub MergePDF(ByVal filein As String, ByVal fileout As String)
        Dim formerrore As New frmMsgBox

        If System.IO.File.Exists(fileout) Then
            ' Drops the last four characters, so "report.pdf" becomes "report_.pdf"; this assumes
            ' a three-letter extension plus its dot.
            filerename = Mid(fileout, 1, fileout.Length - 4) & "_.pdf"
            Dim Listfiles As New List(Of String)
            Dim outfileMerge As String
            Try
                ' Clears a leftover copy from an earlier run so the Move below does not hit an
                ' existing target.
                System.IO.File.Delete(filerename)
                Dim file As System.IO.FileInfo = New System.IO.FileInfo(fileout)
                If file.Exists Then
                    System.IO.File.Move(fileout, filerename)
                Else
                    Throw New IO.FileNotFoundException
                End If
            Catch ex As System.IO.FileNotFoundException
                formerrore.Init(ex.Message & " in sub MergePDF", MsgBoxStyle.Exclamation, "", False, 16, True)
                Exit Sub
            Catch ex As Exception
                ' The sharing violation is recognised only by its Italian message text, which the
                ' code reports as an open print preview.
                If ex.Message.ToString = "Il processo non può accedere al file perché è in uso da un altro processo." Then
                    formerrore.Init("Anteprima di stampa aperta! Chiuderla e ripetere la stampa", MsgBoxStyle.OkOnly, "Anteprima stampa", False, 16, True)
                Else
                    formerrore.Init(ex.Message & " in sub MergePDF", MsgBoxStyle.Exclamation, "", False, 16, True)
                End If
                Exit Sub
            End Try

            ' List order sets page order: the existing pages come first and the new file is
            ' appended after them.
            Listfiles.Add(filerename)
            Listfiles.Add(filein)
            outfileMerge = fileout

            If Not CBool(MergePdfFiles(Listfiles, outfileMerge)) Then
                ' Puts the earlier pages back under the original name.
                System.IO.File.Delete(fileout)
                System.IO.File.Move(filerename, fileout)
            End If
        Else
            ' With no existing output there is nothing to append to, so the input simply becomes
            ' the output.
            System.IO.File.Copy(filein, fileout)
        End If
        formerrore = Nothing
    End Sub

    Private Function MergePdfFiles(ByVal pdfFileList As List(Of String), ByVal outputFileFullName As String)
        Dim resultBoolean As Boolean = False
        ' Fixed at 2, so only the first two list entries are merged and the If always passes.
        Dim Pdf_count As Integer = 2
        If Pdf_count > 1 Then
            Try
                Dim utility As New PDFMergerUtility()
                With utility

                    .setDestinationFileName(outputFileFullName)
                    For i As Integer = 0 To Pdf_count - 1

                        .addSource(pdfFileList.Item(i))
                    Next

                    .mergeDocuments()
                    resultBoolean = True
                End With
                ' The renamed copy is removed only after a successful merge; on an exception it
                ' survives, so MergePDF can move it back.
                System.IO.File.Delete(filerename)

            Catch ex As Exception
                Dim formerrore As New frmMsgBox
                formerrore.Init(ex.Message & " in Function MergePdfFiles", MsgBoxStyle.Exclamation, "", False, 16, True)
                formerrore = Nothing
            End Try
        End If
        Return resultBoolean
    End Function

End Class
