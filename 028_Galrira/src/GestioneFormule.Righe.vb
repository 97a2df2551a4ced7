' Keeps the formula editor's numbered GOTO targets in step with its lines, and handles a few form
' commands. When a line is inserted or removed, the LineInserted and LineRemoved handlers pass a
' signed line shift to lineInsertedRemoved, which rewrites every GOTO target past the edited line
' and reloads the editor text. All three line routines share the flags textReady and textLoaded
' and the saved line counts numRighe and numeroRighefctb. EliminaRigheVuote sets textReady to
' False while it rewrites the text, so those handlers skip its changes. The remaining handlers
' toggle the qualification checks, export the generated file and forward Save.
Imports FastColoredTextBoxNS
Imports System.Text.RegularExpressions
Imports System.IO
Imports FeniceUC.GestioneControl

Partial Public Class GestioneFormule
    Inherits System.Windows.Forms.Form

#Region "Variabili private"
#End Region

#Region "Metodi e funzoni"
    Private Sub EliminaRigheVuote()
        Dim righe() As String
        Dim strTemp As String
        Dim testoDaModificare As String
        Dim NumRigheVuote As Integer
        Dim StringaFinale As String

        ' strTemp stays empty until a non-blank line arrives, so leading blank lines are dropped
        ' and interior ones are kept.
        strTemp = ""
        NumRigheVuote = 0

        Try

            ' Splitting on vbCr alone leaves the vbLf at the start of each following piece; the
            ' Trim calls below remove it.
            righe = fctbCodice.Text.Split(vbCr)
            textReady = False

            ' Counts blank lines backwards from the end and stops at the first non-blank one, so
            ' only trailing blanks are counted.
            For indice As Integer = righe.Count - 1 To 0 Step -1
                If righe(indice).Trim = "" Then
                    NumRigheVuote += 1
                Else
                    Exit For
                End If
            Next

            ' For example, "A", "B", "" and "" split from the text give NumRigheVuote 2, so
            ' indices 0 to 1 are rebuilt as "A" & vbCrLf & "B".
            For i As Integer = 0 To righe.Count - (1 + NumRigheVuote)

                If strTemp = "" Then
                    strTemp = righe(i).Trim()
                Else
                    strTemp = strTemp & vbCrLf & righe(i).Trim()
                End If

            Next

            fctbCodice.Text = strTemp

            textReady = True

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - EliminaRigheVuote", MsgBoxStyle.Exclamation)
        End Try

    End Sub


    Private Sub btmQualificheSelectAll_Click(sender As Object, e As EventArgs) Handles btmQualificheSelectAll.Click

        Try

            ' The label text acts as the toggle state. Items 0 to 8 must exist; with fewer items
            ' SetItemChecked throws and the Catch below reports it.
            If lblSeleziona.Text = "Seleziona tutte le qualifiche" Then
                clbQualifiche.SetItemChecked(0, True)
                clbQualifiche.SetItemChecked(1, True)
                clbQualifiche.SetItemChecked(2, True)
                clbQualifiche.SetItemChecked(3, True)
                clbQualifiche.SetItemChecked(4, True)
                clbQualifiche.SetItemChecked(5, True)
                clbQualifiche.SetItemChecked(6, True)
                clbQualifiche.SetItemChecked(7, True)
                clbQualifiche.SetItemChecked(8, True)
                lblSeleziona.Text = "Deseleziona tutte le qualifiche"
            Else
                clbQualifiche.SetItemChecked(0, False)
                clbQualifiche.SetItemChecked(1, False)
                clbQualifiche.SetItemChecked(2, False)
                clbQualifiche.SetItemChecked(3, False)
                clbQualifiche.SetItemChecked(4, False)
                clbQualifiche.SetItemChecked(5, False)
                clbQualifiche.SetItemChecked(6, False)
                clbQualifiche.SetItemChecked(7, False)
                clbQualifiche.SetItemChecked(8, False)
                lblSeleziona.Text = "Seleziona tutte le qualifiche"

            End If

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - btmQualificheSelectAll_Click", MsgBoxStyle.Exclamation)
        End Try

    End Sub

