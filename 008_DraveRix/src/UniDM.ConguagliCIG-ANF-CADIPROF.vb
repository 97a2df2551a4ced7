' Writes rows for CIG adjustments, ANF arrears and CADIPROF management into a temporary print
' store, through a ClsStampeTemporanee built in each routine from the general connection string
' and the current user ID. The CIG and ANF routines read rows from the work database and take
' element values from the module-level mGenDP collection. They pass each three-slot value list to
' InserisciDPRicorrenti, then write one record of kind 18 for every nonzero amount. CADIPROF
' values come only from mGenDP and are written as kind 17 records for the employer alone, with
' percipient 0. Each routine rethrows any exception with its original stack trace, so the caller
' decides how failures are handled.
Partial Public Module UniDM
    ''' <summary>
    ''' CtrAdd and Cigcong on each CIG row hold element codes looked up in mGenDP, not amounts. A
    ''' row can yield zero, one or two records: one for each linked element whose value is nonzero.
    ''' </summary>
    Private Sub CalcolaConguagliCIG(CodErogante As Integer, CodPercipiente As Integer)
        Dim DBStampe As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Try
            Dim lstCig As IQueryable(Of SyriVio.Models.ZTabCig)
            Using DBCentrale As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' The query is deferred and only runs in the For Each below. Enumeration must
                ' therefore stay inside the Using, while the context is still open.
                lstCig = From x In DBCentrale.ZTabCigs
                         Where x.CodErogante.Equals(CodErogante) And Not x.NoTicket.Equals(1)
                For Each tCig As SyriVio.Models.ZTabCig In lstCig
                    With mGenDP
                        ' A null code is turned into 0 by Nz, so a row with no linked element
                        ' skips the lookup entirely.
                        If APWUtility.Utilità.Nz(tCig.CtrAdd, 0, True) <> 0 Then
                            If .CercaElemento(tCig.CtrAdd).Valore <> 0 Then
                                ' "D" marks the additional contribution as a debit. The ordering
                                ' element is zero-padded to five digits, so a value of 42 becomes
                                ' "00042".
                                Dim tDp1 As New List(Of String) From {"D", Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}
                                ' The " IND" suffix sets this line apart from the adjustment line
                                ' written below for the same CIG code.
                                Dim tDesc1 As New List(Of String) From {$"{APWUtility.Utilità.Nz(tCig.Codice, "", True)} IND", $"N. autorizzazione: {APWUtility.Utilità.Nz(tCig.Autorizzazione, "", True)}", .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore}
                                ' The amount is rounded to two decimals and placed in the middle
                                ' of three slots, with zeros on both sides.
                                Dim tValori As New List(Of Double) From {0, APWUtility.Utilità.Arrotonda(.CercaElemento(tCig.CtrAdd).Valore, 2), 0}
                                InserisciDPRicorrenti(tValori)
                                DBStampe.InserisciRecord(CodErogante, CodPercipiente, 18, 0, tDp1, tDesc1, tValori, New List(Of Boolean) From {False})
                            End If
                        End If

                        If APWUtility.Utilità.Nz(tCig.Cigcong, 0, True) <> 0 Then
                            If .CercaElemento(tCig.Cigcong).Valore <> 0 Then
                                ' This block differs from the one above only in the "C" credit
                                ' marker, the missing " IND" suffix and the element it reads.
                                Dim tDp1 As New List(Of String) From {"C", Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}
                                Dim tDesc1 As New List(Of String) From {$"{APWUtility.Utilità.Nz(tCig.Codice, "", True)}", $"N. autorizzazione: {APWUtility.Utilità.Nz(tCig.Autorizzazione, "", True)}", .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore}
                                Dim tValori As New List(Of Double) From {0, APWUtility.Utilità.Arrotonda(.CercaElemento(tCig.Cigcong).Valore, 2), 0}
                                InserisciDPRicorrenti(tValori)
                                DBStampe.InserisciRecord(CodErogante, CodPercipiente, 18, 0, tDp1, tDesc1, tValori, New List(Of Boolean) From {False})
                            End If
                        End If
                    End With
                Next
            End Using

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Selects arrears rows for this employer and employee whose Uniemens period, taken from its
    ''' fourth character for seven characters, equals the module-level Periodo.
    ''' </summary>
    Private Sub CalcolaANFArretrati(CodErogante As Integer, CodPercipiente As Integer)
        Dim DBStampe As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        ' These variables live outside the loop, but every branch below assigns all of them, so no
        ' value carries over from one row to the next.
        Dim CausaleDeb As String = String.Empty
        Dim PeriodoANF As String = String.Empty
        Dim CodCausale As String = String.Empty
        Try
            Using dbCentrale As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                Dim lstANF = dbCentrale.ZAnfarretratis1.Where(Function(x) x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente) And x.PeriodoUniemens.Substring(3, 7).Equals(Periodo)).ToList

                If lstANF.Any Then
                    For Each t As SyriVio.Models.ZAnfarretrati1 In lstANF
                        If APWUtility.Utilità.Nz(t.Importo, 0, True) <> 0 Then
                            ' When both a debit and a credit code are present, the debit code
                            ' wins. When neither is present, the record is still written, with an
                            ' empty sign and an empty code.
                            If Trim(APWUtility.Utilità.Nz(t.CodiceCausaleDebito, "", True)) <> String.Empty Then
                                CausaleDeb = "D"
                                CodCausale = t.CodiceCausaleDebito.Trim
                            ElseIf Trim(APWUtility.Utilità.Nz(t.CodiceCausaleCredito, "", True)) <> String.Empty Then
                                CausaleDeb = "C"
                                CodCausale = t.CodiceCausaleCredito.Trim
                            Else
                                CausaleDeb = String.Empty
                                CodCausale = String.Empty
                            End If
                            PeriodoANF = APWUtility.Utilità.Nz(t.Periodo, "", True)
                            If PeriodoANF <> String.Empty Then
                                ' Mid is 1-based: characters 7–10 come first, then characters 4–5.
                                ' For a value laid out as two-digit day, two-digit month and
                                ' four-digit year, this gives year-month.
                                PeriodoANF = $"{Mid(PeriodoANF, 7, 4)}-{Mid(PeriodoANF, 4, 2)}"
                            End If

                            With mGenDP
                                Dim tDp1 As New List(Of String) From {CausaleDeb, Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}
                                Dim tDesc1 As New List(Of String) From {CodCausale, $"Periodo: {PeriodoANF} - {APWUtility.Utilità.Nz(t.IdentMotivoUtilizzoCausale, "", True)}", .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore}
                                ' Unlike the CIG amounts, the arrears amount is not rounded before
                                ' it is stored.
                                Dim tValori As New List(Of Double) From {0, CDbl(APWUtility.Utilità.Nz(t.Importo, 0, True)), 0}
                                InserisciDPRicorrenti(tValori)
                                DBStampe.InserisciRecord(CodErogante, CodPercipiente, 18, 0, tDp1, tDesc1, tValori, New List(Of Boolean) From {False})

                            End With
                        End If
                    Next
                End If
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Each of six mGenDP elements with a nonzero value gets its own kind 17 record, and element
    ''' 1026 always fills the first slot. The slot that holds the amount tells the elements apart:
    ''' 1111 is in slot 1, 1109 in slot 2, 1199 in 3, 1200 in 4, 1252 in 5 and 1253 in 6. The slots
    ''' before it are padded with zeros, so the lists have different lengths.
    ''' </summary>
    Private Sub InserisciGestioneCADIPROF(CodErogante As Integer)
        Dim DBStampe As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Try
            With mGenDP
                If .CercaElemento(1111).Valore <> 0 Then
                    DBStampe.InserisciRecord(CodErogante, 0, 17, 0, New List(Of String) From {String.Empty}, New List(Of String) From {String.Empty}, New List(Of Double) From {.CercaElemento(1026).Valore, .CercaElemento(1111).Valore}, New List(Of Boolean) From {False})
                End If
                If .CercaElemento(1199).Valore <> 0 Then
                    ' For element 1199, the list {1026 value, 0, 0, amount} puts the amount at
                    ' index 3.
                    DBStampe.InserisciRecord(CodErogante, 0, 17, 0, New List(Of String) From {String.Empty}, New List(Of String) From {String.Empty}, New List(Of Double) From {.CercaElemento(1026).Valore, 0, 0, .CercaElemento(1199).Valore}, New List(Of Boolean) From {False})
                End If
                If .CercaElemento(1200).Valore <> 0 Then
                    DBStampe.InserisciRecord(CodErogante, 0, 17, 0, New List(Of String) From {String.Empty}, New List(Of String) From {String.Empty}, New List(Of Double) From {.CercaElemento(1026).Valore, 0, 0, 0, .CercaElemento(1200).Valore}, New List(Of Boolean) From {False})
                End If
                If .CercaElemento(1109).Valore <> 0 Then
                    ' Element 1109 is checked after 1199 and 1200, so its record is written later
                    ' even though its amount sits in an earlier slot.
                    DBStampe.InserisciRecord(CodErogante, 0, 17, 0, New List(Of String) From {String.Empty}, New List(Of String) From {String.Empty}, New List(Of Double) From {.CercaElemento(1026).Valore, 0, .CercaElemento(1109).Valore}, New List(Of Boolean) From {False})
                End If
                If .CercaElemento(1252).Valore <> 0 Then
                    DBStampe.InserisciRecord(CodErogante, 0, 17, 0, New List(Of String) From {String.Empty}, New List(Of String) From {String.Empty}, New List(Of Double) From {.CercaElemento(1026).Valore, 0, 0, 0, 0, .CercaElemento(1252).Valore}, New List(Of Boolean) From {False})
                End If
                If .CercaElemento(1253).Valore <> 0 Then
                    DBStampe.InserisciRecord(CodErogante, 0, 17, 0, New List(Of String) From {String.Empty}, New List(Of String) From {String.Empty}, New List(Of Double) From {.CercaElemento(1026).Valore, 0, 0, 0, 0, 0, .CercaElemento(1253).Valore}, New List(Of Boolean) From {False})
                End If
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Module
