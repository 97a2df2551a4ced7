' Sums six amounts per branch for one payer and passes each total with its label to
' InserisciEntiBilaterali, with errors shown in a message box. StampaAltriVersamenti reads the
' current user's model 17 temporary rows for the given CodErogante and groups them by CodSede. It
' takes the six labels either from AE(0) or from the matching ZTabFilialis record.
' VerificaStatoPercipienteSpett is independent: it decides from AP.Flst and the elements held in
' mGenDP whether a recipient passes the check.
Imports UtilityDB
Imports UtilityStringhe
Imports C1.C1Excel
Imports System.Collections.Generic
Imports UtilityWinForm
Imports FeniceUCCore



Partial Public Module UniDM



    ''' <summary>
    ''' Rows are grouped by employer and then by branch, six amounts are summed and one entry per
    ''' amount is recorded. Any exception ends the method with an error message.
    ''' </summary>
    Private Sub StampaAltriVersamenti(ByVal CodErogante As Integer, ByVal Ordinamento As String)
        Dim clsTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)

        Dim sCA As String
        ' sC and dTot have seven slots but only indexes 1 to 6 are used, so label sC(k) always
        ' pairs with total dTot(k).
        Dim sC(6) As String

        Dim dTot(6) As Double

        Try
            ' FlagStampa(4) is cleared before any data is read, so it stays False even when the
            ' method ends through the Catch.
            FlagStampa(4) = False


            ' Both contexts are disposed when their blocks end, including when an exception jumps
            ' to the Catch.
            Using dbLav As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                Using db As New EvmeLin.APWGENContext(Parametri.ConnStringGen)

                    'richiamo le temporanee
                    Dim TW = (From x In db.WTmpStampas
                              Where x.Idutente = Parametri.IDUtente And x.Modello = 17 And x.CodErogante = CodErogante).ToList

                    ' With no matching temporary rows, InserisciEntiBilaterali is never called.
                    If TW.Any Then

                        ' The query already filters on CodErogante, so this outer grouping yields
                        ' at most one group, and the effective split is by CodSede.
                        Dim Gr = TW.GroupBy(Function(x) x.CodErogante)
                        For Each e In Gr
                            Dim Gr1 = e.GroupBy(Function(x) x.CodSede)
                            'inizializzo variabili di stampa
                            For Each gr2 In Gr1
                                'inizializzo totali
                                For i As Integer = 0 To dTot.Length - 1
                                    ' Totals are reset per branch.
                                    dTot(i) = 0
                                Next i

                                sCA = String.Empty
                                ' Clearing the labels for each branch keeps a branch from
                                ' inheriting the previous branch's labels when its lookup finds
                                ' nothing.
                                Array.Clear(sC, 0, sC.Length)
                                ' Only the first row of the branch group decides the label source.
                                ' An N01 of 0 uses AE(0). Any other value looks up the
                                ' ZTabFilialis record with that code for the same payer.
                                If gr2(0).N01 = 0 Then
                                    'prendo le descrizioni dell'ente d partenza
                                    sCA = Utilità.Nz(AE(0).Csap, "")
                                    sCA = Trim(Utilità.Nz(AE(0).Main, ""))
                                    If Len(sCA) > 2 Then
                                        sCA = Trim(Mid(sCA, 1, Len(sCA) - 2))
                                    End If
                                    sC(1) = Trim(Utilità.Nz(AE(0).Vadf, ""))
                                    sC(2) = Trim(Utilità.Nz(AE(0).Cods, ""))
                                    sC(3) = Trim(Utilità.Nz(AE(0).S58, ""))
                                    sC(4) = Trim(Utilità.Nz(AE(0).S59, ""))
                                    sC(5) = Trim(Utilità.Nz(AE(0).S60, ""))
                                    sC(6) = Trim(Utilità.Nz(AE(0).S61, ""))
                                Else
                                    Dim AF = (From x In dbLav.ZTabFilialis
                                              Where x.CodErogante = CodErogante And x.Codice = gr2(0).N01).ToList

                                    ' When no branch matches, sC stays empty for this group.
                                    If AF.Any Then
                                        'prendo le descrizioni dell'ente bilaterale
                                        sCA = Utilità.Nz(AF(0).Csap, "")
                                        sCA = Trim(Utilità.Nz(AF(0).Main, ""))
                                        If Len(sCA) > 2 Then
                                            sCA = Trim(Mid(sCA, 1, Len(sCA) - 2))
                                        End If
                                        sC(1) = Trim(Utilità.Nz(AF(0).Vadf, ""))
                                        sC(2) = Trim(Utilità.Nz(AF(0).Cods, ""))
                                        sC(3) = Trim(Utilità.Nz(AF(0).S58, ""))
                                        sC(4) = Trim(Utilità.Nz(AF(0).S59, ""))
                                        sC(5) = Trim(Utilità.Nz(AF(0).S60, ""))
                                        sC(6) = Trim(Utilità.Nz(AF(0).S61, ""))
                                    End If

                                End If


                                'inizializzo i singoli importi per gli
                                'enti bilaterali
                                For Each pp In gr2
                                    ' Nz turns a null amount into 0. For example, two rows with
                                    ' N02 of 5.0 and null give dTot(1) = 5.
                                    dTot(1) += Utilità.Nz(pp.N02, 0)
                                    dTot(2) += Utilità.Nz(pp.N03, 0)
                                    dTot(3) += Utilità.Nz(pp.N04, 0)
                                    dTot(4) += Utilità.Nz(pp.N05, 0)
                                    dTot(5) += Utilità.Nz(pp.N06, 0)
                                    dTot(6) += Utilità.Nz(pp.N07, 0)
                                Next pp
                                ' There is one call per amount, in the order 1, 3, 4, 2, 5, 6, and
                                ' each call passes the branch total with its label. The calls are
                                ' made even when a total is 0 or a label is empty.
                                InserisciEntiBilaterali(CodErogante, CDbl(dTot(1)), Ordinamento, sC(1))

                                InserisciEntiBilaterali(CodErogante, CDbl(dTot(3)), Ordinamento, sC(3))
                                InserisciEntiBilaterali(CodErogante, CDbl(dTot(4)), Ordinamento, sC(4))
                                InserisciEntiBilaterali(CodErogante, CDbl(dTot(2)), Ordinamento, sC(2))
                                InserisciEntiBilaterali(CodErogante, CDbl(dTot(5)), Ordinamento, sC(5))
                                InserisciEntiBilaterali(CodErogante, CDbl(dTot(6)), Ordinamento, sC(6))
                            Next gr2
                        Next e

                    End If

                End Using
            End Using

        Catch ex As Exception
            ' The error is shown and not rethrown, so the caller gets no signal. Calls already
            ' made to InserisciEntiBilaterali are not undone here.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Function VerificaStatoPercipienteSpett(ByVal AP As QUARETROEntity.Models.ZAnaDp) As Boolean
        ' True is returned only for an entertainment worker with element 1022 set and at least one
        ' of elements 573 or 576 to 579 non-zero. An exception is passed on to the caller.
        VerificaStatoPercipienteSpett = True
        Try

            ' A null Flst counts as False, so such a recipient fails the check.
            If Utilità.Nz(AP.Flst, False) Then
                'percipiente spettacolo
                With mGenDP
                    ' Only Flst comes from AP, and the element values come from the module-level
                    ' mGenDP, so the result depends on what mGenDP holds at call time. VB And does
                    ' not short-circuit, so all five elements in the check below are looked up
                    ' even once one is non-zero.
                    If .CercaElemento(1022).Valore = 0 Then
                        VerificaStatoPercipienteSpett = False
                    Else
                        'controllo se ha staffe fisse == deve esistere almeno una staffa fissa
                        If .CercaElemento(573).Valore = 0 And
                        .CercaElemento(576).Valore = 0 And
                        .CercaElemento(577).Valore = 0 And
                        .CercaElemento(578).Valore = 0 And
                        .CercaElemento(579).Valore = 0 Then
                            VerificaStatoPercipienteSpett = False
                        End If
                    End If
                End With

            Else
                VerificaStatoPercipienteSpett = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function
End Module
