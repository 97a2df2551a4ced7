' Builds the sort order of an erogante's employees and the lookup tables that label each sort
' level. OrdinamentoElaborati reads the first ordering-configuration row and, for each employee,
' loads up to three values with CaricaValoriDPGen. It turns each value into a fixed-width key and
' stores the keys, plus a code or name value, in W_ORDINAMENTI under the current user. It then
' reads those rows back in ascending or descending order to produce the ordered codes. It also
' fills the caller's T_Struct_Ord and, through InserisciDescrizioni, the shared DescrOrdinamenti
' tables for levels 1 to 3.
Imports AppSisCalc_Service.AppEro
Imports AppSisCalc_Service.AppEroTableAdapters
Imports AppSisCalc_Service.AppGenTableAdapters
Imports APWUtility

Public Module astOrdinamenti
    ''' <summary>
    ''' Lower limit for the upper bound of the cost-centre and prospetto tables, so indexes up to
    ''' 255 stay addressable even when the highest id is smaller.
    ''' </summary>
    Const MaxDescrizioni As Integer = 255
    Public ContaMessaggiTP As Integer
    ''' <summary>
    ''' Shared state: the index is the sort level (1 to 3 are used here), and each
    ''' OrdinamentoElaborati call that finds a configuration rewrites it.
    ''' </summary>
    Public DescrOrdinamenti(4) As T_Descrizioni
    Private Const DPCCosto = 405
    Private Const DPProspCont = 472

    ''' <summary>
    ''' Resets only indexes 1 to 3, so the arrays must already reach index 3; OrdinamentoElaborati
    ''' ReDims them just before calling this.
    ''' </summary>
    Public Sub AzzeraOrdinamenti(ByRef Ordi As T_Struct_Ord)
        Ordi.Livelli = 0
        Ordi.Stord = ""
        For A = 1 To 3
            Ordi.Cor(A) = 0
            Ordi.DDP(A) = ""
            Ordi.NDP(A) = 0
        Next
    End Sub

    ''' <summary>
    ''' Returns a concatenation of FormatPerc-formatted employee codes, either freshly loaded for
    ''' the erogante or taken from the call parameters.
    ''' </summary>
    Public Function TestStringaPerc(ByVal Erogante As Integer, Optional TuttiAncheSeSingolo As Boolean = True, Optional SoloElaborati As Boolean = False) As String
        Dim nDip As Integer

        Dim p As New clsAnagraficaPercipienti
        TestStringaPerc = ""
        Try
            ' Reloads from the registry when p_ElencoErog is longer than three characters, or when
            ' no employee list was passed and TuttiAncheSeSingolo is set; otherwise the passed
            ' p_ElencoPerc is returned unchanged.
            If Len(sc_SisCalc.g_chiamata.p_ElencoErog) > 3 Or (sc_SisCalc.g_chiamata.p_ElencoPerc = "" And TuttiAncheSeSingolo = True) Then
                TestStringaPerc = ""
                If SoloElaborati Then
                    p.Init(Erogante, 0, 0, "flst = 1", 0)
                Else
                    p.Init(Erogante, 0, 0, "", 0)
                End If
                For nDip = 0 To p.AnagraficaDP.Rows.Count - 1
                    TestStringaPerc &= Format(p.AnagraficaDP.Rows(nDip).Item("CodDipendente"), FormatPerc)
                Next
                p = Nothing
            Else
                TestStringaPerc = sc_SisCalc.g_chiamata.p_ElencoPerc
            End If
        Catch ex As Exception
            RegistraErrore("TestStringaPerc - Erogante:" & Erogante & " - TuttiAncheSeSingolo:" & TuttiAncheSeSingolo & " - SoloElaborati:" & SoloElaborati, "astOrdinamenti")
        End Try
    End Function


    ''' <summary>
    ''' Returns the employee codes in configured order, or an empty list when the erogante has no
    ''' configuration row for the type or an error is caught and logged.
    ''' </summary>
    Public Function OrdinamentoElaborati(Tipo As Integer, Erogante As Integer, PerEla As Integer, ByRef Ordi As T_Struct_Ord, Optional E_Perc As List(Of Integer) = Nothing, Optional NoMessaggi As Object = Nothing, Optional ByRef ErroreOrdinamento As Boolean = False) As List(Of Integer)
        Dim nDir As Integer
        Dim ValChiaveDP As String
        Dim Risultato As New List(Of Integer)
        Dim pordina As New vw_OrdinamentoElaboratiTableAdapter
        pordina.Connection.ConnectionString = scGlobEro
        Dim ptabdata As New Z_AnaDP1TableAdapter
        ptabdata.Connection.ConnectionString = scGlobEro
        Dim POrdGen As New W_OrdinamentiTableAdapter
        POrdGen.Connection.ConnectionString = GlobConnStringGen
        Dim rset As New vw_OrdinamentoElaboratiDataTable
        Dim ZAnaDPdata As New Z_AnaDP1DataTable
        Dim qdati As Data.DataTable
        Dim StringaPerc As String = ""
        Dim ArrAppo As String = ""
        Dim apptab As AppEroTableAdapters.Z_CampiDPTableAdapter
        Dim ApptabData As Z_CampiDPDataTable

        Dim appCodice As Integer
        Dim SDP As String, sepElaborato As String
        Dim StringaPercOrd As String = ""
        Dim DTROrd As Data.DataTable
        Dim T_GenDP() As UtilDatabaseGen.T_GenDP
        Dim ArrayString() As String
        Dim DPTrov As Integer

        Try
            If Not IsNothing(E_Perc) Then
                For Each recper In E_Perc
                    StringaPerc &= Format(recper, FormatPerc)
                Next
            End If

            sepElaborato = IIf(PerEla = 1, "_Ela", "_Per")
            ReDim Ordi.DDP(3)
            ReDim Ordi.NDP(3)
            ReDim Ordi.Cor(3)
            AzzeraOrdinamenti(Ordi)
            ' Clears this user's earlier rows, so the ordered read-back at the end sees only the
            ' employees inserted by this call.
            EseguiSQL("DELETE FROM W_ORDINAMENTI WHERE Idutente = " & sc_SisCalc.g_chiamata.p_IDUtente, GlobGen.CreateCommand, False)
            ' The configuration is looked up by the last two digits of Tipo: 107 formats as "107"
            ' and gives 7, while 9 formats as "009" and gives 9.
            rset = pordina.GetData(Erogante, Val(Microsoft.VisualBasic.Right(Format(Tipo, "000"), 2)))
            If rset.Rows.Count > 0 Then
                ' For any other Tipo, ZAnaDPdata stays the empty new table, so no employee is
                ' processed and ErroreOrdinamento is set.
                Select Case Tipo
                    Case 1 To 3, 5 To 7, 16
                        ZAnaDPdata = ptabdata.GetDataBy(Erogante)
                    Case 9 To 10, 14, 107, 13, 20
                        If PerEla = 1 Then
                            ZAnaDPdata = ptabdata.GetDataBy1(Erogante)
                        Else
                            ZAnaDPdata = ptabdata.GetData(Erogante)
                        End If
                End Select
                'Poi dobbiamo trovare la Stringa Perc 
                If StringaPerc <> "" Then
                    ' Turns the five-character chunks back into numbers for the filter; for
                    ' example, chunks for 12 and 34 give "12,34,".
                    For A As Integer = 1 To Len(StringaPerc) / 5
                        ArrAppo &= Val(Mid(StringaPerc, (A - 1) * 5 + 1, 5)) & ","
                    Next
                    ' If no row matches, CopyToDataTable throws; the catch then logs the error and
                    ' the method returns an empty list.
                    qdati = ZAnaDPdata.Select("CodDipendente IN (" & ArrAppo & ")").CopyToDataTable
                Else
                    qdati = ZAnaDPdata
                End If
                ' Recreating Cor discards the values AzzeraOrdinamenti set and leaves indexes 0 to
                ' 4 at zero before the levels are stored again.
                ReDim Ordi.Cor(4)
                If qdati.Rows.Count > 0 Then
                    For nDir = 0 To qdati.Rows.Count - 1
                        DPTrov = 0
                        ValChiaveDP = ""
                        ' Only the first configuration row is read. An NDP of 0 means the level is
                        ' unused and gets no key. For example, levels 405, 0 and 133 give
                        ' "405,133". Used levels are stored in NDP and Cor from index 1.
                        For Y = 1 To 3
                            appCodice = Nz(rset.Rows(0).Item("NDP" & Y), 0, True)
                            Select Case appCodice
                                Case 0
                                    'Niente
                                Case Else
                                    DPTrov = DPTrov + 1
                                    Ordi.NDP(DPTrov) = appCodice
                                    Ordi.Cor(DPTrov) = Nz(rset.Rows(0).Item("liv" & Y), 0, True)
                                    If ValChiaveDP <> "" Then ValChiaveDP &= ","
                                    ValChiaveDP &= appCodice
                            End Select
                        Next
                        ' A fresh array for each employee, indexed by field code, so values loaded
                        ' for the previous employee cannot fill an unused slot.
                        ReDim T_GenDP(4000)
                        If ValChiaveDP <> "" Then
                            CaricaValoriDPGen(Erogante, qdati.Rows(nDir).Item("CodDipendente"), ValChiaveDP, T_GenDP, PerEla)

                        End If
                        SDP = ""
                        ' The "dett" flag chooses the value written last in each row: "C" writes
                        ' the formatted code, and anything else writes the first 20 characters of
                        ' CoNo passed through MyInstr.
                        If rset.Rows(0).Item("dett") = "C" Then
                            Ordi.Stord = "Per codice "
                            SDP = Format(qdati.Rows(nDir).Item("CodDipendente"), FormatPerc)
                        Else
                            'ALFABETICO 
                            Ordi.Stord = "Alfabetico "
                            SDP = MyInstr(Left(Nz(qdati.Rows(nDir).Item("CoNo"), "", True), 20), "'")
                        End If
                        ' An empty ValChiaveDP splits into one empty element, so DPTrov stays 0
                        ' and the row goes to the Case Else branch with all three keys empty.
                        ArrayString = ValChiaveDP.Split(",")
                        DPTrov = 0

                        For indval = 0 To ArrayString.Count - 1
                            If ArrayString(indval) <> "" Then

                                DPTrov = DPTrov + 1
                                ' Each field code in the list is replaced by the sortable key of
                                ' that employee's value multiplied by 100, so two decimal places
                                ' become whole units.
                                ArrayString(indval) = ChiaveOrdinamento(CDec(Nz(T_GenDP(CInt(ArrayString(indval))).valore, 0, True) * 100))

                            End If
                        Next
                        ' Keys fill the three key columns in level order, and unused trailing
                        ' columns receive empty strings.
                        Select Case DPTrov
                            Case 1
                                POrdGen.InsertQuery(sc_SisCalc.g_chiamata.p_IDUtente, qdati.Rows(nDir).Item("CodDipendente"), ArrayString(0), "", "", SDP)
                            Case 2
                                POrdGen.InsertQuery(sc_SisCalc.g_chiamata.p_IDUtente, qdati.Rows(nDir).Item("CodDipendente"), ArrayString(0), ArrayString(1), "", SDP)
                            Case 3
                                POrdGen.InsertQuery(sc_SisCalc.g_chiamata.p_IDUtente, qdati.Rows(nDir).Item("CodDipendente"), ArrayString(0), ArrayString(1), ArrayString(2), SDP)
                            Case Else
                                POrdGen.InsertQuery(sc_SisCalc.g_chiamata.p_IDUtente, qdati.Rows(nDir).Item("CodDipendente"), "", "", "", SDP)
                        End Select
                    Next
                    ' "Cres" = "C" reads the rows back ascending; any other value reads them back
                    ' descending, and the chosen direction completes the Stord text.
                    If rset.Rows(0).Item("Cres") = "C" Then
                        Ordi.Stord = Ordi.Stord & "Crescente"
                        DTROrd = POrdGen.GetDataASCorder(sc_SisCalc.g_chiamata.p_IDUtente)
                    Else
                        Ordi.Stord = Ordi.Stord & "Decrescente"
                        DTROrd = POrdGen.GetDataDESCorder(sc_SisCalc.g_chiamata.p_IDUtente)
                    End If
                    StringaPercOrd = ""
                    If DTROrd.Rows.Count <> 0 Then
                        For H = 0 To DTROrd.Rows.Count - 1
                            'metto dentro la stringaPercord le descrizioni nell'ordinamento giusto
                            StringaPercOrd &= Format(DTROrd.Rows(H).Item("CodDipendente"), FormatPerc)
                        Next

                    End If

                    apptab = New AppEroTableAdapters.Z_CampiDPTableAdapter
                    apptab.Connection.ConnectionString = scGlobEro
                    ApptabData = New Z_CampiDPDataTable

                    ' DPTrov still holds the count from the last employee; every employee reads
                    ' the same configuration row, so it equals the number of used levels.
                    If DPTrov > 0 Then
                        For Y = 1 To DPTrov
                            Ordi.DDP(Y) = Nz(apptab.ScalarQuery(Erogante, Ordi.NDP(Y)), "", True)
                        Next
                    End If
                Else
                    ' Reached when no employee rows remain, for example an unhandled Tipo or an
                    ' erogante with no employees.
                    ErroreOrdinamento = True
                    If IsNothing(NoMessaggi) = False Then

                    Else

                    End If
                End If
                ' When no employee was processed, DPTrov was never assigned and Livelli becomes 0.
                Ordi.Livelli = DPTrov
                InserisciDescrizioni(Ordi, Erogante)
            End If
            ' Splits the ordered string back into codes five characters at a time, which relies on
            ' FormatPerc producing five characters per code.
            For A = 1 To Len(StringaPercOrd) / 5
                Risultato.Add(Val(Mid(StringaPercOrd, (A - 1) * 5 + 1, 5)))
            Next
        Catch ex As Exception
            RegistraErrore("OrdinamentoElaborati - Tipo:" & Tipo & " - Erogante:" & Erogante & " - PerELa:" & PerEla, "astOrdinamenti")
        End Try
        Return Risultato
    End Function


    ''' <summary>
    ''' Builds a fixed-width key whose character order follows numeric order. Positive 1234 gives
    ''' "0000000000001234". A negative value is added to 9999999999999999 and prefixed with "-", so
    ''' -150 gives "-9999999999999849" and -1 gives "-9999999999999998". The more negative value
    ''' therefore has the smaller digits, and "-" sorts before "0".
    ''' </summary>
    Private Function ChiaveOrdinamento(Valore As Decimal) As String
        Valore = Math.Round(Valore, MidpointRounding.AwayFromZero)
        If Valore < 0 Then Return "-" & Format(9999999999999999D + Valore, creaStringa(16, "0"))
        Return Format(Valore, creaStringa(16, "0"))
    End Function

    ''' <summary>
    ''' For each level 1 to 3, the field code chooses which loader fills DescrOrdinamenti(A).Descr,
    ''' a table indexed by code.
    ''' </summary>
    Private Sub InserisciDescrizioni(ByRef Ordi As T_Struct_Ord, ByVal Erogante As Integer)

        Try
            For A = 1 To 3
                Select Case Ordi.NDP(A)
                    Case 133
                        CaricaQualifiche(A, Erogante)
                    Case 134
                        CaricaCategoria(A, Erogante)
                    Case DPCCosto ' 405
                        CaricaCentroCosto(A, Erogante)
                    Case DPProspCont
                        CaricaProspContabili(A, Erogante)
                    Case 474
                        CaricaRegioni(A)
                    Case 468
                        CaricaFiliali(A, Erogante, 1)
                    Case 998
                        CaricaFiliali(A, Erogante, 0)
                    Case 1026
                        CaricaFiliali(A, Erogante, 2)
                    Case Else
                        ' Other codes, including 0 for an unused level, only get an empty table:
                        ' 255 slots below code 300, otherwise the code itself as the upper bound.
                        If Ordi.NDP(A) < 300 Then ReDim DescrOrdinamenti(A).Descr(255) Else ReDim DescrOrdinamenti(A).Descr(Ordi.NDP(A))
                End Select
            Next
        Catch ex As Exception
            RegistraErrore("InserisciDescrizioni - Erogante:" & Erogante, "astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the table for this level from the category transcoding reader, 0 to 255, indexed by
    ''' the character code of the first character of IDli.
    ''' </summary>
    Private Sub CaricaCategoria(Livello As Integer, Erogante As Integer)
        Dim repCat As SqlClient.SqlDataReader
        Dim DC As New clsCategoria
        Try

            DC.Init(Erogante)
            ReDim DescrOrdinamenti(Livello).Descr(255)
            repCat = DC.GetTrascodifica
            Do Until repCat.Read = False
                ' Asc uses only the first character, so "A" lands at index 65; a character above
                ' 255 raises, and the catch logs it and leaves the table partly filled.
                DescrOrdinamenti(Livello).Descr(Asc(Nz(repCat.Item("IDli"), 0, True))) = Nz(repCat.Item("Deli"), "", True)
            Loop
            repCat.Close()
            repCat = Nothing
            DC = Nothing
        Catch ex As Exception
            RegistraErrore("CaricaCategoria - Livello:" & Livello & " - Erogante:" & Erogante, "astOrdinamenti")
        Finally
            ' On success the reader was already closed and set to Nothing, so this only closes it
            ' when an exception came after it was opened.
            If repCat IsNot Nothing Then repCat.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as CaricaCategoria, but it reads qualifiche and indexes by the first character
    ''' of Codice.
    ''' </summary>
    Private Sub CaricaQualifiche(Livello As Integer, Erogante As Integer)
        Dim repCat As SqlClient.SqlDataReader
        Dim DC As New clsCategoria
        Try

            DC.Init(Erogante)
            ReDim DescrOrdinamenti(Livello).Descr(255)
            repCat = DC.GetQualifiche
            Do Until repCat.Read = False
                DescrOrdinamenti(Livello).Descr(Asc(Nz(repCat.Item("Codice"), 0, True))) = Nz(repCat.Item("Descrizione"), "", True)
            Loop
            repCat.Close()
            repCat = Nothing
            DC = Nothing
        Catch ex As Exception
            RegistraErrore("CaricaQualifiche - Livello:" & Livello & " - Erogante:" & Erogante, "astOrdinamenti")
        Finally
            If repCat IsNot Nothing Then repCat.Close()
        End Try
    End Sub

    Private Sub CaricaCentroCosto(Livello As Integer, Erogante As Integer)
        Dim RSetCC As SqlClient.SqlDataReader
        Dim MaxIDCent As Integer

        Try
            Dim CCC As New clsCentriCosto(Erogante, -1, "")
            ' The upper bound is Utilità.Max of the highest centre id and MaxDescrizioni, so every
            ' IDCent read below has a slot.
            MaxIDCent = APWUtility.Utilità.Max(CCC.MaxCent, MaxDescrizioni)
            ReDim DescrOrdinamenti(Livello).Descr(MaxIDCent)
            RSetCC = CCC.CentriCosto
            Do Until RSetCC.Read = False
                DescrOrdinamenti(Livello).Descr(Nz(RSetCC.Item("IDCent"), 0, True)) = Nz(RSetCC.Item("decc"), "", True)
            Loop
            RSetCC.Close()
            RSetCC = Nothing
        Catch ex As Exception
            RegistraErrore("CaricaCentroCosto - Livello:" & Livello & " - Erogante:" & Erogante, "astOrdinamenti")
        Finally
            If RSetCC IsNot Nothing Then RSetCC.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CaricaCentroCosto, indexed by IDProspetto and sized from MaxProsp with the
    ''' 255 lower limit.
    ''' </summary>
    Private Sub CaricaProspContabili(Livello As Integer, Erogante As Integer)
        Dim RSetProspettiContabili As SqlClient.SqlDataReader
        Dim MaxIDProsp As Integer
        Try
            Dim PC As New clsProspettiContabili(Erogante, 0, "")
            MaxIDProsp = APWUtility.Utilità.Max(PC.MaxProsp, MaxDescrizioni)
            ReDim DescrOrdinamenti(Livello).Descr(MaxIDProsp)
            RSetProspettiContabili = PC.ProspettiContabili
            Do Until RSetProspettiContabili.Read = False
                DescrOrdinamenti(Livello).Descr(Nz(RSetProspettiContabili.Item("IDProspetto"), 0, True)) = Nz(RSetProspettiContabili.Item("DescProspetto"), "", True)
            Loop
            RSetProspettiContabili.Close()
            RSetProspettiContabili = Nothing
        Catch ex As Exception
            RegistraErrore("CaricaProspContabili - Livello:" & Livello & " - Erogante:" & Erogante, "astOrdinamenti")
        Finally
            If RSetProspettiContabili IsNot Nothing Then RSetProspettiContabili.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Regions come from a DataTable rather than a reader, so there is nothing to close; each IDreg
    ''' must fall within 0 to 255.
    ''' </summary>
    Private Sub CaricaRegioni(Livello As Integer)
        Dim C As New clsRegioni
        Try

            C.InitRegioni(0, "")
            ReDim DescrOrdinamenti(Livello).Descr(255)
            For R = 0 To C.Regioni.Rows.Count - 1
                DescrOrdinamenti(Livello).Descr(Nz(C.Regioni.Rows(R).Item("IDreg"), 0, True)) = Nz(C.Regioni.Rows(R).Item("dere"), "", True)
            Next
            C = Nothing

        Catch ex As Exception
            RegistraErrore("CaricaRegioni - Livello:" & Livello, "astOrdinamenti")
        End Try

    End Sub

    ''' <summary>
    ''' Slot 0 is reserved for the erogante's own row, and each branch goes under its Codice; Tipo
    ''' picks which fields build the text, matching codes 998, 468 and 1026.
    ''' </summary>
    Private Sub CaricaFiliali(Livello As Integer, Erogante As Integer, Tipo As Integer)
        Dim E As clsAnagraficaEroganti

        Try
            Dim F As New clsFiliali(Erogante, "")

            ReDim DescrOrdinamenti(Livello).Descr(255)
            E = New clsAnagraficaEroganti(Erogante, 0, "", "")
            Dim table As System.Data.DataTable
            table = F.Filiali
            Select Case Tipo
                Case 0
                    DescrOrdinamenti(Livello).Descr(0) = Nz(E.dataTable.Rows(0).Item("Maen"), "", True)
                    E = Nothing
                    For R = 0 To F.Filiali.Rows.Count - 1
                        DescrOrdinamenti(Livello).Descr(Nz(table.Rows(R).Item("Codice"), 0, True)) = Nz(table.Rows(R).Item("Maen"), "", True)
                    Next
                Case 1
                    ' For Tipo 1, the erogante's entry combines trimmed Mail with s21, while
                    ' branches combine trimmed Mail with Vota.
                    DescrOrdinamenti(Livello).Descr(0) = Trim(Nz(E.dataTable(0).Item("Mail"), "", True)) & " " & Nz(E.dataTable(0).Item("s21"), "", True)
                    E = Nothing
                    For R = 0 To F.Filiali.Rows.Count - 1
                        DescrOrdinamenti(Livello).Descr(Nz(table.Rows(R).Item("Codice"), 0, True)) = Trim(Nz(table.Rows(R).Item("Mail"), "", True)) & " " & Nz(table.Rows(R).Item("Vota"), "", True)
                    Next
                Case 2 ' 1026
                    DescrOrdinamenti(Livello).Descr(0) = Nz(E.dataTable.Rows(0).Item("Main"), "", True)
                    E = Nothing
                    For R = 0 To F.Filiali.Rows.Count - 1
                        DescrOrdinamenti(Livello).Descr(Nz(table.Rows(R).Item("Codice"), 0, True)) = Nz(table.Rows(R).Item("Main"), "", True)
                    Next
            End Select
            table = Nothing
            F = Nothing
        Catch ex As Exception
            RegistraErrore("CaricaFiliali - Livello:" & Livello & " - Erogante:" & Erogante & " - Tipo:" & Tipo, "astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Lookup table from a code, used as the index, to its description text.
    ''' </summary>
    Structure T_Descrizioni
        Dim Descr() As String
    End Structure

    ''' <summary>
    ''' Sort description returned to the caller: Livelli is the number of used levels, NDP holds the
    ''' field codes, DDP their descriptions and Cor the configured "liv" values, all from index 1.
    ''' Stord holds the readable ordering text.
    ''' </summary>
    Structure T_Struct_Ord
        Dim Livelli As Integer
        Dim NDP() As Integer
        Dim DDP() As String
        Dim Cor() As Integer
        Dim Stord As String
    End Structure

End Module
