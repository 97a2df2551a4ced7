' Builds the sickness (MAL) event section of an XML report for one employee, one payer and one
' month. It reads the shared ListaGiornalieraMalattia list and writes into the shared dom
' document, under the Parent element the caller supplies. Matching records are grouped by
' IDPratica, and only the first record of each group is used. Their RetribuzionePersa values give
' one overall total and one InfoEvento block per nonzero group. Exceptions are logged to
' ListaErrori instead of being raised.
Imports QUARETRO.Utilita
Imports QUARETROConstantLibrary2005
Imports QUARETROCalcClass2005
Imports System.Xml

Partial Module UniEMENS

    ''' <summary>
    ''' Returns True only when at least one InfoEvento was appended. When the list is Nothing or
    ''' every group is zero, the result is False, yet CodiceEvento (and perhaps DiffAccredito) are
    ''' already in Parent.
    ''' </summary>
    Private Function CreaDiffAccreditoMalattia(CodErogante As Integer, CodDipendente As Integer, Periodo As DateTime, Parent As XmlElement) As Boolean
        Dim RetVal As Boolean = False

        Try
            Dim element As XmlElement

            element = dom.CreateElement("CodiceEvento")
            element.InnerText = "MAL"
            Parent.AppendChild(element)

            If Not IsNothing(ListaGiornalieraMalattia) Then
                ' Only the first record of each IDPratica counts: two records for one pratica with
                ' 10 and 20 add 10, not 30. A record matches on the year and month of its
                ' DataInizio, so one that starts in another month is left out.
                Dim DiffAccredito = (From x In ListaGiornalieraMalattia
                                     Where x.IDDipendente = CodDipendente AndAlso
                                             x.CodiceErogante = CodErogante AndAlso
                                             CDate(x.DataInizio).Year = Periodo.Year AndAlso
                                             CDate(x.DataInizio).Month = Periodo.Month
                                     Group x By x.IDPratica Into g = Group
                                     Select IDPratica, g.First.PUC, g.First.Protocollo, g.First.DataInizio, g.First.RetribuzionePersa).Sum(Function(x) x.RetribuzionePersa)

                element = dom.CreateElement("DiffAccredito")
                ' The total is written even when it is zero.
                element.InnerText = Arrotonda(DiffAccredito, 0)
                Parent.AppendChild(element)

                Dim group = (From x In ListaGiornalieraMalattia
                             Where x.IDDipendente = CodDipendente AndAlso
                                     x.CodiceErogante = CodErogante AndAlso
                                     CDate(x.DataInizio).Year = Periodo.Year AndAlso
                                     CDate(x.DataInizio).Month = Periodo.Month
                             Group x By x.IDPratica Into g = Group
                             Select IDPratica, g.First.PUC, g.First.Protocollo, g.First.DataInizio, g.First.RetribuzionePersa).ToList

                ' This is the same query as the total, so each DiffAccreditoEvento written is one
                ' term of DiffAccredito. Zero terms produce no InfoEvento.
                For Each el In group
                    If el.RetribuzionePersa <> 0 Then
                        Dim MotEvElement As XmlElement

                        element = dom.CreateElement("InfoEvento")

                        MotEvElement = dom.CreateElement("MotivoEvento")
                        ' The reference is chosen in order: PUC as CM, then Protocollo as PR, and
                        ' otherwise the start date as DT.
                        If el.PUC <> String.Empty Then
                            MotEvElement.SetAttribute("TipoMotivoEvento", "CM")
                            MotEvElement.InnerText = el.PUC
                        ElseIf el.Protocollo <> String.Empty Then
                            MotEvElement.SetAttribute("TipoMotivoEvento", "PR")
                            MotEvElement.InnerText = el.Protocollo
                        Else
                            MotEvElement.SetAttribute("TipoMotivoEvento", "DT")
                            MotEvElement.InnerText = el.DataInizio
                        End If
                        element.AppendChild(MotEvElement)
                        MotEvElement = Nothing

                        MotEvElement = dom.CreateElement("DiffAccreditoEvento")
                        MotEvElement.InnerText = Arrotonda(el.RetribuzionePersa, 0)
                        element.AppendChild(MotEvElement)
                        MotEvElement = Nothing

                        Parent.AppendChild(element)
                        element = Nothing
                        RetVal = True
                    End If
                Next
            End If
        Catch ex As Exception
            ' Elements appended before the exception remain in Parent. The message is tagged with
            ' the function name.
            ListaErrori.Add(ex.Message & " in CreaDiffAccreditoMalattia")
        End Try

        Return RetVal

    End Function


End Module
