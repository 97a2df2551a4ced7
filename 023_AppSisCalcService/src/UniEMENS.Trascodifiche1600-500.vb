' Builds XML child elements under a given element of the shared dom from transcoding rows:
' Trascodifica1600 reads c600Trascodifica rows and Trascodifica500 reads c500Trascodifica rows.
' Both keep only rows whose Caratteristica equals origine and that pass VerificaValiditaPeriodo.
' Each character of a row's Ordinamento string then picks which child to write (code,
' contribution, taxable amount, count) and in what order. Values come from TNumDP in the first
' function and from GenDP, TotalizzaPercipiente or ContaPercipiente in the second. When a row
' writes a qualifying child, the element being filled is appended to Parent's parent and a fresh
' element with Parent's tag replaces it, so those rows end up in separate sibling elements. Errors
' are added to ListaErrori instead of being raised.
Imports System.Xml
Imports Utilità
Imports APPSrvUniEMENS0100
Imports APPSrvUniEMENS0200
Imports APPSrvUniEMENS0300
Imports APPSrvUniEMENS0120


Partial Module UniEMENS

    ''' <summary>
    ''' Returns True only when at least one contribution, taxable or count element was written; a
    ''' Codice element alone does not change the result. Parent receives the first row's children
    ''' and must have a ParentNode, because each filled element is appended there.
    ''' </summary>
    Private Function Trascodifica1600(ByVal origine As Integer, ByVal Parent As XmlElement) As Boolean
        Dim numcar As Integer
        Dim ColTrascodifica600 As List(Of cls_M_600_Trascodifica.T_600_Trascodifica)
        Dim ElemErogatore As XmlElement
        Dim ElemPercipiente As XmlElement
        Dim Element As XmlElement
        Dim TrascodificaDP As String
        ' Set for each row when the contribution value is non-zero. It gates the code and
        ' contribution children, and it forces the taxable and count children to be written even
        ' when those values are zero.
        Dim ForzaScrituraFigli As Boolean
        Dim TagParent As String
        ' True once the current row has written a qualifying child; this makes the row's element
        ' close and a new sibling start.
        Dim Figlioetto As Boolean

        Trascodifica1600 = False

        Try
            ElemErogatore = Parent
            ' Stays empty until a first row is closed off; the final append after the loop depends
            ' on it being set.
            TagParent = ""

            ' Only rows whose Caratteristica equals origine are candidates. An empty selection
            ' leaves the document untouched and the result False.
            ColTrascodifica600 = c600Trascodifica.L_600_Trascodifica.FindAll(Function(x) x.Caratteristica And CInt(x.Caratteristica) = origine)

            For Each T_600_Trascodifica In ColTrascodifica600

                Figlioetto = False
                ' Both flags are reset per row, so one row's forcing never carries into the next.
                ForzaScrituraFigli = False
                'Verifica validità date
                If VerificaValiditaPeriodo(T_600_Trascodifica.Inizio, T_600_Trascodifica.Fine) Then

                    ' IsNumeric guards TNumDP. A non-numeric DPContributo leaves
                    ' ForzaScrituraFigli False, so neither the code nor the contribution is
                    ' written for that row.
                    If IsNumeric(T_600_Trascodifica.DPContributo) Then
                        If TNumDP(T_600_Trascodifica.DPContributo) <> 0 Then
                            ForzaScrituraFigli = True
                        End If
                    End If

                    ' Ordinamento is a string of digits read left to right, each naming the next
                    ' child to write. For example "0213" writes nothing for '0', then the
                    ' contribution, then the code, then the taxable amount.
                    TrascodificaDP = T_600_Trascodifica.Ordinamento

                    ' The loop starts at 0 but Mid is 1-based, hence the numcar > 0 guard;
                    ' positions 1 to Len visit each character once.
                    For numcar = 0 To Len(TrascodificaDP)

                        If numcar > 0 Then
                            Select Case Mid(TrascodificaDP, numcar, 1)

                                Case 0 ' niente
                                Case 1 ' Codice
                                    ' The code child does not set Figlioetto. If no other child
                                    ' follows it, it stays in ElemErogatore and ends up in the
                                    ' same element as the next row's output.
                                    If ForzaScrituraFigli Then

                                        ElemPercipiente = dom.CreateElement(T_600_Trascodifica.SDPCodice)
                                        ElemPercipiente.InnerText = T_600_Trascodifica.Codice
                                        ElemErogatore.AppendChild(ElemPercipiente)
                                        ElemPercipiente = Nothing
                                    End If
                                Case 2 ' contributo
                                    If IsNumeric(T_600_Trascodifica.DPContributo) Then
                                        If ForzaScrituraFigli Then
                                            ElemPercipiente = dom.CreateElement(T_600_Trascodifica.SDPContributo)
                                            ' Codifica "S" passes 0 decimals to Arrotonda; any
                                            ' other value passes 2.
                                            Select Case T_600_Trascodifica.Codifica
                                                Case "S"
                                                    ElemPercipiente.InnerText = Arrotonda(TNumDP(T_600_Trascodifica.DPContributo), 0)
                                                Case Else
                                                    ElemPercipiente.InnerText = Arrotonda(TNumDP(T_600_Trascodifica.DPContributo), 2)
                                            End Select
                                            ElemErogatore.AppendChild(ElemPercipiente)
                                            ElemPercipiente = Nothing
                                            Trascodifica1600 = True
                                            Figlioetto = True
                                        End If
                                    End If
                                Case 3
                                    ' Written when the taxable value is non-zero, or when it is
                                    ' zero but the contribution forced output. A non-numeric
                                    ' DPImponibile is never written. The value is always rounded
                                    ' with 0 decimals.
                                    If IsNumeric(T_600_Trascodifica.DPImponibile) AndAlso (TNumDP(T_600_Trascodifica.DPImponibile) <> 0 Or ForzaScrituraFigli) Then
                                        ElemPercipiente = dom.CreateElement(T_600_Trascodifica.SDPImponibile)
                                        ElemPercipiente.InnerText = Arrotonda(TNumDP(T_600_Trascodifica.DPImponibile), 0)
                                        ElemErogatore.AppendChild(ElemPercipiente)
                                        ElemPercipiente = Nothing
                                        Trascodifica1600 = True
                                        Figlioetto = True
                                    End If
                                Case 4
                                    ' Same rule as the taxable amount, applied to NumGGOre:
                                    ' non-zero or forced, rounded with 0 decimals.
                                    If IsNumeric(T_600_Trascodifica.NumGGOre) AndAlso (TNumDP(T_600_Trascodifica.NumGGOre) <> 0 Or ForzaScrituraFigli) Then
                                        ElemPercipiente = dom.CreateElement(T_600_Trascodifica.SNumGGOre)
                                        ElemPercipiente.InnerText = Arrotonda(TNumDP(T_600_Trascodifica.NumGGOre), 0)
                                        ElemErogatore.AppendChild(ElemPercipiente)
                                        ElemPercipiente = Nothing
                                        Trascodifica1600 = True
                                        Figlioetto = True
                                    End If
                                Case 10

                            End Select
                        End If
                    Next
                End If
                ' Closes the row. The filled element is appended to Parent's parent; for the first
                ' row that element is Parent itself, which AppendChild moves to the end of its
                ' siblings. A new empty element with Parent's tag then takes over for the next
                ' row.
                If Figlioetto Then
                    Parent.ParentNode.AppendChild(ElemErogatore)
                    TagParent = Parent.Name
                    ElemErogatore = Nothing

                    ' The replacement element is created detached and joins the document only when
                    ' a later row closes it or the final check below attaches it.
                    ElemErogatore = dom.CreateElement(TagParent)
                    Figlioetto = False
                End If

            Next
            ' After the loop, the pending element is attached only if some row was closed earlier
            ' and the element holds children (a non-zero ChildNodes.Count). If no row ever closed,
            ' anything written is already inside Parent.
            If TagParent <> "" Then
                If ElemErogatore.ChildNodes.Count Then
                    Parent.ParentNode.AppendChild(ElemErogatore)
                End If
            End If

        Catch ex As Exception
            ' An exception stops the remaining rows. Elements already appended stay in the
            ' document, and the return value reflects only what was written before the failure.
            ListaErrori.Add(ex.Message & " in Trascodifica1600")
        End Try


    End Function

    ''' <summary>
    ''' Returns True once any child, code included, is written into the element being filled;
    ''' PeriodoRiferimento dates alone do not set it. Parent gets the first children and must have a
    ''' ParentNode.
    ''' </summary>
    Private Function Trascodifica500(ByVal origine As Integer, ByVal Parent As XmlElement) As Boolean
        Dim ColTrascodifica500 As List(Of cls_M_500_Trascodifica.T_500_Trascodifica)
        Dim TipCampoPeriodo As String
        Dim TipCampoIntestaz As String
        Dim message As String
        Dim APerc As Double
        Dim numcar As Integer

        Dim Element As XmlElement
        Dim ElementParent As XmlElement
        Dim TrascodificaDP As String
        Dim CaricaPeriodoStr As Boolean
        Dim AttCampoPeriodo As Date
        Dim AttCampoIntestaz As Integer
        ' AttCampoIntestaz, AttIntestaz and ValCampoIntestaz are assigned only for rows with
        ' AttributoCampo set and are not cleared between rows. A later row without AttributoCampo
        ' therefore reuses the last values.
        Dim AttIntestaz As String = ""
        Dim AttCampoPeriodostr As String
        Dim ValCampoPeriodostr As String
        Dim ValCampoIntestaz As String = ""
        Dim CaricaIntestaz As Boolean
        Dim CaricaPeriodoDat As Date
        Dim APeriodo As Double
        Dim ElementPeriodo As XmlElement
        Dim TrascodificaTrovato As Boolean
        ' Decided per row from DPCodice; it makes code output possible and forces contribution,
        ' taxable and count output even at zero.
        Dim ForzaScrittura As Boolean
        Dim AElem As String
        Dim Figlioetto As Boolean
        Dim TagParent As String


        Trascodifica500 = False
        ' The first rows write straight into Parent; later rows write into fresh elements with
        ' Parent's tag.
        ElementParent = Parent
        TagParent = ""
        Try

            ' Same selection as the other function: only rows whose Caratteristica equals origine
            ' are processed.
            ColTrascodifica500 = c500Trascodifica.L_500_Trascodifica.FindAll(Function(x) x.Caratteristica And CInt(x.Caratteristica) = origine)

            For Each QUARETRO_Trascodifica500 In ColTrascodifica500
                TrascodificaTrovato = False
                Figlioetto = False
                'Verifica validità date
                If VerificaValiditaPeriodo(QUARETRO_Trascodifica500.Inizio, QUARETRO_Trascodifica500.Fine) Then
                    ' A new PeriodoRiferimento element is built for each valid row. It collects
                    ' the dates from ordering digits 3 and 4 when Operazione is "P", and it is
                    ' attached only if one of them held a date.
                    ElementPeriodo = dom.CreateElement("PeriodoRiferimento")
                    ' AttributoCampo is the ordering digit whose element receives the attribute.
                    ' For example, with AttributoCampo 2 the contribution element gets the
                    ' attribute named by Attributo, with the value CaricaDati returns for
                    ' AttributoDP.
                    If QUARETRO_Trascodifica500.AttributoCampo Then
                        AttCampoIntestaz = QUARETRO_Trascodifica500.AttributoCampo
                        AttIntestaz = QUARETRO_Trascodifica500.Attributo
                        ValCampoIntestaz = CaricaDati(QUARETRO_Trascodifica500.AttributoDP, ColTrascodifica500, Parent)
                    End If

                    ' DPCodice is a GenDP index. For a "C" field the trimmed value must equal the
                    ' row's trimmed Codice; for an "N" field the value must be non-zero.
                    ForzaScrittura = False
                    If IsNumeric(QUARETRO_Trascodifica500.DPCodice) Then
                        If QUARETRO_Trascodifica500.DPCodice > 0 Then
                            Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                Case "T"
                                    Select Case GenDP(QUARETRO_Trascodifica500.DPCodice).Tipo
                                        Case "C"
                                            If Trim(GenDP(QUARETRO_Trascodifica500.DPCodice).valore) = Trim(QUARETRO_Trascodifica500.Codice) Then
                                                ForzaScrittura = True
                                            End If
                                        ' Under Operazione "T", when GenDP(2200) is "P" or "S",
                                        ' the tested number is TotalizzaPercipiente over Erogante,
                                        ' GenDP(10) and GenDP(1026) rather than the field's own
                                        ' value.
                                        Case "N"
                                            Select Case GenDP(2200).valore
                                                Case "P", "S"
                                                    APerc = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.DPCodice, GenDP(1026).valore)
                                                Case Else
                                                    APerc = GenDP(QUARETRO_Trascodifica500.DPCodice).valore
                                            End Select
                                            If APerc <> 0 Then
                                                ForzaScrittura = True
                                            End If
                                    End Select
                                ' Any other Operazione tests the field's own GenDP value with no
                                ' totalization.
                                Case Else
                                    Select Case GenDP(QUARETRO_Trascodifica500.DPCodice).Tipo
                                        Case "C"
                                            If Trim(GenDP(QUARETRO_Trascodifica500.DPCodice).valore) = Trim(QUARETRO_Trascodifica500.Codice) Then
                                                ForzaScrittura = True
                                            End If
                                        Case "N"
                                            If GenDP(QUARETRO_Trascodifica500.DPCodice).valore <> 0 Then ForzaScrittura = True
                                    End Select
                            End Select
                        End If
                    End If

                    'Valuto l'ordinamento

                    TrascodificaDP = QUARETRO_Trascodifica500.Ordinamento


                    ' Same digit walk as the other function: position 0 is skipped and Mid reads
                    ' one character per pass.
                    For numcar = 0 To Len(TrascodificaDP)

                        If numcar > 0 Then
                            Select Case Mid(TrascodificaDP, numcar, 1)
                                Case 0 ' niente
                                ' Written only when forced. Unlike the other function, it counts
                                ' toward the result and closes the row's element.
                                Case 1 ' Codice
                                    If ForzaScrittura Then
                                        Element = dom.CreateElement(QUARETRO_Trascodifica500.SDPCodice)
                                        Element.InnerText = QUARETRO_Trascodifica500.Codice
                                        ' The attribute is added only when AttCampoIntestaz equals
                                        ' the current digit. A value of 0 never places it, because
                                        ' digit 0 writes nothing.
                                        If AttCampoIntestaz = Mid(TrascodificaDP, numcar, 1) Then
                                            Element.SetAttribute(AttIntestaz, ValCampoIntestaz)
                                        End If
                                        ElementParent.AppendChild(Element)
                                        Element = Nothing
                                        Trascodifica500 = True
                                        Figlioetto = True
                                    End If

                                Case 2 ' contributo
                                    ' DPContributo must be a positive numeric GenDP index;
                                    ' otherwise the contribution is skipped whatever the forcing.
                                    If IsNumeric(QUARETRO_Trascodifica500.DPContributo) AndAlso QUARETRO_Trascodifica500.DPContributo > 0 Then
                                        Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                            Case "T"
                                                Select Case GenDP(2200).valore
                                                    Case "P", "S"
                                                        APerc = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.DPContributo, GenDP(1026).valore)
                                                    Case Else
                                                        APerc = GenDP(QUARETRO_Trascodifica500.DPContributo).valore
                                                End Select

                                            ' "C" replaces the value with ContaPercipiente over
                                            ' Erogante, GenDP(10) and the field index.
                                            Case "C" ' Conteggio
                                                APerc = ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.DPContributo)
                                            Case "P" ' Percipiente
                                                ' "P" formats the value with no decimals and then
                                                ' takes Int, so 7.6 becomes "8" and then 8. That
                                                ' integer is later written as is, without Arrotonda.
                                                APerc = Int(Format(GenDP(QUARETRO_Trascodifica500.DPContributo).valore, "0"))
                                            Case Else
                                                APerc = GenDP(QUARETRO_Trascodifica500.DPContributo).valore
                                        End Select
                                        ' A zero contribution is written only when the code check
                                        ' forced output.
                                        If APerc <> 0 Or ForzaScrittura Then
                                            Element = dom.CreateElement(QUARETRO_Trascodifica500.SDPContributo)
                                            Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                                Case "P"
                                                    Element.InnerText = APerc
                                                Case Else
                                                    Element.InnerText = Arrotonda(APerc, 2)

                                            End Select
                                            If AttCampoIntestaz = Mid(TrascodificaDP, numcar, 1) Then
                                                Element.SetAttribute(AttIntestaz, ValCampoIntestaz)
                                            End If
                                            ElementParent.AppendChild(Element)

                                            Element = Nothing
                                            Trascodifica500 = True
                                            Figlioetto = True
                                        End If
                                    End If

                                Case 3 'imponibile
                                    Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                        ' "P" treats the field as a date. If the trimmed GenDP
                                        ' value parses as one, it is written as yyyy-MM-dd into
                                        ' PeriodoRiferimento instead of ElementParent; otherwise
                                        ' the created element is dropped. No IsNumeric check on
                                        ' DPImponibile is made on this path.
                                        Case "P" ' Periodo Elemento
                                            Element = dom.CreateElement(QUARETRO_Trascodifica500.SDPImponibile)
                                            message = Trim(GenDP(QUARETRO_Trascodifica500.DPImponibile).valore)
                                            If IsDate(message) Then
                                                Element.InnerText = Format(CDate(message), "yyyy-MM-dd")
                                                ElementPeriodo.AppendChild(Element)
                                                TrascodificaTrovato = True
                                            End If
                                        Case Else

                                            ' The numeric path needs DPImponibile to be a positive
                                            ' index, then computes the value with the same
                                            ' T/C/default choices as the contribution.
                                            If IsNumeric(QUARETRO_Trascodifica500.DPImponibile) AndAlso QUARETRO_Trascodifica500.DPImponibile > 0 Then
                                                Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                                    Case "T"
                                                        Select Case GenDP(2200).valore
                                                            Case "P", "S"
                                                                APerc = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.DPImponibile, GenDP(1026).valore)
                                                            Case Else
                                                                APerc = GenDP(QUARETRO_Trascodifica500.DPImponibile).valore
                                                        End Select
                                                    Case "C"
                                                        APerc = ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.DPImponibile)
                                                    Case Else
                                                        APerc = GenDP(QUARETRO_Trascodifica500.DPImponibile).valore
                                                End Select


                                                ' Written rounded with 0 decimals when non-zero or
                                                ' forced.
                                                If APerc <> 0 Or ForzaScrittura Then
                                                    Element = dom.CreateElement(QUARETRO_Trascodifica500.SDPImponibile)
                                                    Element.InnerText = Arrotonda(APerc, 0)
                                                    If AttCampoIntestaz = Mid(TrascodificaDP, numcar, 1) Then
                                                        Element.SetAttribute(AttIntestaz, ValCampoIntestaz)
                                                    End If
                                                    ElementParent.AppendChild(Element)
                                                    Element = Nothing
                                                    Trascodifica500 = True
                                                    Figlioetto = True
                                                End If
                                            End If
                                    End Select

                                ' Count child: Operazione "P" again means a date written into
                                ' PeriodoRiferimento; any other Operazione means a number.
                                Case 4 'NUmImponibile
                                    Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                        Case "P" ' Periodo Elemento
                                            Element = dom.CreateElement(QUARETRO_Trascodifica500.SNumGGOre)
                                            message = Trim(GenDP(QUARETRO_Trascodifica500.NumGGOre).valore)
                                            If IsDate(message) Then
                                                Element.InnerText = Format(CDate(message), "yyyy-MM-dd")
                                                ElementPeriodo.AppendChild(Element)
                                                TrascodificaTrovato = True
                                            End If
                                        Case Else
                                            If IsNumeric(QUARETRO_Trascodifica500.NumGGOre) AndAlso QUARETRO_Trascodifica500.NumGGOre > 0 Then
                                                ' This check uses the raw GenDP value of NumGGOre
                                                ' before any totalization. Under "T", a zero raw
                                                ' value blocks output unless forced, even when
                                                ' TotalizzaPercipiente would return non-zero.
                                                If GenDP(QUARETRO_Trascodifica500.NumGGOre).valore <> 0 Or ForzaScrittura Then
                                                    Element = dom.CreateElement(QUARETRO_Trascodifica500.SNumGGOre)

                                                    Select Case Trim(QUARETRO_Trascodifica500.Operazione)
                                                        Case "T"
                                                            Select Case GenDP(2200).valore
                                                                Case "P", "S"
                                                                    APerc = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.NumGGOre, GenDP(1026).valore)
                                                                Case Else
                                                                    APerc = GenDP(QUARETRO_Trascodifica500.NumGGOre).valore
                                                            End Select
                                                        Case "C"
                                                            APerc = ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, QUARETRO_Trascodifica500.NumGGOre)
                                                        Case Else
                                                            APerc = GenDP(QUARETRO_Trascodifica500.NumGGOre).valore
                                                    End Select

                                                    Element.InnerText = Arrotonda(APerc, 0)
                                                    If AttCampoIntestaz = Mid(TrascodificaDP, numcar, 1) Then
                                                        Element.SetAttribute(AttIntestaz, ValCampoIntestaz)
                                                    End If
                                                    ElementParent.AppendChild(Element)
                                                    Element = Nothing
                                                    Trascodifica500 = True
                                                    Figlioetto = True
                                                End If
                                            End If
                                    End Select

                            End Select
                        End If
                    Next

                End If

                ' PeriodoRiferimento is appended after the row's other children, so it is the last
                ' child the row writes.
                If TrascodificaTrovato Then
                    ElementParent.AppendChild(ElementPeriodo)
                End If
                ElementPeriodo = Nothing
                ' Only children that set Figlioetto close the element. A row that wrote only
                ' PeriodoRiferimento leaves it in ElementParent, where it is carried by the next
                ' closing row or the final check.
                If Figlioetto Then
                    Parent.ParentNode.AppendChild(ElementParent)
                    TagParent = Parent.Name
                    ElementParent = Nothing
                    ElementParent = dom.CreateElement(TagParent)
                End If

            Next
            ' The last pending element is attached only if an earlier row was closed and the
            ' element has children.
            If TagParent <> "" Then
                If ElementParent.ChildNodes.Count Then
                    Parent.ParentNode.AppendChild(ElementParent)
                End If
            End If

        Catch ex As Exception
            ' An exception stops the remaining rows; elements already appended stay, and the
            ' result reflects only what was written before.
            ListaErrori.Add(ex.Message & " in Trascodifica500")
        End Try
    End Function

End Module
