' Drives the header part of a formula item: it loads header fields from the Z_SCaTe table into
' check lists, combo boxes and text boxes, checks them against the code in fctbCodice before
' saving, and turns header plus code into a tagged string and back. A user choice in either item
' list aligns the other list, sets Covo, then calls aggiornaTestata and caricaCodiceDS in that
' order, since both read Covo. Qualifiche and inibizioni are stored as bit masks: bit i checks
' item i of the matching list, and convertiQualificheint and convertiInibizioniint rebuild the
' masks. creaFiledaEsportare and importaDaFile use the same tag names, so an exported string can
' be read back. valutazioneModifiche compares the editor text with TestoOriginale and also uses
' testataChanged to decide what the status label shows.
Imports System.Text.RegularExpressions
Imports System.Xml.Serialization
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Input
Imports C1.Win.C1Ribbon
Imports C1.Win.C1SuperTooltip
Imports FastColoredTextBoxNS

Partial Public Class GestioneFormule
    Inherits System.Windows.Forms.Form

    Private Sub fctb_KeyDown(sender As Object, e As KeyEventArgs) Handles fctbCodice.KeyDown
        'risposta a crtl+K
        If e.KeyData = (Keys.Control Or Keys.K) Then
            'mostra menu
            popupMenu.Show(True)

            ' Marks the key as handled so the editor does not also process Ctrl+K after the menu
            ' opens.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the index of the ribbon combo named rbnGFcmbNumero to cbNumVoce and ignores any other
    ''' combo. Setting SelectedIndex from code does not raise SelectionChangeCommitted, so this call
    ''' does not run the cbNumVoce reload.
    ''' </summary>
    Public Sub changeCombo(cbcombo As C1.Win.C1Ribbon.RibbonComboBox)
        If cbcombo.Name = "rbnGFcmbNumero" Then
            cbNumVoce.SelectedIndex = cbcombo.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Bound to SelectionChangeCommitted, so it runs only when the user picks an entry, not when
    ''' code sets the index.
    ''' </summary>
    Private Sub cbNumVoce_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbNumVoce.SelectionChangeCommitted
        Try
            ' The number and description lists are index-aligned, so the same index selects the
            ' matching description.
            cbDescVoce.SelectedIndex = cbNumVoce.SelectedIndex
            ' Covo changes only when the chosen entry has text; for an empty entry the previous
            ' Covo is kept and reloaded.
            If cbNumVoce.SelectedItem.ToString <> "" Then
                Covo = cbNumVoce.SelectedItem
            End If

            ' Cleared before caricaCodiceDS loads the code for the new Covo.
            textLoaded = False

            ' The header goes first and then the code. Both read Covo, so Covo must already be set
            ' at this point.
            aggiornaTestata()
            caricaCodiceDS()


        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - cbNumVoce_SelectedIndexChanged", MsgBoxStyle.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Aligns the lists, sets Covo and reloads the header and code.
    ''' </summary>
    Private Sub cbDescVoce_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDescVoce.SelectionChangeCommitted
        Try

            ' Same steps as the number list handler, but in the other direction; Covo is still
            ' read from cbNumVoce after the alignment.
            cbNumVoce.SelectedIndex = cbDescVoce.SelectedIndex

            If cbNumVoce.SelectedItem.ToString <> "" Then
                Covo = cbNumVoce.SelectedItem
            End If

            textLoaded = False

            aggiornaTestata()
            caricaCodiceDS()

        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - cbDescVoce_SelectedIndexChanged", MsgBoxStyle.Exclamation)

        End Try


    End Sub

    Private Sub cmbTipo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTipo.SelectionChangeCommitted

        ' Passes the index rather than the value, so CmbGeneraliUpdate depends on the order of the
        ' entries in cmbTipo.
        CmbGeneraliUpdate(cmbTipo.SelectedIndex)

    End Sub

    ''' <summary>
    ''' For cmbTipo index 2 or 4, the INPS, TFR and IRPEF combos are locked and reset to their first
    ''' entry. Any other index unlocks them and leaves their current selection as it is.
    ''' </summary>
    Private Sub CmbGeneraliUpdate(i As Integer)
        Try
            If i = 2 Or i = 4 Then
                cmbINPS.Enabled = False
                cmbINPS.SelectedIndex = 0

                cmbTFR.Enabled = False
                cmbTFR.SelectedIndex = 0

                cmbIRPEF.Enabled = False
                cmbIRPEF.SelectedIndex = 0

            Else
                cmbINPS.Enabled = True
                cmbTFR.Enabled = True
                cmbIRPEF.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - CmbGeneraliUpdate", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing while nuovaVoceFlag is set. Otherwise it reads the first row returned for the
    ''' current erogante and Covo. If no row comes back, tmpTable(0) throws and the catch only shows
    ''' the message, so the fields keep their previous values.
    ''' </summary>
    Private Sub aggiornaTestata()
        Try
            If Not nuovaVoceFlag Then

                Z_SCaTeTableAdapter.Connection = GlobConn

                Dim tmpTable As _Z_ScaTe.Z_SCaTeDataTable

                tmpTable = Z_SCaTeTableAdapter.GetDataBy11(SistemaElaborazioneStart.CodE, CShort(Covo))

                Dim tmpInt As Integer
                Dim testo As String = ""

                ' The nine Qual bits map to the nine qualifica items. For example, Qual = 5
                ' (binary 101) checks items 0 and 2 and clears the rest; bits above 8 are ignored.
                tmpInt = Nz(tmpTable(0).Qual, 0)

                For i As Integer = 0 To 8
                    If (2 ^ i And tmpInt) Then
                        clbQualifiche.SetItemChecked(i, True)
                    Else
                        clbQualifiche.SetItemChecked(i, False)
                    End If
                Next

                ' Totalizzatori holds one character per box cmbTot01..cmbTot10. Boxes beyond a
                ' shorter or empty value are left empty.
                testo = Nz(tmpTable(0)("Totalizzatori"), String.Empty)
                ' Format(i, "00") builds the names cmbTot01 to cmbTot10. For example,
                ' Totalizzatori = "AB" gives cmbTot01 = "A" and cmbTot02 = "B".
                For i As Integer = 1 To 10
                    DirectCast(GroupBox1.Controls("cmbTot" & Format(i, "00")), System.Windows.Forms.ComboBox).Text = If(testo.Length >= i, testo.Substring(i - 1, 1), String.Empty)
                Next


                ' Same bit decoding as qualifiche, limited to four inhibition flags: Inib = 9
                ' checks items 0 and 3.
                tmpInt = Nz(tmpTable(0).Inib, 0)
                For i As Integer = 0 To 3
                    If (2 ^ i And tmpInt) Then
                        clbInibizioni.SetItemChecked(i, True)
                    Else
                        clbInibizioni.SetItemChecked(i, False)
                    End If
                Next


                ' Stdc and STCe are tested against -1, the numeric form of True, while STBo, Prot
                ' and NoSum are compared with True. The clbVarie items are, in order: 0 Stdc, 1
                ' STCe, 2 STBo, 3 Prot, 4 NoSum.
                tmpInt = Nz(tmpTable(0).Stdc, 0)
                If tmpInt = -1 Then
                    clbVarie.SetItemChecked(0, True)
                Else
                    clbVarie.SetItemChecked(0, False)
                End If

                tmpInt = Nz(tmpTable(0).STCe, 0)
                If tmpInt = -1 Then
                    clbVarie.SetItemChecked(1, True)
                Else
                    clbVarie.SetItemChecked(1, False)
                End If

                If Nz(tmpTable(0).STBo, 0) = True Then
                    clbVarie.SetItemChecked(2, True)
                Else
                    clbVarie.SetItemChecked(2, False)
                End If

                If Nz(tmpTable(0).Prot, 0) = True Then
                    clbVarie.SetItemChecked(3, True)
                Else
                    clbVarie.SetItemChecked(3, False)
                End If

                If Nz(tmpTable(0).NoSum, 0) = True Then
                    clbVarie.SetItemChecked(4, True)
                Else
                    clbVarie.SetItemChecked(4, False)
                End If

                ' Codes 0, 1 and 2 have fixed labels, and any other value shows "Replica". For
                ' Duplica and Replica, Origine is padded to three digits (7 becomes "007"); for
                ' Replica the caption switches to "Voce origine".
                tmpInt = Nz(tmpTable(0).T_Modifica, 0)

                If tmpInt = 0 Then
                    txtTipoMod.Text = "Manuale"
                    txtEroganteOrigine.Text = ""
                    Label19.Text = "Erogante origine"
                ElseIf tmpInt = 1 Then
                    txtTipoMod.Text = "Duplica"
                    txtEroganteOrigine.Text = Format(Nz(tmpTable(0).Origine, 0), "000")
                    Label19.Text = "Erogante origine"
                ElseIf tmpInt = 2 Then
                    txtTipoMod.Text = "Sostituzione"
                    txtEroganteOrigine.Text = ""
                    Label19.Text = "Erogante origine"
                Else
                    txtTipoMod.Text = "Replica"
                    txtEroganteOrigine.Text = Format(Nz(tmpTable(0).Origine, 0), "000")
                    Label19.Text = "Voce origine"

                End If


                ' The Is...Null test runs before the typed column is read, because a typed DataRow
                ' property throws when the column holds DBNull.
                If Not Nz(tmpTable(0).IsProtezioneNull, True) Then
                    testo = Nz(tmpTable(0).Protezione, "")
                    If testo <> "" Then
                        txtProtezione.Text = testo
                    Else
                        txtProtezione.Text = ""
                    End If
                Else
                    txtProtezione.Text = ""
                End If

                If Not Nz(tmpTable(0).IsAnnotazioniNull, True) Then
                    testo = Nz(tmpTable(0).Annotazioni, "")
                    If testo <> "" Then
                        txtAnnotazioni.Text = testo
                    Else
                        txtAnnotazioni.Text = ""
                    End If
                Else
                    txtAnnotazioni.Text = ""
                End If

                showProtezione()

                Z_SCaTeTableAdapter.Connection = GlobConn
                ' Refills the form's own dataset table with the same erogante and Covo filter.
                ' This is separate from tmpTable, which fed the fields above.
                Z_SCaTeTableAdapter.FillBy(Me._Z_ScaTe.Z_SCaTe, SistemaElaborazioneStart.CodE, CShort(Covo))

            End If
        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - aggiornaTestata", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Collects every rule failure into one message instead of stopping at the first one, and
    ''' returns True only when none apply. If an exception occurs, the message is shown and the
    ''' function returns the default False.
    ''' </summary>
    Private Function TestataChecked() As Boolean

        Dim errore As String = ""
        Try
            If cmbTipo.SelectedValue = "" Then
                errore = errore & "La voce Tipo In testata è obbligatoria" & vbCrLf
            End If
            If cmbTipo.SelectedValue <> "I" AndAlso Not Regex.IsMatch(fctbCodice.Text, "RV\([0-9]{1,4}\) = .*") Then
                errore = errore & "Se il Tipo specificato In testata è diverso da ""I - Intermedia"" deve essere presente un'istruzione con destinazione RV" & vbCrLf
            End If
            ' For type I, the code may refer to ST(0) through ST(5) only in the form "=
            ' Storico(ST(n), ...". The test covers the whole text, so one matching Storico line
            ' satisfies it.
            If cmbTipo.SelectedValue = "I" AndAlso Regex.IsMatch(fctbCodice.Text, "ST\([0-5]{1}\)") AndAlso Not Regex.IsMatch(fctbCodice.Text, ".* = Storico\(ST\([0-5]{1}\)\, .*") Then
                errore = errore & "Non è possibile inserire ST in quel modo se il Tipo specificato è ""I - Intermedia""" & vbCrLf
            End If

            ' Each type requires a fixed storage destination: N needs ST(0), C and T need ST(3)
            ' (next rule), and R needs ST(4).
            If cmbTipo.SelectedValue = "N" AndAlso Not Regex.IsMatch(fctbCodice.Text, "ST\(0\) = .*") Then
                errore = errore & "Se il Tipo specificato in testata è ""N - Neutra"" deve essere presente un'istruzione con destinazione ST(0)" & vbCrLf
            End If

            If (cmbTipo.SelectedValue = "C" Or cmbTipo.SelectedValue = "T") AndAlso Not Regex.IsMatch(fctbCodice.Text, "ST\(3\) = .*") Then
                errore = errore & "Se il Tipo specificato in testata è ""C - Competenza"" o ""T - Trattenuta"" deve essere presente un'istruzione con destinazione ST(3)" & vbCrLf
            End If

            If cmbTipo.SelectedValue = "R" AndAlso Not Regex.IsMatch(fctbCodice.Text, "ST\(4\) = .*") Then
                errore = errore & "Se il Tipo specificato in testata è ""R - Componente retribuzione"" deve essere presente un'istruzione con destinazione ST(4)" & vbCrLf
            End If

            If clbQualifiche.CheckedItems.Count = 0 Then
                errore = errore & "Selezionare almeno una qualifica" & vbCrLf
            End If

            ' Item 3 of clbVarie is Prot; a protected item needs a reason in txtProtezione.
            If clbVarie.GetItemChecked(3) And txtProtezione.Text = "" Then
                errore = errore & "Se ""Voce Protetta"" è selezionato è necessario inserire una motivazione nel campo di testo" & vbCrLf
            End If

            If errore = "" Then
                Return True
            Else
                MsgBox(errore, MsgBoxStyle.Exclamation)
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - TestataChecked", MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Reverses the label mapping used by aggiornaTestata and importaDaFile. Text that matches no
    ''' case falls through and returns 0, the same as Manuale.
    ''' </summary>
    Private Function convertiTipoModifica() As Integer
        Select Case txtTipoMod.Text
            Case "Manuale"
                Return 0
            Case "Duplica"
                Return 1
            Case "Sostituzione"
                Return 2
            Case "Replica"
                Return 3

        End Select
    End Function

    ''' <summary>
    ''' Packs the four checked states into a mask. For example, items 0 and 3 checked give 1 Or 8 =
    ''' 9, which aggiornaTestata and importaDaFile decode back into the same checks.
    ''' </summary>
    Private Function convertiInibizioniint() As Integer
        convertiInibizioniint = 0
        For i As Integer = 0 To 3
            If clbInibizioni.GetItemChecked(i) Then
                convertiInibizioniint = (2 ^ i) Or convertiInibizioniint
            End If
        Next
    End Function

    ''' <summary>
    ''' Same packing over nine items. For example, items 1 and 2 checked give 2 Or 4 = 6.
    ''' </summary>
    Private Function convertiQualificheint() As Integer
        convertiQualificheint = 0
        For i As Integer = 0 To 8
            If clbQualifiche.GetItemChecked(i) Then
                convertiQualificheint = (2 ^ i) Or convertiQualificheint
            End If
        Next
    End Function

    Public Function creaFiledaEsportare() As String
        Dim temp As String = ""
        Try


            Dim Descrizione As String = txtDescrizione.Text
            Dim Tipo As String = cmbTipo.SelectedValue
            Dim INPS As String = cmbINPS.SelectedValue
            Dim IRPEF As String = cmbIRPEF.SelectedValue
            Dim TFR As String = cmbTFR.SelectedValue
            Dim D201 As String = cmbDP1201.SelectedValue
            Dim D202 As String = cmbDP1202.SelectedValue
            Dim D203 As String = cmbDP1203.SelectedValue
            Dim D204 As String = cmbDP1204.SelectedValue
            Dim D205 As String = cmbDP1205.SelectedValue
            Dim D206 As String = cmbDP1206.SelectedValue
            Dim D207 As String = cmbDP1207.SelectedValue
            Dim D208 As String = cmbDP1208.SelectedValue
            Dim D209 As String = cmbDP1209.SelectedValue
            Dim D210 As String = cmbDP1210.SelectedValue
            Dim Qualifiche As Integer = convertiQualificheint()
            Dim Inibizioni As Integer = convertiInibizioniint()
            ' GetItemChecked gives a Boolean that turns into the text "True" or "False"; the
            ' replacements reduce it to "1" or "0", which importaDaFile compares with 1.
            Dim Stdc As String = clbVarie.GetItemChecked(0)
            Stdc = Stdc.Replace("True", 1)
            Stdc = Stdc.Replace("False", 0)

            Dim Prot As String = clbVarie.GetItemChecked(3)
            Prot = Prot.Replace("True", 1)
            Prot = Prot.Replace("False", 0)

            Dim STCe As String = clbVarie.GetItemChecked(1)
            STCe = STCe.Replace("True", 1)
            STCe = STCe.Replace("False", 0)

            Dim STBo As String = clbVarie.GetItemChecked(2)
            STBo = STBo.Replace("True", 1)
            STBo = STBo.Replace("False", 0)
            ' The text must convert to a Date, otherwise the catch fires before any tag is
            ' written.
            Dim Modificata As Date = txtDataUltimaMod.Text
            Dim Utente As String = txtUtenteUltimaMod.Text
            Dim T_Modifica As Integer = convertiTipoModifica()
            Dim Origine As String
            Dim Annotazioni As String = txtAnnotazioni.Text
            Dim Protezione As String = txtProtezione.Text

            ' An empty origin is written as 0 so that the Origine tag always holds a number.
            If txtEroganteOrigine.Text = "" Then
                Origine = 0
            Else
                Origine = txtEroganteOrigine.Text
            End If


            temp = "<Voce>"
            temp = temp & "<CodErogante>" & SistemaElaborazioneStart.CodE & "</CodErogante>"
            temp = temp & "<CoVo>" & Covo & "</CoVo>"

            'testata
            temp = temp & "<Testata>"
            temp = temp & "<Descrizione>" & Descrizione & "</Descrizione>"
            temp = temp & "<Tipo>" & Tipo & "</Tipo>"
            temp = temp & "<INPS>" & INPS & "</INPS>"
            temp = temp & "<IRPE>" & IRPEF & "</IRPE>"
            temp = temp & "<TFR>" & TFR & "</TFR>"
            temp = temp & "<qualifiche>" & Qualifiche & "</qualifiche>"
            temp = temp & "<inibizioni>" & Inibizioni & "</inibizioni>"
            temp = temp & "<Stdc>" & Stdc & "</Stdc>"
            temp = temp & "<STCe>" & STCe & "</STCe>"
            temp = temp & "<STBo>" & STBo & "</STBo>"
            temp = temp & "<Prot>" & Prot & "</Prot>"
            temp = temp & "<D201>" & D201 & "</D201>"
            temp = temp & "<D202>" & D202 & "</D202>"
            temp = temp & "<D203>" & D203 & "</D203>"
            temp = temp & "<D204>" & D204 & "</D204>"
            temp = temp & "<D205>" & D205 & "</D205>"
            temp = temp & "<D206>" & D206 & "</D206>"
            temp = temp & "<D207>" & D207 & "</D207>"
            temp = temp & "<D208>" & D208 & "</D208>"
            temp = temp & "<D209>" & D209 & "</D209>"
            temp = temp & "<D210>" & D210 & "</D210>"

            ' Joins the ten totalizer boxes in order, cmbTot01 first, into the one string that
            ' aggiornaTestata and importaDaFile split character by character.
            Dim Totalizzatori As String = String.Empty
            For i As Integer = 1 To 10
                Totalizzatori &= DirectCast(GroupBox1.Controls("cmbTot" & Format(i, "00")), System.Windows.Forms.ComboBox).Text
            Next

            temp = temp & "<Totalizzatori>" & Totalizzatori & "</Totalizzatori>"

            temp = temp & "<Modificata>" & Modificata & "</Modificata>"
            temp = temp & "<Utente>" & Utente & "</Utente>"
            temp = temp & "<T_Modifica>" & T_Modifica & "</T_Modifica>"
            temp = temp & "<Origine>" & Origine & "</Origine>"
            temp = temp & "<Annotazioni>" & Annotazioni & "</Annotazioni>"

            ' The Protezione tag is written only for protected items, that is, when Prot is "1".
            If CDbl(Prot) = 1 Then
                temp = temp & "<Protezione>" & Protezione & "</Protezione>"
            End If
            temp = temp & "</Testata>"

            'istruzioni
            temp = temp & "<Istruzioni>" & fctbCodice.Text & "</Istruzioni>"

            temp = temp & "</Voce>"


        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - creaFiledaEsportare", MsgBoxStyle.Exclamation)
        End Try
        Return temp
    End Function


    ''' <summary>
    ''' Fills the header controls and the editor from a string in the creaFiledaEsportare format,
    ''' reading each tag by name. Item 4 of clbVarie and the Label19 caption are not set here.
    ''' </summary>
    Public Sub importaDaFile(temp As String)
        Try

            txtDescrizione.Text = xmlExtractorData(temp, "Descrizione", False)
            cmbTipo.SelectedValue = xmlExtractorData(temp, "Tipo", False)
            cmbINPS.SelectedValue = xmlExtractorData(temp, "INPS", False)
            cmbIRPEF.SelectedValue = xmlExtractorData(temp, "IRPE", False)
            cmbTFR.SelectedValue = xmlExtractorData(temp, "TFR", False)

            Dim tmpInt As Integer
            Dim testo As String

            'Qualifiche
            tmpInt = xmlExtractorData(temp, "qualifiche", False)

            For i As Integer = 0 To 8
                ' Decodes the mask the same way as aggiornaTestata: qualifiche = 6 checks items 1
                ' and 2.
                If (2 ^ i And tmpInt) Then
                    clbQualifiche.SetItemChecked(i, True)
                Else
                    clbQualifiche.SetItemChecked(i, False)
                End If
            Next

            'Inibizioni
            tmpInt = xmlExtractorData(temp, "inibizioni", False)

            For i As Integer = 0 To 3
                If (2 ^ i And tmpInt) Then
                    clbInibizioni.SetItemChecked(i, True)
                Else
                    clbInibizioni.SetItemChecked(i, False)
                End If
            Next

            'Stdc
            If xmlExtractorData(temp, "Stdc", False) = 1 Then
                clbVarie.SetItemChecked(0, True)
            Else
                clbVarie.SetItemChecked(0, False)
            End If

            'STCe
            If xmlExtractorData(temp, "STCe", False) = 1 Then
                clbVarie.SetItemChecked(1, True)
            Else
                clbVarie.SetItemChecked(1, False)
            End If

            'STBo
            If xmlExtractorData(temp, "STBo", False) = 1 Then
                clbVarie.SetItemChecked(2, True)
            Else
                clbVarie.SetItemChecked(2, False)
            End If

            'Prot
            If xmlExtractorData(temp, "Prot", False) = 1 Then
                clbVarie.SetItemChecked(3, True)
            Else
                clbVarie.SetItemChecked(3, False)
            End If

            ' Each DP12 combo is matched by value, so the exported value must exist in that
            ' combo's list to be selected.
            cmbDP1201.SelectedValue = xmlExtractorData(temp, "D201", False)
            cmbDP1202.SelectedValue = xmlExtractorData(temp, "D202", False)
            cmbDP1203.SelectedValue = xmlExtractorData(temp, "D203", False)
            cmbDP1204.SelectedValue = xmlExtractorData(temp, "D204", False)
            cmbDP1205.SelectedValue = xmlExtractorData(temp, "D205", False)
            cmbDP1206.SelectedValue = xmlExtractorData(temp, "D206", False)
            cmbDP1207.SelectedValue = xmlExtractorData(temp, "D207", False)
            cmbDP1208.SelectedValue = xmlExtractorData(temp, "D208", False)
            cmbDP1209.SelectedValue = xmlExtractorData(temp, "D209", False)
            cmbDP1210.SelectedValue = xmlExtractorData(temp, "D210", False)

            ' As in aggiornaTestata, boxes beyond a shorter value are left empty.
            testo = xmlExtractorData(temp, "Totalizzatori", True)
            For i As Integer = 1 To 10
                ' Same split as aggiornaTestata, taking one character per totalizer box.
                DirectCast(GroupBox1.Controls("cmbTot" & Format(i, "00")), System.Windows.Forms.ComboBox).Text = If(testo.Length >= i, testo.Substring(i - 1, 1), String.Empty)
            Next

            txtDataUltimaMod.Text = xmlExtractorData(temp, "Modificata", False)
            txtUtenteUltimaMod.Text = xmlExtractorData(temp, "Utente", False)


            ' Val turns non-numeric text into 0, which shows "Manuale". Any code above 2 shows
            ' "Replica", matching the Else branch in aggiornaTestata.
            tmpInt = Val(xmlExtractorData(temp, "T_Modifica", False))
            txtTipoMod.Text = If(tmpInt = 0, "Manuale", If(tmpInt = 1, "Duplica", If(tmpInt = 2, "Sostituzione", "Replica")))
            txtEroganteOrigine.Text = xmlExtractorData(temp, "Origine", False)
            txtAnnotazioni.Text = xmlExtractorData(temp, "Annotazioni", False)
            txtProtezione.Text = xmlExtractorData(temp, "Protezione", False)


            fctbCodice.Text = xmlExtractorData(temp, "Istruzioni", False)


        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - importaDaFile", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the status strip to the same two texts that valutazioneModifiche uses.
    ''' </summary>
    Public Sub isSync(ByVal sincronizzato As Boolean)
        If Not sincronizzato Then
            ts_sincroDB.Text = "Non Sincronizzato"
        Else
            ts_sincroDB.Text = "Sincronizzato con il database"
        End If
    End Sub

    ''' <summary>
    ''' Returns True and shows "Non Sincronizzato" when the editor text differs from TestoOriginale
    ''' or when testataChanged is set. Otherwise it shows the synchronized text and returns False.
    ''' </summary>
    Public Function valutazioneModifiche() As Boolean
        valutazioneModifiche = False

        Dim testotastiera As String = fctbCodice.Text
        Dim testoRiferimento As String = TestoOriginale

        ' The emptiness check comes first because Last() throws on an empty string.
        If testotastiera <> "" Then
            ' When the editor text ends with a line feed, CrLf is added to the reference. For
            ' example, original "A" and editor "A" plus CrLf then compare equal, so a trailing
            ' newline alone does not count as a change.
            If testotastiera.Last() = vbLf Then
                testoRiferimento = testoRiferimento & vbCrLf
            End If
        End If

        If testotastiera <> testoRiferimento Or testataChanged Then


            ts_sincroDB.Text = "Non Sincronizzato"
            valutazioneModifiche = True
        Else
            ts_sincroDB.Text = "Sincronizzato con il database"
            valutazioneModifiche = False

        End If
    End Function


End Class
