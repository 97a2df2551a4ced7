' Provides two helpers for the UniEMENS module: one collects the fiscal codes of an employee's
' family members, the other builds the year-month reference string for a leaf identified by
' position. The family list is loaded for the current payer and the first employee row, then
' filtered and sorted. Failures are logged to the shared ListaErrori rather than raised. The
' reference month depends first on the causal code at that position of CodiciCausali, then often
' on the position itself, and otherwise falls back to the UniEMENS period.
Imports System.Data
Imports System.Data.SqlClient
Imports RenvoLin
Imports QUARETROUtility

Partial Module UniEMENS


    ''' <summary>
    ''' Returns the CoFi values in the order set by the filter and sort below. On an exception it
    ''' returns whatever was collected so far, usually an empty list.
    ''' </summary>
    Private Function EstraiCFFigli() As List(Of String)
        Dim azFigli As New cls_Z_AnaFami
        Dim CFFigli As New List(Of String)
        Try
            ' The employee code comes from the first row of AP.AnagraficaDP, so an empty table
            ' throws here and ends in the Catch with an empty result.
            Dim ritorno As List(Of cls_Z_AnaFami.T_AnaFami) = azFigli.CaricaDati(m_Erog_perc.Erogante, CInt(AP.AnagraficaDP.Rows(0).Item("CodDipendente")))
            ' Keeps records with Progr above 1 and C1 equal to 1. Because this uses And, both
            ' conditions are evaluated for every record.
            Dim TempRitorno As List(Of cls_Z_AnaFami.T_AnaFami) = ritorno.FindAll(Function(x) x.Progr > 1 And x.C1 = 1)
            ' The descending order on DataNascita fixes the position each code takes in the
            ' returned list.
            TempRitorno = TempRitorno.OrderByDescending(Function(y) y.DataNascita).ToList

            For Each f In TempRitorno
                CFFigli.Add(f.CoFi)
            Next
        Catch ex As Exception
            ' The error is recorded with the method name and not rethrown, so callers must check
            ' ListaErrori to tell a failure apart from having no matching records.
            ListaErrori.Add(ex.Message & " in EstraiCFFigli")
        End Try
        Return CFFigli
    End Function

    ''' <summary>
    ''' Builds a yyyy-MM string for the causal code at position index of CodiciCausali. Codes whose
    ''' inner Select lacks a Case Else return an empty string for any position they do not list; for
    ''' example, L024 at index 15 gives an empty string.
    ''' </summary>
    Private Function CreaFogliaAnnoMeseRif(index As Integer) As String
        Dim strRitorno As String = ""
        Select Case CodiciCausali(index)
            Case "L537", "L539"
                Dim DaEstrarre As String = Utilità.CalcolaMesePrecedente(g_chiamata.p_Parametri.PeriodoUniEMENS, "D")
                ' The slicing expects a day-month-year string: for 01/03/2024, Right gives 2024
                ' and Mid from character 4 gives 03, producing 2024-03.
                strRitorno = Right(DaEstrarre, 4) & "-" & Mid(DaEstrarre, 4, 2)
            Case "L024", "L026"
                ' Positions come in pairs two apart: 14 and 16 take the current period, while
                ' 17/19, 20/22 and 23/25 take fixed months of 2022.
                Select Case index '14 -> 25
                    Case 14, 16
                        strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
                    Case 17, 19
                        strRitorno = "2022-01"
                    Case 20, 22
                        strRitorno = "2022-02"
                    Case 23, 25
                        strRitorno = "2022-03"
                End Select
            Case "L025"
                ' Always December of the period's year; a 2024-05 period gives 2024-12.
                strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy") & "-12"
            Case "M026"
                ' This block and the similar ones that follow map six consecutive positions to
                ' January through June 2022; for example, index 30 gives 2022-03.
                Select Case index '28 -> 33
                    Case 28
                        strRitorno = "2022-01"
                    Case 29
                        strRitorno = "2022-02"
                    Case 30
                        strRitorno = "2022-03"
                    Case 31
                        strRitorno = "2022-04"
                    Case 32
                        strRitorno = "2022-05"
                    Case 33
                        strRitorno = "2022-06"
                End Select
            Case "L027", "L028", "M027", "M032"
                Select Case index '34 -> 39
                    Case 34
                        strRitorno = "2022-01"
                    Case 35
                        strRitorno = "2022-02"
                    Case 36
                        strRitorno = "2022-03"
                    Case 37
                        strRitorno = "2022-04"
                    Case 38
                        strRitorno = "2022-05"
                    Case 39
                        strRitorno = "2022-06"
                End Select
            Case "L029", "L030", "M029", "M030", "M031", "M037", "M033", "M034"
                Select Case index '40 -> 45
                    Case 40
                        strRitorno = "2022-01"
                    Case 41
                        strRitorno = "2022-02"
                    Case 42
                        strRitorno = "2022-03"
                    Case 43
                        strRitorno = "2022-04"
                    Case 44
                        strRitorno = "2022-05"
                    Case 45
                        strRitorno = "2022-06"
                End Select
            Case "M036"
                Select Case index
                    Case 46
                        strRitorno = "2022-01"
                    Case 47
                        strRitorno = "2022-02"
                    Case 48
                        strRitorno = "2022-03"
                    Case 49
                        strRitorno = "2022-04"
                    Case 50
                        strRitorno = "2022-05"
                    Case 51
                        strRitorno = "2022-06"
                End Select
            Case "L096"
                ' L096 uses the even positions 54 to 58 and L097 the odd positions 55 to 59, both
                ' mapping to July through September 2022.
                Select Case index
                    Case 54
                        strRitorno = "2022-07"
                    Case 56
                        strRitorno = "2022-08"
                    Case 58
                        strRitorno = "2022-09"
                End Select
            Case "L097"
                Select Case index
                    Case 55
                        strRitorno = "2022-07"
                    Case 57
                        strRitorno = "2022-08"
                    Case 59
                        strRitorno = "2022-09"
                End Select
            Case "ELAM"
                Select Case index
                    Case 61
                        strRitorno = "2022-01"
                    Case 62
                        strRitorno = "2022-02"
                    Case 63
                        strRitorno = "2022-03"
                    Case 64
                        strRitorno = "2022-04"
                    Case 65
                        strRitorno = "2022-05"
                    Case 66
                        strRitorno = "2022-06"
                    Case 67
                        strRitorno = "2022-07"
                    Case 68
                        strRitorno = "2022-08"
                    Case 69
                        strRitorno = "2022-09"
                    ' Positions outside 61 to 69 fall back to the current period instead of an
                    ' empty string.
                    Case Else
                        strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
                End Select
            Case "INDO", "EDZE", "ED26", "EDZS", "EG26", "EGZS", "EZE1", "ESTA", "GI36", "GI48", "ED23", "EG36", "EG48", "NC23", "NE23", "EG35", "ES35", "ED25"
                ' An empty result from CreaAnnoMeseRifArretrati is replaced by the current period,
                ' so these codes never return an empty string.
                strRitorno = CreaAnnoMeseRifArretrati(index)
                If strRitorno = String.Empty Then
                    strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
                End If
            Case "M047", "L328", "L331"
                Select Case index
                    Case 91, 149
                        strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
                    Case 109, 110
                        ' GenDP values longer than five characters are sliced like a dd/MM/yyyy
                        ' date; for example, 15/09/2023 gives 2023-09. Shorter values leave the
                        ' result empty. Positions 109/110 and 155/157 read entry 3527, while
                        ' 154/156 read entry 3525.
                        If Len(GenDP(3527).valore) > 5 Then strRitorno = Right(GenDP(3527).valore, 4) & "-" & GenDP(3527).valore.ToString.Substring(3, 2)
                    Case 154, 156
                        If Len(GenDP(3525).valore) > 5 Then strRitorno = Right(GenDP(3525).valore, 4) & "-" & GenDP(3525).valore.ToString.Substring(3, 2)
                    Case 155, 157
                        If Len(GenDP(3527).valore) > 5 Then strRitorno = Right(GenDP(3527).valore, 4) & "-" & GenDP(3527).valore.ToString.Substring(3, 2)
                End Select
            Case "M044"
                Select Case index
                    Case 114
                        strRitorno = "2022-01"
                    Case 115
                        strRitorno = "2022-02"
                    Case 116
                        strRitorno = "2022-03"
                    Case 117
                        strRitorno = "2022-04"
                    Case 118
                        strRitorno = "2022-05"
                    Case 119
                        strRitorno = "2022-06"
                End Select
            Case "ELA2", "ELA3"
                Select Case index
                    Case 122, 123
                        ' Only positions 122 to 125 get fixed 2024 months; any other ELA2 or ELA3
                        ' position uses the current period.
                        strRitorno = "2024-01"
                    Case 124, 125
                        strRitorno = "2024-02"
                    Case Else
                        strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
                End Select
            Case "M054", "M055"
                Select Case index
                    Case 126, 127
                        ' Unlike ELA2 and ELA3, any position other than 126 to 129 returns an
                        ' empty string here.
                        strRitorno = "2024-01"
                    Case 128, 129
                        strRitorno = "2024-02"
                End Select
            Case "DPMI"
                Select Case index
                    ' Index 135 is fixed to 2025-01; every other DPMI position uses the current
                    ' period.
                    Case 135
                        strRitorno = "2025-01"
                    Case Else
                        strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
                End Select
            Case Else
                ' Any code not listed above takes the UniEMENS period formatted as year-month.
                strRitorno = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyy-MM")
        End Select
        Return strRitorno
    End Function

End Module