#End Region

#Region "Gestione active menu contestuale"

    Public Sub EsportaVoceInFile_Click(sender As Object, e As EventArgs) Handles tsi_esportaInFile.Click

        Dim source As String
        Dim doc As StreamWriter
        Dim fileNameLap As String
        Try
            ' The export text is built before the dialog opens, so it is computed even if the user
            ' cancels.
            source = creaFiledaEsportare()

            ' For example, CodE 7 and Covo 42 give "E007_V0042_Galrira".
            Dim sfd As New SaveFileDialog() With {
                        .InitialDirectory = Environment.CurrentDirectory,
                        .Filter = "GALRIRA (*.lap)|*.lap",
                        .FileName = "E" & Format(SistemaElaborazioneStart.CodE, "000") & "_" & "V" & Format(Covo, "0000") & "_Galrira"}

            If sfd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                fileNameLap = sfd.FileName

                Try
                    ' The writer below opens in append mode, so the old file is deleted first to
                    ' avoid adding to its contents. A failed delete is ignored, and in that case
                    ' the new text is appended to the old.
                    File.Delete(fileNameLap)
                Catch

                End Try

                doc = New StreamWriter(fileNameLap, True)
                Try
                    doc.WriteLine(source)
                Finally
                    ' Closing in Finally releases the file handle even if WriteLine fails.
                    doc.Close()
                End Try

            End If

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - EsportaVoceDaFile_Click", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub SalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsi_Salva.Click
        Salva_Click(sender, e)
    End Sub
#End Region

