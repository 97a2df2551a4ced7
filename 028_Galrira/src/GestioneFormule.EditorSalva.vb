' Runs the formula editor of GestioneFormule: it colours the code and description boxes, rechecks
' the code as it changes, lists problems in the fgErrori grid, explains the current line in the
' description box and saves the voce. When the ready flags allow, an edit in fctbCodice runs
' autoCorrezione and then SyntaxHighlight, which rebuilds the grid from three parallel lists that
' Checker fills. Saving reads that grid back and refuses to write while it holds any "E" row or
' the header check fails. It writes the formula lines and the header fields inside one SQL
' transaction, then refreshes the selector on SistemaElaborazione.
Imports System.Data.SqlClient
Imports System.Transactions
Imports FastColoredTextBoxNS

Partial Public Class GestioneFormule
    Inherits Form

    ''' <summary>
    ''' Recolours only the changed range of the description box. Every description style is cleared
    ''' first so text that no longer matches loses its colour, then each pattern is applied again.
    ''' Bracketed text becomes a comment, "- " up to the end of the line a description, one to five
    ''' characters in parentheses an index, the listed words titles and the upper-case phrases
    ''' commands.
    ''' </summary>
    Private Sub SyntaxHighlightDesc(ByVal e As TextChangedEventArgs)
        Try
            e.ChangedRange.ClearStyle(commentStyleD)
            e.ChangedRange.ClearStyle(indexStyleD)
            e.ChangedRange.ClearStyle(descrStyleD)
            e.ChangedRange.ClearStyle(titleStyleD)
            e.ChangedRange.ClearStyle(commandStyleD)
            e.ChangedRange.SetStyle(commentStyleD, "\[(.)*\]")
            e.ChangedRange.SetStyle(descrStyleD, "\-\s(.)*")
            e.ChangedRange.SetStyle(indexStyleD, "\((.){1,5}\)")
            e.ChangedRange.SetStyle(titleStyleD, "Confronto|Assegnamento|Azzera|Arrotonda|ArrotondaInf|ArrotondaSup|Riga vuota o Commento")
            e.ChangedRange.SetStyle(commandStyleD, "(SE\r\n|VA ALLA RIGA|\=\r\n|DIVERSO DA|MAGGIORE DI|MINORE DI|MAGGIORE O UGUALE DI|MINORE O UGUALE DI|IMPOSTA \(MESE\)|IMPOSTA \(ANNO\)|IMPOSTA ADD. COMUNALE|IMPOSTA ADD. COMUNALE (CUD)|PRELEVA VALORE DA STORICO _ PERIODO:|CODICE CATEGORIA|CODICE PERCIPIENTE|COEFFICIENTE T.F.R.|RIDUZIONE T.F.R.|CODICE COMUNE DI RESIDENZA AL|CODICE REGIONE DI RESIDENZA AL|SIGLA REGIONE DI RESIDENZA AL|DIFFERENZA TRA LE DUE DATE|NUMERO DELLA SETTIMANA|CALCOLO IMPONIBILE SALA INCISIONE|CALCOLO CONTRIBUTI SALA INCISIONE|NUMERO DI GIORNI PER CALCOLO CONTRIBUTI|CAUSALI MOVIMENTATE NEL MESE|NUMERO DI MOVIMENTI DELLA CAUSALE NEL MESE|RESIDENZA PERCIPIENTE)")
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - SyntaxHighlightDesc", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every edit of the code box. It does nothing until the text is ready or a new voce is
    ''' being written, and nothing at all while CorrezioneInCorso is set.
    ''' </summary>
    Private Sub fctbCodice_TextChanged(ByVal sender As Object, ByVal e As FastColoredTextBoxNS.TextChangedEventArgs) Handles fctbCodice.TextChanged
        Try


            If (textReady Or nuovaVoceFlag) And Not CorrezioneInCorso Then
                Checker.numeroRiga = codice.Count
                Checker.numeroRiga = fctbCodice.Lines.Count

                ' Automatic correction is skipped while deleteFromUtente is set, but highlighting
                ' still runs so the grid matches the text.
                If (textLoaded Or nuovaVoceFlag) And deleteFromUtente = False Then
                    autoCorrezione(0)
                End If
                'Non deve attivarsi se l'utente elimina le modifiche senza salvare
                SyntaxHighlight(e)

                ' The modification check runs only once a text has been loaded.
                If textLoaded Then
                    'controllo se è modificato l'original text rispetto
                    Me.valutazioneModifiche()

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - fctbCodice_TextChanged", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Styles are cleared only on the changed range, but every line of the whole text is rechecked,
    ''' so the error grid always reflects the full formula. Lines that check rejects are collected
    ''' in condition and coloured as errors afterwards.
    ''' </summary>
    Private Sub SyntaxHighlight(ByVal e As TextChangedEventArgs)
        Try

            e.ChangedRange.ClearStyle(errorStyle)
            e.ChangedRange.ClearStyle(commentStyle)
            e.ChangedRange.ClearStyle(tableStyle)
            e.ChangedRange.ClearStyle(jumpStyle)
            e.ChangedRange.ClearStyle(ifStyle)
            e.ChangedRange.ClearStyle(stringStyle)
            Dim condition As ArrayList = New ArrayList
            condition.Clear()
            ' Checker's lists are emptied before checking so the grid never keeps entries from an
            ' earlier pass. fgErrori keeps only row 0, its header.
            Checker.descrizioneErrori.Clear()
            Checker.Error_Warning.Clear()
            Checker.posizioneErrori.Clear()
            fgErrori.Rows.RemoveRange(1, fgErrori.Rows.Count - 1)

            ' Splitting on CR alone leaves the LF of each CRLF at the start of the next piece.
            ' Trim below removes it together with spaces, and tabs are removed anywhere in the
            ' line, so "\n\tIF A" becomes "IF A".
            Dim righe() As String = fctbCodice.Text.Split(ControlChars.Cr)
            Dim cont As Integer = 0
            Dim vuote As Integer = 0
            For i As Integer = 0 To righe.Count - 1
                righe(i) = righe(i).Replace(vbTab, "")
                righe(i) = righe(i).Trim()
                ' check receives a 1-based line number, which is why the grid positions are
                ' 1-based.
                If Not Checker.check(i + 1, righe(i), Covo) Then
                    condition.Add(righe(i))
                End If
                ' codice mirrors the trimmed lines. It grows when the text has more lines than
                ' before, and changed entries are overwritten. Entries past the current line count
                ' are left as they were.
                If i > codice.Count - 1 Then
                    codice.Add(righe(i))
                End If
                If righe.Count > 0 And righe(i) <> codice.Item(i) Then
                    codice.Item(i) = righe(i)
                End If

            Next

            ' Token colours cover quoted text with no leading or trailing blank, the two-letter
            ' table codes, the jump keywords, IF, and everything from an apostrophe to the end of
            ' the line.
            e.ChangedRange.SetStyle(stringStyle, "\""([\S]|[\S][\S| ]*[\S])\""")
            e.ChangedRange.SetStyle(tableStyle, "TG|AM|CE|DP|ER|KD|KK|KA|RC|RR|RS|RV|ST|TA|TC|TD|TM|TS|VM|VP")
            e.ChangedRange.SetStyle(jumpStyle, "GOTO|OUT|REP")
            e.ChangedRange.SetStyle(ifStyle, "IF")
            e.ChangedRange.SetStyle(commentStyle, "(?m)(\')+(.|)*$")

            ' Each rejected line is made into a pattern by escaping the listed regex characters so
            ' they match literally; for example "A(1)" becomes "A\(1\)". SetStyle marks every
            ' occurrence in the changed range, so the same text elsewhere in the range is marked
            ' as well.
            For i As Integer = 0 To condition.Count - 1
                If condition.Item(i) <> "" Then
                    condition.Item(i) = condition.Item(i).replace("\", "\\")
                    condition.Item(i) = condition.Item(i).replace("[", "\[")
                    condition.Item(i) = condition.Item(i).replace("]", "\]")
                    condition.Item(i) = condition.Item(i).replace("?", "\?")
                    condition.Item(i) = condition.Item(i).replace("*", "\*")
                    condition.Item(i) = condition.Item(i).replace("{", "\{")
                    condition.Item(i) = condition.Item(i).replace("}", "\}")
                    condition.Item(i) = condition.Item(i).replace("(", "\(")
                    condition.Item(i) = condition.Item(i).replace(")", "\)")
                    condition.Item(i) = condition.Item(i).replace("+", "\+")
                    condition.Item(i) = condition.Item(i).replace("-", "\-")
                    condition.Item(i) = condition.Item(i).replace(":", "\:")
                    condition.Item(i) = condition.Item(i).replace("/", "\/")
                    e.ChangedRange.SetStyle(errorStyle, condition.Item(i))
                End If

            Next



            ' Grid row i+1 holds Checker entry i because row 0 is the header. Column 0 holds the
            ' kind ("E" for errors), column 1 the position and column 2 the description.
            For i As Integer = 0 To Checker.descrizioneErrori.Count - 1
                fgErrori.Rows.Add()
                fgErrori.Item(i + 1, 0) = Checker.Error_Warning.Item(i)
                fgErrori.Item(i + 1, 1) = Checker.posizioneErrori.Item(i)
                fgErrori.Item(i + 1, 2) = Checker.descrizioneErrori.Item(i)
            Next

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - SyntaxHighlight", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Column 2 takes the width that columns 0 and 1 leave, less 30. For example, a grid 600 wide
    ''' with columns of 60 and 80 gives 430.
    ''' </summary>
    Private Sub fgErrori_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fgErrori.Resize
        fgErrori.Cols(2).Width = fgErrori.Width - fgErrori.Cols(0).Width - fgErrori.Cols(1).Width - 30
    End Sub

    ''' <summary>
    ''' Double-clicking an error row jumps to its line. Column 1 holds the 1-based position and
    ''' Navigate takes a 0-based index, hence the minus one. Rows below 1, including the header, are
    ''' ignored.
    ''' </summary>
    Private Sub fgErrori_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgErrori.DoubleClick
        Try
            Dim riga As Integer = fgErrori.MouseRow
            If riga > 0 Then
                Dim posizione As Integer = fgErrori.Item(riga, 1)
                fctbCodice.Navigate(posizione - 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - fgErrori_DoubleClick", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' After each key release, the line holding the start of the selection is classified, parsed
    ''' and translated into the description box. Here syntax receives the 0-based editor line index.
    ''' </summary>
    Private Sub fctbCodice_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles fctbCodice.KeyUp
        Try

            Dim iStart As Integer
            iStart = fctbCodice.Selection.Start.iLine
            Dim lineText As String
            lineText = fctbCodice.GetLineText(iStart).ToString()

            Dim syntaxe As String
            syntaxe = Checker.syntax(iStart, lineText)

            Dim parsato() As String
            parsato = Parser.parsa_riga(lineText, syntaxe)
            fctbDescrizione.Text = Legenda.traduci(parsato, lineText)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same steps as KeyUp, but takes the line from the clicked point instead of the
    ''' selection.
    ''' </summary>
    Private Sub fctbCodice_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles fctbCodice.Click
        Try

            Dim iStart As Integer
            iStart = fctbCodice.PointToPlace(e.Location).iLine
            Dim lineText As String
            lineText = fctbCodice.GetLineText(iStart).ToString()

            Dim syntaxe As String
            syntaxe = Checker.syntax(iStart, lineText)

            Dim parsato() As String
            parsato = Parser.parsa_riga(lineText, syntaxe)
            fctbDescrizione.Text = Legenda.traduci(parsato, lineText)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub tsButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsButtonSave.Click
        saveFile()
    End Sub

    Private Sub tsButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsButtonOpen.Click
        openFile()
    End Sub

    ''' <summary>
    ''' Search and replace use the editor's built-in dialogs.
    ''' </summary>
    Private Sub tsButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsButtonSearch.Click
        fctbCodice.ShowFindDialog()
    End Sub

    Private Sub tsButtonReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsButtonReplace.Click
        fctbCodice.ShowReplaceDialog()
    End Sub

    ''' <summary>
    ''' Returns True only if the writes were committed and the UI refresh after them finished
    ''' without an exception; any failure shows a message and returns False. Only rows marked "E"
    ''' block saving, so warnings do not.
    ''' </summary>
    Public Function Salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) As Boolean
        Dim salvato As Boolean = False
        Try
            saving = True
            Dim errori As New List(Of Integer)
            Dim posizioneCursore As Place = fctbCodice.Selection.Start
            Dim i As Integer
            ' Row 0, the header, is scanned too, but only rows whose column 0 is exactly "E" are
            ' collected.
            If fgErrori.Rows.Count > 0 Then
                For i = 0 To fgErrori.Rows.Count - 1
                    If fgErrori.Item(i, 0) = "E" Then
                        errori.Add(fgErrori.Item(i, 1))
                    End If
                Next
            End If

            Dim testata As Boolean = Me.TestataChecked
            If errori.Count = 0 And testata = True Then
                Dim riga As Integer = 1
                ' Nothing here is committed until ts.Commit(); any exception before it, such as
                ' a too short parse result or a line number above the Short range, rolls back
                ' every row and header write (one SqlTransaction on one connection for both adapters).
                ' The selector is refreshed after the commit: it reloads the voce through the same adapters.
                Using cnSalva As New SqlConnection(GlobConnString)
                cnSalva.Open()
                Using ts As SqlTransaction = cnSalva.BeginTransaction()
                    Z_SCaRiTableAdapter.Connection = cnSalva : Z_SCaRiTableAdapter.Transaction = ts


                    ' EliminaRigheVuote runs before fctbCodice.Lines is read, so the rows written
                    ' reflect whatever it changes in the editor.
                    EliminaRigheVuote()

                    ' A new voce gets one Insert per editor line, numbered from 1, and its code is
                    ' added to Checker.vociInUso. Each parsed line must yield at least nine
                    ' fields, which fill the row's nine value columns.
                    If nuovaVoceFlag Then
                        Checker.vociInUso.Add(Covo)
                        For Each s As String In fctbCodice.Lines
                            s = s.Trim()
                            Dim syntaxe As String = Checker.syntax(riga, s)
                            Dim oggetto() As String = Parser.parsa_riga(s, syntaxe)
                            Z_SCaRiTableAdapter.Insert(CodE, CShort(Covo), CShort(riga), oggetto(0), oggetto(1), oggetto(2), oggetto(3), oggetto(4), oggetto(5), oggetto(6), oggetto(7), oggetto(8))
                            riga = riga + 1
                        Next
                        RegistraEvento(40, CodE, -1, "Voce: " & Covo, "Creata voce", False, Nothing)
                    Else
                        ' numero is the stored row count and num the editor line count. With at
                        ' least as many editor lines, rows 1 to numero are updated and the extra
                        ' lines inserted; for example, 3 stored rows and 5 lines update rows 1 to
                        ' 3 and insert rows 4 and 5. Equal counts only update.
                        Dim numero As Integer = Z_SCaRiTableAdapter.ContaRighe(CodE, Covo)

                        Dim num As Integer = 0

                        num = fctbCodice.Lines.Count

                        For Each s As String In fctbCodice.Lines
                            s = s.Trim()


                            Dim syntaxe As String = Checker.syntax(riga, s)
                            Dim oggetto() As String = Parser.parsa_riga(s, syntaxe)

                            If num >= numero Then
                                If riga <= numero Then
                                    Z_SCaRiTableAdapter.UpdateQuery(CodE, CShort(Covo), CShort(riga), oggetto(0), oggetto(1), oggetto(2), oggetto(3), oggetto(4), oggetto(5), oggetto(6), oggetto(7), oggetto(8))
                                Else
                                    Z_SCaRiTableAdapter.Insert(CodE, CShort(Covo), CShort(riga), oggetto(0), oggetto(1), oggetto(2), oggetto(3), oggetto(4), oggetto(5), oggetto(6), oggetto(7), oggetto(8))

                                End If
                            Else
                                ' With fewer editor lines, the rows before the last line are
                                ' updated. At the last line (riga = num) that row is updated and
                                ' rows num+1 to numero are deleted; for example, 5 stored rows and
                                ' 3 lines update rows 1 to 3 and delete rows 4 and 5. The deletion
                                ' loop reuses riga, and the outer loop ends right after because
                                ' this is the last line.
                                If riga < num Then
                                    Z_SCaRiTableAdapter.UpdateQuery(CodE, CShort(Covo), CShort(riga), oggetto(0), oggetto(1), oggetto(2), oggetto(3), oggetto(4), oggetto(5), oggetto(6), oggetto(7), oggetto(8))
                                ElseIf riga = num Then
                                    Z_SCaRiTableAdapter.UpdateQuery(CodE, CShort(Covo), CShort(riga), oggetto(0), oggetto(1), oggetto(2), oggetto(3), oggetto(4), oggetto(5), oggetto(6), oggetto(7), oggetto(8))
                                    riga += 1
                                    For riga = riga To numero
                                        Z_SCaRiTableAdapter.DeleteQuery(CodE, CShort(Covo), CShort(riga))
                                    Next
                                End If
                            End If
                            riga = riga + 1
                        Next
                    End If


                    ' Header fields come from the combos' selected values, not their displayed
                    ' text.
                    Dim Descrizione As String = txtDescrizione.Text
                    Dim Tipo As String = cmbTipo.SelectedValue
                    Dim Previdenza As String = cmbINPS.SelectedValue
                    Dim Irpef As String = cmbIRPEF.SelectedValue
                    Dim TFR As String = cmbTFR.SelectedValue
                    Dim Dp1201 As String = cmbDP1201.SelectedValue
                    Dim Dp1202 As String = cmbDP1202.SelectedValue
                    Dim Dp1203 As String = cmbDP1203.SelectedValue
                    Dim Dp1204 As String = cmbDP1204.SelectedValue
                    Dim Dp1205 As String = cmbDP1205.SelectedValue
                    Dim Dp1206 As String = cmbDP1206.SelectedValue
                    Dim Dp1207 As String = cmbDP1207.SelectedValue
                    Dim Dp1208 As String = cmbDP1208.SelectedValue
                    Dim DP1209 As String = cmbDP1209.SelectedValue
                    Dim Dp1210 As String = cmbDP1210.SelectedValue

                    ' TotDpn joins the text of cmbTot01 to cmbTot10 in GroupBox1 in that order,
                    ' with Format(cont, "00") building the two-digit suffix. A missing control
                    ' makes .Text throw, which rolls back the whole save.
                    Dim TotDpn As String = String.Empty
                    For cont As Integer = 1 To 10
                        TotDpn += DirectCast(GroupBox1.Controls("cmbTot" + Format(cont, "00")), ComboBox).Text
                    Next cont


                    Dim qualifiche As Integer = Me.convertiQualificheint
                    Dim inibizioni As Integer = Me.convertiInibizioniint
                    ' Each checked-list flag is a Boolean turned into "True" or "False" and then
                    ' rewritten as "1" or "0". Item 0 is ArrotondaEcc, 1 PTI, 2 Anomali, 3
                    ' QtaValuta (converted on to Integer) and 4 FondoPensione.
                    Dim ArrotondaEcc As String = clbVarie.GetItemChecked(0)
                    ArrotondaEcc = ArrotondaEcc.Replace("True", 1)
                    ArrotondaEcc = ArrotondaEcc.Replace("False", 0)

                    Dim QtaValuta As Integer = clbVarie.GetItemChecked(3).ToString.Replace("True", 1).Replace("False", 0)

                    Dim PTI As String = clbVarie.GetItemChecked(1)
                    PTI = PTI.Replace("True", 1)
                    PTI = PTI.Replace("False", 0)

                    Dim Anomali As String = clbVarie.GetItemChecked(2)
                    Anomali = Anomali.Replace("True", 1)
                    Anomali = Anomali.Replace("False", 0)
                    Dim FondoPensione As String = clbVarie.GetItemChecked(4)
                    FondoPensione = FondoPensione.Replace("True", 1)
                    FondoPensione = FondoPensione.Replace("False", 0)

                    Dim Annotazioni As String = txtAnnotazioni.Text
                    Dim protezione As String = txtProtezione.Text
                    Dim testoCodice As String = fctbCodice.Text

                    ' Both branches set the same values. The date is formatted to a string and
                    ' converted back to Date, which drops fractions of a second, and stato
                    ' receives the string "0". Only a new voce also relabels the delete button on
                    ' SistemaElaborazione.
                    Dim dataOggi As Date
                    Dim idUtente As Integer
                    Dim stato As String
                    If nuovaVoceFlag = True Then
                        dataOggi = Now.ToString("yyyy/MM/dd HH:mm:ss")
                        idUtente = 0
                        stato = 0
                        SistemaElaborazione.rbnGFeliminaV.Text = "Elimina Voce"
                    Else
                        dataOggi = Now.ToString("yyyy/MM/dd HH:mm:ss")
                        idUtente = 0
                        stato = 0
                    End If

                    'Salvataggio
                    Z_SCaTeTableAdapter.Connection = cnSalva : Z_SCaTeTableAdapter.Transaction = ts

                    ' A new voce always inserts its header. Otherwise the header is updated when
                    ' Esiste returns 1 and inserted in any other case, so an existing voce whose
                    ' header row is missing gets one.
                    If nuovaVoceFlag = True Then
                        Z_SCaTeTableAdapter.InsertQuery(CodE, CShort(Covo), Descrizione, Tipo, Previdenza, Irpef, TFR, Dp1201, Dp1202, Dp1203, Dp1204, Dp1205, Dp1206, Dp1207, Dp1208, DP1209, Dp1210, qualifiche, inibizioni, ArrotondaEcc, QtaValuta, PTI, Anomali, dataOggi, GlobU.name, idUtente, stato, protezione, Annotazioni, FondoPensione, TotDpn)
                    Else

                        If Z_SCaTeTableAdapter.Esiste(CodE, Covo) = 1 Then
                            Z_SCaTeTableAdapter.UpdateQuery(CodE, CShort(Covo), Descrizione, Tipo, Previdenza, Irpef, TFR, Dp1201, Dp1202, Dp1203, Dp1204, Dp1205, Dp1206, Dp1207, Dp1208, DP1209, Dp1210, qualifiche, inibizioni, ArrotondaEcc, QtaValuta, PTI, Anomali, dataOggi, GlobU.name, idUtente, stato, protezione, Annotazioni, FondoPensione, TotDpn)
                        Else
                            Z_SCaTeTableAdapter.InsertQuery(CodE, CShort(Covo), Descrizione, Tipo, Previdenza, Irpef, TFR, Dp1201, Dp1202, Dp1203, Dp1204, Dp1205, Dp1206, Dp1207, Dp1208, DP1209, Dp1210, qualifiche, inibizioni, ArrotondaEcc, QtaValuta, PTI, Anomali, dataOggi, GlobU.name, idUtente, stato, protezione, Annotazioni, FondoPensione, TotDpn)
                        End If
                    End If

                    ' Before committing, the form is marked as saved: the voce is no longer new,
                    ' the current text becomes TestoOriginale and the header is no longer flagged
                    ' as changed.
                    nuovaVoceFlag = False

                    TestoOriginale = fctbCodice.Text
                    testataChanged = False

                    ts.Commit()
                End Using
                End Using
                ' The selector is reinitialised for CodE, made visible and enabled, positioned on
                ' Covo and reloaded. The new-voce textbox is hidden and the new-voce button is
                ' enabled again.
                SistemaElaborazione.SelettoreCovDev1.init(CodE)
                SistemaElaborazione.SelettoreCovDev1.Visible = True
                SistemaElaborazione.SelettoreCovDev1.Enabled = True
                SistemaElaborazione.SelettoreCovDev1.Covo = Covo
                SistemaElaborazione.SelettoreCovDev1.Aggiorna()
                SistemaElaborazione.txtNuovaVoce.Visible = False
                SistemaElaborazione.rbnGFnuovaVoce.Enabled = True

                ' Event 39 is logged on every successful save, so creating a voce logs event 40
                ' during the row writes and then 39 here.
                RegistraEvento(39, CodE, -1, "Voce: " & Covo, "Modificata voce", False, Nothing)

                ' The caret returns to the line it was on before saving.
                fctbCodice.Navigate(posizioneCursore.iLine)
                salvato = True
            ElseIf (Checker.descrizioneErrori.Count <> 0 Or testata = False) Then
                MsgBox("Non puoi salvare una voce con errori nelle istruzioni", MsgBoxStyle.Exclamation)
            End If
            ' Modification status is re-evaluated whether or not the save took place.
            Me.valutazioneModifiche()
            saving = False
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - Salva_Click", MsgBoxStyle.Exclamation)
        End Try
        Return salvato
    End Function

End Class
