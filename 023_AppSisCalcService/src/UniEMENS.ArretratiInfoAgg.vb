' Builds `InfoAggCausaliContrib` XML elements and supplies related lookups.
' `CreaElementoInfoAggCausaliContrib` loads per-employee DP values and appends elements to the
' given parent in two passes: first from the module-level cause-code list, then from rows loaded
' by `cls_ANF_Arretrati`. It relies on shared module state (`dom`, `m_Erog_perc`, `AP`, `GenDP`,
' `CodiciCausali`), so `AP.AnagraficaDP` must hold the current employee before the call.
' `CreaImportoArretrati` and `CreaAnnoMeseRifArretrati` are keyed by the same integer indexes and
' map each index to an amount and to a year-month string. The remaining two functions return an
' illness total from `Z_TabMalattia` and pick between a recomputed and a passed-in DP value.
Imports APWUtility
Imports xsd_InpsTest002_defs

Partial Module UniEMENS


    ''' <summary>
    ''' Sums `ND32` over `Z_TabMalattia` rows for the given erogante, employee, month and year of
    ''' `Periodo`, restricted to `CodEvento` 1, 2 or 3. A database error is logged to `ListaErrori`
    ''' instead of being thrown, and the caller then receives 0.
    ''' </summary>
    Private Function RestituisciIndennitaMalattia(CodErogante As Integer, CodDipendente As Integer, Periodo As Date) As Double
        Dim strSQL As String = String.Empty
        Dim myRs As SqlClient.SqlDataReader = Nothing
        Dim IndennitaMalattia As Double = 0

        Try
            strSQL = "SELECT SUM(ISNULL(ND32,0)) as Ind FROM Z_TabMalattia "
            strSQL += " WHERE CodErogante = " & CodErogante
            strSQL += " AND CodDipendente = " & CodDipendente
            ' Month and year are compared as text, with the month zero-padded to two digits; March
            ' becomes '03'.
            strSQL += " AND Mese = '" & Format(Periodo, "MM") & "' AND Anno = '" & Format(Periodo, "yyyy") & "'"
            strSQL += " AND CodEvento IN (1, 2, 3) "
            Call mdlUtilDatabase.EseguiSQLRS(strSQL, myRs, GlobEro.CreateCommand)

            ' An aggregate query returns a single row even when nothing matches, with a NULL sum.
            ' `Nz` is given 0 as the fallback for that case.
            If myRs.Read Then
                IndennitaMalattia = Nz(myRs("Ind"), 0, True)
            End If
            myRs.Close()

        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in RestituisciIndennitaMalattia")
        End Try

        Return IndennitaMalattia
    End Function

    ''' <summary>
    ''' Only the exact uppercase codes "P" and "S" trigger recomputation through
    ''' `TotalizzaPercipiente` for the fiscal code and DP. In that case `ValoreDP` is ignored. Any
    ''' other value, including an empty string, returns `ValoreDP` unchanged.
    ''' </summary>
    Public Function TotalizzaDPCedoliniDoppi(CodErog As Integer, CodFisc As String, DP As String, DP1026 As Integer, DP2200 As String, ValoreDP As Double) As Double

        Select Case DP2200
            Case "P", "S"
                Return TotalizzaPercipiente(CodErog, CodFisc, DP, DP1026)
            Case Else
                Return ValoreDP
        End Select

    End Function


    ''' <summary>
    ''' Returns the DP slot for the index, rounded to two decimals and converted to String. An index
    ''' with no case, or with an empty case body, returns "". For example, index 95 reads slot 3541,
    ''' while indexes 140 to 148 step two slots at a time: 140 reads 3542, 141 reads 3544, and 148
    ''' reads 3558.
    ''' </summary>
    Private Function CreaImportoArretrati(index As Integer, lGenDP() As UtilDatabaseGen.T_GenDP) As String
        Dim valore As String = ""

        Select Case index
            Case 95  '2022-07
                valore = Utilità.Arrotonda(lGenDP(3541).valore, 2)
            Case 96  '2022-08
                valore = Utilità.Arrotonda(lGenDP(3542).valore, 2)
            Case 97  '2022-09
                valore = Utilità.Arrotonda(lGenDP(3543).valore, 2)
            Case 98  '2022-10
                valore = Utilità.Arrotonda(lGenDP(3544).valore, 2)
            Case 99  '2022-11
                valore = Utilità.Arrotonda(lGenDP(3545).valore, 2)
            Case 100  '2022-12
                valore = Utilità.Arrotonda(lGenDP(3546).valore, 2)
            Case 101  '2023-01
                valore = Utilità.Arrotonda(lGenDP(3547).valore, 2)
            Case 102  '2023-02
                valore = Utilità.Arrotonda(lGenDP(3548).valore, 2)
            Case 103  '2023-03
                valore = Utilità.Arrotonda(lGenDP(3549).valore, 2)
            Case 104  '2023-04
                valore = Utilità.Arrotonda(lGenDP(3550).valore, 2)
            Case 105  '2023-05
                valore = Utilità.Arrotonda(lGenDP(3551).valore, 2)
            Case 106  '2023-06
                valore = Utilità.Arrotonda(lGenDP(3552).valore, 2)
            ' VB `Case` blocks do not fall through, so indexes 107, 108 and 109 return "", and
            ' only 110 reads slot 3529.
            Case 107
            Case 108
            Case 109
            Case 110
                valore = Utilità.Arrotonda(lGenDP(3529).valore, 2)
            Case 111  '2023-06
                valore = Utilità.Arrotonda(lGenDP(3562).valore, 2)
            Case 112  '2023-07
                valore = Utilità.Arrotonda(lGenDP(3563).valore, 2)
            Case 113  '2023-08
                valore = Utilità.Arrotonda(lGenDP(3564).valore, 2)
            Case 140 '2024-09
                valore = Utilità.Arrotonda(lGenDP(3542).valore, 2)
            Case 141  '2024-10  
                valore = Utilità.Arrotonda(lGenDP(3544).valore, 2)
            Case 142  '2024-11  
                valore = Utilità.Arrotonda(lGenDP(3546).valore, 2)
            Case 143  '2024-12  
                valore = Utilità.Arrotonda(lGenDP(3548).valore, 2)
            Case 144  '2025-01 
                valore = Utilità.Arrotonda(lGenDP(3550).valore, 2)
            Case 145 '2025-02
                valore = Utilità.Arrotonda(lGenDP(3552).valore, 2)
            Case 146  '2025-03 
                valore = Utilità.Arrotonda(lGenDP(3554).valore, 2)
            Case 147  '2025-04   
                valore = Utilità.Arrotonda(lGenDP(3556).valore, 2)
            Case 148  '2025-05
                valore = Utilità.Arrotonda(lGenDP(3558).valore, 2)
            ' Indexes 149 through 166 have empty bodies and return "".
            Case 149
            Case 150
            Case 151
            Case 152
            Case 153
            Case 154
            Case 155
            Case 156
            Case 157
            Case 158
            Case 159
            Case 160
            Case 161
            Case 162
            Case 163
            Case 164
            Case 165
            Case 166
            Case 167  '2026-01
                valore = Utilità.Arrotonda(lGenDP(3542).valore, 2)
            Case 168  '2026-02
                valore = Utilità.Arrotonda(lGenDP(3544).valore, 2)
            Case 169  '2026-03
                valore = Utilità.Arrotonda(lGenDP(3546).valore, 2)
            Case 170  '2026-04
                valore = Utilità.Arrotonda(lGenDP(3548).valore, 2)
            Case 171  '2026-05
                valore = Utilità.Arrotonda(lGenDP(3550).valore, 2)
            Case 172  '2026-06
                valore = Utilità.Arrotonda(lGenDP(3552).valore, 2)
            ' Indexes 173 and 174 return "". Indexes 176 to 181 read the same slots as 167 to 172,
            ' so 176 and 167 both give slot 3542.
            Case 173
            Case 174
            Case 175  '2026-08
                valore = Utilità.Arrotonda(lGenDP(3556).valore, 2)
            Case 176  '2026-01
                valore = Utilità.Arrotonda(lGenDP(3542).valore, 2)
            Case 177  '2026-02    
                valore = Utilità.Arrotonda(lGenDP(3544).valore, 2)
            Case 178  '2026-03   
                valore = Utilità.Arrotonda(lGenDP(3546).valore, 2)
            Case 179  '2026-04  
                valore = Utilità.Arrotonda(lGenDP(3548).valore, 2)
            Case 180 '2026-05 
                valore = Utilità.Arrotonda(lGenDP(3550).valore, 2)
            Case 181  '2026-06 
                valore = Utilità.Arrotonda(lGenDP(3552).valore, 2)
            Case 182 '2026-07
                valore = Utilità.Arrotonda(lGenDP(3554).valore, 2)

        End Select

        Return valore
    End Function

    ''' <summary>
    ''' Gives the yyyy-MM string for the same index keys used by `CreaImportoArretrati`, with the
    ''' same empty cases returning "". It therefore pairs with that function index by index.
    ''' </summary>
    Private Function CreaAnnoMeseRifArretrati(index As Integer) As String
        Dim valore As String = ""

        Select Case index
            Case 95
                valore = "2022-07"
            Case 96
                valore = "2022-08"
            Case 97
                valore = "2022-09"
            Case 98
                valore = "2022-10"
            Case 99
                valore = "2022-11"
            Case 100
                valore = "2022-12"
            Case 101
                valore = "2023-01"
            Case 102
                valore = "2023-02"
            Case 103
                valore = "2023-03"
            Case 104
                valore = "2023-04"
            Case 105
                valore = "2023-05"
            Case 106
                valore = "2023-06"
            ' Indexes 107 to 110 return "". Index 111 returns the same string as 106.
            Case 107
            Case 108
            Case 109
            Case 110
            Case 111
                valore = "2023-06"
            Case 112
                valore = "2023-07"
            Case 113
                valore = "2023-08"
            Case 140
                valore = "2024-09"
            Case 141
                valore = "2024-10"
            Case 142
                valore = "2024-11"
            Case 143
                valore = "2024-12"
            Case 144
                valore = "2025-01"
            Case 145
                valore = "2025-02"
            Case 146
                valore = "2025-03"
            Case 147
                valore = "2025-04"
            Case 148
                valore = "2025-05"
            Case 149
            Case 150
            Case 151
            Case 152
            Case 153
            Case 154
            Case 155
            Case 156
            Case 157
            Case 158
            Case 159
            Case 160
            Case 161
            Case 162
            Case 163
            Case 164
            Case 165
            Case 166
            Case 167
                valore = "2026-01"
            Case 168
                valore = "2026-02"
            Case 169
                valore = "2026-03"
            Case 170
                valore = "2026-04"
            Case 171
                valore = "2026-05"
            Case 172
                valore = "2026-06"
            Case 173
            Case 174
            Case 175
                valore = "2026-08"
            ' Indexes 176 to 181 return the same strings as 167 to 172.
            Case 176
                valore = "2026-01"
            Case 177
                valore = "2026-02"
            Case 178
                valore = "2026-03"
            Case 179
                valore = "2026-04"
            Case 180
                valore = "2026-05"
            Case 181
                valore = "2026-06"
            Case 182
                valore = "2026-07"
        End Select

        Return valore
    End Function


    ''' <summary>
    ''' Returns True once at least one element has been started. If an exception is caught, elements
    ''' already appended to `Parent` stay in place and the current value of `found` is returned.
    ''' </summary>
    Private Function CreaElementoInfoAggCausaliContrib(ByRef Parent As Xml.XmlElement) As Boolean

        ' This local array holds the DP values for this employee and is distinct from the
        ' module-level `GenDP` read further down.
        Dim lGenDP(Costanti_VarGlob.MaxDP) As UtilDatabaseGen.T_GenDP

        Dim found As Boolean = False
        Dim element, child As Xml.XmlElement

        Try
            ' Reading `Rows(0)` needs at least one row in `AnagraficaDP`. With none, the exception
            ' is caught, nothing is appended and the function returns False.
            Call UtilDatabaseGen.CaricaDPGen(m_Erog_perc.Erogante, 1, lGenDP, AP.AnagraficaDP.Rows(0).Item("CodDipendente"))

            'Ciclo x ogni possibile valore di CodiceCausale

            CodiciCausali = CreaListaCodiciCausali(lGenDP)
            ' Position `i` in `CodiciCausali` also keys `ValoreFogliaIdentMotivoUtilizzoCausale`,
            ' `CreaFogliaAnnoMeseRif`, `CreaFogliaBaseRif` and `CreaFogliaImportoAnnoMeseRif`, so
            ' list order must stay aligned with those helpers.
            For i = 0 To UBound(CodiciCausali)
                If CodiciCausali(i) <> "" Then
                    found = True
                    element = dom.CreateElement("InfoAggCausaliContrib")
                    child = dom.CreateElement("CodiceCausale")
                    child.InnerText = CodiciCausali(i)
                    element.AppendChild(child)
                    child = Nothing
                    ' Each value returned for this position becomes its own
                    ' `IdentMotivoUtilizzoCausale` child.
                    For Each str As String In ValoreFogliaIdentMotivoUtilizzoCausale(i, lGenDP)
                        child = dom.CreateElement("IdentMotivoUtilizzoCausale")
                        Select Case CodiciCausali(i)
                            ' For these two codes the first three characters are dropped, so
                            ' "ABC123" becomes "123". A value shorter than three characters
                            ' throws, which ends both passes through the outer `Catch`.
                            Case "0058", "E777"
                                child.InnerText = str.Substring(3)
                            Case Else
                                child.InnerText = str
                        End Select

                        Dim TipoIdent As String = TipoIdentMotivoUtilizzo(i, str)
                        ' The attribute is set only when `TipoIdentMotivoUtilizzo` returns a
                        ' non-empty value.
                        If TipoIdent <> String.Empty Then child.SetAttribute("TipoIdentMotivoUtilizzo", TipoIdent)
                        element.AppendChild(child)
                        child = Nothing
                    Next
                    ' Append order fixes the child order in the output: code, identifiers,
                    ' `AnnoMeseRif`, `BaseRif`, then amount.
                    child = dom.CreateElement("AnnoMeseRif")
                    child.InnerText = CreaFogliaAnnoMeseRif(i)
                    element.AppendChild(child)
                    child = Nothing
                    child = dom.CreateElement("BaseRif")
                    child.InnerText = CreaFogliaBaseRif(i, lGenDP)
                    ' `BaseRif` is left out when empty, while `AnnoMeseRif` and
                    ' `ImportoAnnoMeseRif` are appended even if empty.
                    If child.InnerText <> "" Then element.AppendChild(child)
                    child = Nothing
                    child = dom.CreateElement("ImportoAnnoMeseRif")
                    child.InnerText = CreaFogliaImportoAnnoMeseRif(i, lGenDP)
                    element.AppendChild(child)
                    child = Nothing
                    Parent.AppendChild(element)
                End If
            Next

            ' The second pass loads rows for the erogante, the same employee and the UniEMENS
            ' period formatted as "MM/yyyy". Every row yields one element.
            Dim DBMalattia As cls_ANF_Arretrati = New cls_ANF_Arretrati
            DBMalattia.CaricaDati(m_Erog_perc.Erogante, AP.AnagraficaDP.Rows(0).Item("CodDipendente"), Format(sc_SisCalc.g_chiamata.p_Parametri.PeriodoUniEMENS, "MM/yyyy"))

            For Each t_Malattia In DBMalattia.L_ANF_Arretrati
                found = True
                element = dom.CreateElement("InfoAggCausaliContrib")
                child = dom.CreateElement("CodiceCausale")
                Dim txt As String

                ' The debit code is preferred and the credit code is used only when the debit code
                ' is empty. If both are empty, `CodiceCausale` is omitted but the element is still
                ' built.
                If t_Malattia.CodiceCausaleDebito <> "" Then
                    txt = t_Malattia.CodiceCausaleDebito
                    child.InnerText = txt
                Else
                    txt = t_Malattia.CodiceCausaleCredito
                    child.InnerText = txt
                End If

                If child.InnerText <> "" Then element.AppendChild(child)
                child = Nothing
                child = dom.CreateElement("IdentMotivoUtilizzoCausale")

                Select Case txt
                    Case "GI36", "GI48", "INDO", "ED23", "EG36", "EG48"
                        ' For the listed codes, slot 2460 of the module-level `GenDP` is used when
                        ' it parses as a date, written as yyyyMMdd. Otherwise the row's own
                        ' identifier is used.
                        If IsDate(GenDP(2460).valore) Then
                            child.InnerText = Format(CDate(GenDP(2460).valore), "yyyyMMdd")
                        Else
                            child.InnerText = t_Malattia.IdentMotivoUtilizzoCausale
                        End If
                    Case Else
                        child.InnerText = t_Malattia.IdentMotivoUtilizzoCausale
                End Select
                If child.InnerText <> "" Then element.AppendChild(child)

                child = Nothing
                child = dom.CreateElement("AnnoMeseRif")
                Dim Annomese As String
                Annomese = t_Malattia.Periodo
                ' `Mid` is 1-based, so for a period laid out as dd/MM/yyyy, characters 7 to 10
                ' give the year and 4 to 5 the month, producing yyyy-MM. An empty period stays
                ' empty.
                If Annomese <> "" Then Annomese = Mid(Annomese, 7, 4) & "-" & Mid(Annomese, 4, 2)
                child.InnerText = Annomese
                element.AppendChild(child)

                child = Nothing
                child = dom.CreateElement("ImportoAnnoMeseRif")
                ' A non-numeric amount produces an empty `ImportoAnnoMeseRif`, which is still
                ' appended.
                If IsNumeric(t_Malattia.Importo) Then
                    child.InnerText = Utilità.Arrotonda(t_Malattia.Importo, 2)
                Else
                    child.InnerText = ""
                End If
                element.AppendChild(child)
                child = Nothing
                Parent.AppendChild(element)
            Next

        Catch ex As Exception
            ' Any exception stops both passes at that point and is recorded in `ListaErrori`
            ' rather than rethrown.
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaElementoInfoAggCausaliContrib")
        End Try
        Return found

    End Function

End Module
