' Recomputes, for each distinct period in the general F24 header rows of the current paying
' entity, the debit and credit totals of six tax sections and writes them onto that period's
' header row. Periods are read first. For each period, six aggregate queries fill a 2×6 array,
' which is reset at the start of every period. The array then sets each section's totals and
' balance, the grand balance and the cost-centre fields, and the changes are saved before the next
' period starts. Any exception goes to GestisciErrore, so periods saved before the failure stay
' saved.
Imports DraveRix.ClsF24Tributi
Imports FeniceUCCore.Utilità
Imports FeniceUCCore.GestioneMessaggi

Partial Public Class ClsF24Tributi

#Region "FUNZIONI GENERALI (IMPORTO SEZIONE)"
    Public Sub CreaTotaliGen()
        Try
            ' Index 0 of both dimensions is unused. Row 1 holds debits (ImDe) and row 2 credits
            ' (ImCr). Columns 1 to 6 follow the order erario, INPS, regioni, comuni, INAIL, altri.
            Dim Totali(2, 6) As Double
            Using ctx As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' Grouping on an anonymous type holding only Peri returns one key per distinct
                ' period, even when several header rows share it.
                Dim Periodi = ctx.FF24gens.Where(Function(x) (x.CodErogante.Equals(Parametri.CodErogante))).GroupBy(Function(x) New With {x.Peri}).Select(Function(g) g.Key).ToList
                For Each P In Periodi
                    For i = 1 To 2
                        For ii = 1 To 6
                            ' Without this reset, a section with no rows would keep the previous
                            ' period's figures.
                            Totali(i, ii) = 0.00
                        Next
                    Next
                    'ERARIO
                    Dim Tot = (From x In ctx.FF24erarios
                               Where x.CodErogante = Parametri.CodErogante AndAlso x.Peri = P.Peri
                               Group By Chiave = 1 Into ImDe = Sum(x.ImDe), ImCr = Sum(x.ImCr)
                               Select ImDe, ImCr).FirstOrDefault
                    ' Grouping on the constant key 1 puts every matching row in one group. With no
                    ' rows there is no group, FirstOrDefault returns Nothing, and both totals stay
                    ' 0. Nz turns a null sum into 0.
                    If Not IsNothing(Tot) Then Totali(1, 1) = Nz(Tot.ImDe, 0, True) : Totali(2, 1) = Nz(Tot.ImCr, 0, True)
                    'INPS 
                    Tot = (From x In ctx.FF24inps
                           Where x.CodErogante = Parametri.CodErogante AndAlso x.Peri = P.Peri
                           Group By Chiave = 1 Into ImDe = Sum(x.ImDe), ImCr = Sum(x.ImCr)
                           Select ImDe, ImCr).FirstOrDefault
                    If Not IsNothing(Tot) Then Totali(1, 2) = Nz(Tot.ImDe, 0, True) : Totali(2, 2) = Nz(Tot.ImCr, 0, True)
                    'REGIONI
                    Tot = (From x In ctx.FF24regionis
                           Where x.CodErogante = Parametri.CodErogante AndAlso x.Peri = P.Peri
                           Group By Chiave = 1 Into ImDe = Sum(x.ImDe), ImCr = Sum(x.ImCr)
                           Select ImDe, ImCr).FirstOrDefault
                    If Not IsNothing(Tot) Then Totali(1, 3) = Nz(Tot.ImDe, 0, True) : Totali(2, 3) = Nz(Tot.ImCr, 0, True)
                    'COMUNI
                    Tot = (From x In ctx.FF24comunis
                           Where x.CodErogante = Parametri.CodErogante AndAlso x.Peri = P.Peri
                           Group By Chiave = 1 Into ImDe = Sum(x.ImDe), ImCr = Sum(x.ImCr)
                           Select ImDe, ImCr).FirstOrDefault
                    If Not IsNothing(Tot) Then Totali(1, 4) = Nz(Tot.ImDe, 0, True) : Totali(2, 4) = Nz(Tot.ImCr, 0, True)
                    'INAIL
                    Tot = (From x In ctx.FF24inails
                           Where x.CodErogante = Parametri.CodErogante AndAlso x.Peri = P.Peri
                           Group By Chiave = 1 Into ImDe = Sum(x.ImDe), ImCr = Sum(x.ImCr)
                           Select ImDe, ImCr).FirstOrDefault
                    If Not IsNothing(Tot) Then Totali(1, 5) = Nz(Tot.ImDe, 0, True) : Totali(2, 5) = Nz(Tot.ImCr, 0, True)
                    'ALTRI
                    Tot = (From x In ctx.FF24entis
                           Where x.CodErogante = Parametri.CodErogante AndAlso x.Peri = P.Peri
                           Group By Chiave = 1 Into ImDe = Sum(x.ImDe), ImCr = Sum(x.ImCr)
                           Select ImDe, ImCr).FirstOrDefault
                    If Not IsNothing(Tot) Then Totali(1, 6) = Nz(Tot.ImDe, 0, True) : Totali(2, 6) = Nz(Tot.ImCr, 0, True)


                    ' Only the first header row of the period is updated.
                    Dim Gen = ctx.FF24gens.Where(Function(x) (x.CodErogante.Equals(Parametri.CodErogante) AndAlso x.Peri.Equals(P.Peri))).FirstOrDefault
                    If Not IsNothing(Gen) Then
                        With Gen
                            .TotA = Totali(1, 1) : .TotB = Totali(2, 1)
                            ' For example, a debit of 150.00 and a credit of 40.00 give SalA =
                            ' 110.00.
                            .SalA = Totali(1, 1) - Totali(2, 1)
                            .TotC = Totali(1, 2) : .TotD = Totali(2, 2)
                            .SalC = Totali(1, 2) - Totali(2, 2)
                            .TotE = Totali(1, 3) : .TotF = Totali(2, 3)
                            .SalE = Totali(1, 3) - Totali(2, 3)
                            .TotG = Totali(1, 4) : .TotH = Totali(2, 4)
                            .SalG = Totali(1, 4) - Totali(2, 4)
                            .TotI = Totali(1, 5) : .TotL = Totali(2, 5)
                            .SalI = Totali(1, 5) - Totali(2, 5)
                            .TotM = Totali(1, 6) : .TotN = Totali(2, 6)
                            .SalM = Totali(1, 6) - Totali(2, 6)

                            ' The grand balance is the sum of the six section balances. For
                            ' example, erario 110.00 and INPS −30.00, with the other sections
                            ' zero, give 80.00.
                            .Sald = Totali(1, 1) - Totali(2, 1) +
                                    Totali(1, 2) - Totali(2, 2) +
                                    Totali(1, 3) - Totali(2, 3) +
                                    Totali(1, 4) - Totali(2, 4) +
                                    Totali(1, 5) - Totali(2, 5) +
                                    Totali(1, 6) - Totali(2, 6)
                            .CentriDiCosto = Parametri.sCentriCosto
                            .Cfcob = CFCoobbligatoCentriCosto()
                            ' CodId becomes "09" only when a coobligated fiscal code was found;
                            ' otherwise the existing CodId is left as it is.
                            If .Cfcob <> String.Empty Then
                                .CodId = "09"
                            End If
                        End With
                    End If
                    ' Each period is saved separately inside the loop.
                    ctx.SaveChanges()
                Next
            End Using
        Catch ex As Exception
            ' The exception is handled here and not rethrown, so the caller sees no failure.
            GestisciErrore(ex, NameOf(CreaTotaliGen))
        End Try
    End Sub
#End Region

End Class
