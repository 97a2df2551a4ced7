' Reads one worker at a time from a list string, checks their status for the month and adds their
' figures into module-wide totals for the UniEMENS declaration. It also resolves the company
' registration codes for the current company or branch. CaricaPercipiente takes the next
' five-character worker code and calls VerificaStatoPercipiente. That method reloads GenDP for the
' worker, starts a new company declaration when the registration number changes, and accumulates
' TNumDP, CNumDP, TotCIG and m_1413. The state is shared through module fields such as GenDP, AP,
' m_Matricola and m_CambiaMatricola. Exceptions are not raised to callers; each method appends its
' message to ListaErrori.
Imports System.Xml

Imports AppSisCalc_Service.mdlMain

Imports APWUtility
Imports RenvoLin
Imports RenvoLin.cls_GenDP

Partial Module UniEMENS

    ''' <summary>
    ''' Returns one company code selected by Tipo: 0 the registration number (Main), 1 csc1, 2 coau,
    ''' 3 the CC code, 4 "S"/"N" from Dmqi. GenDP(DP), or GenDP(468) for Tipo 3, holds a branch
    ''' code. Zero means the values are read from the first row of AE.dataTable; otherwise they come
    ''' from the matching rsFili branch.
    ''' </summary>
    Private Function CalcMatricola(Tipo As Integer, Optional ByVal DP As Integer = 1026) As String
        Dim Main As String = ""
        Dim CauA As String = ""
        Dim Coau As String = ""
        Dim CC As String = ""
        Dim Dmqi As String = ""
        Dim Matricola As String = ""

        Try

            Select Case Tipo
                Case 3
                    ' For Tipo 3, a branch whose CCin is Nothing falls back to the s22 column, so
                    ' CC is always filled from one source or the other.
                    If GenDP(468).valore = 0 Then
                        CC = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("s22"), ""))
                    Else
                        Dim itmTabFil As cls_TabFiliali.T_TabFiliali = rsFili.Find(Function(x) x.Codice.Equals(CInt(GenDP(468).valore)))
                        If Not IsNothing(itmTabFil.CCin) Then
                            CC = Trim(itmTabFil.CCin)
                        Else
                            CC = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("s22"), ""))
                        End If
                    End If

                Case Else
                    ' Main, csc1 and coau are computed for every Tipo except 3, even when only one
                    ' of them is returned.
                    If GenDP(DP).valore = 0 Then
                        Main = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("Main"), ""))

                        CauA = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("csc1"), ""))
                        Coau = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("coau"), ""))


                    Else
                        If rsFili.Count > 0 Then
                            Dim mTabFil As cls_TabFiliali.T_TabFiliali = rsFili.Find(Function(x) x.Codice.Equals(CInt(GenDP(DP).valore)))
                            ' If the matching branch has no Main, all three values stay empty, and
                            ' Main later becomes "0000000000".
                            If Not IsNothing(mTabFil.Main) Then
                                Main = Trim(mTabFil.Main)
                                CauA = Trim(mTabFil.Csc1)
                                Coau = Trim(mTabFil.Coau)
                            End If
                        Else
                            Main = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("Main"), ""))
                            CauA = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("csc1"), ""))
                            Coau = Trim(Utilità.Nz(AE.dataTable.Rows(0).Item("coau"), ""))


                        End If
                    End If
                    ' A null Dmqi counts as False and gives "N".
                    If Utilità.Nz(AE.dataTable.Rows(0).Item("Dmqi"), False) Then
                        Dmqi = "S"
                    Else
                        Dmqi = "N"
                    End If
                    ' Main has its last two characters dropped and is capped at 10 characters,
                    ' then left-padded with zeros to 10. For example, "12345" becomes "123" and
                    ' then "0000000123". Values of two characters or fewer are only padded, so
                    ' "12" becomes "0000000012".
                    Main = Trim(Main)
                    If Len(Main) > 2 Then
                        Main = Left(Trim(Left(Main, Len(Main) - 2)), 10)
                    End If
                    Main = StrDup(10 - Len(Main), "0") & Main

            End Select
            ' A Tipo outside 0 to 4 matches no case here, and the function returns Nothing.
            Select Case Tipo
                Case 0
                    CalcMatricola = Main

                Case 1
                    CalcMatricola = CauA

                Case 2
                    CalcMatricola = Coau

                Case 3
                    CalcMatricola = CC

                Case 4
                    CalcMatricola = Dmqi
            End Select
        Catch ex As Exception
            ' After an error the function returns Nothing, and the message is recorded with the
            ' method name.
            ListaErrori.Add(ex.Message & " in CalcMatricola")

        End Try

    End Function
    ''' <summary>
    ''' Converts the two GenDP values at indexes n1 and n2 into codes through rCotr, matching each
    ''' value against IW6. The results are written back through s1 and s2, and a value with no match
    ''' gives an empty string.
    ''' </summary>
    Private Sub Decodifica(n1 As Integer, n2 As Integer, ByRef s1 As String, ByRef s2 As String)
        Try
            ' Only values from 1 to 60 are looked up; zero, negative or larger values give an
            ' empty string without searching.
            Select Case GenDP(n1).valore
                Case 1 To 60
                    Dim TabCotr As cls_TabCodTR.T_TabCodTR = rCotr.Find(Function(x) x.IW6 = GenDP(n1).valore)

                    If Not IsNothing(TabCotr.Codi) Then
                        s1 = TabCotr.Codi
                    Else
                        s1 = ""
                    End If
                Case Else
                    s1 = ""
            End Select
            Select Case GenDP(n2).valore
                Case 1 To 60
                    Dim TabCotr As cls_TabCodTR.T_TabCodTR = rCotr.Find(Function(x) x.IW6 = GenDP(n2).valore)

                    If Not IsNothing(TabCotr.Codi) Then
                        s2 = TabCotr.Codi
                    Else
                        s2 = ""
                    End If
                Case Else
                    s2 = ""
            End Select
        Catch ex As Exception
            ' If the first lookup fails, s2 is never assigned and keeps the caller's value.
            ListaErrori.Add(ex.Message & " in Decodifica")
        End Try
    End Sub

    ''' <summary>
    ''' Processes the first worker in Elenco and returns True only when VerificaStatoPercipiente
    ''' accepts them. An empty Elenco returns False and does nothing.
    ''' </summary>
    Private Function CaricaPercipiente(ByVal Tipo As Integer, ByRef Elenco As String, ByRef Parent As XmlElement, Optional ByVal Totalizza As Boolean = True, Optional ByVal CambiaMatricola As Boolean = True) As Boolean

        Dim Percip As Integer, i As Integer

        CaricaPercipiente = False

        Try
            If Elenco <> "" Then

                ' Elenco is read as consecutive five-character codes, and the first code is
                ' converted to an Integer.
                Percip = Mid(Elenco, 1, 5)

                ' The per-worker Subordinati flags in columns 1 and 2 are cleared only when totals
                ' are being accumulated.
                If Totalizza = True Then
                    For i = 1 To UBound(Subordinati, 1)
                        Subordinati(i, 1) = False
                        Subordinati(i, 2) = False
                    Next i
                End If

                APL = cAnaDP.L_AnaDP.Find(Function(x) x.Percipiente.Equals(Percip))
                AP.Init(m_Erog_perc.Erogante, Percip, 0, "", 0)


                ' A worker with no personal-data row keeps the False result, but absences and
                ' sickness days are still loaded below. The absence call builds "MM/YYYY" from a
                ' Periodo in YYYYMM form.
                If AP.AnagraficaDP.Rows.Count > 0 Then
                    'Carica l'anagrafica del percipiente
                    CaricaPercipiente = VerificaStatoPercipiente(Percip, Parent, Totalizza, CambiaMatricola)
                End If


                'CARICO ASPETTATIVE
                cGesPresenzeLU.CaricaGesPresenzeLU(m_Erog_perc.Erogante, g_chiamata.p_Parametri.Periodo.Substring(4, 2) & "/" & g_chiamata.p_Parametri.Periodo.Substring(0, 4), Percip, 0)
                ' The first code is removed only when totalling. With Tipo 0 it stays in Elenco
                ' while m_CambiaMatricola is True, so the next call sees the same worker again
                ' after a registration change. Tipo 1 always removes the code and clears the flag.
                If Totalizza = True Then
                    Select Case Tipo
                        Case 0
                            If m_CambiaMatricola = False Then
                                Elenco = Mid(Elenco, 6)
                            End If

                        Case 1
                            Elenco = Mid(Elenco, 6)
                            m_CambiaMatricola = False
                    End Select
                End If
                'Carica dati giornaliera malattia
                CaricaGiornalieraMalattia(m_Erog_perc.Erogante, Percip, g_chiamata.p_Parametri.PeriodoUniEMENS)

            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaPercipiente")

        End Try

    End Function


    ''' <summary>
    ''' Returns True only when the flst flag is set and GenDP(1065) is 1 or 100. When Totalizza is
    ''' set, it adds the worker's figures to the module totals.
    ''' </summary>
    Private Function VerificaStatoPercipiente(ByVal Percip As Integer, ByRef Parent As XmlElement, Optional ByVal Totalizza As Boolean = True, _
                                              Optional ByVal CambiaMatricola As Boolean = True) As Boolean
        Try
            VerificaStatoPercipiente = True
            Dim AttivoMese As Boolean = True, i As Integer
            '---------------------------------------------------------------------------------------------
            ' Verifica se si è considerato o meno il lavoratore nel mese di calcolo
            '---------------------------------------------------------------------------------------------
            If Utilità.Nz(AP.AnagraficaDP.Rows(0).Item("flst"), False) Then
                ' GenDP is reloaded for this worker here, so every GenDP read below reflects this
                ' worker and not the previous one.
                UtilDatabaseGen.CaricaDPGen(m_Erog_perc.Erogante, 1, GenDP, Percip)
                ' Status 2 makes the result False but still counts as active in the month, so its
                ' figures are totalled; any other status besides 1 and 100 stops the totals.
                Select Case GenDP(1065).valore
                    Case 1, 100
                    Case Else
                        VerificaStatoPercipiente = False
                End Select

                Select Case GenDP(1065).valore
                    Case 1, 2, 100
                    Case Else
                        AttivoMese = False
                End Select


                ' A worker in status 1 or 2 whose registration number differs from the last one
                ' seen starts a new company declaration under Parent. m_CambiaMatricola records
                ' the CambiaMatricola value for CaricaPercipiente.
                If Totalizza _
                    AndAlso (m_Matricola <> GenDP(1026).valore And (GenDP(1065).valore = 1 Or GenDP(1065).valore = 2)) Then
                    m_Matricola = GenDP(1026).valore
                    m_CambiaMatricola = CambiaMatricola
                    CreaDenunciaAziendale(Parent)
                End If

            Else
                ' AttivoMese keeps its initial True here, so the blocks below still run on the
                ' GenDP values already loaded.
                VerificaStatoPercipiente = False
            End If
            '----------------------------------------------------------------------------------------
            If AttivoMese Then
                If Totalizza Then
                    ' Each numeric GenDP item from 301 upward is added to TNumDP. When ONumDP
                    ' marks an item and GenDP(2200) is "P" or "S", the amount comes from
                    ' TotalizzaPercipiente instead of the stored value.
                    For i = 301 To UBound(GenDP)
                        If GenDP(i).Tipo = "N" Then
                            ' The flag for item 859 is reset for every worker from TS(25,7), and
                            ' it also drives the counting loop further down.
                            If i = 859 Then
                                If TS(25, 7).v = 1 Then
                                    ONumDP(859) = True
                                Else
                                    ONumDP(859) = False
                                End If
                            End If

                            If ONumDP(i) = True Then
                                Select Case GenDP(2200).valore
                                    Case "P", "S"
                                        ' Item 1500 is rounded to two decimals before it is added,
                                        ' so 10.456 contributes 10.46.
                                        If i = 1500 Then
                                            TNumDP(i) += Math.Round(TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, i, GenDP(1026).valore), 2)
                                        Else
                                            TNumDP(i) += TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, i, GenDP(1026).valore)
                                        End If

                                    Case Else
                                        If i = 1500 Then
                                            TNumDP(i) += Math.Round(GenDP(i).valore, 2)
                                        Else
                                            TNumDP(i) += GenDP(i).valore
                                        End If
                                End Select
                            Else
                                If i = 1500 Then
                                    TNumDP(i) += Math.Round(GenDP(i).valore, 2)
                                Else
                                    TNumDP(i) += GenDP(i).valore
                                End If
                            End If


                        End If
                    Next i

                    ' TotCIG(i) mirrors AutCIG(i), so AutCIG must have at least as many entries.
                    ' Descriptive fields are overwritten, while hours, CIGCong and CtrAdd
                    ' accumulate from the GenDP items that AutCIG points to; a pointer of zero
                    ' adds nothing.
                    For i = 1 To UBound(TotCIG)
                        With TotCIG(i)
                            .Codice = AutCIG(i).Codice
                            .Autorizzazione = AutCIG(i).Ticket_Autorizz
                            .PagDiretto = AutCIG(i).PagDiretto
                            If AutCIG(i).DP > 0 Then .Ore += GenDP(AutCIG(i).DP).valore
                            If AutCIG(i).CIGCong > 0 Then .CIGCong += GenDP(AutCIG(i).CIGCong).valore
                            If AutCIG(i).CtrAdd > 0 Then .CtrAdd += GenDP(AutCIG(i).CtrAdd).valore
                            .PeriodoDal = AutCIG(i).PeriodoDal
                            .PeriodoAl = AutCIG(i).PeriodoAl
                            .CodCausUniEmens = AutCIG(i).CodCausUniEmens
                            .CodCausAdd = AutCIG(i).CodCausAdd
                        End With
                    Next i

                    ' CNumDP counts workers rather than amounts, adding one per worker for each
                    ' item that is non-zero, or non-zero according to ContaPercipiente when ONumDP
                    ' is set.
                    For i = 301 To UBound(GenDP)
                        If GenDP(i).Tipo = "N" Then
                            If ONumDP(i) = True Then
                                If ContaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, i) <> 0 Then CNumDP(i) += 1
                            Else
                                If GenDP(i).valore <> 0 Then
                                    CNumDP(i) += 1
                                End If
                            End If
                        End If
                    Next i

                    ' The value of item 1413 is used as an index into m_1413, which counts workers
                    ' per value; zero is not counted.
                    If GenDP(1413).valore <> 0 Then m_1413(GenDP(1413).valore) += 1

                    '§§§INSERITO PER GESPRE
                    If m_Mittente.DuplicaPresenze Then
                        If IsNumeric(AP.AnagraficaDP.Rows(0).Item("enda")) Then
                            DuplicaPresenzePercipiente(m_Erog_perc.Erogante, AP.AnagraficaDP.Rows(0).Item("enda"), Percip)
                        End If

                    End If

                End If

                ' The direct-payment flag is recomputed for every worker active in the month, even
                ' when Totalizza is False.
                mPagamentoDirettoCIG = DeterminaPagamentoDiretto(m_Erog_perc.Erogante, Percip)


            End If

        Catch ex As Exception
            ' After an error the result keeps whatever value was assigned before the failure.
            ListaErrori.Add(ex.Message & " in VerificaStatoPercipiente")
        End Try
    End Function


End Module
