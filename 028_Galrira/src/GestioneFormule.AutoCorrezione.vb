' Implements the formula editor's file load and save, its close handling, the reset and change
' tracking of the header fields, and per-line autocorrection of the formula text in fctbCodice.
' autoCorrezione and autoCorrezione_ACAPO each read the line under the caret and split off the
' comment after the first apostrophe. They lift double-quoted text out so the regex passes cannot
' alter it, then normalise the spacing and casing of operators, parentheses, commas and keywords,
' and pad GOTO targets to three digits. Finally they put the quoted text back, rewrite the line
' and move the caret by the change in length. TestataModificata records header edits only once
' textLoaded is True.
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions


Partial Public Class GestioneFormule
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the whole editor text to a .txt file chosen by the user; any exception, including a
    ''' failed write, is shown in a message box instead of propagating to the caller.
    ''' </summary>
    Public Sub saveFile()
        Try
            Dim SaveFile As New System.Windows.Forms.SaveFileDialog()
            Dim Filename As String
            Dim testo As String

            SaveFile.InitialDirectory = Environment.CurrentDirectory
            SaveFile.Filter = "TXT (*.txt)|*.TXT"

            testo = Me.fctbCodice.Text
            If SaveFile.ShowDialog(Me) = DialogResult.OK Then
                Dim strWriter As System.IO.StreamWriter
                Filename = SaveFile.FileName
                ' Errors from the delete are swallowed so that the save still goes ahead.
                Try
                    'questo codice per cancellare il file ed evitare l'accodamento delle formule
                    System.IO.File.Delete(Filename)
                Catch
                End Try

                ' The writer is opened with append set to True, so the preceding delete is what
                ' leaves the file holding only the current editor text.
                strWriter = New System.IO.StreamWriter(Filename, True)

                ' WriteLine adds a line break after the text, so a saved file ends with one more
                ' newline than the editor holds.
                strWriter.WriteLine(testo)

                strWriter.Close()

            End If
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - saveFile", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a chosen .txt file into the editor, replacing its text; textReady is False during the
    ''' load and is set back to True afterwards, also when the dialog is cancelled or the inner
    ''' handler catches a read error.
    ''' </summary>
    Public Sub openFile()
        Try
            textReady = False

            Dim OpenFile As New System.Windows.Forms.OpenFileDialog()
            OpenFile.Filter = "TXT (*.txt)|*.txt"
            OpenFile.Title = "Select a text File"


            If OpenFile.ShowDialog() = DialogResult.OK Then

                Dim flusso As System.IO.Stream = Nothing
                Try
                    ' The stream is opened only to check that the file can be opened; the text
                    ' itself is read again by file name, and the stream is closed in Finally
                    ' however the read ends.
                    flusso = OpenFile.OpenFile()
                    If flusso IsNot Nothing Then
                        Me.fctbCodice.Text = My.Computer.FileSystem.ReadAllText(OpenFile.FileName)
                    End If
                Catch Ex As Exception
                    MsgBox("Impossibile leggere il file dal disco. Errore: " & Ex.Message, MsgBoxStyle.Critical)
                Finally
                    If flusso IsNot Nothing Then
                        ' Controlla che il file sia aperto, in tal caso chiudilo
                        flusso.Close()
                    End If


                End Try

            End If
            textReady = True
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - openFile", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' When the form closes, the btnGF button on SistemaElaborazione is enabled again and
    ''' Operation.ConnectionCloseDB is called.
    ''' </summary>
    Private Sub GestioneFormule_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        SistemaElaborazione.btnGF.Enabled = True
        'Connessione al DB
        Operation.ConnectionCloseDB()
    End Sub
    'Questa procedura premette di fare la sostituzione di elementi di una formula lasciando invariato il testo.
    Public Sub autoCorrezione(Optional ByVal spostaRiga As Integer = 0)

        ''Questo codice va lasciato cosi senza l'uso degli apici
        Dim FunzioneObbligaParentesi As String = "AM|CE|DP|ER|KD|KK|KA|RC|RR|RS|RV|ST|TA|TC|TD|TM|TS|VM|VP|DataDiff|GGCalendario|GGCalendarioInfraSet|NumeroSettimana|Azzera|Storico|Arrotonda|ArrotondaInf|ArrotondaSup|AddComunaleA|AddComunaleS|ImpostaAnno|ImpostaMese|Converti|SIimponibile|SIconvertibile|TG|CausaliMovimentate|PresenzaMovimentata|Residenza"
        ' Keywords in this list are matched case-insensitively and rewritten in this casing, with
        ' whatever whitespace follows them collapsed to a single space.
        Dim FunzioneSenzaAperturaChiusura As String = "GOTO|OUT|REP|CodCategoria|CodPercipiente|TFRcoeff|TFRriduz"
        ' These names are only recased: each case-insensitive match is replaced by the name as
        ' written here, with no change to spacing.
        Dim FunzioneSenzaSepSpazio As String = "FS_MO|FS_SG|FS_FO"
        Dim spSplit As String() = {}
        ' Operator patterns, applied in this order; the single < and = entries run before the
        ' combined <= entry, and that later entry rejoins the pair they split apart. X is matched
        ' case-insensitively like every other entry.
        Dim role As String = "\#|\>|\<|\=|\<\=|\>\=|\+|\-|X|\:|\%"
        Dim FunzioneMultiLinea() As String = {}



        Try
            Dim selStart As Integer
            Dim line() As String
            Dim spEsterno As String = ""
            Dim app As String
            Dim spEstromeF As String = ""
            Dim spAutocorrezione() As String = {}
            Dim lunghezzaVecchia As Integer
            Dim stringaIniziale As String
            Dim InApice As List(Of String)
            Dim tmpRiga As String
            Dim tipoAppoggio As String
            Dim posAttuale As Integer
            Dim totaleRighe As Integer
            'Controlla l'autocorrezione solo sulla riga corrente
            Dim rigaIniziale As Integer = fctbCodice.Selection.Start.iLine
            ' selStart is the caret column on the current line; it is used at the end to put the
            ' caret back after the line has been rewritten.
            selStart = fctbCodice.Selection.Start.iChar
            ' Code is the text before the first apostrophe, and line(1), the rest of the line, is
            ' the comment.
            line = fctbCodice.GetLine(rigaIniziale).Text.Split(New Char() {"'"c}, 2)

            tmpRiga = line(0)
            tipoAppoggio = ""
            If line.Length > 1 Then
                ' The comment keeps its apostrophe but loses the spaces right after it.
                tipoAppoggio = "'" & line(1).TrimStart
            End If
            ' Truncation counts the apostrophe, so with a limit of 10 at most 9 comment characters
            ' remain.
            If tipoAppoggio.Length > sc_SisCalc.lunghezzaCommenti Then
                tipoAppoggio = tipoAppoggio.Substring(0, sc_SisCalc.lunghezzaCommenti)
            End If

            InApice = New List(Of String)
            spEsterno = tmpRiga

            stringaIniziale = tmpRiga & tipoAppoggio


            ' CorrezioneInCorso stays True for as long as the line is being rebuilt below.
            CorrezioneInCorso = True
            If tmpRiga.Length > 0 Then
                ' Collects the text of each pair of double quotes, left to right, into InApice,
                ' advancing spEsterno past each closing quote. For A="x+y"&"z", InApice becomes
                ' x+y and z.
                Do While spEsterno.IndexOf("""") <> -1
                    app = spEsterno.Substring(spEsterno.IndexOf("""") + 1)
                    ' The scan stops at an unclosed quote, and text after it is not collected or
                    ' protected.
                    If app.IndexOf("""") < 0 Then Exit Do
                    spEstromeF = app.Substring(0, app.IndexOf(""""))
                    InApice.Add(spEstromeF)
                    spEsterno = app.Substring(spEstromeF.Length + 1)
                Loop

                For Each ia In InApice
                    ' Removes each quoted text from tmpRiga but keeps its quotes, leaving an empty
                    ' pair "" as a placeholder so the regex passes below cannot change quoted
                    ' text; the first quote followed by that text is the one emptied.
                    tmpRiga = tmpRiga.Substring(0, tmpRiga.IndexOf("""" & ia) + 1) & tmpRiga.Substring(tmpRiga.IndexOf("""" & ia) + 1 + ia.Length)
                Next
                ' Backslashes outside the quotes become forward slashes.
                tmpRiga = Regex.Replace(tmpRiga, "\\", "/", RegexOptions.IgnoreCase)
                ' textReady is False while the editor line is replaced and goes back to True once
                ' the caret has been placed.
                textReady = False

                'sostituisce le funzioni con multilinea
                stringaIniziale = tmpRiga

                ' stringaIniziale now holds the line after placeholder removal and slash
                ' replacement, so the length difference taken later measures only what the spacing
                ' and casing passes changed. Each name here is recased only when directly followed
                ' by an opening parenthesis, so am( becomes AM(.
                FunzioneMultiLinea = FunzioneObbligaParentesi.Split(CChar("|"))
                For Each fm As String In FunzioneMultiLinea
                    tmpRiga = Regex.Replace(tmpRiga, fm & "\(", fm & "(", RegexOptions.IgnoreCase)
                Next

                spAutocorrezione = role.Split(CChar("|"))
                ' For each operator, the first matching case decides: no space on either side pads
                ' every occurrence with a space on each side, so A+B becomes A + B; spaces on both
                ' sides collapse to one each; a space on one side only gets the missing space
                ' added. Tracing A<=B: the < step gives A < =B, the = step gives A < = B, and the
                ' <= step joins them into A <= B.
                For Each myString As String In spAutocorrezione
                    If myString = "\<\=" Then
                        If Regex.IsMatch(tmpRiga, "\s+\<\s+\=", RegexOptions.IgnoreCase) Then
                            tmpRiga = Regex.Replace(tmpRiga, "\s+\<\s+\=\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                        End If
                    ElseIf myString = "\>\=" Then
                        If Regex.IsMatch(tmpRiga, "\s+\>\s+\=", RegexOptions.IgnoreCase) Then
                            tmpRiga = Regex.Replace(tmpRiga, "\s+\>\s+\=\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                        End If
                    ElseIf Regex.IsMatch(tmpRiga, "\S" & myString & "\S", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, myString, " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)

                    ElseIf Regex.IsMatch(tmpRiga, "\s+" & myString & "\s+", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, "\s+" & myString & "\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                    ElseIf Regex.IsMatch(tmpRiga, "\S" & myString & "\s+", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, myString & "\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                    ElseIf Regex.IsMatch(tmpRiga, "\s+" & myString & "\S", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, "\s+" & myString, " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                    End If
                Next
                ' Only when no closing parenthesis is followed by another one, a comma, whitespace
                ' or the end of the line is every ) with its trailing spaces turned into ) plus
                ' one space; AM(1)B becomes AM(1) B.
                If Regex.IsMatch(tmpRiga, "\)\)|\)\,|\)$|\)\s", RegexOptions.IgnoreCase) = False Then
                    tmpRiga = Regex.Replace(tmpRiga, "\)\s*", ") ", RegexOptions.IgnoreCase)
                End If
                ' If any comma is directly followed by a non-space, every comma gets a space
                ' appended, so 1,2 becomes 1, 2.
                If Regex.IsMatch(tmpRiga, "\,\S", RegexOptions.IgnoreCase) Then
                    tmpRiga = Regex.Replace(tmpRiga, "\,", ", ", RegexOptions.IgnoreCase)
                End If
                spSplit = FunzioneSenzaSepSpazio.Split(CChar("|"))
                For Each myString As String In spSplit
                    tmpRiga = Regex.Replace(tmpRiga, myString, myString, RegexOptions.IgnoreCase)
                Next
                spSplit = FunzioneSenzaAperturaChiusura.Split(CChar("|"))
                'eccezione senza parentesi, tipo GOTO, OUT e REP
                For Each myString As String In spSplit
                    ' The keyword is recased and any run of spaces after it becomes one space, so
                    ' goto12 becomes GOTO 12; this also lets the case-sensitive GOTO match and
                    ' IndexOf below find it.
                    tmpRiga = Regex.Replace(tmpRiga, myString & "(\s*)", myString & " ", RegexOptions.IgnoreCase)
                Next

                ' A GOTO preceded by whitespace whose one- or two-digit target ends the line is
                ' padded to three digits. IndexOf plus 5 points just past GOTO and its single
                ' space, so A GOTO 7 becomes A GOTO 007 and A GOTO 12 becomes A GOTO 012. A GOTO
                ' at the very start of the line has no whitespace before it and is left as it is.
                If Regex.IsMatch(tmpRiga, ".*\sGOTO\s([0-9]){2}$\s*") Then
                    tmpRiga = tmpRiga.Insert(tmpRiga.IndexOf("GOTO") + 5, "0")
                ElseIf Regex.IsMatch(tmpRiga, "\sGOTO\s[0-9]{1}$\s*") Then
                    tmpRiga = tmpRiga.Insert(tmpRiga.IndexOf("GOTO") + 5, "00")
                End If

                ' Length change of the code part, used below to shift the caret; adding a space on
                ' both sides of one operator gives 2.
                lunghezzaVecchia = tmpRiga.Length - stringaIniziale.Length

                ' Each "" placeholder is filled with the next saved quoted text, one replacement
                ' per item in the order collected, which matches the left-to-right order of the
                ' placeholders.
                Dim rgx As Regex = New Regex("""""")

                For Each stringa In InApice
                    tmpRiga = rgx.Replace(tmpRiga, """" & stringa & """", 1)
                Next

                totaleRighe = Me.fctbCodice.Lines.Count

                ' The current line is cleared and the corrected code plus comment is inserted. The
                ' line break goes before the text when there is a line above, after it when the
                ' first line has lines below, and is left out when the line is the only one, so
                ' the text returns to rigaIniziale.
                fctbCodice.ClearCurrentLine()

                If rigaIniziale > 0 Then
                    fctbCodice.InsertText(vbNewLine & tmpRiga & tipoAppoggio)
                ElseIf totaleRighe > 1 Then
                    fctbCodice.InsertText(tmpRiga & tipoAppoggio & vbNewLine)
                Else
                    fctbCodice.InsertText(tmpRiga & tipoAppoggio)
                End If

                ' The caret moves by the length change. If that would give a negative column, it
                ' stays at selStart, or goes to one before the line end when selStart lies past
                ' the new line's length. Example: selStart 3 and a change of 2 give column 5.
                If selStart + lunghezzaVecchia < 0 Then
                    If selStart > (tmpRiga & tipoAppoggio).Length Then
                        posAttuale = (tmpRiga & tipoAppoggio).Length - 1
                        fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(posAttuale, rigaIniziale)
                    Else
                        fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(selStart, rigaIniziale)
                    End If
                Else
                    fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(selStart + lunghezzaVecchia, rigaIniziale)
                End If
                textReady = True
            Else
                ' An empty code part, as on a blank or comment-only line, is rewritten with only
                ' its comment. lunghezzaVecchia is never assigned on this path, so it is 0 and the
                ' caret keeps its column.
                fctbCodice.ClearCurrentLine()

                If rigaIniziale > 0 Then
                    fctbCodice.InsertText(vbNewLine & tmpRiga & tipoAppoggio)
                ElseIf numRighe > 1 Then
                    fctbCodice.InsertText(tmpRiga & tipoAppoggio & vbNewLine)
                Else
                    fctbCodice.InsertText(tmpRiga & tipoAppoggio)
                End If

                If selStart + lunghezzaVecchia < 0 Then
                    If selStart > (tmpRiga & tipoAppoggio).Length Then
                        posAttuale = (tmpRiga & tipoAppoggio).Length - 1
                        fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(posAttuale, rigaIniziale)
                    Else
                        fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(selStart, rigaIniziale)
                    End If
                Else
                    fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(selStart + lunghezzaVecchia, rigaIniziale)
                End If
                textReady = True

            End If


            CorrezioneInCorso = False
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - Autocorrettore", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Performs the same correction as autoCorrezione, with these differences: code and comment are
    ''' trimmed on both sides, and backslashes and function-name casing are left alone. The FS_
    ''' names are not recased, keywords, parentheses and commas are handled before operators, and
    ''' the caret moves by the length change without clamping. When the code part is empty the line
    ''' is not touched at all.
    ''' </summary>
    Private Sub autoCorrezione_ACAPO()
        Dim spAutocorrezione() As String = {}
        Dim FunzioneSenzaAperturaChiusura As String = "GOTO|OUT|REP|CodCategoria|CodPercipiente|TFRcoeff|TFRriduz"
        Dim spSplit() As String = {}
        Dim role As String = "\#|\>|\<|\=|\<\=|\>\=|\+|\-|X|\:|\%"

        Try
            Dim selStart As Integer
            Dim line() As String
            Dim spEsterno As String = ""
            Dim app As String
            Dim spEstromeF As String = ""
            Dim appLine As String
            Dim lunghezzaVecchia As Integer
            Dim stringaIniziale As String
            Dim InApice As List(Of String)
            Dim tmpRiga As String
            Dim tipoAppoggio As String
            Dim totaleRighe As Integer

            'Controlla l'autocorrezione solo sulla riga corrente
            Dim rigaIniziale As Integer = fctbCodice.Selection.Start.iLine
            selStart = fctbCodice.Selection.Start.iChar
            line = fctbCodice.GetLine(rigaIniziale).Text.Split(New Char() {"'"c}, 2)

            tmpRiga = line(0).Trim
            tipoAppoggio = ""
            If line.Length > 1 Then
                tipoAppoggio = "'" & line(1).Trim
            End If
            If tipoAppoggio.Length > sc_SisCalc.lunghezzaCommenti Then
                tipoAppoggio = tipoAppoggio.Substring(0, sc_SisCalc.lunghezzaCommenti)
            End If

            InApice = New List(Of String)
            spEsterno = tmpRiga
            appLine = tmpRiga & tipoAppoggio
            ' stringaIniziale keeps the trimmed code with its quoted text, which matches tmpRiga
            ' once the quotes are restored, so the difference taken below compares like with like.
            stringaIniziale = tmpRiga

            CorrezioneInCorso = True
            If tmpRiga.Length > 0 Then
                Do While spEsterno.IndexOf("""") <> -1
                    app = spEsterno.Substring(spEsterno.IndexOf("""") + 1)
                    If app.IndexOf("""") < 0 Then Exit Do
                    spEstromeF = app.Substring(0, app.IndexOf(""""))
                    InApice.Add(spEstromeF)
                    spEsterno = app.Substring(spEstromeF.Length + 1)
                Loop

                For Each ia In InApice
                    tmpRiga = tmpRiga.Substring(0, tmpRiga.IndexOf("""" & ia) + 1) & tmpRiga.Substring(tmpRiga.IndexOf("""" & ia) + 1 + ia.Length)
                Next

                'eccezione senza parentesi, tipo GOTO, OUT
                spSplit = FunzioneSenzaAperturaChiusura.Split(CChar("|"))

                For Each myString As String In spSplit
                    tmpRiga = Regex.Replace(tmpRiga, myString & "(\s*)", myString & " ", RegexOptions.IgnoreCase)
                Next

                If Regex.IsMatch(tmpRiga, "\)\)|\)\,|\)$|\)\s", RegexOptions.IgnoreCase) = False Then
                    tmpRiga = Regex.Replace(tmpRiga, "\)\s*", ") ", RegexOptions.IgnoreCase)
                End If
                If Regex.IsMatch(tmpRiga, "\,\S", RegexOptions.IgnoreCase) Then
                    tmpRiga = Regex.Replace(tmpRiga, "\,", ", ", RegexOptions.IgnoreCase)
                End If

                spAutocorrezione = role.Split(CChar("|"))

                For Each myString As String In spAutocorrezione
                    If myString = "\<\=" Then
                        If Regex.IsMatch(tmpRiga, "\s+\<\s+\=", RegexOptions.IgnoreCase) Then
                            tmpRiga = Regex.Replace(tmpRiga, "\s+\<\s+\=\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                        End If
                    ElseIf myString = "\>\=" Then
                        If Regex.IsMatch(tmpRiga, "\s+\>\s+\=", RegexOptions.IgnoreCase) Then
                            tmpRiga = Regex.Replace(tmpRiga, "\s+\>\s+\=\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                        End If
                    ElseIf Regex.IsMatch(tmpRiga, "\S" & myString & "\S", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, myString, " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)

                    ElseIf Regex.IsMatch(tmpRiga, "\s+" & myString & "\s+", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, "\s+" & myString & "\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                    ElseIf Regex.IsMatch(tmpRiga, "\S" & myString & "\s+", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, myString & "\s+", " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                    ElseIf Regex.IsMatch(tmpRiga, "\s+" & myString & "\S", RegexOptions.IgnoreCase) Then
                        tmpRiga = Regex.Replace(tmpRiga, "\s+" & myString, " " & myString.Replace("\", "") & " ", RegexOptions.IgnoreCase)
                    End If
                Next
                ' Applies the same three-digit padding of a final GOTO target as in
                ' autoCorrezione.
                If Regex.IsMatch(tmpRiga, "\sGOTO\s[0-9]{2}$") Then
                    tmpRiga = tmpRiga.Insert(tmpRiga.IndexOf("GOTO") + 5, "0")
                ElseIf Regex.IsMatch(tmpRiga, "\sGOTO\s[0-9]{1}$") Then
                    tmpRiga = tmpRiga.Insert(tmpRiga.IndexOf("GOTO") + 5, "00")
                End If

                Dim rgx As Regex = New Regex("""""")

                For Each stringa In InApice
                    tmpRiga = rgx.Replace(tmpRiga, """" & stringa & """", 1)
                Next

                totaleRighe = Me.fctbCodice.Lines.Count

                ' The comment length cancels out, so this compares the trimmed new code with the
                ' trimmed old code; with the caret at column 3 of A+B, the result A + B gives 2
                ' and the caret goes to column 5.
                lunghezzaVecchia = (tmpRiga.Trim & tipoAppoggio).Length - (stringaIniziale.Length + tipoAppoggio.Length)

                fctbCodice.ClearCurrentLine()

                ' Line break placement follows the same rule as in autoCorrezione, so the text
                ' returns to rigaIniziale.
                If rigaIniziale > 0 Then
                    fctbCodice.InsertText(vbNewLine & tmpRiga & tipoAppoggio)
                ElseIf totaleRighe > 1 Then
                    fctbCodice.InsertText(tmpRiga & tipoAppoggio & vbNewLine)
                Else
                    fctbCodice.InsertText(tmpRiga & tipoAppoggio)
                End If

                fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(selStart + lunghezzaVecchia, rigaIniziale)

                textReady = True
            End If


            CorrezioneInCorso = False
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - autoCorrezione_ACAPO", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Handles edits to the header fields. Before textLoaded is True, changes are ignored;
    ''' afterwards each one sets testataChanged and calls isSync(False).
    ''' </summary>
    Private Sub TestataModificata(sender As Object, e As System.EventArgs) Handles txtAnnotazioni.TextChanged, txtProtezione.TextChanged, clbVarie.ItemCheck, clbInibizioni.ItemCheck, clbQualifiche.ItemCheck, cmbTot01.TextChanged, cmbTot02.TextChanged, cmbTot03.TextChanged, cmbTot04.TextChanged, cmbTot05.TextChanged, cmbTot06.TextChanged, cmbTot07.TextChanged, cmbTot08.TextChanged, cmbTot09.TextChanged, cmbTot10.TextChanged, cmbTipo.TextChanged, cmbDP1201.TextChanged, cmbDP1202.TextChanged, cmbDP1203.TextChanged, cmbDP1204.TextChanged, cmbDP1205.TextChanged, cmbDP1206.TextChanged, cmbDP1207.TextChanged, cmbDP1208.TextChanged, cmbDP1209.TextChanged, cmbDP1210.TextChanged, cmbIRPEF.TextChanged, txtDescrizione.TextChanged, cmbINPS.TextChanged, cmbTFR.TextChanged
        If textLoaded = True Then
            testataChanged = True
            isSync(False)
        End If
    End Sub

    ''' <summary>
    ''' Resets the header fields: the ten DP12 combos and the ten cmbTot combos to a single space,
    ''' the type, check lists and last-change fields to empty, and Label19's caption restored.
    ''' </summary>
    Public Sub pulisciTestata()
        cmbDP1201.SelectedItem = " "
        cmbDP1202.SelectedItem = " "
        cmbDP1203.SelectedItem = " "
        cmbDP1204.SelectedItem = " "
        cmbDP1205.SelectedItem = " "
        cmbDP1206.SelectedItem = " "
        cmbDP1207.SelectedItem = " "
        cmbDP1208.SelectedItem = " "
        cmbDP1209.SelectedItem = " "
        cmbDP1210.SelectedItem = " "

        ' The ten total combos are looked up by name, cmbTot01 to cmbTot10 through Format(s,
        ' "00"), among GroupBox1's direct controls, so each one must sit directly in that group
        ' box.
        Dim s As Integer = 1
        Do
            Dim cb As ComboBox
            cb = CType(Me.GroupBox1.Controls("cmbTot" & Format(s, "00")), ComboBox)
            cb.Text = " "
            s = s + 1
        Loop Until s > 10

        cmbTipo.Text = ""
        cmbTipo.SelectedValue = ""
        ' The fixed indexes require clbQualifiche to hold at least nine items, and clbInibizioni
        ' and clbVarie at least four each. Clearing a checked item raises ItemCheck, which
        ' TestataModificata handles, so a reset done after textLoaded is True marks the header as
        ' changed.
        clbQualifiche.SetItemChecked(0, False)
        clbQualifiche.SetItemChecked(1, False)
        clbQualifiche.SetItemChecked(2, False)
        clbQualifiche.SetItemChecked(3, False)
        clbQualifiche.SetItemChecked(4, False)
        clbQualifiche.SetItemChecked(5, False)
        clbQualifiche.SetItemChecked(6, False)
        clbQualifiche.SetItemChecked(7, False)
        clbQualifiche.SetItemChecked(8, False)
        clbInibizioni.SetItemChecked(0, False)
        clbInibizioni.SetItemChecked(1, False)
        clbInibizioni.SetItemChecked(2, False)
        clbInibizioni.SetItemChecked(3, False)
        clbVarie.SetItemChecked(0, False)
        clbVarie.SetItemChecked(1, False)
        clbVarie.SetItemChecked(2, False)
        clbVarie.SetItemChecked(3, False)
        Label19.Text = "Erogante origine"
        txtDataUltimaMod.Text = ""
        txtEroganteOrigine.Text = ""
        txtUtenteUltimaMod.Text = ""
        txtTipoMod.Text = ""
        txtProtezione.Text = ""
        txtAnnotazioni.Text = ""

    End Sub

    ''' <summary>
    ''' This handler and Button1_Click both pass their own sender and event data on to
    ''' CloseProcedure.
    ''' </summary>
    Private Sub tsi_Esci_Click(sender As Object, e As System.EventArgs) Handles tsi_Esci.Click
        CloseProcedure(sender, e)
    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs)
        CloseProcedure(sender, e)
    End Sub


End Class
