' Builds one level of an XML tree by reading configuration rows from cUniEMENS.M_UniEMENS whose
' Livello matches the requested level and turning them into elements under Parent. Rows with
' Ordinamento 0 open a container element, and later rows add children to it, either by recursing
' into CreaRamoXML with the row's Sottolivello or by calling CreaFogliaXML for a leaf. Some levels
' are handled by dedicated branches: they step through lists of percipients, split pay across
' sub-periods or emit song records. These branches change shared module state, such as the current
' percipient, ElencoDIP, ElencoCCC and m_CambiaMatricola. VerificaValiditaPeriodo filters every
' row by the processing month.
Imports RenvoLin
Imports QUARETROUtility
Imports System.Xml
Imports System.Xml.Schema
Imports AppSisCalc_Service.UtilDatabaseGen
Imports AppSisCalc_Service.mdlMain
Imports System.Linq
Partial Module UniEMENS
    ''' <summary>
    ''' Returns AlmenoUnoScritto, not UnodeiSottoelementi. It is True when the last open container
    ''' ends up kept, either because it got content or because it is mandatory, or when a
    ''' per-percipient loop kept at least one container. A Livello of 2000 or above matches no Case
    ''' and returns False with nothing appended.
    ''' </summary>
    Private Function CreaRamoXML(ByRef Parent As XmlElement, ByVal Livello As Integer, Optional ByVal TestMatricola As Boolean = True, Optional ByVal Destinazione As String = "") As Boolean
        'Output: True se creato almeno uno dei sottoelementi, False se neanche uno
        Dim UnodeiSottoelementi As Boolean
        ' Holds the most recent container opened by an Ordinamento 0 row. Every child and every
        ' pruning check works on this element only, so in the configuration list each container
        ' row must come before the rows that fill it.
        Dim dNode As XmlElement = Nothing
        ' Nonzero marks the current container as mandatory, so it is kept even when empty. It is
        ' overwritten each time a new container is opened.
        Dim Obbligatorio As Integer = 0
        ' Counts how many referenced values passed ValoreValido for the current "P" gate row. It
        ' is compared with QuantiDP.
        Dim ExitOrd As Integer = 0
        Dim Elem As cls_M_Uniemens.T_UniEMENS
        Dim ListaSottoElem As List(Of cls_M_Uniemens.T_UniEMENS)
        Dim OK As Boolean = True
        Dim ind As Integer
        Dim IndicePeriodo As Integer
        ' An Object, because the gate branch stores either a DecodificaDP result or a GenDP value
        ' in it before passing it to ValoreValido.
        Dim i As Object
        Dim QuantiDP As Integer
        Dim c As Integer
        Dim AlmenoUnoScritto As Boolean = False
        Try
            Select Case Livello
                ' Loads the CIG table and resets the totals before the rows are read. If
                ' CaricaErogante fails, control jumps to Uscita with no container opened, so
                ' nothing is removed and the result is False.
                Case 2 '--Conguaglio
                    CaricaTabCIG(m_Erog_perc.Erogante)
                    AzzeraTotalizzatori()
                    If CaricaErogante() = False Then GoTo Uscita
                    ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                    For Each Elem In ListaSottoElem
                        If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                            Select Case Elem.Ordinamento
                                Case 0
                                    dNode = dom.CreateElement(Elem.Chiave)
                                    UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                    Parent.AppendChild(dNode)
                                    Obbligatorio = Elem.Obbligatorio
                                Case Else
                                    If Elem.Tipo = 0 Then
                                        ' The Or accumulates the result, so one child that writes
                                        ' something keeps the container, whatever order the
                                        ' children come in.
                                        UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello)
                                    Else
                                        UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                    End If
                            End Select
                        End If
                    Next
                ' The loop ends only when ElencoDIP becomes empty or m_CambiaMatricola is raised.
                ' Whatever CaricaPercipiente and the nested calls do must therefore eventually
                ' shorten ElencoDIP.
                Case 5 '--Percipienti
                    While ElencoDIP <> ""
                        OK = CaricaPercipiente(0, ElencoDIP, Parent, True, True)
                        ' A matricola change stops the whole percipient loop after the totals are
                        ' reset. The container built for the current percipient is still checked
                        ' at Uscita.
                        If m_CambiaMatricola Then
                            AzzeraTotalizzatori()
                            Exit While
                        End If
                        If OK Then
                            ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                            For Each Elem In ListaSottoElem
                                If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                                    Select Case Elem.Ordinamento
                                        Case 0
                                            dNode = dom.CreateElement(Elem.Chiave)
                                            UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                            Parent.AppendChild(dNode)
                                            Obbligatorio = Nz(Elem.Obbligatorio, 0, True)
                                            ' Counts each container opened at this level, one per
                                            ' percipient that loaded successfully.
                                            m_ndenind += 1
                                        Case Else
                                            If Elem.Tipo = 0 Then
                                                UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello)
                                            Else
                                                UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                            End If
                                    End Select
                                End If
                            Next
                        End If
                    End While
                ' Runs only while ElencoCCC is non-empty. Rows with Ordinamento 3 repeat their
                ' child once for every percipient taken from ElencoCCC, and all repetitions go
                ' into the same container.
                Case 200 '--DenunceIndividuali
                    If ElencoCCC <> "" Then
                        ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                        For Each Elem In ListaSottoElem
                            If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                                Select Case Elem.Ordinamento
                                    Case 0
                                        dNode = dom.CreateElement(Elem.Chiave)
                                        UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                        Parent.AppendChild(dNode)
                                        Obbligatorio = Nz(Elem.Obbligatorio, 0, True)
                                    Case 3
                                        ' Like level 5, this inner loop stops only when ElencoCCC
                                        ' is emptied. A failed load skips the child but does not
                                        ' stop the loop.
                                        While ElencoCCC <> ""
                                            If CaricaPercipiente(1, ElencoCCC, Parent, True, True) Then
                                                If Elem.Tipo = 0 Then
                                                    UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello)
                                                Else
                                                    UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                                End If
                                            End If
                                        End While
                                    Case Else
                                        If Elem.Tipo = 0 Then
                                            UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello)
                                        Else
                                            UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                        End If
                                End Select
                            End If
                        Next
                    End If
                ' A row with a DPSubordinato is included only when GenDP holds a positive value
                ' for the key that follows its first character. For example, with DPSubordinato
                ' "X450", GenDP("450").valore must be greater than 0. The outcome is also stored
                ' in Subordinati for that key.
                Case 201 '--Percipienti a CIG
                    ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                    For Each Elem In ListaSottoElem
                        If Elem.DPSubordinato <> "" Then
                            OK = GenDP(Elem.DPSubordinato.Substring(1)).valore > 0
                            Subordinati(Elem.DPSubordinato.Substring(1), 1) = GenDP(Elem.DPSubordinato.Substring(1)).valore > 0
                        Else
                            OK = True
                        End If
                        If OK Then
                            If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                                Select Case Elem.Ordinamento
                                    ' Ordinamento 100 opens a container here just like 0.
                                    Case 0, 100
                                        dNode = dom.CreateElement(Elem.Chiave)
                                        UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                        Parent.AppendChild(dNode)
                                        Obbligatorio = Nz(Elem.Obbligatorio, 0, True)
                                    Case Else
                                        If Elem.Tipo = 0 Then
                                            UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Nz(Elem.Sottolivello, "", True))
                                        Else
                                            UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                        End If
                                End Select
                            End If
                        End If
                    Next
                ' Either splits one ordinary pay line across several sub-periods or, when no split
                ' is requested, repeats the level's rows once for each percipient of the erogante.
                Case 217 '--ListaDivisioneRetr
                    Dim Ricalcola As Boolean
                    Dim NumGG As Double
                    Dim licPeriod As Double
                    Dim Aliquota As Double
                    Dim NodeSec As XmlElement
                    Dim TotalePeriodo As Double
                    Dim CodiciPeriodo As Integer
                    Dim Ente As cls_Percipienti
                    Dim Percipiente As Integer
                    Dim CambiaMatricola As Boolean
                    Dim GG As Double
                    ' The first six characters of Periodo are compared as strings, so "201611"
                    ' picks GenDP(2200) with the flag "D" and "201612" or later picks GenDP(2350)
                    ' with "DIVIDI".
                    If Left(g_chiamata.p_Parametri.Periodo, 6) < "201612" Then
                        If Trim(GenDP(2200).valore).ToUpper = "D" Then Ricalcola = True Else Ricalcola = False
                    Else
                        If Trim(GenDP(2350).valore).ToUpper = "DIVIDI" Then Ricalcola = True Else Ricalcola = False
                    End If
                    If Ricalcola Then
                        ' When the split is requested but GenDP(155) is "S", this level writes
                        ' nothing.
                        If Trim(GenDP(155).valore) <> "S" Then
                            licPeriod = GenDP(2229).valore
                            ' Treats a zero unit count as 1, so the two divisions below never
                            ' divide by zero.
                            If licPeriod = 0 Then licPeriod = 1
                            ' NumGG is working days per unit and Aliquota is pay per unit. After
                            ' this, licPeriod is reused as a running total of the working days
                            ' already assigned.
                            NumGG = GenDP(2230).valore / licPeriod
                            TotalePeriodo = GenDP(2233).valore
                            Aliquota = Arrotonda(TotalePeriodo / licPeriod, 0)
                            licPeriod = 0
                            ' Index 0 of ListaPeriodi is skipped. Each later entry gives one
                            ' RetribuzioneOrdinaria element, and the last index takes whatever
                            ' remains so the sums match the totals.
                            For IndicePeriodo = LBound(ListaPeriodi) To UBound(ListaPeriodi)
                                If IndicePeriodo > 0 Then
                                    ' Counts calendar days inclusively. For example, the 1st to
                                    ' the 10th gives 10.
                                    CodiciPeriodo = DateDiff("d", ListaPeriodi(IndicePeriodo).Inizio, ListaPeriodi(IndicePeriodo).Fine) + 1
                                    dNode = dom.CreateElement("RetribuzioneOrdinaria")
                                    NodeSec = dom.CreateElement("NumGiorniLavorati")
                                    NodeSec.InnerText = CodiciPeriodo
                                    dNode.AppendChild(NodeSec)
                                    NodeSec = Nothing
                                    If GenDP(2230).valore > 0 Then
                                        NodeSec = dom.CreateElement("GiorniUtiliPeriodo")
                                        GG = 0
                                        ' Worked example: GenDP(2229)=30, GenDP(2230)=26 and
                                        ' GenDP(2233)=3000 give NumGG about 0.867 and Aliquota
                                        ' 100. A first period of 10 days gets Round(8.67)=9 days
                                        ' and 1000 of pay, leaving 2000. The last period gets
                                        ' 26-9=17 days and the remaining 2000.
                                        If IndicePeriodo = UBound(ListaPeriodi) Then
                                            GG = GenDP(2230).valore - licPeriod
                                        Else
                                            ' Math.Round with no mode argument rounds halves to
                                            ' the nearest even number, so 2.5 days becomes 2.
                                            GG = Math.Round(CodiciPeriodo * NumGG, 0)
                                            licPeriod += GG
                                        End If
                                        NodeSec.InnerText = GG
                                        dNode.AppendChild(NodeSec)
                                        NodeSec = Nothing
                                    End If
                                    NodeSec = dom.CreateElement("Periodo")
                                    Dim XMLDataIniPeriodo As XmlElement
                                    Dim XMLDataFinePeriodo As XmlElement
                                    XMLDataIniPeriodo = dom.CreateElement("DataInizio")
                                    XMLDataIniPeriodo.InnerText = Format(ListaPeriodi(IndicePeriodo).Inizio, "yyyy-MM-dd")
                                    NodeSec.AppendChild(XMLDataIniPeriodo)
                                    XMLDataIniPeriodo = Nothing
                                    XMLDataFinePeriodo = dom.CreateElement("DataFine")
                                    XMLDataFinePeriodo.InnerText = Format(ListaPeriodi(IndicePeriodo).Fine, "yyyy-MM-dd")
                                    NodeSec.AppendChild(XMLDataFinePeriodo)
                                    XMLDataFinePeriodo = Nothing
                                    dNode.AppendChild(NodeSec)
                                    NodeSec = dom.CreateElement("ImpRetrOrdinaria")
                                    If IndicePeriodo < UBound(ListaPeriodi) Then
                                        ' Non-final periods get days times Aliquota. The rounded
                                        ' remainder is carried forward in TotalePeriodo for the
                                        ' last period.
                                        NodeSec.InnerText = CodiciPeriodo * Aliquota
                                        TotalePeriodo = Arrotonda(TotalePeriodo - CodiciPeriodo * Aliquota, 0)
                                    Else
                                        NodeSec.InnerText = Arrotonda(TotalePeriodo, 0)
                                    End If
                                    dNode.AppendChild(NodeSec)
                                    NodeSec = Nothing
                                    Parent.AppendChild(dNode)
                                    UnodeiSottoelementi = True
                                End If
                            Next
                        End If
                    Else
                        ' Saves the current matricola from GenDP(0) so it can be restored after
                        ' the loop, because loading other percipients changes it.
                        Dim MatricolaContr As Integer = GenDP(0).valore
                        CambiaMatricola = m_CambiaMatricola
                        Ente = New cls_Percipienti(m_Erog_perc.Erogante, GenDP(10).valore)
                        For Each Percipiente In Ente.L_CodDipendente
                            Dim CaricaPerc As Boolean
                            ' With several percipients, each one is loaded. With a single
                            ' percipient equal to the current matricola, the reload is skipped and
                            ' the data already loaded is used.
                            If Ente.L_CodDipendente.Count > 1 Then
                                CaricaPerc = CaricaPercipiente(0, Format(Percipiente, Costanti_VarGlob.FormatPerc), Parent, False, CambiaMatricola)
                            Else
                                If Percipiente = MatricolaContr Then CaricaPerc = True Else CaricaPerc = CaricaPercipiente(0, Format(Percipiente, Costanti_VarGlob.FormatPerc), Parent, False, CambiaMatricola)
                            End If
                            If CaricaPerc Then
                                ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                                For c = 0 To ListaSottoElem.Count - 1
                                    Elem = ListaSottoElem(c)
                                    If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                                        Select Case Elem.Ordinamento
                                            Case 0
                                                dNode = dom.CreateElement(Elem.Chiave)
                                                UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                                Parent.AppendChild(dNode)
                                                Obbligatorio = Nz(Elem.Obbligatorio, 0, True)
                                            Case Else
                                                If Elem.Tipo = 0 Then
                                                    UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello, TestMatricola, "")
                                                Else
                                                    UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                                End If
                                        End Select
                                        If TestMatricola Then
                                            If m_CambiaMatricola Then
                                                ' Setting c to -1 makes Next bring it to 0. When a
                                                ' child raises m_CambiaMatricola, the whole row list
                                                ' is therefore processed again from the first row.
                                                ' The flag is cleared so the same signal does not
                                                ' restart the list forever.
                                                c = -1
                                                m_CambiaMatricola = False
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                            ' Prunes each percipient's container on its own. dNode is set to
                            ' Nothing so the shared check at Uscita does not try to remove it a
                            ' second time.
                            If Not UnodeiSottoelementi And Obbligatorio = 0 Then
                                If Not IsNothing(dNode) Then Parent.RemoveChild(dNode)
                                dNode = Nothing
                            Else
                                AlmenoUnoScritto = True
                            End If
                        Next
                        Ente = Nothing
                        ' Reloads the percipient that was current on entry whenever the loop left
                        ' a different matricola in GenDP(0). Code that runs after this level then
                        ' sees the same percipient as before.
                        If GenDP(0).valore <> MatricolaContr Then
                            CaricaPercipiente(0, Format(MatricolaContr, Costanti_VarGlob.FormatPerc), Parent, False, CambiaMatricola)
                        End If
                    End If
                ' Follows the same per-percipient pattern as the non-split branch of level 217:
                ' loading, restarting on a matricola change, pruning each container and restoring
                ' the original matricola.
                Case 44, 302 '--ListaRetribuzione
                    Dim MatricolaContr As Integer = GenDP(0).valore
                    Dim CambiaMatricola As Boolean
                    Dim Ente As cls_Percipienti
                    Dim Percipiente As Integer
                    CambiaMatricola = m_CambiaMatricola
                    Ente = New cls_Percipienti(m_Erog_perc.Erogante, GenDP(10).valore)
                    For Each Percipiente In Ente.L_CodDipendente
                        Dim CaricaPerc As Boolean
                        If Ente.L_CodDipendente.Count > 1 Then
                            CaricaPerc = CaricaPercipiente(0, Format(Percipiente, Costanti_VarGlob.FormatPerc), Parent, False, CambiaMatricola)
                        Else
                            If Percipiente = MatricolaContr Then CaricaPerc = True Else CaricaPerc = CaricaPercipiente(0, Format(Percipiente, Costanti_VarGlob.FormatPerc), Parent, False, CambiaMatricola)
                        End If
                        If CaricaPerc Then
                            ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                            For c = 0 To ListaSottoElem.Count - 1
                                Elem = ListaSottoElem(c)
                                If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                                    Select Case Elem.Ordinamento
                                        Case 0
                                            dNode = dom.CreateElement(Elem.Chiave)
                                            UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                            Parent.AppendChild(dNode)
                                            Obbligatorio = Nz(Elem.Obbligatorio, 0, True)
                                        Case Else
                                            If Elem.Tipo = 0 Then
                                                UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello, TestMatricola, "")
                                            Else
                                                UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                            End If
                                    End Select
                                    If TestMatricola Then
                                        If m_CambiaMatricola Then
                                            c = -1
                                            m_CambiaMatricola = False
                                        End If
                                    End If
                                End If
                            Next
                        End If
                        If Not UnodeiSottoelementi And Obbligatorio = 0 Then
                            If Not IsNothing(dNode) Then Parent.RemoveChild(dNode)
                            dNode = Nothing
                        Else
                            AlmenoUnoScritto = True
                        End If
                    Next
                    Ente = Nothing
                    If GenDP(0).valore <> MatricolaContr Then
                        CaricaPercipiente(0, Format(MatricolaContr, Costanti_VarGlob.FormatPerc), Parent, False, CambiaMatricola)
                    End If
                Case 308  '--Zalsanix
                    ' Runs only when the Zalsanix feature code is set and GenDP(101) is "SI". The
                    ' non-short-circuit And evaluates both sides in every case.
                    If Costanti_VarGlob.cAbilitazioni.Zalsanix <> "" And GenDP(101).valore = "SI" Then
                        Dim i1 As String
                        Dim i2 As String
                        Dim i5 As Double
                        Dim i6 As Double
                        Dim i11 As String
                        Dim NodeSec As XmlElement
                        Dim Erogante1 As String
                        Dim Percipiente1 As String
                        Erogante1 = EstraiCFErogante(m_Erog_perc.Erogante)
                        Percipiente1 = GenDP(10).valore

                        If IsDate(g_chiamata.p_Parametri.PeriodoUniEMENS) Then
                            Dim Periodo123 As String
                            Dim cZalsanix As New cls_ZalsaNix
                            Dim ListaZalsanix As List(Of cls_ZalsaNix.T_ZalsaNix)
                            Dim Zalsanix As cls_ZalsaNix.T_ZalsaNix
                            ' Builds the period key as "00/" followed by the month and year of
                            ' PeriodoUniEMENS. For example, a date in March 2017 gives
                            ' "00/03/2017".
                            Periodo123 = "00/" & Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "MM/yyyy")
                            cZalsanix.CaricaDati(Erogante1, Percipiente1, Periodo123)
                            ListaZalsanix = cZalsanix.L_ZalsaNix
                            For Each Zalsanix In ListaZalsanix
                                i1 = Zalsanix.ISRC
                                i2 = Zalsanix.CodiceFascia
                                ' Int rounds toward negative infinity, so 1234.9 is written as
                                ' 1234.
                                i5 = Int(Zalsanix.ImponibileConvenzionale)
                                i6 = Zalsanix.ContributoSalaIncisione
                                ' A missing or invalid date is written as an empty DataBrano, not
                                ' skipped.
                                If IsDate(Zalsanix.Data) Then i11 = Format(CDate(Zalsanix.Data), "yyyy-MM-dd") Else i11 = ""
                                dNode = dom.CreateElement("Brano")
                                NodeSec = dom.CreateElement("CodBrano")
                                NodeSec.InnerText = i1
                                dNode.AppendChild(NodeSec)
                                NodeSec = Nothing
                                NodeSec = dom.CreateElement("CodiceFascia")
                                NodeSec.InnerText = i2
                                dNode.AppendChild(NodeSec)
                                NodeSec = Nothing
                                NodeSec = dom.CreateElement("ImponibileConv")
                                NodeSec.InnerText = i5
                                dNode.AppendChild(NodeSec)
                                NodeSec = Nothing
                                NodeSec = dom.CreateElement("ContributoSalaInc")
                                NodeSec.InnerText = i6
                                dNode.AppendChild(NodeSec)
                                NodeSec = Nothing
                                NodeSec = dom.CreateElement("DataBrano")
                                NodeSec.InnerText = i11
                                dNode.AppendChild(NodeSec)
                                NodeSec = Nothing
                                Parent.AppendChild(dNode)
                                UnodeiSottoelementi = True
                                ' Each record is passed to RegistraPagato with True right after
                                ' its Brano element is appended. Every listed record is therefore
                                ' registered as it is written.
                                cZalsanix.RegistraPagato(Zalsanix, True)
                            Next
                        End If
                    End If
                ' Levels 600 and 601 deliberately produce nothing. They must stay above Case Is <
                ' 2000, because Select Case takes the first match and they would otherwise fall
                ' into the generic branch.
                Case 600 '--Blocco Bonus
                Case 601 '--Blocco Addizionale Regionale
                ' Level 164 delegates entirely to CreaConguagliCIG. Its result is not used, so
                ' this level alone never marks anything as written.
                Case 164 '--Conguaglio CIG
                    CreaConguagliCIG(Parent)
                ' This generic branch handles every level below 2000 without a dedicated Case.
                ' Level 3 is processed only while ElencoDIP still holds entries.
                Case Is < 2000
                    If (Livello = 3 And ElencoDIP <> "") Or (Livello <> 3) Then
                        OK = True
                        ListaSottoElem = cUniEMENS.M_UniEMENS.FindAll(Function(M As cls_M_Uniemens.T_UniEMENS) M.Livello = Livello)
                        For c = 0 To ListaSottoElem.Count - 1
                            Elem = ListaSottoElem(c)
                            If VerificaValiditaPeriodo(Elem.Inizio, Elem.Fine) Then
                                Dim DPChiave As String
                                DPChiave = Elem.DPSubordinato
                                ' A container row whose DPSubordinato starts with "P" acts as a
                                ' gate. The rest of the text lists GenDP keys, and the container
                                ' is opened only if enough of those keys hold valid values.
                                If DPChiave <> "" And Elem.Ordinamento = 0 Then
                                    Dim Direttiva As String = UCase(Left(DPChiave, 1))
                                    If Direttiva = "P" Then
                                        DPChiave = Mid(DPChiave, 2)
                                        ind = 0
                                        ExitOrd = 0
                                        ' "#" separates alternatives, and a single valid value is
                                        ' enough. "$" separates required keys, and every one must
                                        ' be valid. Because "$" is tested second, it wins when
                                        ' both appear. For example, "P120$130" needs both 120 and
                                        ' 130, while "P120#130" needs either.
                                        If InStr(DPChiave, "#") <> 0 Then ind = 1
                                        If InStr(DPChiave, "$") <> 0 Then ind = 2
                                        Dim ABB1() As String
                                        Select Case ind
                                            Case 1
                                                ABB1 = Split(DPChiave, "#")
                                                QuantiDP = 1
                                            Case 2
                                                ABB1 = Split(DPChiave, "$")
                                                QuantiDP = UBound(ABB1) + 1
                                            Case Else
                                                ' Split with an empty delimiter returns a
                                                ' one-element array holding the whole string, so a
                                                ' single key such as "P210" is checked as "210".
                                                ABB1 = Split(DPChiave, "")
                                                QuantiDP = 1
                                        End Select
                                        For ind = 0 To UBound(ABB1)
                                            DPChiave = ABB1(ind)
                                            ' Parts that are not numeric are ignored and never
                                            ' count as valid.
                                            If IsNumeric(DPChiave) Then
                                                Select Case CInt(DPChiave)
                                                    ' The key range decides how the value is read. Keys
                                                    ' up to 100 go through DecodificaDP, keys up to 250
                                                    ' are trimmed, and keys up to 300 are trimmed with
                                                    ' "00/00/0000" treated as empty. Higher keys are
                                                    ' used as they are.
                                                    Case Is <= 100
                                                        i = DecodificaDP(DPChiave)
                                                    Case Is <= 250
                                                        i = Trim(GenDP(Val(DPChiave)).valore)
                                                    Case Is <= 300
                                                        i = Trim(GenDP(Val(DPChiave)).valore)
                                                        If i = "00/00/0000" Then i = ""
                                                    Case Else
                                                        i = GenDP(Val(DPChiave)).valore
                                                End Select
                                                If ValoreValido(i) Then
                                                    Subordinati(DPChiave, 1) = True
                                                    ' ExitOrd is reset for each P element, so it counts
                                                    ' only the valid values of this element.
                                                    ExitOrd += 1
                                                End If
                                            End If
                                        Next
                                        ' When a gate fails, Exit For abandons all remaining rows
                                        ' of this level, not just the gated container. OK stays
                                        ' False, so no later row runs.
                                        OK = (ExitOrd >= QuantiDP)
                                        If Not OK Then Exit For
                                    End If
                                End If
                                If OK Then
                                    Select Case Elem.Ordinamento
                                        Case 0
                                            dNode = dom.CreateElement(Elem.Chiave)
                                            UnodeiSottoelementi = TestAttributo(dNode, Elem)
                                            Parent.AppendChild(dNode)
                                            Obbligatorio = Nz(Elem.Obbligatorio, 0, True)
                                        Case Else
                                            If Elem.Tipo = 0 Then
                                                UnodeiSottoelementi = UnodeiSottoelementi Or CreaRamoXML(dNode, Elem.Sottolivello, TestMatricola, "")
                                            Else
                                                UnodeiSottoelementi = UnodeiSottoelementi Or CreaFogliaXML(dNode, Elem)
                                            End If
                                    End Select
                                    If TestMatricola Then
                                        If m_CambiaMatricola Then
                                            c = -1
                                            m_CambiaMatricola = False
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If
            End Select
