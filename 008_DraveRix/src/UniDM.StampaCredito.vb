' Turns one provider's temporary print rows for one ordering into credit lines and a closing
' balance line. StampaCredito selects the current user's model-18 rows at level "C", with ordering
' Ordinamento and level 3 "1" or "2". It groups them by Tmp001 then Tmp002 and writes one level-2
' record per group carrying the summed N02. It then totals N02 over the same rows into the shared
' GlobCredito and compares it with the shared GlobDebito, which it reads but never sets, to write
' one level-3 balance record.
Imports QUARETROEntity.Models
Imports BrisaLia.Models
Imports QUARETROEntityExt.Models
Imports EvmeLin
Imports EvmeLin.Models
Imports MiriMex.Models
Imports QUARETROEntityARCH.Models
Imports ClosedXML.Excel
Imports FeniceUC.Controls
Imports FeniceUCCore
Imports FENRegistroEventiCore

Partial Public Module UniDM

    Private Sub StampaCredito(ByVal CodErogante As Integer, ByVal Ordinamento As String)

        'verifiche crediti caf

        Dim MovimentoTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        ' Despite its name, this holds the running N02 sum of the current Tmp002 group, not a
        ' rounding amount.
        Dim Arrotondamento As Double = 0


        ' Any exception ends the section and is passed on to the caller.
        Try

            Dim DsFlussoTmp As List(Of WTmpStampa)
            'caf
            Using DbGen As New APWGENContext(Parametri.ConnStringGen)

                ' ToList runs the query while DbGen is still open, so the later loops work on
                ' loaded rows rather than on a query against a disposed context.
                DsFlussoTmp = (From x As WTmpStampa In DbGen.WTmpStampas
                               Where x.Idutente.Equals(Parametri.IDUtente) _
                                And x.Modello.Equals(18) _
                                And x.CodErogante.Equals(CodErogante) _
                                And x.Livello1.Equals("C") _
                                And x.Livello2.Equals(Ordinamento) _
                                And (x.Livello3.Equals("1") Or x.Livello3.Equals("2"))).ToList

                If DsFlussoTmp.Any Then
                    For Each X As IGrouping(Of String, WTmpStampa) In DsFlussoTmp.GroupBy(Function(g) g.Tmp001)
                        For Each Y As IGrouping(Of String, WTmpStampa) In X.GroupBy(Function(g) g.Tmp002)
                            ' Raised once per group, so FlagStampa(1) ends True whenever at least
                            ' one group record is written and is left untouched when no rows
                            ' match.
                            FlagStampa(1) = True
                            ' Reset for each inner group so every record carries only its own
                            ' group's total; two rows sharing Tmp001 and Tmp002 whose Nz results
                            ' are 10 and 5 give one record with 15.
                            Arrotondamento = 0
                            For Each Z As WTmpStampa In Y
                                Arrotondamento += Nz(Z.N02, 0, True)
                            Next
                            ' The first element always exists because a group is never empty. Its
                            ' Tmp001 fills the first text slot and its Tmp002 the seventh, and the
                            ' group sum is the sixth number.
                            MovimentoTmp.InserisciRecord(CodErogante,
                                                             0,
                                                             99,
                                                             2, New List(Of String) From {String.Empty, Ordinamento},
                                                             New List(Of String) From {Nz(Y.ElementAtOrDefault(0).Tmp001, "", True), String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Nz(Y.ElementAtOrDefault(0).Tmp002, "", True)},
                                                             New List(Of Double) From {0, 0, 0, 0, 0, Arrotondamento},
                                                             New List(Of Boolean) From {False})
                        Next
                    Next
                End If

                ' Cleared before accumulating so a total left in the shared field by an earlier
                ' call is not added again.
                GlobCredito = 0
                ' Same filter as the first query, so GlobCredito equals the sum of all group
                ' totals written above.
                DsFlussoTmp = (From x As WTmpStampa In DbGen.WTmpStampas
                               Where x.Idutente.Equals(Parametri.IDUtente) _
                                And x.Modello.Equals(18) _
                                And x.CodErogante.Equals(CodErogante) _
                                And x.Livello1.Equals("C") _
                                And x.Livello2.Equals(Ordinamento) _
                                And (x.Livello3.Equals("1") Or x.Livello3.Equals("2"))).ToList
                For Each X As WTmpStampa In DsFlussoTmp
                    GlobCredito += Nz(X.N02, 0, True)
                Next

            End Using

            ' Both totals pass through Arrotonda with 0 before being compared and subtracted, and
            ' each branch subtracts the smaller from the larger, so the written amount is never
            ' negative. If those calls give 300 and 200, the record reads SALDO A CREDITO with
            ' 100.
            If Arrotonda(GlobCredito, 0) > Arrotonda(GlobDebito, 0) Then
                MovimentoTmp.InserisciRecord(CodErogante,
                                             0,
                                             99,
                                             3, New List(Of String) From {String.Empty, Ordinamento},
                                             New List(Of String) From {"SALDO A CREDITO"},
                                             New List(Of Double) From {0, 0, 0, 0, 0, Arrotonda(GlobCredito, 0) - Arrotonda(GlobDebito, 0)},
                                             New List(Of Boolean) From {False})
            ElseIf Arrotonda(GlobCredito, 0) < Arrotonda(GlobDebito, 0) Then
                MovimentoTmp.InserisciRecord(CodErogante,
                                             0,
                                             99,
                                             3, New List(Of String) From {String.Empty, Ordinamento},
                                             New List(Of String) From {"SALDO A DEBITO"},
                                             New List(Of Double) From {0, 0, 0, 0, 0, Arrotonda(GlobDebito, 0) - Arrotonda(GlobCredito, 0)},
                                             New List(Of Boolean) From {False})
            Else
                ' Reached only when the two processed totals are equal, so the amount written here
                ' is 0.
                MovimentoTmp.InserisciRecord(CodErogante,
                                             0,
                                             99,
                                             3, New List(Of String) From {String.Empty, Ordinamento},
                                             New List(Of String) From {"SALDO A ZERO"},
                                             New List(Of Double) From {0, 0, 0, 0, 0, Arrotonda(GlobDebito, 0) - Arrotonda(GlobCredito, 0)},
                                             New List(Of Boolean) From {False})
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Module
