' Builds XML elements in the shared document dom from values in GenDP, driven by transcoding
' tables (the c500 and c400 lists and the AutCIG array), and maps a single GenDP value to a table
' code. Trascodifica1500, Trascodifica200 and Trascodifica400 share one grouping pattern: they
' start writing into Parent, and each time a table entry yields data they append the current group
' under Parent's parent and start a new empty element with Parent's name, so each entry's output
' becomes its own sibling group. A leftover non-empty group is appended at the end. Each logs
' exceptions into Costanti_VarGlob.ListaErrori tagged with its own name and reports whether any
' data element was written, while Trascodifica returns a code or Nothing.
Imports System.Xml
Imports APWUtility
Imports RenvoLin.Stringhe
Partial Module UniEMENS

    ''' <summary>
    ''' Handles every 500-table entry whose CampoMu.Output equals origine and whose Inizio–Fine
    ''' period passes VerificaValiditaPeriodo, writing its elements in the order set by the entry's
    ''' Ordinamento. Returns True only when a Contributo, numeric Imponibile or numeric NumGG/NumOre
    ''' element was written; output made only of a code or of dates leaves it False.
    ''' </summary>
    Private Function Trascodifica1500(ByVal origine As Integer, ByVal Parent As XmlElement) As Boolean
        Dim arrayL_500 As List(Of cls_M_500_Trascodifica.T_500_Trascodifica)
        Dim i As Integer
        Dim valore As String
        Dim NODO_2 As XmlElement
        ' Holds the Ordinamento digit of the element that gets the Attributo/AttributoValoreDP
        ' pair; 0 means no element of the entry gets it.
        Dim AttributoCampo As Integer = 0
        Dim AttributoValoreDP As String = ""
        Dim Attributo As String = ""
        Dim Contributo As Double
        Dim Imponibile As String
        ' Receives the date elements of the "P" operation; it is attached only when at least one
        ' date was written into it.
        Dim PeriodoRiferimento As XmlElement = Nothing
        Dim ValidRet As Boolean = False
        ' Scrivi marks that PeriodoRiferimento received a child; it is reset for each entry.
        Dim Scrivi As Boolean
        Dim NodoPadre As XmlElement
        Dim Nome_ParentIniziale As String
        ' Marks that the entry wrote numeric data, which triggers the flush of the current group
        ' into its own sibling.
        Dim DatoPresente As Boolean

        ' Gates every element of the entry: when False nothing is written for it, not even the
        ' code.
        Dim myContributo As Boolean

        ' NodoPadre is Parent itself until the first flush, so output written before then goes
        ' straight into Parent.
        NodoPadre = Parent
        Nome_ParentIniziale = ""
        Try
            ' FindAll keeps list order, so entries and their groups come out in table order.
            arrayL_500 = c500Trascodifica.L_500_Trascodifica.FindAll(Function(pp As cls_M_500_Trascodifica.T_500_Trascodifica) pp.CampoMu.Output = origine)
            For Each CMU_500 As cls_M_500_Trascodifica.T_500_Trascodifica In arrayL_500
                Scrivi = False
                DatoPresente = False
                myContributo = False
                If VerificaValiditaPeriodo(CMU_500.Inizio, CMU_500.Fine) Then
                    PeriodoRiferimento = dom.CreateElement("PeriodoRiferimento")
                    If CMU_500.AttributoCampo <> 0 Then
                        AttributoCampo = CMU_500.AttributoCampo
                        Attributo = CMU_500.Attributo
                        ' CaricaDati resolves the attribute value from AttributoDP for this entry
                        ' and Parent.
                        AttributoValoreDP = CaricaDati(CMU_500.AttributoDP, CMU_500, Parent)
                    Else
                        AttributoCampo = 0
                    End If
                    ' Operazione decides the presence test: "T" with GenDP(2200) equal to "P" or
                    ' "S" totals via TotalizzaPercipiente over the erogante, GenDP(10) and
                    ' GenDP(1026); other "T" reads GenDP(DPContributo) directly; "P" rounds to a
                    ' whole number first. "C" has no case here, so its presence comes from the raw
                    ' field, and only this last branch checks that DPContributo is numeric.
                    Select Case Trim(CMU_500.Operazione)
                        Case "T"
                            Select Case GenDP(2200).valore
                                Case "P", "S"
                                    If TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.DPContributo, GenDP(1026).valore) <> 0 Then
                                        myContributo = True
                                    End If
                                Case Else
                                    If CDbl(GenDP(CMU_500.DPContributo).valore) = 0 Then

                                    Else
                                        myContributo = True
                                    End If
                            End Select
                        Case "P"
                            ' Format with "0" rounds to a whole number before Int, so a value that
                            ' rounds to zero counts as absent.
                            If Int(Format(GenDP(CMU_500.DPContributo).valore, "0")) = 0 Then

                            Else
                                myContributo = True
                            End If
                        Case Else
                            If IsNumeric(CMU_500.DPContributo) Then
                                If CDbl(GenDP(CMU_500.DPContributo).valore) = 0 Then

                                Else
                                    myContributo = True
                                End If
                            End If
                    End Select
                    ' Ordinamento is a digit string; each character picks the next element to
                    ' write: 1 code, 2 Contributo, 3 Imponibile, 4 NumGG/NumOre, 0 nothing. For
                    ' example "1203" writes the code, then Contributo, skips one slot, then
                    ' Imponibile.
                    valore = CMU_500.Ordinamento
                    ' Mid is 1-based, so the i = 0 pass does nothing and the characters are read
                    ' for i from 1 to Len.
                    For i = 0 To Len(valore)
                        If i > 0 Then
                            ' The character is compared with integer cases through implicit
                            ' conversion; a non-digit character fails that conversion, and the
                            ' exception ends the whole method through the Catch.
                            Select Case Mid(valore, i, 1)
                                Case 0
                                Case 1
                                    If myContributo Then
                                        NODO_2 = dom.CreateElement(CMU_500.SDPCodice)
                                        NODO_2.InnerText = CMU_500.Codice
                                        ' The attribute goes only on the element whose digit
                                        ' equals AttributoCampo, so AttributoCampo 2 places it on
                                        ' the Contributo element.
                                        If AttributoCampo = Mid(valore, i, 1) Then
                                            NODO_2.SetAttribute(Attributo, AttributoValoreDP)
                                        End If
                                        NodoPadre.AppendChild(NODO_2)
                                        NODO_2 = Nothing
                                    End If
                                Case 2
                                    If myContributo Then

                                        ' DPContributo must be a numeric GenDP index, otherwise no
                                        ' Contributo element is written.
                                        If IsNumeric(CMU_500.DPContributo) Then
                                            ' Same value rules as the presence test, plus "C",
                                            ' which counts through ContaPercipiente.
                                            Select Case Trim(CMU_500.Operazione)
                                                Case "T"
                                                    Select Case GenDP(2200).valore
                                                        Case "P", "S"
                                                            Contributo = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.DPContributo, GenDP(1026).valore)
                                                        Case Else
                                                            Contributo = GenDP(CMU_500.DPContributo).valore
                                                    End Select
                                                Case "C"
                                                    Contributo = ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.DPContributo)
                                                Case "P"
                                                    Contributo = Int(Format(GenDP(CMU_500.DPContributo).valore, "0"))
                                                Case Else
                                                    Contributo = GenDP(CMU_500.DPContributo).valore
                                            End Select
                                            If Contributo <> 0 Or myContributo Then
                                                NODO_2 = dom.CreateElement(CMU_500.SDPContributo)
                                                ' "P" writes the whole-number value as is; every
                                                ' other operation is rounded to two decimals by
                                                ' Arrotonda.
                                                Select Case Trim(CMU_500.Operazione)
                                                    Case "P"
                                                        NODO_2.InnerText = Contributo
                                                    Case Else
                                                        NODO_2.InnerText = Arrotonda(Contributo, 2)
                                                End Select
                                                If AttributoCampo = Mid(valore, i, 1) Then
                                                    NODO_2.SetAttribute(Attributo, AttributoValoreDP)
                                                End If

                                                NodoPadre.AppendChild(NODO_2)
                                                NODO_2 = Nothing
                                                ' These flags are set only here and in the numeric
                                                ' Imponibile and NumGG/NumOre branches.
                                                ValidRet = True
                                                DatoPresente = True
                                            End If
                                        End If
                                    End If
                                Case 3
                                    If myContributo Then
                                        Select Case Trim(CMU_500.Operazione)
                                            ' "P" treats the DPImponibile field as a date: it is
                                            ' written as yyyy-MM-dd into PeriodoRiferimento
                                            ' instead of NodoPadre, and a value that is not a date
                                            ' leaves the created element unattached. It does not
                                            ' set DatoPresente, so a date alone does not flush the
                                            ' group.
                                            Case "P"
                                                NODO_2 = dom.CreateElement(CMU_500.SDPImponibile)
                                                Imponibile = Trim(GenDP(CMU_500.DPImponibile).valore)
                                                If IsDate(Imponibile) Then
                                                    NODO_2.InnerText = Format(CDate(Imponibile), "yyyy-MM-dd")
                                                    PeriodoRiferimento.AppendChild(NODO_2)
                                                    Scrivi = True
                                                End If
                                            Case Else
                                                ' DPImponibile must be a numeric GenDP index; the
                                                ' value is chosen with the same Operazione rules as
                                                ' Contributo.
                                                If IsNumeric(CMU_500.DPImponibile) Then
                                                    Select Case Trim(CMU_500.Operazione)
                                                        Case "T"
                                                            Select Case GenDP(2200).valore
                                                                Case "P", "S"
                                                                    Contributo = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.DPImponibile, GenDP(1026).valore)
                                                                Case Else
                                                                    Contributo = GenDP(CMU_500.DPImponibile).valore
                                                            End Select
                                                        Case "C"
                                                            Dim RitornoConta As Double
                                                            RitornoConta = ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.DPImponibile)
                                                            Contributo = RitornoConta
                                                        Case Else
                                                            Contributo = GenDP(CMU_500.DPImponibile).valore
                                                    End Select
                                                    If Contributo <> 0 Or myContributo Then
                                                        NODO_2 = dom.CreateElement(CMU_500.SDPImponibile)
                                                        ' Imponibile is rounded to whole units, unlike
                                                        ' Contributo's two decimals.
                                                        NODO_2.InnerText = Arrotonda(Contributo, 0)

                                                        If AttributoCampo = Mid(valore, i, 1) Then
                                                            NODO_2.SetAttribute(Attributo, AttributoValoreDP)
                                                        End If
                                                        NodoPadre.AppendChild(NODO_2)
                                                        NODO_2 = Nothing
                                                        ValidRet = True
                                                        DatoPresente = True
                                                    End If
                                                End If
                                        End Select
                                    End If
                                Case 4
                                    If myContributo Then
                                        Dim DPGeneratoLibero As String
                                        ' GenDP(149) equal to "F" names the element NumGG; any
                                        ' other value gives NumOre.
                                        Select Case GenDP(149).valore
                                            Case "F"
                                                DPGeneratoLibero = "NumGG"
                                            Case Else
                                                DPGeneratoLibero = "NumOre"
                                        End Select

                                        Select Case Trim(CMU_500.Operazione)
                                            ' "P" reads NumGGOre as a date and handles it just
                                            ' like the Imponibile date.
                                            Case "P"
                                                NODO_2 = dom.CreateElement(DPGeneratoLibero)
                                                Imponibile = Trim(GenDP(CMU_500.NumGGOre).valore)
                                                If IsDate(Imponibile) Then
                                                    NODO_2.InnerText = Format(CDate(Imponibile), "yyyy-MM-dd")
                                                    PeriodoRiferimento.AppendChild(NODO_2)
                                                    Scrivi = True
                                                End If
                                            Case Else
                                                ' NumGGOre must be a numeric GenDP index for a count
                                                ' to be written; the value follows the same
                                                ' Operazione rules and is rounded to whole units.
                                                If IsNumeric(CMU_500.NumGGOre) Then
                                                    If GenDP(CMU_500.NumGGOre).valore <> 0 Or myContributo = True Then

                                                        NODO_2 = dom.CreateElement(DPGeneratoLibero)
                                                        Select Case Trim(CMU_500.Operazione)
                                                            Case "T"
                                                                Select Case GenDP(2200).valore
                                                                    Case "P", "S"
                                                                        Contributo = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.NumGGOre, GenDP(1026).valore)
                                                                    Case Else
                                                                        Contributo = GenDP(CMU_500.NumGGOre).valore
                                                                End Select
                                                            Case "C"
                                                                Dim RitornoConta As Double
                                                                RitornoConta = ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, CMU_500.NumGGOre)
                                                                Contributo = RitornoConta
                                                            Case Else
                                                                Contributo = GenDP(CMU_500.NumGGOre).valore
                                                        End Select
                                                        NODO_2.InnerText = Arrotonda(Contributo, 0)
                                                        If AttributoCampo = Mid(valore, i, 1) Then
                                                            NODO_2.SetAttribute(Attributo, AttributoValoreDP)
                                                        End If


                                                        NodoPadre.AppendChild(NODO_2)
                                                        NODO_2 = Nothing
                                                        ValidRet = True
                                                        DatoPresente = True
                                                    End If
                                                End If
                                        End Select
                                    End If
                            End Select
                        End If
                    Next
                End If
                ' PeriodoRiferimento is appended after the entry's other elements, so within the
                ' group it always follows them.
                If Scrivi = True Then
                    NodoPadre.AppendChild(PeriodoRiferimento)
                End If
                PeriodoRiferimento = Nothing
                ' The current group goes under Parent's parent; the first time it is Parent
                ' itself, which the DOM moves to the end if it is already there. A new empty
                ' element with Parent's name replaces it, so each entry with data gets its own
                ' sibling. Entries with only a code or dates keep adding into the current group,
                ' which the next data entry then carries. Parent must have a parent node, or the
                ' append throws and is logged.
                If DatoPresente = True Then
                    Parent.ParentNode.AppendChild(NodoPadre)
                    Nome_ParentIniziale = Parent.Name
                    NodoPadre = Nothing
                    NodoPadre = dom.CreateElement(Nome_ParentIniziale)
                End If
            Next
            '
            If Nome_ParentIniziale <> "" Then
                If NodoPadre.ChildNodes.Count <> 0 Then
                    Parent.ParentNode.AppendChild(NodoPadre)
                End If
            End If
        Catch ex As Exception
            ' An exception stops the remaining entries; elements already appended stay in the
            ' document and ValidRet keeps the value reached so far.
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in Trascodifica1500")
        End Try
        'Fine Contributi1500
        Return ValidRet
    End Function

    ''' <summary>
    ''' Writes an authorization number and hours pair for each AutCIG entry whose code belongs to
    ''' the set chosen by origine and whose GenDP field is non-zero. Each pair becomes its own
    ''' sibling group, and the result is True if any pair was written.
    ''' </summary>
    Private Function Trascodifica200(ByVal origine As String, ByVal Parent As XmlElement) As Boolean
        Dim NODO_200 As XmlElement
        Dim i As Integer
        Dim ValidRet As Boolean = False
        Dim ProduciTag As Boolean = False
        Dim NodoPadre As XmlElement
        Dim Nome_ParentIniziale As String
        NodoPadre = Parent
        Nome_ParentIniziale = ""
        Try
            ' Periodo is compared with the literal as text, character by character; when the test
            ' fails nothing is written and False is returned.
            If sc_SisCalc.g_chiamata.p_Parametri.Periodo <= "201612" Then
                ' Index 0 of AutCIG is never read.
                For i = 1 To UBound(AutCIG)
                    With AutCIG(i)
                        ' origine "200" takes codes CGO and COR into the CIGO elements, and "201"
                        ' takes CGS, CSR, SOL and SLR into the CIGS elements; any other origine
                        ' writes nothing.
                        Select Case origine
                            Case "200"
                                Select Case .Codice
                                    Case "CGO", "COR"
                                        If GenDP(.DP).valore <> 0 Then
                                            NODO_200 = dom.CreateElement("NumAutorizzCIGO")
                                            ' The number is taken after the slash only when the
                                            ' first "/" is the 17th character, so 16 characters
                                            ' followed by "/57" give "57"; any other layout writes
                                            ' 0.
                                            If InStr(.Ticket_Autorizz, "/") = 17 Then
                                                NODO_200.InnerText = Mid(.Ticket_Autorizz, 18)
                                            Else
                                                NODO_200.InnerText = 0
                                            End If
                                            NodoPadre.AppendChild(NODO_200)
                                            NODO_200 = Nothing
                                            NODO_200 = dom.CreateElement("NumOreCIGO")
                                            NODO_200.InnerText = GenDP(.DP).valore
                                            NodoPadre.AppendChild(NODO_200)
                                            NODO_200 = Nothing
                                            ValidRet = True
                                            ProduciTag = True
                                        End If
                                End Select
                            Case "201"
                                Select Case .Codice
                                    Case "CGS", "CSR", "SOL", "SLR"
                                        If GenDP(.DP).valore <> 0 Then
                                            NODO_200 = dom.CreateElement("NumAutorizzCIGS")
                                            If InStr(.Ticket_Autorizz, "/") = 17 Then
                                                NODO_200.InnerText = Mid(.Ticket_Autorizz, 18)
                                            Else
                                                NODO_200.InnerText = 0
                                            End If
                                            NodoPadre.AppendChild(NODO_200)
                                            NODO_200 = Nothing
                                            NODO_200 = dom.CreateElement("NumOreCIGS")
                                            NODO_200.InnerText = GenDP(.DP).valore
                                            NodoPadre.AppendChild(NODO_200)
                                            NODO_200 = Nothing
                                            ValidRet = True
                                            ProduciTag = True

                                        End If
                                End Select
                        End Select
                        ' Each entry that wrote a pair is flushed into its own sibling group, with
                        ' the same pattern as in Trascodifica1500.
                        If ProduciTag = True Then
                            Parent.ParentNode.AppendChild(NodoPadre)
                            Nome_ParentIniziale = Parent.Name
                            NodoPadre = Nothing
                            NodoPadre = dom.CreateElement(Nome_ParentIniziale)
                            ProduciTag = False
                        End If
                    End With
                Next
            End If
            '
            If Nome_ParentIniziale <> "" Then
                If NodoPadre.ChildNodes.Count <> 0 Then
                    Parent.ParentNode.AppendChild(NodoPadre)
                End If
            End If
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in Trascodifica200")
        End Try
        Return ValidRet
    End Function

    ''' <summary>
    ''' Handles each 400-table entry whose CampoMu.Output equals origine and whose period is valid,
    ''' writing a pair of elements for it when its m_1413 value is non-zero. Campo names the element
    ''' that carries the entry's Codice.
    ''' </summary>
    Private Function Trascodifica400(ByVal origine As Integer, ByVal Parent As XmlElement, ByVal Campo As String) As Boolean
        Dim ValidRet As Boolean = False
        Dim lista400 As List(Of cls_M_400_Trascodifica.T_400_Trascodifica)
        Dim NODO_400 As XmlElement
        Dim Nome_ParentIniziale As String
        Dim ProduciTag As Boolean = False
        Dim NodoPadre As XmlElement
        NodoPadre = Parent
        Nome_ParentIniziale = ""
        Try


            lista400 = c400Trascodifica.L_400_Trascodifica.FindAll(Function(p As cls_M_400_Trascodifica.T_400_Trascodifica) p.CampoMu.Output = origine)

            For Each CMU_400 As cls_M_400_Trascodifica.T_400_Trascodifica In lista400
                If VerificaValiditaPeriodo(CMU_400.Inizio, CMU_400.Fine) Then
                    ' origine is an Integer compared with "400" after conversion, so only origine
                    ' 400 writes anything, although FindAll still runs for other values.
                    Select Case origine
                        Case "400"
                            ' m_1413 is indexed by the entry ID; the second element is named by
                            ' Contatore and holds that value rounded to whole units.
                            If m_1413(CMU_400.ID) <> 0 Then
                                NODO_400 = dom.CreateElement(Campo)
                                NODO_400.InnerText = CMU_400.Codice
                                NodoPadre.AppendChild(NODO_400)
                                NODO_400 = Nothing
                                NODO_400 = dom.CreateElement(CMU_400.Contatore)
                                NODO_400.InnerText = Arrotonda(m_1413(CMU_400.ID), 0)
                                NodoPadre.AppendChild(NODO_400)
                                NODO_400 = Nothing
                                ValidRet = True

                                ProduciTag = True

                            End If



                    End Select

                End If
                ' Each entry that wrote a pair becomes its own sibling group, with the same flush
                ' as the other methods.
                If ProduciTag = True Then
                    Parent.ParentNode.AppendChild(NodoPadre)
                    Nome_ParentIniziale = Parent.Name
                    NodoPadre = Nothing
                    NodoPadre = dom.CreateElement(Nome_ParentIniziale)
                    ProduciTag = False
                End If
            Next
            '
            If Nome_ParentIniziale <> "" Then
                If NodoPadre.ChildNodes.Count <> 0 Then
                    Parent.ParentNode.AppendChild(NodoPadre)
                End If
            End If
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in Trascodifica400")
        End Try
        Return ValidRet
    End Function

    ''' <summary>
    ''' Returns the Codice of the first table row for origine whose group-specific field equals the
    ''' GenDP value named by DP, provided that row's period is valid; otherwise it returns Nothing.
    ''' </summary>
    Private Function Trascodifica(ByVal DP As String, ByVal origine As String) As Object
        Dim testo As Object
        Dim Appoggio As Object
        Try
            Dim Gruppo As Integer
            testo = Nothing
            Appoggio = Nothing
            ' The DP index sets the cleaning: up to 250 the value is trimmed, from 251 to 300 it
            ' is trimmed and the placeholder "00/00/0000" is blanked, and above 300 it is used
            ' raw. Val gives 0 for a non-numeric DP.
            If Val(DP) <= 250 Then
                Appoggio = Trim(GenDP(Val(DP)).valore)
            ElseIf Val(DP) <= 300 Then
                Appoggio = Trim(GenDP(Val(DP)).valore)
                If Appoggio = "00/00/0000" Then Appoggio = ""
            Else
                Appoggio = GenDP(Val(DP)).valore
            End If
            ' Integer division drops the last two digits: origine "1523" gives 15 and so group
            ' 1500, while "312" gives 300. Groups without a case, such as 200, leave testo Nothing
            ' and return Nothing.
            Gruppo = (CLng(origine) \ 100) * 100
            ' Only positive numeric values are looked up; zero, blank, negative or text values
            ' return Nothing, and AndAlso avoids comparing text with 0.
            If IsNumeric(Appoggio) AndAlso Appoggio > 0 Then
                Select Case Gruppo
                    Case 100
                        ' Each group first narrows to rows whose Codice equals origine, then Find
                        ' takes the first row whose group-specific field equals the value.
                        testo = c100Trascodifica.L_100_Trascodifica.FindAll(Function(p As cls_M_100_Trascodifica.T_100_Trascodifica) p.Codice = origine).Find(Function(p As cls_M_100_Trascodifica.T_100_Trascodifica) p.SituazRedd = Appoggio)
                    Case 300
                        testo = c300Trascodifica.L_300_Trascodifica.FindAll(Function(p As cls_M_300_Trascodifica.T_300_Trascodifica) p.Codice = origine).Find(Function(p As cls_M_300_Trascodifica.T_300_Trascodifica) p.Val_CCost = Appoggio)
                    Case 400
                        testo = c400Trascodifica.L_400_Trascodifica.FindAll(Function(p As cls_M_400_Trascodifica.T_400_Trascodifica) p.Codice = origine).Find(Function(p As cls_M_400_Trascodifica.T_400_Trascodifica) p.ContrUECrediti = Appoggio)
                    Case 500, 1500
                        testo = c500Trascodifica.L_500_Trascodifica.FindAll(Function(p As cls_M_500_Trascodifica.T_500_Trascodifica) p.Codice = origine).Find(Function(p As cls_M_500_Trascodifica.T_500_Trascodifica) p.ValPerCalcCass = Appoggio)
                    Case 600, 1600
                        testo = c600Trascodifica.L_600_Trascodifica.FindAll(Function(p As cls_M_600_Trascodifica.T_600_Trascodifica) p.Codice = origine).Find(Function(p As cls_M_600_Trascodifica.T_600_Trascodifica) p.ValCalcQuotaRegGen = Appoggio)
                End Select
                ' testo is an Object, so its members are bound at run time; the null-conditional
                ' access covers a group with no case, and IsNothing also covers a match whose
                ' codice is Nothing.
                If IsNothing(testo?.codice) = False Then
                    If VerificaValiditaPeriodo(testo.inizio, testo.fine) Then
                        Appoggio = testo.Codice
                    Else
                        Appoggio = Nothing
                    End If
                Else
                    Appoggio = Nothing
                End If
            Else
                Appoggio = Nothing
            End If
        Catch ex As Exception
            ' On an exception, Appoggio is returned as it stood, which can be the raw field value
            ' read before the failure, for example when CLng cannot convert origine.
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in Trascodifica")
        End Try
        Return Appoggio
    End Function
End Module
