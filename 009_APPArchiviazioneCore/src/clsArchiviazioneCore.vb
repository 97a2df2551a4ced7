' Copies archived documents, chosen by ID from an archive view, out of a root folder read from the
' configuration table into a destination folder, naming each copy by a chosen scheme. Each stored
' file sits at root\PiCf\Cofi\AnnoMese\GuidFile. The second method names files by document type.
' When a file of that name already exists, it merges the archived PDF in front of it through
' clsMergePDF. Errors surface as message boxes, and each method returns only the name computed for
' the last record it processed.
Imports RenvoLin
Imports APWEntityARCH
Imports APWEntityARCH.Models
Imports APWUtility
Imports Microsoft.EntityFrameworkCore
Imports PdfSharpCore.Pdf
Imports PdfSharpCore.Pdf.IO
Imports System.IO

Public Class ClsArchiviazione
    ''' <summary>
    ''' funzione che estra il o i file selezionati dall'archiviazione
    ''' e li copia a DestinazioneFile
    ''' </summary>
    ''' <param name="ConnStringArch">stringa di connessione al db dell'archiviazione</param>
    ''' <param name="ConnStringGEN">stringa di connessione al db Gen</param>
    ''' <param name="IDs">elenco degli ID del documento da estrarre</param>
    ''' <param name="DestinazioneFile">percorso di destianzione del file</param>
    ''' <param name="Tipo">0 = nome file di archiviazione, 1 = cognome e nome seguiti dal nome file di archiviazione, 2 = nome file semplificato che contiene codice fiscale più estensione.</param>
    ''' <returns>stringa contentente il percorso del file o l'elenco dei file</returns>
    Public Function APPEstraiFile(ConnStringArch As String, ConnStringGEN As String, IDs As List(Of Integer), DestinazioneFile As String, Optional Tipo As Integer = 0) As String
        Dim rec As IEnumerable(Of VwDArchiviazione)
        Dim NomeFile As String = String.Empty
        Dim destinazione As String
        ' Root folder of the archive, read from the "ArchPath" key; every source path below is
        ' built on it.
        Dim percorso As String = New clsTbConf(ConnStringGEN).GetValore("ArchPath", 0, "", Nothing)
        Dim nomef As String

        ' Drops one trailing backslash so the later "\" joins don't double it, e.g. "C:\Out\"
        ' becomes "C:\Out"; an empty string makes Substring throw here, before the Try, so the
        ' caller receives the exception.
        If DestinazioneFile.Substring(DestinazioneFile.Length - 1, 1) = "\" Then DestinazioneFile = DestinazioneFile.Substring(0, DestinazioneFile.Length - 1)

        If Not Directory.Exists(DestinazioneFile) Then Directory.CreateDirectory(DestinazioneFile)

        Try
            Using ctx As New APWARCH1Context(ConnStringArch)
                ' The whole view is loaded and then filtered in memory; IDs with no match are
                ' skipped, and repeated IDs still yield each record once.
                rec = ctx.VwDArchiviaziones.AsNoTracking.ToList().Where(Function(x) IDs.Contains(x.Id))

                For Each VD As VwDArchiviazione In rec
                    Select Case Tipo
                        Case 1
                            ' Parts are joined with no separator, e.g. Cogd "ROSSI", Nomd "MARIO",
                            ' NomeFile "doc.pdf" gives "ROSSIMARIOdoc.pdf".
                            NomeFile = Nz(VD.Cogd, String.Empty, True) & Nz(VD.Nomd, String.Empty, True) & VD.NomeFile
                        Case 2
                            ' Records sharing the same Cofi and extension get the same name, so
                            ' with overwrite on, the later copy replaces the earlier one.
                            NomeFile = Nz(VD.Cofi, String.Empty, True) & Path.GetExtension(VD.NomeFile)
                        Case Else
                            NomeFile = VD.NomeFile
                    End Select

                    If VD.GuidFile.ToString <> String.Empty Then
                        destinazione = percorso & "\" & VD.PiCf & "\" & VD.Cofi & "\" & VD.AnnoMese & "\" & VD.GuidFile.ToString

                        'Copio il file
                        nomef = DestinazioneFile & "\" & NomeFile
                        ' Overwrite is enabled; any exception skips the remaining records and goes
                        ' to the Catch below.
                        File.Copy(destinazione, nomef, True)

                        ' Clearing the name tells the caller this record produced no file.
                        If Not File.Exists(nomef) Then NomeFile = String.Empty
                    End If
                Next
            End Using
        Catch ex As Exception
            ' Err.Description holds the caught exception's message, so the user sees the failure
            ' text.
            NomeFile = String.Empty
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try

        ' Only the last record's name comes back, and it is empty if that record failed.
        Return NomeFile
    End Function

    ''' <summary>
    ''' Same lookup as APPEstraiFile, but names come from TipoDoc and the destination folder is not
    ''' created here.
    ''' </summary>
    Public Function APPEstraiFileVela(ConnStringArch As String, ConnStringGEN As String, IDs As List(Of Integer), DestinazioneFile As String) As String
        Dim rec As IEnumerable(Of VwDArchiviazione)
        Dim nomeFile As String = String.Empty
        Dim destinazione As String
        Dim percorso As String = New clsTbConf(ConnStringGEN).GetValore("ArchPath", 0, "", Nothing)
        Dim nomef As String
        Dim nomefold As String
        Dim oFile As FileInfo

        If DestinazioneFile.Substring(DestinazioneFile.Length - 1, 1) = "\" Then DestinazioneFile = DestinazioneFile.Substring(0, DestinazioneFile.Length - 1)

        Try
            Using ctx As New APWARCH1Context(ConnStringArch)
                rec = ctx.VwDArchiviaziones.AsNoTracking.ToList().Where(Function(x) IDs.Contains(x.Id))

                For Each VD As VwDArchiviazione In rec
                    Select Case VD.TipoDoc
                        Case "CE", "CP"
                            nomeFile = "CED_"
                            ' With AnnoMese "202403", Cofi "ABC" and NomeFile "x.pdf", this gives
                            ' "CED_ABC_03_2024.pdf".
                            nomeFile = nomeFile & VD.Cofi & "_" & Right(VD.AnnoMese, 2) & "_" & Left(VD.AnnoMese, 4) & System.IO.Path.GetExtension(VD.NomeFile)
                        Case "CUD"
                            nomeFile = "CU_"
                            ' Only the year is used, so records from different months of one year
                            ' share a name and take the merge branch below.
                            nomeFile = nomeFile & VD.Cofi & "_" & Left(VD.AnnoMese, 4) & System.IO.Path.GetExtension(VD.NomeFile)
                        Case "A66"
                            nomeFile = "CERT_"
                            nomeFile = nomeFile & VD.Cofi & "_" & Right(VD.AnnoMese, 2) & "_" & Left(VD.AnnoMese, 4) & System.IO.Path.GetExtension(VD.NomeFile)
                        Case Else
                            nomeFile = VD.NomeFile
                    End Select

                    If VD.GuidFile.ToString <> String.Empty Then
                        destinazione = percorso
                        destinazione &= "\" & VD.PiCf
                        destinazione &= "\" & VD.Cofi
                        destinazione &= "\" & VD.AnnoMese
                        destinazione &= "\" & VD.GuidFile.ToString

                        'Copio il file
                        nomef = DestinazioneFile & "\" & nomeFile

                        nomefold = String.Empty
                        ' An existing target is kept and merged rather than overwritten.
                        If File.Exists(nomef) Then
                            Try
                                ' Drops the last four characters and adds "_.pdf", e.g.
                                ' "CU_ABC_2024.pdf" becomes "CU_ABC_2024_.pdf"; any older backup
                                ' is deleted first so the Move can succeed.
                                nomefold = Mid(nomef, 1, nomef.Length - 4) & "_.pdf"
                                File.Delete(nomefold)
                                oFile = New FileInfo(nomef)
                                If oFile.Exists Then
                                    File.Move(nomef, nomefold)
                                Else
                                    Throw New FileNotFoundException
                                End If
                            Catch ex As FileNotFoundException
                                MsgBox(ex.Message & " in sub MergePDF", vbExclamation)
                            Catch ex As Exception
                                ' Matches the localized text of the file-in-use message to tell
                                ' the user to close the open preview.
                                If ex.Message.ToString = "Il processo non può accedere al file perché è in uso da un altro processo." Then
                                    MsgBox("Anteprima di stampa aperta! Chiuderla e ripetere la stampa", MsgBoxStyle.ApplicationModal, "Anteprima stampa")
                                Else
                                    MsgBox(ex.Message & " in sub MergePDF", vbExclamation)
                                End If
                            End Try
                            ' The archived file comes first and the earlier content second, so the
                            ' new pages lead the merged document.
                            Dim PDFf(1) As String

                            PDFf(0) = destinazione
                            PDFf(1) = nomefold

                            Dim MergePDF As New clsMergePDF
                            ' Output goes to nomef, the name freed by moving the earlier file
                            ' aside.
                            MergePDF.MergePdf(nomef, PDFf)
                            ' If no merged file appears, the backup is moved back and the name is
                            ' cleared to report the failure.
                            If Not File.Exists(nomef) Then
                                If nomefold <> String.Empty AndAlso File.Exists(nomefold) Then File.Move(nomefold, nomef)
                                nomeFile = String.Empty
                            End If
                        Else
                            nomef = DestinazioneFile & "\" & nomeFile
                            ' When no file with this name exists, a plain copy is enough.
                            File.Copy(destinazione, nomef, True)

                            If Not File.Exists(nomef) Then nomeFile = String.Empty

                        End If
                    End If
                Next
            End Using
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try

        Return nomeFile
    End Function

End Class

''' <summary>
''' Joins several PDFs into one by importing every page of each input, in order, into a new
''' document.
''' </summary>
Public Class clsMergePDF

    Public filerename As String

    Public Sub MergePdf(ByVal outputPath As String, ByVal ParamArray pdfFiles() As String)
        Dim outputDoc As PdfDocument = New PdfDocument()

        Try
            For Each filePath As String In pdfFiles
                ' Import mode lets the pages be added to another document; if any input fails to
                ' open, the whole merge stops and nothing is saved.
                Dim doc As PdfDocument = PdfReader.Open(filePath, PdfDocumentOpenMode.Import)

                For index As Integer = 0 To doc.PageCount - 1
                    outputDoc.AddPage(doc.Pages(index))
                Next
            Next

            ' Reached only when every input was read, so a failed merge leaves no output file for
            ' the caller to find.
            outputDoc.Save(outputPath)
        Catch ex As Exception
            MsgBox(ex.Message & " in sub MergePDFSharp", vbExclamation)
        End Try

    End Sub
End Class
