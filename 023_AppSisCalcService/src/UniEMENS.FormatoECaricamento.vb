' Turns amounts and dates into the forms UniEMENS output expects, resets the running totals, loads
' an employer's tables and employee codes, and turns 600 transcoding rows into XML elements. The
' methods share module-level state: the TNumDP, CNumDP, ONumDP, m_1413 and TotCIG arrays, the
' GenDP and TS stores, the ElencoDIP and ElencoCCC code strings, the dom document and ListaErrori.
' Each method catches its own exceptions and adds the message to ListaErrori instead of throwing.
' AzzeraTotalizzatori clears TNumDP, so totals must be built after it runs and before
' Trascodifica600 reads them.
Imports APWUtility.Utilità
Imports System.Linq.Enumerable
Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports RenvoLin
Imports System.Math
Imports APWUtility

Partial Module UniEMENS

#Region "Struttura tabella T_TabSerDati"
#End Region
#Region "Inizio elaborazione mese"
#End Region
#Region "Cambio matricola prinp"

#End Region

    ''' <summary>Rispetta le specifiche CHECK di EMENS</summary>
    ''' <param name="Tipo">Enum Tipo dati da verificare</param>
    Private Sub FormattaValore(ByVal Tipo As Integer, ByVal rq As cls_M_Uniemens.T_UniEMENS, ByRef Valore As Object)
        ' On any exception the message, the DP and the level/order are added to ListaErrori, and
        ' Valore keeps whatever value it had reached.
        Try

            Select Case Tipo
                Case enumEMNError.TipoCorrAlfNum           'Corrispondenza alfanumerica
                    ' The value is kept only when the field is mandatory, or optional and
                    ' negative. It is rounded by Format "0", taken with Int and made positive, so
                    ' -3.6 gives "-4", then -4, then 4. Optional zero or positive values become
                    ' Nothing.
                    If rq.Obbligatorio = 1 Or (rq.Obbligatorio = 0 And Valore < 0) Then
                        Valore = Math.Abs(Int(Format(Valore, "0")))
                    Else
                        Valore = Nothing
                    End If
                Case enumEMNError.Privacy                  'Privacy
                    If Valore <> "" Then
                        ' Cuts the text to LunghMax characters, with 50 as the default Nz applies.
                        ' Empty text is left as it is.
                        Valore = Strings.Left(Valore, Nz(rq.LunghMax, 50, True))
                    End If
                Case enumEMNError.Arrotondamento_zero_dec  'Arrotondamento a zero decimali
                    ' Rounds to a whole number with no other checks, so a value that is not
                    ' numeric fails in CDbl and is logged.
                    Valore = Arrotonda(CDbl(Valore), 0)
                Case enumEMNError.Intero                   'Intero
                    ' Mandatory fields and optional non-zero values are rounded. Optional zero
                    ' values go to the DP-specific rules in the Else branch.
                    If rq.Obbligatorio = 1 Or (rq.Obbligatorio = 0 And Valore <> 0) Then
                        If rq.DP = "859" Then
                            ' For DP 859 a positive fraction is raised to 1 so that rounding
                            ' cannot turn it into zero, for example 0.4 gives 1 instead of 0.
                            If Valore > 0 And Valore < 1 Then
                                Valore = 1
                            End If
                        End If
                        ' The Decimali flag picks 2 or 0 decimals. Any negative result is then set
                        ' to 0.
                        If Nz(rq.Decimali, False, True) Then
                            Valore = Arrotonda(CDbl(Valore), 2)
                        Else
                            Valore = Arrotonda(CDbl(Valore), 0)
                        End If
                        If Valore < 0 Then
                            Valore = 0
                        End If
                    Else
                        'DP convenzionali 1734 e 1027
                        If rq.DP = "1027" Then
                            ' Characters 5-6 of Periodo choose the case. An optional zero for DP
                            ' 1027 is written only when they are "02" and is cleared otherwise. An
                            ' optional zero for any DP other than 1027 and 1734 keeps its value.
                            Select Case Strings.Mid(g_chiamata.p_Parametri.Periodo, 5, 2)
                                Case "02"
                                    Valore = Arrotonda(CDbl(Valore), 0)
                                    If Valore < 0 Then
                                        Valore = 0
                                    End If
                                Case Else
                                    Valore = Nothing
                            End Select
                        ElseIf rq.DP = "1734" Then
                            Select Case Strings.Mid(g_chiamata.p_Parametri.Periodo, 5, 2)
                                Case "03"
                                    ' DP 1734 is written as an optional zero only when characters
                                    ' 5-6 of Periodo are "03" and GenDP(217) holds "S". In every
                                    ' other case it becomes Nothing.
                                    If GenDP(217).valore = "S" Then
                                        Valore = Arrotonda(CDbl(Valore), 0)
                                        If Valore < 0 Then
                                            Valore = 0
                                        End If
                                    Else
                                        Valore = Nothing
                                    End If
                                Case Else
                                    Valore = Nothing
                            End Select
                        End If
                    End If
                Case enumEMNError.Imponibile       'è diviso in due pezzi
                    ' Scales to hundredths and keeps the whole part, so 123.456 gives 12345. Int
                    ' rounds down, so negative values move away from zero.
                    Valore = Int(Valore * 100)
                Case enumEMNError.AnnoRef          'Anno di Riferimento
                    ' Keeps characters 4-5; for a "dd/mm/yyyy" string these are the two mm digits.
                    Valore = Mid(Valore, 4, 2)
                Case enumEMNError.MeseRef          'Mese di Riferimento
                    If ValoreValido(Valore) Then
                        ' Rearranges "dd/mm/yyyy" into "yyyy-mm-dd". Values that ValoreValido
                        ' rejects are left unchanged.
                        Valore = Right(Valore, 4) & "-" & Mid(Valore, 4, 2) & "-" & Left(Valore, 2)
                    End If

                Case enumEMNError.DataCert             'Data di certificazione "gg"
                    ' Keeps the first two characters, the dd part of a "dd/mm/yyyy" string.
                    Valore = Left(Valore, 2)
                Case enumEMNError.DataRel              'Data di certificazione "--mm-gg"
                    If Valore <> String.Empty Then
                        ' Builds "--mm-dd" from "dd/mm/yyyy". An empty string is left empty.
                        Valore = "--" & Mid(Valore, 4, 2) & "-" & Left(Valore, 2)
                    End If
                Case enumEMNError.DataProtocollo       'Data di certificazione "yyyy-mm"
                    If Valore <> String.Empty Then
                        ' Builds "yyyy-mm" from "dd/mm/yyyy" by taking the last four characters
                        ' and characters 4-5.
                        Valore = Right(Valore, 4) & "-" & Mid(Valore, 4, 2)
                    End If

                Case enumEMNError.DataConvertiInIntero
                    If IsNumeric(Valore) Then
                        ' Rounds to two decimals and then scales to a whole count of hundredths,
                        ' so 12.3 gives 1230. Any value that is not numeric becomes 0.
                        Valore = CLng(Arrotonda(CDbl(Valore), 2) * 100)
                    Else
                        Valore = 0
                    End If

            End Select

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in FormattaValore" & vbCrLf & _
                            "DP: " & rq.DP & vbCrLf & _
                            "Livello: " & rq.Livello & "-" & rq.Ordinamento)
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub AzzeraTotalizzatori()
        Dim i As Integer
        Dim rsTr As List(Of cls_M_600_Trascodifica.T_600_Trascodifica)
        Try

            ' Clears every per-run counter so that totals from an earlier run are not carried into
            ' this one.
            m_ndenind = 0
            For i = LBound(TNumDP) To UBound(TNumDP)
                TNumDP(i) = 0
            Next
            For i = LBound(CNumDP) To UBound(CNumDP)
                CNumDP(i) = 0
            Next
            For i = LBound(ONumDP) To UBound(ONumDP)
                ONumDP(i) = False
            Next
            For i = LBound(m_1413) To UBound(m_1413)
                m_1413(i) = 0
            Next

            ' Only transcoding rows with Operazione "T" mark their DP slots in ONumDP. A DP number
            ' that is null or zero is skipped. Each DP number is used directly as an ONumDP index,
            ' so a number outside its bounds raises an error. The error is logged and the
            ' remaining rows are not processed.
            rsTr = c600Trascodifica.L_600_Trascodifica.FindAll(Function(x) x.Operazione.Equals("T"))

            For Each rt In rsTr
                If Nz(rt.DPContributo, 0, True) <> 0 Then
                    ONumDP(rt.DPContributo) = True
                End If
                If Nz(rt.DPImponibile, 0, True) <> 0 Then
                    ONumDP(rt.DPImponibile) = True
                End If
                If Nz(rt.NumGGOre, 0, True) <> 0 Then
                    ONumDP(rt.NumGGOre) = True
                End If
            Next

            ' ReDim without Preserve creates TotCIG again with empty elements, sized to the upper
            ' bound of AutCIG.
            ReDim TotCIG(UBound(AutCIG))

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in AzzeraTotalizzatori")
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' La funzione legge i dati generali dell'erogante, le contribuzioni sindacali ed i dipendenti
    ''' </summary>
    Private Function CaricaErogante() As Boolean
        ' A buffer indexed by DP number, up to MaxDP. It is reused for every percipient in the
        ' loop below.
        Dim DipCorrenti() As UtilDatabaseGen.T_GenDP = New UtilDatabaseGen.T_GenDP(Costanti_VarGlob.MaxDP) {}
        Dim primogiro As Boolean

        primogiro = True

        Try
            AE.Init(m_Erog_perc.Erogante, 0, "", "")
            ''Se la tabella NON ha record esci
            CaricaErogante = (AE.dataTable.Rows.Count > 0)
            If AE.dataTable.Rows.Count = 0 Then
                Exit Function
            End If


            ' Loads the employer's auxiliary tables before the StorniDiMassa check, so they are
            ' available even when the rest is skipped.
            AM.CaricaAusMese((m_Erog_perc.Erogante))

            'Leggo la tabella P_TabCodTR
            cTabCodTR.CaricaDati(m_Erog_perc.Erogante)
            rCotr = cTabCodTR.L_TabCodTR

            cTabMansioni.CaricaDati(m_Erog_perc.Erogante)
            'Leggo la tabella P_AnagraficaPercipiente 
            cAnaDP.CaricaDati(m_Erog_perc.Erogante)

            cTabCauPre.CaricaDati(m_Erog_perc.Erogante)

            cTabCIG.CaricaDati(m_Erog_perc.Erogante)

            ' Only when the Stdm flag is set does the function load TS, check ORD causals and
            ' build the code lists. Otherwise it returns True once the tables are loaded.
            If Nz(AE.dataTable.Rows(0).Item("Stdm"), False, True) Then
                'Se P_AnagraficaEroganti.StorniDiMassa = 1 carica i dati gen dell'erogante in TS
                CaricaGenPerc()

                '--- 29/01/2019 --- Chiesto di aggiungere questo controllo ---
                'Per considerare un erogante provider va aggiunta alla P_TabCauPre una causale valida di tipo ORD
                'indipendente dal fatto che nella P_TabCIG ci siano dei centroservizi associati all'erogante

                Dim Gen As Boolean = False
                ' This local cTabCauPre hides the one loaded above, and it is loaded again just
                ' for the ORD check.
                Dim cTabCauPre As New cls_TabCauPre

                cTabCauPre.CaricaDati(m_Erog_perc.Erogante)
                ' When no ORD causal is found, Gen stays False and a message is logged, but
                ' loading goes on.
                If Not IsNothing(cTabCauPre.L_TabCauPre.Find(Function(x) x.Tipo.Equals("ORD")).Tipo) Then
                    Gen = True
                End If
                If Gen = False Then
                    ListaErrori.Add("Nessuna causale valida di tipo ORD per l'erogante " & m_Erog_perc.Erogante)
                End If
                '-------------------------------------------------------------------------

                cTabFiliali.CaricaDati(m_Erog_perc.Erogante)
                rsFili = cTabFiliali.L_TabFiliali

                'Ricreo la lista dei percipienti degli eroganti in funzione dell'ordinamento indicato su P_AnagraficaEroganti
                m_Erog_perc.ListaPercipienti = OrdinamentoElaborati(16, m_Erog_perc.Erogante, 1, Ordi, m_Erog_perc.ListaPercipienti, Nothing, False)

                ' An empty list sets the result to False. The loop below then does nothing, and
                ' the check after it exits.
                If m_Erog_perc.ListaPercipienti.Count = 0 Then 'Non ci sono elaborati
                    CaricaErogante = False
                End If
                ElencoDIP = ""  'Elenco dei codici dipendenti
                ElencoCCC = ""  'Elenco dei codici collaboratori coordinati e continuativi
                For Each a As Integer In m_Erog_perc.ListaPercipienti
                    ' Percipients that PercipienteValido rejects are skipped. For the others, the
                    ' listed DPs are loaded into DipCorrenti, and DP 1065 decides which list the
                    ' code goes to.
                    If PercipienteValido(m_Erog_perc.Erogante, a) Then
                        'Carico i valori 
                        UtilDatabaseGen.CaricaValoriDPGen(m_Erog_perc.Erogante, a, "573,576,577,578,579,998,1022,1026,1065,2200", DipCorrenti, 1)
                        Select Case DipCorrenti(1065).valore
                            Case 1, 2  'Tipologia rapporto 1=dip; 2=parasubordinato
                                If DipCorrenti(1065).valore = 1 Then
                                    ' Employees (type 1) are listed only when the cessation type
                                    ' is blank, "P", "0" or "D". Type "S" and any other value
                                    ' leave them out. Parasubordinates (type 2) are always listed.
                                    Select Case Strings.Trim(DipCorrenti(2200).valore) 'Tipo cessazione
                                        Case "", "P", "0", "D"   'P=Presenza
                                            ' Codes are joined with no separator, each formatted
                                            ' with FormatPerc.
                                            ElencoDIP = ElencoDIP & Format(a, Costanti_VarGlob.FormatPerc)
                                        Case "S"  'Il dip NON è Cancellabile
                                        Case Else
                                    End Select
                                Else
                                    ElencoDIP = ElencoDIP & Format(a, Costanti_VarGlob.FormatPerc)
                                    'Gestione dei dati di testa
                                End If
                                ' The first type 1 or 2 percipient sets the INPS matricola and
                                ' GenDP(1026), and clears m_CambiaMatricola. This check sits
                                ' outside the cessation filter, so the percipient may be one that
                                ' was not added to ElencoDIP.
                                If primogiro Then
                                    m_Matricola = DipCorrenti(1026).valore 'Matricola INPS
                                    GenDP(1026).valore = DipCorrenti(1026).valore
                                    m_CambiaMatricola = False
                                    primogiro = False
                                End If

                            Case 100  'collaboratori coordinati e continuativi
                                ' Type 100 codes go to ElencoCCC. Any other type is ignored.
                                ElencoCCC = ElencoCCC & Format(a, Costanti_VarGlob.FormatPerc)
                        End Select
                    End If
                Next
                ' With no employee and no collaborator codes, the result is False.
                If ElencoDIP = "" And ElencoCCC = "" Then
                    CaricaErogante = False
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ' After an exception the result is whatever value it held when the exception occurred.
            ListaErrori.Add(ex.Message & " in CaricaErogante")
        End Try
    End Function
    Private Function PercipienteValido(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As Boolean
        Dim Rs As SqlClient.SqlDataReader = Nothing
        PercipienteValido = False
        Try
            ' Only the PensioneSostitutiva XML type requires, for this percipient, at least one
            ' P_GesPresenzeLU row in the UniEMENS period (as "MM/yyyy") whose code is a CIG-type
            ' causal of the same employer. Every other type accepts the percipient.
            Select Case g_chiamata.p_Parametri.TipoXML
                Case EnumTipoUniEMENS.PensioneSostitutiva
                    EseguiSQLRS("SELECT COUNT(*) AS C FROM P_GesPresenzeLU" & _
                                " WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDipendente & _
                                " AND Peri = '" & Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "MM/yyyy") & "' AND Codi IN " & _
                                " (SELECT Codi FROM P_TabCauPre WHERE CodErogante = " & CodErogante & " AND Tipo = 'CIG')", Rs, GlobEro.CreateCommand)
                    ' AndAlso stops the count from being read when the reader returns no row.
                    If Rs.Read AndAlso Rs("C") > 0 Then
                        PercipienteValido = True
                    End If
                Case Else
                    PercipienteValido = True
            End Select
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in PercipienteValido")
        Finally
            ' The reader is closed on success and on failure. After an exception the result stays
            ' False.
            If Rs IsNot Nothing Then Rs.Close()
        End Try
    End Function
    ''' <summary>Carica in TS i dati generali dell'erogante dalla tabella P_TabSerDati
    ''' </summary>
    Private Sub CaricaGenPerc()
        Dim cTabSerDati As New cls_TabSerDati
        Dim rsDati As New List(Of cls_TabSerDati.T_TabSerDati)

        Try
            cTabSerDati.CaricaDati(m_Erog_perc.Erogante)
            rsDati = cTabSerDati.L_TabSerDati
            For Each rs In rsDati
                ' Each row writes its Impo and Deco into the TS cell at (IDRi, IDCo). If two rows
                ' share a cell, the later row overwrites the earlier one.
                TS(rs.IDRi, rs.IDCo).v = rs.Impo
                TS(rs.IDRi, rs.IDCo).D = rs.Deco
            Next
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaGenPerc")
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one element was written, and False when none was written or an
    ''' error occurred before any was written.
    ''' </summary>
    Private Function Trascodifica600(ByVal origine As Integer, ByVal Parent As System.Xml.XmlElement) As Boolean
        Dim oXML As System.Xml.XmlElement
        Dim oElem As System.Xml.XmlElement
        Dim i As Integer
        Dim o As String
        Dim gruppo As String = ""
        Dim elemento As Boolean = False

        Dim rsTr As List(Of cls_M_600_Trascodifica.T_600_Trascodifica)
        oXML = Parent

        Try
            ' Takes the transcoding rows for the given origin. Rows outside their validity period
            ' are skipped.
            rsTr = c600Trascodifica.L_600_Trascodifica.FindAll(Function(x) x.Origine = origine)

            For Each rt In rsTr
                If VerificaValiditaPeriodo(rt.Inizio, rt.Fine) Then
                    o = rt.Ordinamento
                    ' Ordinamento is a string of digits that sets the order of the elements: "213"
                    ' writes contributo, then codice, then imponibile. The loop starts at 0, so
                    ' the i > 0 check keeps positions 1 to Len. The digit 0 writes nothing. A
                    ' character that is not a digit fails the conversion in Select Case and is
                    ' logged.
                    For i = 0 To Len(o)
                        If i > 0 Then
                            Select Case Mid(o, i, 1)
                                Case 0
                                Case 1 'DPCodice
                                    If IsNumeric(rt.DPCodice) Then
                                        ' The code element is written only when the total for
                                        ' DPCodice is not zero.
                                        If TNumDP(rt.DPCodice) <> 0 Then
                                            oElem = dom.CreateElement(rt.SDPCodice)
                                            oElem.InnerText = rt.Codice
                                            oXML.AppendChild(oElem)
                                            oElem = Nothing
                                            Trascodifica600 = True
                                            elemento = True
                                        End If
                                    End If
                                Case 2 'DPContributo
                                    If IsNumeric(rt.DPContributo) Then
                                        ' The amount is written when its own total, or the total
                                        ' for the code, is not zero. Codifica "S" rounds it to
                                        ' whole units, and any other value keeps two decimals.
                                        If TNumDP(rt.DPContributo) <> 0 Or TNumDP(rt.DPCodice) <> 0 Then
                                            oElem = dom.CreateElement(rt.SDPContributo)
                                            Select Case rt.Codifica
                                                Case "S"
                                                    oElem.InnerText = Arrotonda(TNumDP(rt.DPContributo), 0)
                                                Case Else
                                                    oElem.InnerText = Arrotonda(TNumDP(rt.DPContributo), 2)
                                            End Select
                                            oXML.AppendChild(oElem)
                                            oElem = Nothing
                                            Trascodifica600 = True
                                            elemento = True
                                        End If
                                    End If
                                Case 3 'DPImponibile
                                    If IsNumeric(rt.DPImponibile) Then
                                        ' The taxable amount and the days/hours below follow the
                                        ' same rule as the amount, but are always rounded to whole
                                        ' units.
                                        If TNumDP(rt.DPImponibile) <> 0 Or TNumDP(rt.DPCodice) <> 0 Then
                                            oElem = dom.CreateElement(rt.SDPImponibile)
                                            oElem.InnerText = Arrotonda(TNumDP(rt.DPImponibile), 0)
                                            oXML.AppendChild(oElem)
                                            oElem = Nothing
                                            Trascodifica600 = True
                                            elemento = True
                                        End If
                                    End If
                                Case 4 'Gio 
                                    If IsNumeric(rt.NumGGOre) Then
                                        If TNumDP(rt.NumGGOre) <> 0 Or TNumDP(rt.DPCodice) <> 0 Then
                                            oElem = dom.CreateElement(rt.SNumGGOre)
                                            oElem.InnerText = Arrotonda(TNumDP(rt.NumGGOre), 0)
                                            oXML.AppendChild(oElem)
                                            oElem = Nothing
                                            Trascodifica600 = True
                                            elemento = True
                                        End If
                                    End If
                            End Select
                        End If
                    Next i
                End If
                If elemento Then
                    ' Once a row has written at least one element, the current group is appended
                    ' under Parent's parent. This is Parent itself on the first pass, so it is
                    ' moved to the end. A new empty element with Parent's name then takes the next
                    ' row's elements, so each row with output gets its own group.
                    Parent.ParentNode.AppendChild(oXML)
                    gruppo = Parent.Name
                    oXML = Nothing
                    oXML = dom.CreateElement(gruppo)
                    elemento = False
                End If
            Next
            If gruppo <> "" Then
                ' A final group is appended only if it holds children, so no empty group is
                ' written.
                If oXML.ChildNodes.Count <> 0 Then Parent.ParentNode.AppendChild(oXML)
            End If

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in Trascodifica600")
        End Try
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
End Module
