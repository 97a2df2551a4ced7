' Checks and lookups for this form. A numeric Matricola is compared with a fixed threshold, and
' the user is offered to set or clear the DP 155 value in listaDatiDP. An IBAN is rebuilt from its
' ABI, CAB and account parts, and the outcome comes back as a field colour. Picker dialogs fill
' the permit and comune text boxes. The comune flow runs InserisciDatiComune, which reads the
' current field through PrelevaValoriComune, stores the dialog result in the shared mComune field
' and, once the user confirms, writes it back through ImpostaValoriComune.
Imports QUARETROEntityExt

Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups place, province, date and sex strings with one Mod flag for each of them, plus a flag
    ''' for a comune error.
    ''' </summary>
    Private Class T_CF
        Public Property Cmna As String
        Public Property Pvna As String
        Public Property Dtna As String
        Public Property Sesso As String
        Public Property ModCmna As Boolean
        Public Property ModPvna As Boolean
        Public Property ModDtna As Boolean
        Public Property ModSesso As Boolean
        Public Property ErroreComune As Boolean
        Public Property ti As String
    End Class

    ''' <summary>
    ''' Does nothing when Matricola is not numeric; otherwise it only asks, and changes DP 155
    ''' solely when the user answers Yes.
    ''' </summary>
    Private Sub TestMatricolaENPALS(Matricola As String)
        Dim ValoreDP155 As String = String.Empty
        Try
            If IsNumeric(Matricola) Then
                Dim DatoDP As New GestioneDPGrid
                ' Only the first entry with code 155 counts. Because GestioneDPGrid is a class,
                ' setting ValoreDPPer on the found object changes the item held in listaDatiDP
                ' itself.
                DatoDP = listaDatiDP.FirstOrDefault(Function(x) x.coddp.Equals(155))
                If Not IsNothing(DatoDP) Then
                    ValoreDP155 = DatoDP.ValoreDPPer
                End If

                ' Example: 1373001 leads to the prompt for 'S' unless the value is already 'S'.
                ' 1373000 or any lower number leads to the prompt for a blank value unless it is
                ' already blank.
                If CLng(Matricola) > 1373000 Then
                    If ValoreDP155 <> "S" Then
                        If MsgBoxResult.Yes = FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Si desidera inserire il valore 'S' nel DP(155)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "", 0, 14, True, False, "", "", "", "", "").TastoPremuto Then
                            DatoDP.ValoreDPPer = "S"
                        End If
                    End If
                Else
                    If ValoreDP155 <> String.Empty Then
                        If MsgBoxResult.Yes = FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Si desidera inserire il valore ' ' nel DP(155)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "", 0, 14, True, False, "", "", "", "", "").TastoPremuto Then
                            DatoDP.ValoreDPPer = String.Empty
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "TestMatricolaENPALS")
        End Try
    End Sub

    ''' <summary>
    ''' Green is the default, so an empty IBAN also comes back green. Yellow means the rebuilt IBAN
    ''' differs from the typed one, and red means a non-empty value of the wrong length.
    ''' </summary>
    Private Function TestaIBAN(ByVal sIBAN As String) As Color
        Dim CK As FeniceUCCore.CheckBancari = New FeniceUCCore.CheckBancari
        Dim sBBAN As String = String.Empty

        Dim Colore As Color = Color.LightGreen

        Try
            ' An Italian IBAN has 27 characters: country, two check digits, CIN, 5-digit ABI from
            ' index 5, 5-digit CAB from index 10, then the account. Mid is 1-based, so Mid(sIBAN,
            ' 16) takes everything from zero-based index 15.
            If sIBAN.Length = 27 Then
                CK.Abi = sIBAN.Substring(5, 5)
                CK.Cab = sIBAN.Substring(10, 5)
                CK.ContoCorrente = Mid(sIBAN, 16)

                With CK
                    ' sBBAN is reused. After the second call it holds the IBAN computed from the
                    ' extracted parts, and that is what gets compared character by character with
                    ' the input.
                    sBBAN = .CalcolaBBAN()
                    sBBAN = .CalcolaIBAN("", sBBAN)

                    If sBBAN <> sIBAN Then
                        ' The warning shows the computed IBAN so the user can compare it with what
                        ' they typed; the field still keeps the typed value.
                        MsgBox($"Il codice IBAN inserito non risulta formalmente corretto!{vbCrLf}{vbCrLf}IBAN calcolato: {sBBAN}{vbCrLf}{vbCrLf}Si prega di verificare il dato inserito!", MsgBoxStyle.Exclamation)
                        Colore = Color.Yellow
                    End If

                End With

            ElseIf sIBAN <> String.Empty Then
                Colore = Color.Red
            End If
        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "TestaIBAN")
        End Try

        Return Colore
    End Function

    ''' <summary>
    ''' Opens the permit-reason picker seeded with the current TXs04 text. An empty return leaves
    ''' the field as it was.
    ''' </summary>
    Private Sub InserisciMotivoPermesso(sender As Object) Handles btnSceltaMotivo.TastoPremuto
        Dim frm As New frmPermessoSoggiorno

        Dim codSto04 As String

        Try

            codSto04 = frm.Init(CType(TXs04, FeniceUCCore.ucTextBox).Testo, Parametri.ConnStringGen)

            If codSto04 <> String.Empty Then
                CType(TXs04, FeniceUCCore.ucTextBox).Testo = codSto04
            End If

        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "InserisciMotivoPermesso")
        End Try

    End Sub

    ''' <summary>
    ''' Handles a double-click on any of the eight comune-related fields. The sender's Tag picks the
    ''' search mode and its Name picks which fields are read and filled.
    ''' </summary>
    Private Sub InserisciDatiComune(ByVal sender As Object, ByVal e As EventArgs) Handles TXPvna.txtDoubleClick, TXCmna.txtDoubleClick, TXErpn.txtDoubleClick, TXErcn.txtDoubleClick,
                                                                                          TNErca.txtDoubleClick, TXErcr.txtDoubleClick, TXErpr.txtDoubleClick, TXs10.txtDoubleClick

        Dim tipoRicerca As frmTabComuni.ETipoRicerca
        Dim frm As New frmTabComuni
        Dim tDatiComune As EvmeLin.Models.RsComuniQ

        Try

            ' A Tag outside these four words leaves tipoRicerca at its default enum value, and the
            ' dialog still opens.
            Select Case sender.tag.ToString.ToLower
                Case "comune"
                    tipoRicerca = frmTabComuni.ETipoRicerca.Comune
                Case "provincia"
                    tipoRicerca = frmTabComuni.ETipoRicerca.Provincia
                Case "codice"
                    tipoRicerca = frmTabComuni.ETipoRicerca.Codice
                Case "cap"
                    tipoRicerca = frmTabComuni.ETipoRicerca.CAP
            End Select

            ' The current text of the double-clicked field, found by its control name, becomes the
            ' starting search value.
            tDatiComune = frm.Init(APWUtility.Utilità.Nz(PrelevaValoriComune(sender.name), "", True), Parametri.CodErogante, Parametri.ConnStringLav, Parametri.ConnStringGen, True, tipoRicerca)

            ' mComune is overwritten even when the dialog returns Nothing. ImpostaValoriComune
            ' reads this field rather than a parameter, so the assignment has to happen before the
            ' confirmation call.
            mComune = tDatiComune

            If Not IsNothing(tDatiComune) Then
                Dim sMsg As String
                sMsg = $"Confermi inserimento dati?{vbCrLf}" &
                        $"   - Comune: {mComune.Comune}{vbCrLf}" &
                        $"   - Provincia: {mComune.Provincia}{vbCrLf}" &
                        $"   - CAP: {mComune.Cap}{vbCrLf}" &
                        $"   - COD: {mComune.Codice}"
                If MsgBoxResult.Yes = FeniceUCCore.GestioneMessaggi.FinestraMessaggio(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text, 0, 14, True, False, "", "", "", "", "").TastoPremuto Then
                    ImpostaValoriComune(sender.name)
                End If
            End If

        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "InserisciDatiComune")
        End Try

    End Sub

    ''' <summary>
    ''' Matches the control name case-insensitively. A name not listed returns an empty string, so
    ''' the search starts blank.
    ''' </summary>
    Private Function PrelevaValoriComune(sender As String) As String

        Dim Valore As String = String.Empty

        Try

            Select Case sender.ToLower
                Case "txcmna"
                    Valore = CType(TXCmna, FeniceUCCore.ucTextBox).Testo
                Case "txpvna"
                    Valore = CType(TXPvna, FeniceUCCore.ucTextBox).Testo
                Case "txercn"
                    Valore = CType(TXErcn, FeniceUCCore.ucTextBox).Testo
                Case "txerpn"
                    Valore = CType(TXErpn, FeniceUCCore.ucTextBox).Testo
                Case "txercr"
                    Valore = CType(TXErcr, FeniceUCCore.ucTextBox).Testo
                Case "txerpr"
                    Valore = CType(TXErpr, FeniceUCCore.ucTextBox).Testo
                Case "tnerca"
                    Valore = CType(TNErca, FeniceUCCore.ucTextBox).Testo
                Case "txs10"
                    Valore = CType(TXs10, FeniceUCCore.ucTextBox).Testo
            End Select


        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "ImpostaValoriComune")
        End Try

        Return Valore

    End Function

    ''' <summary>
    ''' Fills a whole group of fields from mComune, whichever member of the group was
    ''' double-clicked. For example, double-clicking TXPvna also rewrites TXCmna. Only the last
    ''' group receives the CAP and the code.
    ''' </summary>
    Private Sub ImpostaValoriComune(sender As String)

        Try
            Select Case sender.ToLower
                ' The names are lowered here so that they match the lowered sender name.
                Case "TXCmna".ToLower, "TXPvna".ToLower
                    GestInput.ModificaControllo(TXCmna, mComune.Comune)
                    GestInput.ModificaControllo(TXPvna, mComune.Provincia)
                Case "TXErcn".ToLower, "TXErpn".ToLower
                    GestInput.ModificaControllo(TXErcn, mComune.Comune)
                    GestInput.ModificaControllo(TXErpn, mComune.Provincia)
                Case "TXErcr".ToLower, "TXErpr".ToLower, "TNErca".ToLower, "TXs10".ToLower
                    GestInput.ModificaControllo(TXErcr, mComune.Comune)
                    GestInput.ModificaControllo(TXErpr, mComune.Provincia)
                    GestInput.ModificaControllo(TNErca, mComune.Cap)
                    GestInput.ModificaControllo(TXs10, mComune.Codice)

            End Select
        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "ImpostaValoriComune")
        End Try

    End Sub

    ''' <summary>
    ''' Column indexes of the DP grid, starting at 1. ID and Numero are aliases, so they give the
    ''' same indexes as Riga (3) and CodDP (5).
    ''' </summary>
    Private Enum ColonneDP
        ModificataPer = 1
        ModificataEla = 2
        Riga = 3
        DaDB = 4
        CodDP = 5
        Tipo = 6
        Descrizione = 7
        ValoreDPPer = 8
        ValoreDPEla = 9
        ID = Riga
        Numero = CodDP
    End Enum

    ''' <summary>
    ''' Column indexes of the family grid. Fami_ID is an alias of Riga, so both mean column 2.
    ''' </summary>
    Private Enum ColonneFami
        Modificata = 1
        Riga = 2
        DaDB = 3
        cProgr = 4
        cParentela = 5
        cConiugeFiglio = 6
        cAscend = 7
        cDisabile = 8
        cNonAscend = 9
        cCF = 10
        cMesi = 11
        cMin3Anni = 12
        cPercDetraz = 13
        cColC = 14
        cAffDet100 = 15
        cNMesiDetrGenFeb = 16
        cNMesiDetr21Anni = 17
        Fami_ID = Riga
    End Enum

    ''' <summary>
    ''' Column indexes of the address grid, starting at 1 with the modified flag, followed by row
    ''' and database-origin markers, as in the other grids.
    ''' </summary>
    Private Enum ColonneIndirizzi
        Modificata = 1
        Riga = 2
        DaDB = 3
        CodErogante = 4
        CodPercipiente = 5
        Indirizzo = 6
        Comune = 7
        Prov = 8
        Cap = 9
        CodComune = 10
        InizioValidita = 11
        FineValidita = 12
        Blocco = 13
    End Enum

    Private Enum E_Pulsanti
        Conferma = 1
        Chiudi = 2
        Nuovo = 3
        Elimina = 4
    End Enum

    Public Delegate Sub FormChiusaEventHandler()

    ''' <summary>
    ''' Shows a fixed explanation of the family columns. It depends on no form state, so it can be
    ''' opened at any time.
    ''' </summary>
    Private Sub btnHelpFamiliari_Click(sender As Object, e As EventArgs) Handles btnHelpFamiliari.Click
        FeniceUCCore.GestioneMessaggi.FinestraMessaggio(String.Empty &
            $"Nella Certificazione Unica è prevista l’indicazione dei dati relativi ai familiari che sono stati fiscalmente a carico del sostituito ai fini della corretta verifica dell’attribuzione delle detrazioni. {vbCrLf}{vbCrLf}" &
            "In particolare dovrà essere indicato il grado di parentela (barrando 'C' per coniuge, 'F1' per primo figlio, 'F' per figli successivi al primo, 'G' per ascendente, 'D' per figlio con disabilità), il codice fiscale, il numero dei mesi a carico, " &
            $"figlio di età inferiore ai 3 anni (indicare il numero dei mesi per i quali il figlio ha avuto un’età inferiore ai tre anni per i mesi di gennaio e febbraio 2022), percentuale di detrazione spettante e percentuale di detrazione spettante per famiglie numerose.{vbCrLf}{vbCrLf}" &
            $"Nel caso in cui al primo figlio spetti la detrazione per coniuge a carico per l’intero anno, indicare come percentuale di detrazione spettante la lettera 'C'. Se tale detrazione non spetta per l’intero anno, occorre compilare per lo stesso figlio due distinti righi, " &
            $"esponendo sia la detrazione spettante come figlio che quella come coniuge.{vbCrLf}{vbCrLf}" &
            $"Nel caso di separazione legale ed effettiva o di annullamento, scioglimento o cessazione degli effetti civili del matrimonio, indicare se si è usufruito della detrazione del cento per cento per figli a carico.{vbCrLf}{vbCrLf}" &
            $"E' richiesta l’indicazione del codice fiscale del coniuge, anche se non a carico.{vbCrLf}{vbCrLf}" &
            $"Nella colonna N. mesi detraz. figli gen/feb indicare 1 o 2 se il figlio risulta a carico, indipendentemente dall'età.{vbCrLf}" &
            $"Nella colonna N. mesi detraz. figli >= 21 anni indicare il numero di mesi per i quali il figlio risulta a carico, a partire da marzo 2022, solamente se ha 21 anni o più.{vbCrLf}{vbCrLf}", MsgBoxStyle.Information, "Familiari a carico", 0, 10, True, False, "", "", "", "", ""
        )
    End Sub

    ''' <summary>
    ''' Sets the captions and colours of the legend labels for the DP types. The two C types differ
    ''' only by their maximum length (10 and 255 characters), so their colours are what tells them
    ''' apart in the legend.
    ''' </summary>
    Private Sub CreaLegendaDP()
        E1.Text = "Tipo:"
        E2.Text = "   C: Codici (testo lunghezza max. 10 caratteri)"
        E2.BackColor = Color.PeachPuff
        E10.Text = "   C: Codici (testo lunghezza max. 255 caratteri)"
        E10.BackColor = Color.Chocolate
        E3.Text = "   D: Date (data in formato dd/mm/aaaa)"
        E3.BackColor = Color.SandyBrown
        E4.Text = "   N: Numeri (valore numerico decimale)"
        E4.BackColor = Color.OrangeRed
        E5.Text = "   DP riservati all'utente"
        E5.BackColor = Color.Yellow
    End Sub

End Class
