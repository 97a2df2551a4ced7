' Colours the cells of the family-members grid by how each row's flags, month counts and tax code
' agree. It also derives birth town, province, date and sex from an Italian codice fiscale to fill
' or check the form's personal fields. ControlloColoreFamiliari reads one grid row and only
' applies warning or error styles; it never changes cell values. CompilaCF runs when either
' tax-code box is double-clicked: it decodes the code, looks up the town in the general database
' and compares the result with the form's current data before writing anything. The other handlers
' open child forms or run single-field checks.
Imports FeniceUCCore.Utilità
Imports FeniceUCCore.CodFisPIVA
Imports FeniceUCCore.GestioneMessaggi
Imports FeniceUCCore.WebServiceFenice

Imports EvmeLin
Imports EvmeLin.Models

Imports QUARETROEntityArch
Imports QUARETROEntityArch.Models

Imports RenvoLin

Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styles one row of GridFamiliari. Column 10 holds the tax code, columns 11 and 12 month
    ''' counts, and columns 6–8 and 13–15 further per-row data. Row 2 and row 3 each get their own
    ''' rules, and every later row gets the generic ones. Any exception is passed to GestisciErrore
    ''' rather than rethrown.
    ''' </summary>
    Private Sub ControlloColoreFamiliari(ByVal Riga As Integer, Optional ByVal MsgControlloCF As Boolean = True)
        Try
            Dim GestGriglia As FeniceUCCore.GestioneGriglie = GridFamiliari.GestGriglia
            Dim StrCF As String
            Dim intCofm As Integer
            Dim intMsfa As Integer
            Dim datDtnFigli As Date
            Dim DataMinimaUsabile As Date
            Dim intNumMesi As Integer
            Dim intMesi As Integer
            Dim bolCFValido As Boolean

            Dim strAnno As String = String.Empty

            With GridFamiliari

                ' These copies feed the month checks further down; the style checks below read the
                ' grid again each time.
                StrCF = .OutGrid(Riga, 10)
                intCofm = .OutGrid(Riga, 11)
                intMsfa = .OutGrid(Riga, 12)

                If StrCF <> String.Empty Then

                    Select Case Riga

                        ' Row 2 has fixed rules: column 6 must be set, columns 7 and 8 must not
                        ' be, and column 11 may only be 0 or 12.
                        Case Is = 2

                            'Abbiamo deciso di non effettuare controlli tra coniuge e richiedente per decidere se metterlo in arancione o meno.
                            If Not .OutGrid(Riga, 6) Then

                                .SetCellStyle(Riga, 6, GestGriglia.StiliCella.csWarning)

                            End If

                            If .OutGrid(Riga, 7) Then

                                .SetCellStyle(Riga, 7, GestGriglia.StiliCella.csErrore)

                            End If

                            If .OutGrid(Riga, 8) Then

                                .SetCellStyle(Riga, 8, GestGriglia.StiliCella.csErrore)

                            End If

                            If .OutGrid(Riga, 11) <> 0 And .OutGrid(Riga, 11) <> 12 Then

                                .SetCellStyle(Riga, 11, GestGriglia.StiliCella.csWarning)

                            End If

                        Case Is = 3

                            ' Row 3 requires exactly one of columns 6 and 8 to be set; both set or
                            ' neither set warns both cells.
                            If (Not .OutGrid(Riga, 6) And Not .OutGrid(Riga, 8)) Or (.OutGrid(Riga, 6) And .OutGrid(Riga, 8)) Then

                                .SetCellStyle(Riga, 6, GestGriglia.StiliCella.csWarning)
                                .SetCellStyle(Riga, 8, GestGriglia.StiliCella.csWarning)

                            End If

                            If .OutGrid(Riga, 7) Then

                                .SetCellStyle(Riga, 7, GestGriglia.StiliCella.csErrore)

                            End If

                            ' Column 13 non-zero together with column 14 non-empty warns both, so
                            ' at most one of the two may carry a value.
                            If .OutGrid(Riga, 13) <> 0 And .OutGrid(Riga, 14) <> String.Empty Then

                                .SetCellStyle(Riga, 13, GestGriglia.StiliCella.csWarning)
                                .SetCellStyle(Riga, 14, GestGriglia.StiliCella.csWarning)

                            End If

                        Case Else

                            ' The five alternatives reduce to "not exactly one of columns 6, 7 and
                            ' 8 is set". None set, all three set or any pair set warns all three
                            ' cells; for example, 6 and 8 set together matches the fourth term.
                            If (Not .OutGrid(Riga, 6) And Not .OutGrid(Riga, 7) And Not .OutGrid(Riga, 8)) Or (.OutGrid(Riga, 6) And .OutGrid(Riga, 7) And .OutGrid(Riga, 8)) Or (.OutGrid(Riga, 6) And .OutGrid(Riga, 7)) Or (.OutGrid(Riga, 6) And .OutGrid(Riga, 8)) Or (.OutGrid(Riga, 7) And .OutGrid(Riga, 8)) Then

                                .SetCellStyle(Riga, 6, GestGriglia.StiliCella.csWarning)
                                .SetCellStyle(Riga, 7, GestGriglia.StiliCella.csWarning)
                                .SetCellStyle(Riga, 8, GestGriglia.StiliCella.csWarning)

                            End If

                            If .OutGrid(Riga, 13) <> 0 And .OutGrid(Riga, 14) <> String.Empty Then

                                .SetCellStyle(Riga, 13, GestGriglia.StiliCella.csWarning)
                                .SetCellStyle(Riga, 14, GestGriglia.StiliCella.csWarning)

                            End If
                    End Select

                ' With no tax code, any set flag, any non-zero month count or any text in columns
                ' 14 or 15 means the row holds data it should not. The whole range 6–8 and 11–15
                ' is then warned.
                ElseIf .OutGrid(Riga, 6) Or .OutGrid(Riga, 7) Or .OutGrid(Riga, 8) Or .OutGrid(Riga, 11) <> 0 Or .OutGrid(Riga, 12) <> 0 Or .OutGrid(Riga, 13) <> 0 Or .OutGrid(Riga, 14) <> String.Empty Or .OutGrid(Riga, 15) <> String.Empty Then

                    .SetCellStyle(Riga, 6, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 7, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 8, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 11, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 12, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 13, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 14, GestGriglia.StiliCella.csWarning)
                    .SetCellStyle(Riga, 15, GestGriglia.StiliCella.csWarning)

                End If

                ' This also runs for an empty code, so the tax-code cell's style then depends on
                ' what ZalberixTestCfPIVA returns for an empty string.
                bolCFValido = ZalberixTestCfPIVA(StrCF)

                If Not bolCFValido Then

                    .SetCellStyle(Riga, 10, GestGriglia.StiliCella.csWarning)

                End If

                ' The month checks apply only to rows after row 2 that carry a tax code. A zero in
                ' column 11 is an error there whether or not the code is valid.
                If Riga > 2 And StrCF <> String.Empty Then

                    If intCofm = 0 Then

                        .SetCellStyle(Riga, 11, GestGriglia.StiliCella.csErrore)

                    End If

                    If bolCFValido Then

                        datDtnFigli = DataDaCF(StrCF)

                        If Parametri.PeriodoAM <> String.Empty Then

                            ' The reference year is the last four characters of
                            ' Parametri.PeriodoAM. If the period is empty, strAnno stays empty and
                            ' both year-based checks below are skipped.
                            strAnno = Parametri.PeriodoAM.Substring(Parametri.PeriodoAM.Length - 4)

                        End If

                        If strAnno <> String.Empty Then

                            ' strAnno is a string compared with an Integer year, so Visual Basic
                            ' converts it to a number. A child born before the reference year must
                            ' have 12 in column 11 (otherwise warning); one born after it is an
                            ' error.
                            If Year(datDtnFigli) < strAnno Then

                                If intCofm <> 12 Then

                                    .SetCellStyle(Riga, 11, GestGriglia.StiliCella.csWarning)

                                End If

                            ElseIf Year(datDtnFigli) > strAnno Then

                                .SetCellStyle(Riga, 11, GestGriglia.StiliCella.csErrore)

                            ElseIf Year(datDtnFigli) = strAnno Then

                                ' Counts months from the birth month to December inclusive,
                                ' because DateDiff counts month boundaries crossed. Example: born
                                ' 15/05 of the reference year gives 7 + 1 = 8. CDate parses these
                                ' literals with the current culture, so they assume day-first
                                ' order.
                                intMesi = DateDiff(DateInterval.Month, datDtnFigli, CDate("31/12/" & strAnno)) + 1

                                If intMesi <> intCofm Then

                                    .SetCellStyle(Riga, 11, GestGriglia.StiliCella.csWarning)

                                End If

                            End If

                        End If

                        If strAnno <> String.Empty Then

                            ' Column 12 is checked against the months of the reference year that
                            ' fall within the first three years after birth; the window ends at
                            ' the third birthday.
                            DataMinimaUsabile = DateAdd(DateInterval.Year, 3.0, datDtnFigli)

                            ' Caps the end of the window at 31 December of the reference year.
                            DataMinimaUsabile = Min(DataMinimaUsabile, CDate("31/12/" & strAnno))

                            ' If the third birthday falls before the reference year, no month
                            ' qualifies and column 12 is not checked.
                            If DataMinimaUsabile >= CDate("01/01/" & strAnno) Then

                                ' Counts inclusively from the later of the birth date and 1
                                ' January. Example with year 2023: born 10/03/2020, the end is
                                ' 10/03/2023, so 2 + 1 = 3. Born 10/03/2021, the end is capped at
                                ' 31/12/2023, so 11 + 1 = 12.
                                intNumMesi = DateDiff(DateInterval.Month, Max(datDtnFigli, CDate("01/01/" & strAnno)), DataMinimaUsabile) + 1

                                If intNumMesi > 12 Then

                                    intNumMesi = 12

                                End If

                                If intNumMesi <> intMsfa Then

                                    .SetCellStyle(Riga, 12, GestGriglia.StiliCella.csWarning)

                                End If

                            End If

                        End If

                    Else

                        ' With an invalid tax code no birth date can be derived, so column 12 is
                        ' warned without a computed value to compare against.
                        .SetCellStyle(Riga, 12, GestGriglia.StiliCella.csWarning)

                    End If

                End If


            End With

        Catch ex As Exception

            GestisciErrore(ex, "ControlloColoreFamiliari")

        End Try

    End Sub

    Private Sub btnOreCC_TastoPremuto() Handles btnOreCC.TastoPremuto
        Dim frm As New frmOreCentriCosto

        ' The child form receives the paying entity code, the selected employee's code and the two
        ' connection strings through Init.
        Call frm.Init(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav, Parametri.ConnStringGen)

    End Sub


    Private Sub btnGestioneLogin_TastoPremuto() Handles btnGestioneLogin.TastoPremuto
        ' Only emptiness is checked here, not the code's validity. The login form receives the
        ' code, the EMs01 text, the type "P", three connection strings and the user ID.
        If CFCofi.Testo <> String.Empty Then

            Dim frm As New frmAnagPercipientiLogin

            Call frm.Init(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, CFCofi.Testo, EMs01.Testo, "P", Parametri.ConnStringGen, Parametri.ConnStringArch, Parametri.ConnStringLav, Parametri.IDUtente)
        Else
            FinestraMessaggio("Inserire un codice fiscale valido!", MsgBoxStyle.Information, "Gestione Login")
        End If
    End Sub

    Private Sub CHo2_CheckChanged(ByVal checked As Boolean) Handles CHo2.CheckChanged
        ' Reads the control's own Checked property rather than the event argument, so the
        ' residence-permit group simply follows the box.
        Me.GBPermessoSoggiorno.Visible = Me.CHo2.Checked
    End Sub

    Private Sub TNMaen_txtDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TNMaen.txtDoubleClick
        ' sender is late-bound, so its text property is resolved at run time.
        TestMatricolaENPALS(sender.text)
    End Sub

    Private Sub TXs09_txtDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TXs09.txtDoubleClick
        ' The IBAN box background takes whatever colour TestaIBAN returns for the entered text.
        TXs09.BackColor = TestaIBAN(sender.text)
    End Sub

    Private Sub CFCofi_txtDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CFCofi.txtDoubleClick, CFErcf.txtDoubleClick

        ' The event arrives from each composite control's C1TX member, so sender is compared
        ' against that. The composite itself is then passed on so CompilaCF can read CFValido and
        ' name.
        If sender Is CFCofi.C1TX Then

            Call CompilaCF(CFCofi)

        ElseIf sender Is CFErcf.C1TX Then

            Call CompilaCF(CFErcf)

        End If

    End Sub

    ''' <summary>
    ''' CFobj is late-bound and must expose CFValido, testo and name; name must be "CFCofi" or
    ''' "CFErcf" to choose which form fields are read and written. bnCF holds the values decoded
    ''' from the code and bnKey the values currently on the form. bnCF's Mod flags mark which fields
    ''' will be written.
    ''' </summary>
    Private Sub CompilaCF(ByVal CFobj As Object)
        Dim bolCompilaCF As Boolean = False
        Dim bnCF As New T_CF
        Dim bnKey As New T_CF
        Dim strEtichMes As String = String.Empty
        Dim strEtichErr As String = String.Empty
        Dim intVal As Integer

        Try

            If CFobj.CFValido Then

                With New dh

                    .ti = CFobj.testo.trim

                    ' An 11-character code is rejected as not belonging to a natural person, and
                    ' the method exits without touching the form.
                    If .ti.Length = 11 Then
                        Call FinestraMessaggio("Il completamento automatico è disponibile solo per i codici fiscali delle persone fisiche.", MsgBoxStyle.Information)
                        Exit Sub
                    Else

                        ' CognomeNomeDaCF checks the surname and name fields against the code and
                        ' returns 0–3. The block after it turns this into a prefix for the later
                        ' messages; any other control name leaves intVal at 0.
                        Select Case CFobj.name

                            Case Is = "CFCofi"

                                intVal = CognomeNomeDaCF(Me.TXCogd.Testo, Me.TXNomd.Testo, .ti)

                            Case Is = "CFErcf"

                                intVal = CognomeNomeDaCF(Me.TXErco.Testo, Me.TXErno.Testo, .ti)

                        End Select

                        ' 1 means surname mismatch, 2 name mismatch, 3 both. Each text ends with a
                        ' blank line so it can lead the final message.
                        Select Case intVal

                            Case Is = 0 : strEtichErr = String.Empty
                            Case Is = 1 : strEtichErr = String.Format("Cognome non congruo!{0}{1}", vbCrLf, vbCrLf)
                            Case Is = 2 : strEtichErr = String.Format("Nome non congruo!{0}{1}", vbCrLf, vbCrLf)
                            Case Is = 3 : strEtichErr = String.Format("Cognome e nome non congrui!{0}{1}", vbCrLf, vbCrLf)

                        End Select

                    End If

                    bnCF.ti = .ti
                    With bnCF

                        Using ctx As New APWGENContext(Parametri.ConnStringGen)

                            ' The four characters starting at position 12 are looked up as a town
                            ' code in CoAnagraficas. No match sets ErroreComune, which later stops
                            ' the whole comparison with a message.
                            Dim com As CoAnagrafica = (From x As CoAnagrafica In ctx.CoAnagraficas
                                                      Where x.Codice.Equals(.ti.Substring(11, 4))).FirstOrDefault

                            If Not IsNothing(com) Then

                                .Cmna = Nz(com.Comune, "", True)
                                .Pvna = Nz(com.Provincia, "", True)
                                .ErroreComune = False

                            Else

                                .Cmna = String.Empty
                                .Pvna = String.Empty
                                .ErroreComune = True
                            End If

                        End Using

                        ' Characters 10–11 are the birth day, to which the codice fiscale adds 40
                        ' for women, so any value above 40 means female.
                        If Val(.ti.Substring(9, 2)) > 40 Then
                            .Sesso = "F"
                        Else
                            .Sesso = "M"
                        End If

                        .Dtna = DataDaCF(.ti)

                    End With

                    ' bnKey is filled from the form fields of whichever person the clicked control
                    ' belongs to.
                    With bnKey

                        Select Case CFobj.name

                            Case Is = "CFCofi"

                                .Cmna = Me.TXCmna.Testo
                                .Pvna = Me.TXPvna.Testo
                                .Dtna = Me.DTDP266.Testo
                                .Sesso = Me.SXDP126.Testo

                            Case Is = "CFErcf"

                                .Cmna = Me.TXErcn.Testo
                                .Pvna = Me.TXErpn.Testo
                                .Dtna = Me.DTErdn.Testo
                                .Sesso = Me.SXErsx.Testo

                        End Select

                        If bnCF.ErroreComune Then
                            Call FinestraMessaggio("Comune di nascita non trovato!", MsgBoxStyle.Exclamation)
                        Else

                            ' A form with no birth data at all (date empty or "00/00/0000") is
                            ' filled with every decoded value without asking.
                            If .Cmna = String.Empty And .Pvna = String.Empty And (.Dtna = String.Empty Or .Dtna = "00/00/0000") And .Sesso = String.Empty Then

                                bnCF.ModCmna = True
                                bnCF.ModDtna = True
                                bnCF.ModPvna = True
                                bnCF.ModSesso = True

                                bolCompilaCF = True

                            ' When all four values already match, nothing is written; the user
                            ' sees either a confirmation or the name/surname mismatch text.
                            ElseIf .Cmna = bnCF.Cmna And .Pvna = bnCF.Pvna And .Sesso = bnCF.Sesso And .Dtna = bnCF.Dtna Then

                                If strEtichErr = String.Empty Then

                                    strEtichMes = "I dati presenti sono congrui."

                                Else

                                    strEtichMes = strEtichErr

                                End If

                                Call FinestraMessaggio(strEtichMes, MsgBoxStyle.Information)

                            Else

                                ' Otherwise only the differing fields are flagged. The message
                                ' lists them old against new, and they are written only after a
                                ' Yes answer.
                                If .Cmna <> bnCF.Cmna Then

                                    bnCF.ModCmna = True

                                End If

                                If .Pvna <> bnCF.Pvna Then

                                    bnCF.ModPvna = True

                                End If

                                If .Dtna <> bnCF.Dtna Then

                                    bnCF.ModDtna = True

                                End If

                                If .Sesso <> bnCF.Sesso Then

                                    bnCF.ModSesso = True

                                End If

                                strEtichMes = strEtichMes & "Nella scheda sono presenti i seguenti dati:" & vbCrLf

                                If bnCF.ModCmna Then

                                    strEtichMes = strEtichMes & "Comune di nascita: " & .Cmna & vbCrLf

                                End If

                                If bnCF.ModPvna Then

                                    strEtichMes = strEtichMes & "Prov. di nascita: " & .Pvna & vbCrLf

                                End If

                                If bnCF.ModDtna Then

                                    strEtichMes = strEtichMes & "Data di nascita: " & .Dtna & vbCrLf

                                End If

                                If bnCF.ModSesso Then

                                    strEtichMes = strEtichMes & "Sesso: " & .Sesso & vbCrLf

                                End If

                                strEtichMes = strEtichMes & vbCrLf & "mentre quelli calcolati dal Codice Fiscale inserito sono i seguenti:" & vbCrLf

                                If bnCF.ModCmna Then

                                    strEtichMes = strEtichMes & "Comune di nascita: " & bnCF.Cmna & vbCrLf

                                End If

                                If bnCF.ModPvna Then

                                    strEtichMes = strEtichMes & "Prov. di nascita: " & bnCF.Pvna & vbCrLf

                                End If

                                If bnCF.ModDtna Then

                                    strEtichMes = strEtichMes & "Data di nascita: " & bnCF.Dtna & vbCrLf

                                End If

                                If bnCF.ModSesso Then

                                    strEtichMes = strEtichMes & "Sesso: " & bnCF.Sesso & vbCrLf

                                End If

                                strEtichMes = strEtichMes & vbCrLf & "si vogliono sostituire i dati?"

                                If FinestraMessaggio(strEtichMes, MsgBoxStyle.YesNo Or MsgBoxStyle.Question).TastoPremuto = vbYes Then
                                    bolCompilaCF = True
                                End If

                            End If

                            ' Only flagged fields are written. The confirmation lists exactly
                            ' those fields, preceded by any name/surname mismatch text.
                            If bolCompilaCF Then

                                Select Case CFobj.name

                                    Case Is = "CFCofi"

                                        strEtichMes = strEtichErr & "Sono stati inseriti correttamente i seguenti dati:" & vbCrLf & vbCrLf

                                        If bnCF.ModCmna Then

                                            Me.TXCmna.Testo = bnCF.Cmna
                                            strEtichMes = strEtichMes & "Comune di nascita: " & bnCF.Cmna & vbCrLf

                                        End If

                                        If bnCF.ModPvna Then

                                            Me.TXPvna.Testo = bnCF.Pvna
                                            strEtichMes = strEtichMes & "Prov. di nascita: " & bnCF.Pvna & vbCrLf

                                        End If

                                        If bnCF.ModDtna Then

                                            Me.DTDP266.Testo = bnCF.Dtna
                                            strEtichMes = strEtichMes & "Data di nascita: " & bnCF.Dtna & vbCrLf

                                        End If

                                        If bnCF.ModSesso Then

                                            Me.SXDP126.Testo = bnCF.Sesso
                                            strEtichMes = strEtichMes & "Sesso: " & bnCF.Sesso

                                        End If

                                    Case Is = "CFErcf"

                                        strEtichMes = strEtichErr & "Sono stati inseriti correttamente i seguenti dati:" & vbCrLf & vbCrLf

                                        If bnCF.ModCmna Then

                                            Me.TXErcn.Testo = bnCF.Cmna
                                            strEtichMes = strEtichMes & "Comune di nascita: " & bnCF.Cmna & vbCrLf

                                        End If

                                        If bnCF.ModPvna Then

                                            Me.TXErpn.Testo = bnCF.Pvna
                                            strEtichMes = strEtichMes & "Prov. di nascita: " & bnCF.Pvna & vbCrLf

                                        End If

                                        If bnCF.ModDtna Then

                                            Me.DTErdn.Testo = bnCF.Dtna
                                            strEtichMes = strEtichMes & "Data di nascita: " & bnCF.Dtna & vbCrLf

                                        End If

                                        If bnCF.ModSesso Then

                                            Me.SXErsx.Testo = bnCF.Sesso
                                            strEtichMes = strEtichMes & "Sesso: " & bnCF.Sesso

                                        End If

                                End Select

                                Call FinestraMessaggio(strEtichMes, MsgBoxStyle.Information)

                            End If

                        End If

                    End With

                End With
            Else
                ' Reached when the control reports its code as not valid; nothing on the form
                ' changes.
                Call FinestraMessaggio("Codice fiscale non valido per il completamento automatico!", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception

            ' Any exception, including a failed database lookup, is reported with the method name
            ' and the form is left as it was at that point.
            GestisciErrore(ex, "CompilaCF")

        End Try

    End Sub

End Class
