' Recalculates the company section of the first record in ListaDati, reading and writing its
' numbered Nd and Tn members by late binding or by built name through Utilità. The work runs only
' when the checkbox or m_Ricalcola asks for it and m_SemaforoAzienda is Grigio. Amounts above the
' Tn31 limit are trimmed from Nd50, Nd49 and Nd48 first, so every product and total computed
' afterwards uses the trimmed values.
Imports QUARETROEntity
Imports QUARETROEntityARCH
Imports BrisaLia
Imports QUARETROEntityExt
Imports EvmeLin
Imports DraveRix.CRViewerUtils
Imports DraveRix.CRViewerUtilsCHK
Imports FeniceUCCore


Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A successful run leaves the state Verde, and this method never moves Verde back to Grigio,
    ''' so later calls do nothing until the state is reset outside it.
    ''' </summary>
    Private Sub RicalcolaAzienda()
        Try
            ' Moving from Grigio to Rosso blocks re-entry while recalculating. An exception skips
            ' the Verde step and the Catch returns the state to Grigio.
            If (CHRicalcola.Checked Or m_Ricalcola) = True AndAlso m_SemaforoAzienda = E_Semaforo.Grigio Then
                m_SemaforoAzienda = E_Semaforo.Rosso
                ' With no data loaded nothing is computed, yet the state still ends as Verde.
                If m_DatiCaricati Then
                    Dim objRecord As Object
                    Dim Importo32 As Double
                    Dim TotAzienda As Double
                    Dim Ammontare As Double
                    Dim eccedenza As Double

                    ' objRecord is typed Object, so its Nd and Tn members resolve at run time; if
                    ' ListaDati is empty, Item(0) throws and the Catch resets the state.
                    objRecord = ListaDati.Item(0)
                    For j As Integer = 1 To 3
                        ' Clears the fields at offsets 1, 3 and 5 from PrimoNDSezAzienda; "00"
                        ' pads the number so the built name matches an NdXX member. The k loop
                        ' below rewrites these fields and also offset 7.
                        Utilità.SetProp(ListaDati.Item(0), "Nd" & Format(cCostantiLocali.PrimoNDSezAzienda - 1 + j * 2, "00"), 0.0)
                    Next

                    objRecord.Nd42 = Math.Round(objRecord.Nd32, cCostantiLocali.NumDecImporti)
                    Importo32 = objRecord.Nd52 + objRecord.Nd53 + objRecord.Nd54
                    Ammontare = objRecord.Nd47                                                 'C   - Dato per Calcolo Certificazioni (Nd51)

                    TotAzienda = objRecord.Nd48 + objRecord.Nd49 + objRecord.Nd50 + Importo32 + Ammontare
                    objRecord.Nd51 = TotAzienda - Ammontare    'C = TOTALE - Ammontare 
                    ' Importo32 is left out of the comparison with the Tn31 limit. Example:
                    ' Nd47=20, Nd48=30, Nd49=40, Nd50=50, Importo32=10 and Tn31=100 give 140 >
                    ' 100, so the excess is 40 and Nd50 drops to 10.
                    If (TotAzienda - Importo32) > objRecord.Tn31 Then
                        'verifico che il datore di lavoro non superi l'obbligo
                        eccedenza = -(objRecord.Tn31 - (TotAzienda - Importo32))
                        'va decurtato il valore di 50
                        If eccedenza > 0 And objRecord.Nd50 <> 0 Then
                            If objRecord.Nd50 <= eccedenza Then
                                eccedenza = eccedenza - objRecord.Nd50
                                objRecord.Nd50 = 0
                            Else
                                objRecord.Nd50 = objRecord.Nd50 - eccedenza
                                eccedenza = 0
                            End If
                        End If
                        'va decurtato il valore di 49
                        If eccedenza > 0 And objRecord.Nd49 <> 0 Then
                            If objRecord.Nd49 <= eccedenza Then
                                eccedenza = eccedenza - objRecord.Nd49
                                objRecord.Nd49 = 0
                            Else
                                objRecord.Nd49 = objRecord.Nd49 - eccedenza
                                eccedenza = 0
                            End If
                        End If
                        'va decurtato il valore di 48
                        If eccedenza > 0 And objRecord.Nd48 <> 0 Then
                            If objRecord.Nd48 <= eccedenza Then
                                eccedenza = eccedenza - objRecord.Nd48
                                objRecord.Nd48 = 0
                            Else
                                objRecord.Nd48 = objRecord.Nd48 - eccedenza
                                eccedenza = 0
                            End If
                        End If

                        ' Ammontare still equals Nd47, which the trimming never changes, so Nd51
                        ' again excludes it.
                        Importo32 = objRecord.Nd52 + objRecord.Nd53 + objRecord.Nd54
                        TotAzienda = objRecord.Nd47 + objRecord.Nd48 + objRecord.Nd49 + objRecord.Nd50 + Importo32
                        objRecord.Nd51 = TotAzienda - Ammontare
                    End If

                    For k As Integer = 0 To 3
                        ' Amount times rate as a percent times hours, left unrounded, goes into
                        ' the next odd field; e.g. 1000 × 10 × 5 / 100 = 500.
                        Dim valore As Double = CDbl(Utilità.GetProp(ListaDati.Item(0), "Nd" & Format(cCostantiLocali.PrimoNDSezAzienda + k * 2, "00")) * Utilità.GetProp(ListaDati.Item(0), "Tn" & Format(cCostantiLocali.PrimoTNSezAzienda + k * 2, "00")) * Utilità.GetProp(ListaDati.Item(0), "Nd" & Format(cCostantiLocali.PrimoNDOreSezAzienda + k, "00")) / 100)
                        Utilità.SetProp(ListaDati.Item(0), "Nd" & Format(cCostantiLocali.PrimoNDSezAzienda + 1 + k * 2, "00"), valore)
                    Next

                    ' Each result is base times factor times rate as a percent, rounded to
                    ' NumDecImporti decimals.
                    objRecord.Nd34 = Math.Round(objRecord.Nd47 * objRecord.Nd33 * (objRecord.Tn30 / 100), cCostantiLocali.NumDecImporti)
                    objRecord.Nd36 = Math.Round(objRecord.Nd48 * objRecord.Nd35 * (objRecord.Tn32 / 100), cCostantiLocali.NumDecImporti)
                    objRecord.Nd38 = Math.Round(objRecord.Nd49 * objRecord.Nd37 * (objRecord.Tn34 / 100), cCostantiLocali.NumDecImporti)
                    objRecord.Nd40 = Math.Round(objRecord.Nd50 * objRecord.Nd39 * (objRecord.Tn36 / 100), cCostantiLocali.NumDecImporti)
                    objRecord.Nd56 = Math.Round(objRecord.Nd52 * objRecord.Nd55 * (objRecord.Tn37 / 100), cCostantiLocali.NumDecImporti)
                    objRecord.Nd58 = Math.Round(objRecord.Nd53 * objRecord.Nd57 * (objRecord.Tn38 / 100), cCostantiLocali.NumDecImporti)
                    objRecord.Nd60 = Math.Round(objRecord.Nd54 * objRecord.Nd59 * (objRecord.Tn39 / 100), cCostantiLocali.NumDecImporti)
                    ' Nd34, built from Nd47, is not part of this sum.
                    objRecord.Nd41 = Math.Round(objRecord.Nd36 + objRecord.Nd38 + objRecord.Nd40, cCostantiLocali.NumDecImporti)
                    objRecord.Nd44 = Math.Round(objRecord.Nd42 * objRecord.Nd43, cCostantiLocali.NumDecImporti)

                    ' Nd46 is floored at zero: Nd41=300, Nd44=200 and Nd45=150 give -50, so Nd46
                    ' is 0.
                    If (objRecord.Nd41 - objRecord.Nd44 - objRecord.Nd45) > 0 Then
                        objRecord.Nd46 = Math.Round((objRecord.Nd41 - objRecord.Nd44 - objRecord.Nd45), cCostantiLocali.NumDecImporti)
                    Else
                        objRecord.Nd46 = 0
                    End If

                    ' The products are summed unrounded before Nd46 is subtracted, so Nd61 can
                    ' differ by rounding from Nd36+Nd38+Nd40-Nd46.
                    objRecord.Nd61 = Math.Round(objRecord.Nd48 * objRecord.Nd35 + objRecord.Nd49 * objRecord.Nd37 + objRecord.Nd50 * objRecord.Nd39 - objRecord.Nd46, cCostantiLocali.NumDecImporti)
                    objRecord = Nothing
                End If
                m_SemaforoAzienda = E_Semaforo.Verde
            End If
        Catch ex As Exception
            If m_SemaforoAzienda = E_Semaforo.Rosso Then m_SemaforoAzienda = E_Semaforo.Grigio
#If DEBUG Then
            ' Debug builds stop here before the message is shown.
            Stop
#End If
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
