Imports SyriVio.Models
Imports FeniceUCCore

''' <summary>
''' Choice of the employee and of the event type, the key fields asked before "Carica dati", and the
''' recalculation of the average daily pay (section "Calcolo retribuzione media giornaliera").
''' </summary>
Partial Public Class frmMalattia

    Private Sub SelDip_SceltaEffettuata(SelPerc As ZAnaDPSelettore) Handles SelDip.SceltaEffettuata
        Try
            If SelDip.Percipiente.CodDipendente > 0 Then
                CaricaDatiPercipiente()
                CaricaComboCodiciEvento(TestInquadramentoPrevidenziale())
                CBPratiche.Visible = True
                CaricaComboPratiche()
            Else
                CBPratiche.Visible = False
                Panel1.Visible = False
                lblNoPratiche.Visible = False
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SelDip_SceltaEffettuata")
        End Try
    End Sub

    ''' <summary>
    ''' Only a choice made by the user on a loaded case counts: the case is linked again to the open case it
    ''' continues (type 2) or unlinked (type 1), and the INPS and employer periods are computed again.
    ''' </summary>
    Private Sub CBTipoEvento_SceltaEffettuata(Focused As Boolean) Handles CBTipoEvento.SceltaEffettuata
        Try
            If m_DatiCaricati AndAlso Focused Then
                Dim Pratica As ZTabMalattium = ListaDati(0)
                ' The binding writes the choice back only when the combo is left.
                Pratica.TipoEvento = CShort(CBTipoEvento.Valore)
                Dim PraticaPrec As ZTabMalattium = Nothing
                Try
                    PraticaPrec = cTD.CaricaMalattiaPrec(Parametri.CodErogante, Pratica.CodDipendente, Pratica.Cfis, Parametri.ConnStringLav)
                Catch ex As Exception
                    ' No open case to continue.
                End Try
                TestTipoEvento(PraticaPrec, Pratica)
                cGestInput.CaricaDatiControlli(ListaDati, Me)
                CalcolaPeriodiINPS()
                CalcolaPeriodiAzienda()
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CBTipoEvento_SceltaEffettuata")
        End Try
    End Sub

    ''' <summary>
    ''' A case must be loaded, with the event code and type and a start date not later than the end date,
    ''' before the data is imported; otherwise the missing field is named and False returned.
    ''' </summary>
    Private Function TestaCampiChiave() As Boolean
        Dim Messaggio As String = String.Empty
        If Not m_DatiCaricati OrElse IsNothing(ListaDati) OrElse ListaDati.Count = 0 Then
            Messaggio = "Selezionare una pratica!"
        Else
            With ListaDati(0)
                If Nz(.CodEvento, 0, True) = 0 Then
                    Messaggio = "Indicare il codice evento!"
                ElseIf Nz(.TipoEvento, 0, True) = 0 Then
                    Messaggio = "Indicare il tipo evento!"
                ElseIf Not IsDate(.Dt01) OrElse Not IsDate(.Dt02) Then
                    Messaggio = "Indicare le date di inizio e fine evento!"
                ElseIf CDate(.Dt02) < CDate(.Dt01) Then
                    Messaggio = "La data di fine evento precede quella di inizio!"
                End If
            End With
        End If
        If Messaggio <> String.Empty Then
            FinestraMessaggio(Messaggio, MsgBoxStyle.Exclamation, "Carica dati")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Days: worked (Nd01), holidays (Nd02), leave (Nd03), permits (Nd04) and others (Nd05) total Nd06; with
    ''' sixth days (Tx03 "S") Nd07 adds SesteGiornatePerc of them, and Nd08 is the grand total. Each pay amount
    ''' (gross Nd09, monthly accruals Nd12, other pay Nd15) divided by its days (Nd10, Nd13, Nd16; the grand
    ''' total where these are 0) gives Nd11, Nd14 and Nd17, and their sum is the average daily pay Nd18, on
    ''' which the INPS amounts are then computed again.
    ''' </summary>
    Private Sub RicalcolaRetribuzione()
        Try
            If CHRicalcola.Checked Or m_Ricalcola Then
                If m_SemaforoRetribuzione = E_Semaforo.Verde Then
                    m_SemaforoRetribuzione = E_Semaforo.Rosso
                    If m_DatiCaricati Then
                        Dim objRecord As Object = ListaDati(0)
                        Dim Totale As Double = 0
                        For i As Integer = 1 To 5
                            Totale += CDbl(Nz(GetProp(objRecord, "Nd" & Format(i, "00")), 0, True))
                        Next
                        objRecord.Nd06 = Math.Round(Totale, cCostantiLocali.NumDecImporti)
                        If Nz(objRecord.Tx03, "", True) = cCostantiLocali.SesteGiornateSi Then
                            objRecord.Nd07 = Math.Round(Totale * cCostantiLocali.SesteGiornatePerc, cCostantiLocali.NumDecImporti)
                        Else
                            objRecord.Nd07 = 0.0
                        End If
                        objRecord.Nd08 = Math.Round(CDbl(objRecord.Nd06) + CDbl(objRecord.Nd07), cCostantiLocali.NumDecImporti)

                        Dim MediaGG As Double = 0
                        For Riga As Integer = 0 To 2
                            Dim Importo As Double = CDbl(Nz(GetProp(objRecord, "Nd" & Format(9 + Riga * 3, "00")), 0, True))
                            Dim Giorni As Double = CDbl(Nz(GetProp(objRecord, "Nd" & Format(10 + Riga * 3, "00")), 0, True))
                            If Giorni = 0 Then Giorni = CDbl(objRecord.Nd08)
                            Dim Quota As Double = If(Giorni = 0, 0, Math.Round(Importo / Giorni, cCostantiLocali.NumDecImporti))
                            SetProp(objRecord, "Nd" & Format(11 + Riga * 3, "00"), Quota)
                            MediaGG += Quota
                        Next
                        objRecord.Nd18 = Math.Round(MediaGG, cCostantiLocali.NumDecImporti)
                    End If
                    m_SemaforoRetribuzione = E_Semaforo.Verde
                    RicalcolaINPS()
                    cGestInput.CaricaDatiControlli(ListaDati, Me)
                End If
            End If
        Catch ex As Exception
            m_SemaforoRetribuzione = E_Semaforo.Verde
        End Try
    End Sub

End Class
