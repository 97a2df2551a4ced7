' Turns one entry of the causal-code table into the text value of a UniEMENS reference-base leaf,
' reading an amount from the generated data array and rounding it. The shared array CodiciCausali,
' looked up at the same position as the caller's index, picks the branch. Some codes then also
' check the index to choose the array element, and some check the UniEMENS period in g_chiamata
' before producing anything. Any case that does not match, or is blocked by the period check,
' yields an empty string.
Imports System.Data.SqlClient
Imports RenvoLin22
Imports APWUtility
Imports EccezioniService.sc_Eccezioni

Partial Module UniEMENS

    ''' <summary>
    ''' index must be a valid position in CodiciCausali. lGenDP must hold every element a branch may
    ''' read, up to position 3640, or the read fails. CDbl raises an exception, not caught here,
    ''' when valore cannot be converted to Double.
    ''' </summary>
    Private Function CreaFogliaBaseRif(index As Integer, lGenDP() As T_GenDP) As String
        ' Starts empty so that codes with no branch, index values no branch lists, and
        ' period-gated codes before their threshold all return "".
        Dim sFoglia As String = ""

        ' Only the first matching Case runs, so a code is never handled by two groups even when
        ' groups read the same lGenDP elements.
        Select Case CodiciCausali(index)
            Case "L033"
                ' Each amount goes through Utilità.Arrotonda with 00, which is simply the integer
                ' zero, as its second argument. The result is then stored in the String variable.
                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(873).valore), 00)
            Case "L098"
                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(672).valore), 00)
            Case "L099"
                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(690).valore), 00)
            Case "L100"
                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(782).valore), 00)
            Case "L094"
                ' The period is formatted as year then month, six digits, and compared as text.
                ' Because both sides have the same width and the year comes first, text order
                ' matches date order. A period below the threshold leaves sFoglia empty.
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202307" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(628).valore), 00)

            Case "NC23", "NE23" 'Minimale e retributiva imponibile FIS per contribuzione pensionistica
                ' For grouped codes the causal code alone is not enough. The index also selects
                ' which lGenDP element to read, and an index outside the listed ones yields "".
                Select Case index
                    Case 111
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3562).valore), 00)
                    Case 112
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3563).valore), 00)
                    Case 113
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3564).valore), 00)
                End Select
            Case "M044"
                ' The element follows 3541 + 2 × (index − 114). For example, index 117 gives 3541
                ' + 6 = 3547, so only the odd positions from 3541 upward are read.
                Select Case index
                    Case 114
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3541).valore), 00)
                    Case 115
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3543).valore), 00)
                    Case 116
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3545).valore), 00)
                    Case 117
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3547).valore), 00)
                    Case 118
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3549).valore), 00)
                    Case 119
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3551).valore), 00)
                End Select
            ' The same stride restarts at 3541 for each group. Here index 124 gives 3541 + 2 ×
            ' (124 − 122) = 3545.
            Case "ELA2", "ELA3"
                Select Case index
                    Case 122
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3541).valore), 00)
                    Case 123
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3543).valore), 00)
                    Case 124
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3545).valore), 00)
                    Case 125
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3547).valore), 00)
                End Select
            Case "M054", "M055"
                ' This group continues past the previous one's range. Index 126 reads 3549 and
                ' index 129 reads 3555.
                Select Case index
                    Case 126
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3549).valore), 00)
                    Case 127
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3551).valore), 00)
                    Case 128
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3553).valore), 00)
                    Case 129
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3555).valore), 00)
                End Select
            ' DPMI produces a value only at index 135, reading element 3541.
            Case "DPMI"
                Select Case index
                    Case 135

                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3541).valore), 00)
                End Select
            Case "EG35", "ES35", "ED25", "EDZE" 'se Dirigente
                ' Nine entries, index 140 to 148, map to elements 3541 to 3557 in steps of two.
                ' For example, 146 gives 3541 + 12 = 3553.
                Select Case index
                    Case 140
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3541).valore), 00)
                    Case 141
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3543).valore), 00)
                    Case 142
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3545).valore), 00)
                    Case 143
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3547).valore), 00)
                    Case 144
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3549).valore), 00)
                    Case 145
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3551).valore), 00)
                    Case 146
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3553).valore), 00)
                    Case 147
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3555).valore), 00)
                    Case 148
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3557).valore), 00)
                End Select
            Case "L577" 'Restituzione FIS a seguito di opzione per la pensione integrativa dallo I.C.
                ' Unlike the grouped codes, this reads one fixed element whatever the index is.
                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3523).valore), 00)
            Case "ED26", "EDZS", "EG26", "EGZS", "EZE1" 'Altre contribuzioni a debito o a credito
                ' Index 167 to 172 map to 3541 to 3551. For example, 170 gives 3541 + 2 × 3 =
                ' 3547.
                Select Case index
                    Case 167
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3541).valore), 00)
                    Case 168
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3543).valore), 00)
                    Case 169
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3545).valore), 00)
                    Case 170
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3547).valore), 00)
                    Case 171
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3549).valore), 00)
                    Case 172
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3551).valore), 00)
                End Select
            Case "ESTA"
                Select Case index
                    ' ESTA yields a value only at index 175, reading element 3555.
                    Case 175
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3555).valore), 00)
                End Select

            Case "ELM3"
                ' Index 176 to 182 map to 3541 to 3553. For example, 179 gives 3541 + 6 = 3547.
                Select Case index
                    Case 176
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3541).valore), 00)
                    Case 177
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3543).valore), 00)
                    Case 178
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3545).valore), 00)
                    Case 179
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3547).valore), 00)
                    Case 180
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3549).valore), 00)
                    Case 181
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3551).valore), 00)
                    Case 182
                        sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3553).valore), 00)
                End Select
            Case "L300"
                ' L300 to L308 share one period threshold. Each reads its own consecutive element,
                ' 3634 to 3640, and skipped codes L304 and L305 fall through to "".
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3634).valore), 00)
            Case "L301"
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3635).valore), 00)
            Case "L302"
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3636).valore), 00)
            Case "L303"
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3637).valore), 00)
            Case "L306"
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3638).valore), 00)
            Case "L307"
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3639).valore), 00)
            Case "L308"
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202609" Then Exit Select

                sFoglia = Utilità.Arrotonda(CDbl(lGenDP(3640).valore), 00)

        End Select

        ' Returned through the function name. The caller gets either the rounded amount as text or
        ' the empty string.
        CreaFogliaBaseRif = sFoglia
    End Function

End Module