Uscita:
            ' Final pruning applies only to the container left in dNode. An empty, non-mandatory
            ' container is removed, and any other outcome counts as written.
            If Not UnodeiSottoelementi And Obbligatorio = 0 Then
                If Not IsNothing(dNode) Then
                    Parent.RemoveChild(dNode)
                End If
            Else
                AlmenoUnoScritto = True
            End If
        Catch ex As Exception
            ' An exception skips the pruning at Uscita. Nodes already appended stay under Parent,
            ' the message goes to ListaErrori, and the result reflects only what was marked before
            ' the error.
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaRamoXML")
        End Try
        Return AlmenoUnoScritto
    End Function
    ''' <summary>
    ''' Returns True when the processing month lies inside the row's inclusive range. For example,
    ''' Inizio "201601" with an empty Fine is valid for 201601 through 999999.
    ''' </summary>
    Private Function VerificaValiditaPeriodo(ByVal Inizio As String, ByVal Fine As String) As Boolean
        Dim Ritorno As Boolean = False
        Dim DaNum As Integer
        Dim AnumNum As Integer
        Dim Test As Integer
        ' Converts the first six characters of Periodo to an integer, such as "201703" to 201703.
        ' This runs outside the Try, so a non-numeric period raises the exception to the caller.
        Test = Left(g_chiamata.p_Parametri.Periodo, 6)
        Try
            ' A non-numeric start is treated as 0, so there is no lower bound.
            If IsNumeric(Inizio) Then
                DaNum = Inizio
            Else
                DaNum = 0
            End If
            If IsNumeric(Fine) Then
                AnumNum = Fine
            Else
                ' A non-numeric end is treated as 999999, so there is no upper bound.
                AnumNum = 999999
            End If
            If Test >= DaNum And Test <= AnumNum Then
                Ritorno = True
            End If
        Catch ex As Exception
            ' On any conversion error the message is logged and the row counts as not valid.
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in VerificaValiditaPeriodo")
        End Try
        Return Ritorno
    End Function
End Module
