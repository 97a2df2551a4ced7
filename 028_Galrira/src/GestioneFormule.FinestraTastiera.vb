' Runs the formula editor form's close and load, and its key handling in the code editor. Closing
' asks about unsaved changes, may save, then stores splitter positions, container widths, both
' editor zooms and two sc_SisCalc distances with SaveSetting under "ALAPAGPLUS"/"Galrira". Loading
' reads those values back and rescales each splitter by the ratio of the current width to the
' stored width. The key handlers keep the shared flag deleteFromUtente current and start
' autoCorrezione and SyntaxHighlight.
Imports FastColoredTextBoxNS
Partial Public Class GestioneFormule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when the user picks Cancel or when Salva_Click reports failure, so the caller
    ''' can keep the form open. An exception is only shown in a message box, and the result stays
    ''' True.
    ''' </summary>
    Public Function CloseProcedure(ByVal Sender As Object, ByVal e As System.EventArgs) As Boolean
        Dim result As Boolean = True
        Try

            If valutazioneModifiche() = True Then
                Select Case MsgBox("Le modifiche della voce non sono state salvate" + vbCrLf + "Vuoi salvare le modifiche", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Chiudere il Gestione Formule")
                    Case MsgBoxResult.Yes
                        SistemaElaborazioneStart.saving = True
                        If Salva_Click(Sender, e) = True Then
                            Operation.ConnectionCloseDB()
                            Me.Close()
                            SaveSetting("ALAPAGPLUS", "Galrira", "Splitter1", Me.SplitContainer1.SplitterDistance)
                            SaveSetting("ALAPAGPLUS", "Galrira", "Splitter2", Me.SplitContainer2.SplitterDistance)
                            ' Widths are stored together with the distances because Load scales
                            ' each distance to the width the container has when the form opens
                            ' again.
                            SaveSetting("ALAPAGPLUS", "Galrira", "Splitter1Width", Me.SplitContainer1.Width)
                            SaveSetting("ALAPAGPLUS", "Galrira", "Splitter2Width", Me.SplitContainer2.Width)
                            SaveSetting("ALAPAGPLUS", "Galrira", "ZoomCodice", Me.fctbCodice.Zoom)
                            SaveSetting("ALAPAGPLUS", "Galrira", "ZoomDesc", Me.fctbDescrizione.Zoom)
                            SaveSetting("ALAPAGPLUS", "Galrira", "distanzaGOTO", sc_SisCalc.distanzaGOTO)
                            SaveSetting("ALAPAGPLUS", "Galrira", "distanzaNote", sc_SisCalc.distanzaCommenti)
                        Else
                            result = False
                        End If
                        SistemaElaborazioneStart.saving = False
                    Case MsgBoxResult.No
                        Operation.ConnectionCloseDB()
                        Me.Close()
                        SaveSetting("ALAPAGPLUS", "Galrira", "Splitter1", Me.SplitContainer1.SplitterDistance)
                        SaveSetting("ALAPAGPLUS", "Galrira", "Splitter2", Me.SplitContainer2.SplitterDistance)
                        SaveSetting("ALAPAGPLUS", "Galrira", "Splitter1Width", Me.SplitContainer1.Width)
                        SaveSetting("ALAPAGPLUS", "Galrira", "Splitter2Width", Me.SplitContainer2.Width)
                        SaveSetting("ALAPAGPLUS", "Galrira", "ZoomCodice", Me.fctbCodice.Zoom)
                        SaveSetting("ALAPAGPLUS", "Galrira", "ZoomDesc", Me.fctbDescrizione.Zoom)
                        SaveSetting("ALAPAGPLUS", "Galrira", "distanzaGOTO", sc_SisCalc.distanzaGOTO)
                        SaveSetting("ALAPAGPLUS", "Galrira", "distanzaNote", sc_SisCalc.distanzaCommenti)
                    Case MsgBoxResult.Cancel
                        ' Cancel closes nothing, writes no settings and returns False.
                        result = False
                End Select
            Else
                Operation.ConnectionCloseDB()
                Me.Close()
                SaveSetting("ALAPAGPLUS", "Galrira", "Splitter1", Me.SplitContainer1.SplitterDistance)
                SaveSetting("ALAPAGPLUS", "Galrira", "Splitter2", Me.SplitContainer2.SplitterDistance)
                SaveSetting("ALAPAGPLUS", "Galrira", "Splitter1Width", Me.SplitContainer1.Width)
                SaveSetting("ALAPAGPLUS", "Galrira", "Splitter2Width", Me.SplitContainer2.Width)
                SaveSetting("ALAPAGPLUS", "Galrira", "ZoomCodice", Me.fctbCodice.Zoom)
                SaveSetting("ALAPAGPLUS", "Galrira", "ZoomDesc", Me.fctbDescrizione.Zoom)
                SaveSetting("ALAPAGPLUS", "Galrira", "distanzaGOTO", sc_SisCalc.distanzaGOTO)
                SaveSetting("ALAPAGPLUS", "Galrira", "distanzaNote", sc_SisCalc.distanzaCommenti)

            End If

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - CloseProcedure", MsgBoxStyle.Exclamation)
        End Try

        Return result
    End Function

    Private Sub clbVarie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbVarie.SelectedIndexChanged
        showProtezione()
    End Sub

    Private Sub showProtezione()
        ' The protection panel is shown only while the fourth list item (index 3) is checked, and
        ' it is refreshed whenever the selection changes.
        pnlProtezione.Visible = clbVarie.GetItemChecked(3)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Salva_Click(sender, e)
    End Sub

    Private Sub GestioneFormule_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' On each activation the shared selector takes this form's GFCovo, so it matches the form
        ' that was activated last.
        SistemaElaborazione.SelettoreCovDev1.Covo = Me.GFCovo
    End Sub

    Private Sub txtDescrizione_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescrizione.TextChanged
        ' Caption example: Covo 12 and description "Test" give "0012 - Test".
        Me.Text = Format(Covo, "0000") & " - " & txtDescrizione.Text
    End Sub

    Private Sub GestioneFormule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Rescale example: a stored distance of 300 at a stored width of 1000, with a current
            ' width of 1200, gives 300 * 1200 / 1000 = 360.
            If GetSetting("ALAPAGPLUS", "Galrira", "Splitter1", "") <> "" Or GetSetting("ALAPAGPLUS", "Galrira", "Splitter1Width", "") <> "" Then
                Me.SplitContainer1.SplitterDistance = (GetSetting("ALAPAGPLUS", "Galrira", "Splitter1") * Me.SplitContainer1.Width) / GetSetting("ALAPAGPLUS", "Galrira", "Splitter1Width")
            End If
            ' Both keys must be present here, while the Splitter1 test above accepts either one.
            If GetSetting("ALAPAGPLUS", "Galrira", "Splitter2", "") <> "" And GetSetting("ALAPAGPLUS", "Galrira", "Splitter2Width", "") <> "" Then
                Me.SplitContainer2.SplitterDistance = (GetSetting("ALAPAGPLUS", "Galrira", "Splitter2") * Me.SplitContainer2.Width) / GetSetting("ALAPAGPLUS", "Galrira", "Splitter2Width")
            End If

            ' Settings come back as strings and are converted implicitly to the numeric types of
            ' Zoom and the sc_SisCalc distances.
            If GetSetting("ALAPAGPLUS", "Galrira", "ZoomCodice", "") <> "" Then
                Me.fctbCodice.Zoom = GetSetting("ALAPAGPLUS", "Galrira", "ZoomCodice")
            End If
            If GetSetting("ALAPAGPLUS", "Galrira", "ZoomDesc", "") <> "" Then
                Me.fctbDescrizione.Zoom = GetSetting("ALAPAGPLUS", "Galrira", "ZoomDesc")
            End If

            If GetSetting("ALAPAGPLUS", "Galrira", "distanzaGOTO", "") <> "" Then
                sc_SisCalc.distanzaGOTO = GetSetting("ALAPAGPLUS", "Galrira", "distanzaGOTO")
            End If

            If GetSetting("ALAPAGPLUS", "Galrira", "distanzaNote", "") <> "" Then
                sc_SisCalc.distanzaCommenti = GetSetting("ALAPAGPLUS", "Galrira", "distanzaNote")
            End If

            ts_sincroDB.Text = "Sincronizzato con il database"
            ' Under Mono the header combos bound by SelectedValue take the stored values only once the form's
            ' bindings are live, that is here.
            ZSCaTeBindingSource.ResetBindings(False)
            ' Cleared after ResetBindings, so header changes flagged while the bindings refresh
            ' are not kept as edits.
            testataChanged = False

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - GestioneFormule_Load", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    Private Sub fctbCodice_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fctbCodice.KeyPressing
        Try
            ' Enter runs autoCorrezione_ACAPO only once textReady is True. Backspace or "ÿ" mark
            ' the change as a user deletion, and any other key clears the flag.
            If e.KeyChar = vbCr And textReady = True Then
                autoCorrezione_ACAPO()
                deleteFromUtente = False
            ElseIf (e.KeyChar = vbBack Or e.KeyChar = "ÿ") Then
                deleteFromUtente = True
            Else
                deleteFromUtente = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - fctbCodice_KeyPress", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub fctbCodice_KeyUpDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fctbCodice.KeyUp, fctbCodice.KeyDown
        Try
            ' Handled on both KeyUp and KeyDown, so the line count and the arrow branch below run
            ' twice for each press.
            numRighe = fctbCodice.Lines.Count
            If e.KeyCode = Keys.F1 Then
                ' F1 passes the current selection, which may be empty, to guidaInLinea.guida.
                guidaInLinea.guida(fctbCodice.SelectedText)
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                ' Arrow movement runs autoCorrezione(0) with the deletion flag set, then
                ' highlights a range ending at column 30 of the last line through a synthetic
                ' TextChangedEventArgs.
                deleteFromUtente = True
                Call autoCorrezione(0)
                Dim tBT As New Place(30, fctbCodice.LinesCount - 1)
                Dim r As New Range(fctbCodice)
                r.End = tBT
                Dim argE As New TextChangedEventArgs(r)
                SyntaxHighlight(argE)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - fctbCodice_KeyPre2ss", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the snippet straight to SnippetAutocompleteItem and adds no behaviour of its own.
    ''' </summary>
    Private Class DeclarationSnippet
        Inherits SnippetAutocompleteItem

        Public Sub New(ByVal snippet As String)
            MyBase.New(snippet)
        End Sub
    End Class

End Class