#Region "Gestione del rigenerare i nomi delle Variabili CNT quando si aggiunge una riga"
    Private Sub fctbCodice_LineRemoved(sender As Object, e As LineRemovedEventArgs) Handles fctbCodice.LineRemoved
        Dim rigaInsconratadaEliminare As Integer
        Dim Loperazione As String
        Try

            rigaInsconratadaEliminare = e.Index

            ' The flags block this handler while text is loading, while lineInsertedRemoved or
            ' EliminaRigheVuote rewrites the text, and during a correction.
            If textReady = True And textLoaded = True And CorrezioneInCorso = False Then

                For Each lol In fctbCodice.Lines
                    ' GOTO targets are 1-based while e.Index is 0-based, so removing index 4 warns
                    ' about any "GOTO 005". The warning only informs the user; the line stays
                    ' removed.
                    If Regex.IsMatch(lol, "GOTO " & Format((rigaInsconratadaEliminare + 1), "000")) Then
                        MsgBox("Attenzione esiste un salto condizionato alla riga numero " & rigaInsconratadaEliminare + 1, MsgBoxStyle.Exclamation)
                    End If
                Next

                ' The shift is the new count minus the previous count in numRighe. For example, 10
                ' lines down to 8 passes -2 to lineInsertedRemoved.
                Loperazione = fctbCodice.Lines.Count
                'inersice la riga eliminata nella stringa con le vecchie righe
                lineInsertedRemoved(sender, rigaInsconratadaEliminare, Loperazione - numRighe)

                'salga gli eventuali colori che ho aggiunto inserendo una stringa
                Dim startPlace As Place = New Place(30, fctbCodice.LinesCount - 1)
                ' The range runs from the start of the text to column 30 of the last line, so
                ' highlighting is redone for the whole document after the rewrite.
                Dim range As Range = New Range(fctbCodice)
                range.End = startPlace
                Dim e1 = New TextChangedEventArgs(range)
                SyntaxHighlight(e1)

                ' Saving the count here makes the next removal's shift relative to this state.
                numRighe = Loperazione

            End If
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - fctbCodice_LineRemoved", MsgBoxStyle.Exclamation)
        End Try

    End Sub
    Private Sub fctbCodice_LineInserted(ByVal sender As Object, e As LineInsertedEventArgs) Handles fctbCodice.LineInserted
        Dim newLineIndex As Integer
        Try

            newLineIndex = e.Index

            If textReady = True And textLoaded = True And CorrezioneInCorso = False Then

                ' An insertion always passes a shift of +1, whatever e holds.
                lineInsertedRemoved(sender, newLineIndex, 1)

                'salga gli eventuali colori che ho aggiunto inserendo una stringa
                Dim startPlace As Place = New Place(30, fctbCodice.LinesCount - 1)
                Dim range As Range = New Range(fctbCodice)
                range.End = startPlace
                Dim e1 = New TextChangedEventArgs(range)
                SyntaxHighlight(e1)

                numRighe = fctbCodice.Lines.Count
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites each line's GOTO target and reloads the editor with the result. incremento is the
    ''' signed line shift, and indexNewLine is the 0-based line that was edited.
    ''' </summary>
    Private Sub lineInsertedRemoved(ByVal sender As Object, ByVal indexNewLine As Integer, ByVal incremento As Integer)

        'questa funzione si occupa di modificare nell'editor di testo i goto con le variabili corrette
        Dim posFinale As Place
        Dim rigaCorrente As String
        Dim rCnt As Integer
        Dim newRigoGoto As String

        Try

            If textLoaded = True And textReady = True Then

                ' Comparing with numeroRighefctb makes the nested call raised by setting Text
                ' below do nothing, because that count is updated once the rewrite ends.
                If fctbCodice.Lines.Count <> numeroRighefctb Then

                    textReady = False

                    'salvo la posizione iniziale
                    posFinale = fctbCodice.Selection.Start

                    'salvo in una stringa temporanea tutto il testo presente
                    rigaCorrente = ""
                    rCnt = 0
                    Dim total As String
                    total = fctbCodice.Text

                    For Each lol In fctbCodice.Lines

                        'cerco tutti gli ogoto
                        If Regex.IsMatch(lol, "GOTO\s[0-9]{3,4}") Then

                            ' Reads the three characters after the first "GOTO " in the line. The
                            ' comparisons below convert that string to a number.
                            newRigoGoto = lol.Substring(lol.IndexOf("GOTO ") + 5, 3)

                            If incremento < 0 Then
                                If newRigoGoto > indexNewLine Then
                                    ' For example, after a removal at index 4 with a shift of -1,
                                    ' "GOTO 007" becomes "GOTO 006". Replace changes every
                                    ' identical "GOTO NNN" in the line.
                                    lol = lol.Replace("GOTO " & newRigoGoto, "GOTO " & Format(newRigoGoto + incremento, "000"))
                                End If
                            Else
                                ' With the caret past column 0, targets above the index shift, so
                                ' inserting at index 4 turns "GOTO 005" into "GOTO 006". With the
                                ' caret at column 0, a target equal to the index also shifts.
                                If posFinale.iChar > 0 Then
                                    If newRigoGoto > indexNewLine Then
                                        lol = lol.Replace("GOTO " & newRigoGoto, "GOTO " & Format(newRigoGoto + incremento, "000"))
                                    End If
                                Else
                                    If newRigoGoto >= indexNewLine Then
                                        lol = lol.Replace("GOTO " & newRigoGoto, "GOTO " & Format(newRigoGoto + incremento, "000"))
                                    End If
                                End If
                            End If

                        End If
                        rigaCorrente = rigaCorrente & lol
                        ' Lines are joined with vbCrLf, with no separator after the last one, so
                        ' the line count stays the same.
                        If rCnt < fctbCodice.Lines.Count - 1 Then
                            rigaCorrente = rigaCorrente & vbCrLf
                        End If
                        rCnt = rCnt + 1

                    Next

                    fctbCodice.Text = rigaCorrente

                    textReady = True
                    numeroRighefctb = fctbCodice.Lines.Count

                    ' Moves the view to the line before the edit, clamped at 0 for an edit on the
                    ' first line.
                    fctbCodice.Navigate(Math.Max(indexNewLine - 1, 0))
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

#End Region

End Class
