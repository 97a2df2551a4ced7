''' <summary>
''' Turns one line of a small rule language into a fixed array describing operands, verb, jump
''' target and trailing comment. parsa_riga first cuts off the text after the first apostrophe. It
''' then protects the spaces inside up to two double-quoted literals with § and splits the remaining
''' text on whitespace. The tipo argument decides which token positions hold the target, the
''' operands, the verb and the GOTO/OUT/REP token, and function wrappers are reduced to a two-letter
''' verb code. Finally campo1, campo2 and campo3 are classified by regular expressions into a
''' two-letter kind and a value.
''' </summary>
Module Parser
    ''' <summary>
    ''' Slots 0–1 hold the target code and number, 2–3 the first operand's kind and value, 4 the
    ''' verb, 5–6 the second operand's kind and value, 7 the op token and 8 the comment. Slot 9 is
    ''' never assigned, and fields that a tipo does not set stay "". Each tipo indexes the tokens it
    ''' expects without checking; Confronto, for example, always reads token 4.
    ''' </summary>
    Public Function parsa_riga(ByVal riga As String, ByVal tipo As String) As String()
        Dim parametro1 As String = ""
        Dim parametro2 As String = ""
        Dim tcode1 As String = "" 'lettera a del primo componente
        Dim tvalore1 As String = "" 'numero associato al componente
        Dim verbo As String = "" 'verbo
        Dim tcode2 As String = "" 'lettera a del secondo componente
        Dim tvalore2 As String = "" 'numero associato al componente 2
        Dim op As String = "" 'operazione riga ( es. GOTO o OUT)
        Dim commento As String = ""
        Dim riga_parsa(9) As String
        Dim stringa_commento As String()


        'trovo eventuali commenti sul codice, e li salvo in commento
        stringa_commento = riga.Split(New Char() {"'"c}, 2)
        stringa_commento(0) = stringa_commento(0).Trim

        Dim stringhe As String()
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
        Dim i As Integer


        ' Errore and RigaVuota_Commento lines skip both the literal protection and the later space
        ' restoration.
        If InStr(stringa_commento(0), Chr(34), CompareMethod.Text) <> 0 AndAlso tipo <> "Errore" And tipo <> "RigaVuota_Commento" Then


            Dim Apex1, Apex1too, Apex2, Apex2too As Integer
            Dim newstr As String

            ' InStr is 1-based. Apex1 and Apex1too mark the first pair of quotes and Apex2 and
            ' Apex2too the second; Apex2 is 0 when there is no third quote.
            Apex1 = InStr(stringa_commento(0), Chr(34), CompareMethod.Text)
            Apex1too = InStr(Apex1 + 1, stringa_commento(0), Chr(34), CompareMethod.Text)
            Apex2 = InStr(Apex1too + 1, stringa_commento(0), Chr(34), CompareMethod.Text)
            Apex2too = 0
            If Apex2 > 0 Then
                Apex2too = InStr(Apex2 + 1, stringa_commento(0), Chr(34), CompareMethod.Text)
            End If

            'sostituzione degli spazi in pseudo-spazi
            newstr = stringa_commento(0).Substring(Apex1, Apex1too - Apex1 - 1)
            newstr = newstr.Replace(" ", "§")
            stringa_commento(0) = stringa_commento(0).Substring(0, Apex1) + newstr + stringa_commento(0).Substring(Apex1too - 1)


            If Apex2 > 0 Then
                'sostituzione degli spazi in pseudo-spazi
                newstr = stringa_commento(0).Substring(Apex2, Apex2too - Apex2)
                newstr = newstr.Replace(" ", "§")
                stringa_commento(0) = stringa_commento(0).Substring(0, Apex2) + newstr + stringa_commento(0).Substring(Apex2too)
            End If

        End If

        ' Because the code part was trimmed, the split produces no leading empty token, and a
        ' protected literal stays a single token.
        stringhe = System.Text.RegularExpressions.Regex.Split(stringa_commento(0), "\s+")

        ' sostituzione degli pseudo.spazi con spazi classici
        If tipo <> "Errore" And tipo <> "RigaVuota_Commento" Then
            For i = 0 To stringhe.Count - 1
                ' Only tokens that start and end with a double quote get their spaces back; §
                ' inside a quoted argument of a call stays.
                If stringhe(i).First = """" And stringhe(i).Last = """" Then stringhe(i) = stringhe(i).Replace("§", " ")
            Next
        End If

        campo1 = ""
        campo2 = ""
        campo3 = ""

        Select Case tipo
            Case "Confronto"

                ' Token 0 is not read. The tokens X DP(12) > 100 GOTO 40 give campo2 DP(12), verbo
                ' >, campo3 100 and op 40. Without GOTO, token 4 itself is the op.
                campo2 = stringhe(1) 'id primo parametro
                verbo = stringhe(2) 'verbo
                campo3 = stringhe(3) 'id secondo parametro
                If stringhe(4) = "GOTO" Then
                    op = stringhe(5)
                Else
                    'se la riga non ha goto
                    op = stringhe(4)
                End If
                If stringa_commento.Length > 1 Then
                    commento = stringa_commento(1) 'commentino (eventuale)
                End If


            Case "Assegnamento"
                ' Token 0 is the assigned operand and token 2 the source; token 1 is not read.
                campo1 = stringhe(0) 'id primo parametro
                campo2 = stringhe(2) 'id secondo parametro


                ' A wrapper is removed by dropping "Name(" and the last character, so
                ' NumeroSettimana(DP(3)) gives DP(3) with verbo NS. When a second argument follows
                ' ", ", the dropped character is the comma instead. SIimponibile(DP(3), 5)
                ' therefore leaves DP(3) here and puts 5) in token 3.
                If System.Text.RegularExpressions.Regex.IsMatch(campo2, "NumeroSettimana\(") Then
                    campo2 = campo2.Substring(Len("NumeroSettimana") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "NS"
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "Converti\(") Then
                    campo2 = campo2.Substring(Len("Converti") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "CT"
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "SIimponibile\(") Then
                    campo2 = campo2.Substring(Len("SIimponibile") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "II"
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "SIcontributi\(") Then
                    campo2 = campo2.Substring(Len("SIcontributi") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "IC"
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "SIgiorni\(") Then
                    campo2 = campo2.Substring(Len("SIgiorni") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "IG"
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "CausaliMovimentate\(") Then
                    campo2 = campo2.Substring(Len("CausaliMovimentate") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "CM"
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "PresenzaMovimentata\(") Then
                    campo2 = campo2.Substring(Len("PresenzaMovimentata") + 1)
                    campo2 = campo2.Substring(0, campo2.Length - 1)
                    verbo = "MC"
                End If


                ' A token 3 exists when a call had a second argument after a comma and space, or
                ' when an operator, GOTO, OUT or REP follows the source.
                If stringhe.Length > 3 Then
                    If System.Text.RegularExpressions.Regex.IsMatch(stringhe(3), "(OUT|REP)") Then
                        op = stringhe(3)
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "Storico\(((DP|KA|KK|KD|RV|VM)\([0-9]{1,4}\)|ST\([0-5]\.[0-9]{4}\)|ER\([""FS_SG""|""FS_MO""|""FS_FO""]{7}\))") Then
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                        verbo = "S"
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "Residenza\(((""Indirizzo""|""Comune""|""Provincia""|""CAP""|""CodComune""|""CodRegione""|""Regione""|""CodArea"")" _
                        & ")") Then
                        ' Removing Residenza( and the comma leaves the quoted field name, which
                        ' the literal test further down classifies as CA.
                        campo2 = campo2.Substring(Len("Residenza") + 1)
                        campo2 = campo2.Replace(",", "")
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                        verbo = "RE"

                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "DataDiff\(") Then
                        campo2 = campo2.Substring(Len("DataDiff") + 1)
                        campo2 = campo2.Replace(",", "")
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                        verbo = "DD"
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "GGCalendario\(") Then
                        campo2 = campo2.Substring(Len("GGCalendario") + 1)
                        campo2 = campo2.Replace(",", "")
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                        verbo = "GC"

                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "GGCalendarioInfraSet\(") Then
                        campo2 = campo2.Substring(Len("GGCalendarioInfraSet") + 1)
                        campo2 = campo2.Replace(",", "")
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                        verbo = "GF"


                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(verbo, "II") Then
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(verbo, "IC") Then
                        campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "SIimponibile\(") Then
                        campo2 = campo2.Substring(Len("SIimponibile") + 1)
                        campo2 = campo2.Replace(",", "")
                        verbo = "II"
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "SIcontributi\(") Then
                        campo2 = campo2.Substring(Len("SIcontributi") + 1)
                        campo2 = campo2.Replace(",", "")
                        verbo = "IC"
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "SIgiorni\(") Then
                        campo2 = campo2.Substring(Len("SIgiorni") + 1)
                        campo2 = campo2.Replace(",", "")
                        verbo = "IG"

                    End If

                End If

                ' Token 3 may be GOTO with the target in token 4, or token 4 may be OUT/REP.
                ' Otherwise, if verbo is still empty, the line is arithmetic: DP(1) = DP(2) + 5
                ' gives verbo + and campo3 5.
                If stringhe.Length > 4 Then
                    If System.Text.RegularExpressions.Regex.IsMatch(stringhe(3), "GOTO") Then
                        op = stringhe(4)
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(stringhe(4), "(OUT|REP)") Then
                        op = stringhe(4)
                    ElseIf verbo = "" Then
                        verbo = stringhe(3)
                        campo3 = stringhe(4)
                    End If
                End If

                ' Handles OUT/REP after an arithmetic form and GOTO after a two-argument call, as
                ' in X = Storico(DP(5), 3) GOTO 40.
                If stringhe.Length > 5 Then
                    If System.Text.RegularExpressions.Regex.IsMatch(stringhe(5), "(OUT|REP)") Then
                        op = stringhe(5)
                    End If
                    If System.Text.RegularExpressions.Regex.IsMatch(stringhe(4), "GOTO") Then
                        op = stringhe(5)
                    End If
                End If


                ' For DP(1) = DP(2) + 5 GOTO 40 none of the earlier checks finds the target, so
                ' token 6, here 40, becomes the op.
                If stringhe.Length > 6 Then
                    op = stringhe(6)
                End If

            Case "Azzera"
                ' Token 0 carries a seven-character prefix before the code. Azzera(DP(12), gives
                ' tcode1 DP and, once the comma and parenthesis are removed, tvalore1 12.
                tcode1 = stringhe(0).Substring(7, 2)
                tvalore1 = stringhe(0).Substring(10)
                tvalore1 = tvalore1.Replace(",", "")
                tvalore1 = tvalore1.Replace(")", "")

                verbo = "Z"


                ' A second token that is neither OUT/REP nor GOTO is the end of a range over the
                ' same code, so Azzera(DP(12), 20) yields tcode2 DP and tvalore2 20.
                If stringhe.Length > 1 Then
                    If System.Text.RegularExpressions.Regex.IsMatch(stringhe(1), "(OUT|REP)") Then
                        op = stringhe(1)
                    ElseIf Not System.Text.RegularExpressions.Regex.IsMatch(stringhe(1), "(GOTO)") Then
                        tcode2 = tcode1
                        tvalore2 = stringhe(1)
                        tvalore2 = tvalore2.Replace(")", "")
                    End If

                End If
                ' The blocks are cumulative, and later ones overwrite op. For Azzera(DP(12), 20)
                ' GOTO 40 this block sets op to GOTO, and the next block then sets it to 40.
                If stringhe.Length > 2 Then
                    If stringhe(1) = "GOTO" Then
                        op = stringhe(2)
                    Else
                        tcode2 = tcode1
                        tvalore2 = stringhe(1)
                        tvalore2 = tvalore2.Replace(")", "")
                        op = stringhe(2)
                    End If
                End If
                If stringhe.Length > 3 Then

                    tcode2 = tcode1
                    tvalore2 = stringhe(1)
                    tvalore2 = tvalore2.Replace(")", "")

                    op = stringhe(3)
                End If


            ' tcode1 stays AR because campo2 remains "" for this tipo and is never reclassified.
            ' tvalore1 keeps the inner operand text.
            Case "Arrotonda"

                campo1 = stringhe(0) 'id primo parametro
                tcode1 = "AR" 'verbo

                If stringhe(2).IndexOf("ArrotondaSup") <> -1 Then
                    ' 13 is the length of ArrotondaSup( or ArrotondaInf(, and the else branch
                    ' skips ten characters. DP(1) = ArrotondaSup(DP(2), 100) gives tvalore1 DP(2),
                    ' verbo + and campo3 100.
                    tvalore1 = stringhe(2).Substring(13) ' id secondo parametro
                    tvalore1 = tvalore1.Replace(",", "")
                    verbo = "+"
                ElseIf stringhe(2).IndexOf("ArrotondaInf") <> -1 Then
                    tvalore1 = stringhe(2).Substring(13) ' id secondo parametro
                    tvalore1 = tvalore1.Replace(",", "")
                    verbo = "-"
                Else

                    tvalore1 = stringhe(2).Substring(10) ' id secondo parametro
                    tvalore1 = tvalore1.Replace(",", "")
                    verbo = "X"



                End If
                ' This tipo requires token 3, whose closing parenthesis is dropped.
                campo3 = stringhe(3).Substring(0, stringhe(3).Length - 1)

                If stringhe.Length > 4 Then
                    If stringhe(4) = "GOTO" Then
                        op = stringhe(5)
                    Else
                        op = stringhe(4)
                    End If

                End If

        End Select

        ' Only a target of these kinds fills slots 0 and 1; DP(1) gives DP and 1.
        If System.Text.RegularExpressions.Regex.IsMatch(campo1, "(DP|KA|KK|KD|RV|ST)\(([0-9]{1,4})\)") Then
            parametro1 = campo1.Substring(0, 2)
            parametro2 = campo1.Substring(3)
            parametro2 = parametro2.Replace(")", "")
        End If


        ' The patterns are unanchored, so wrapped forms must be tested before the plain code(n)
        ' test, which would otherwise match the inner DP(3). AddComunaleA(DP(3)) gives DP, 3 and
        ' verbo &, replacing any verb set earlier.
        If System.Text.RegularExpressions.Regex.IsMatch(campo2, "AddComunaleA\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode1 = campo2.Substring(Len("AddComunaleA") + 1, 2)
            tvalore1 = campo2.Substring(Len("AddComunaleA") + 1 + 3)
            tvalore1 = tvalore1.Replace(")", "")

            verbo = "&"

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "Storico\(((DP|KA|KK|KD|RV|VM)\([0-9]{1,4}\)|ST\([0-5]\.[0-9]{4}\)|ER\([""FS_SG""|""FS_MO""|""FS_FO""]{7}\))") Then
            tcode1 = campo2.Substring(Len("Storico") + 1, 2)
            tvalore1 = campo2.Substring(Len("Storico") + 1 + 3)
            tvalore1 = tvalore1.Replace(")", "")
            tvalore1 = tvalore1.Replace(",", "")
            tvalore1 = tvalore1.Replace("""", "")

            verbo = "S"

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "AddComunaleS\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode1 = campo2.Substring(Len("AddComunaleS") + 1, 2)
            tvalore1 = campo2.Substring(Len("AddComunaleS") + 1 + 3)
            tvalore1 = tvalore1.Replace(")", "")

            verbo = "£"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "ImpostaAnno\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode1 = campo2.Substring(Len("ImpostaAnno") + 1, 2)
            tvalore1 = campo2.Substring(Len("ImpostaAnno") + 1 + 3)
            tvalore1 = tvalore1.Replace(")", "")
            verbo = "!"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "ImpostaMese\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode1 = campo2.Substring(Len("ImpostaMese") + 1, 2)
            tvalore1 = campo2.Substring(Len("ImpostaMese") + 1 + 3)
            tvalore1 = tvalore1.Replace(")", "")
            verbo = "$"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "(AM|CE|DP|KD|KA|KK|RV|ST|TC|TD|TM|VM)\([0-9]{1,10}\)") Then
            tcode1 = campo2.Substring(0, 2)
            tvalore1 = campo2.Substring(3)
            tvalore1 = tvalore1.Replace(")", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "(TA|TS|VP)\([0-9]+\.?[0-9]*\)") Then
            tcode1 = campo2.Substring(0, 2)
            tvalore1 = campo2.Substring(3)
            tvalore1 = tvalore1.Replace("""", "")
            tvalore1 = tvalore1.Replace(")", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "(RC|RS|RR)\(\""[0-9]{2}\/[0-9]{2}\/[0-9]{4}\""\)") Then
            tcode1 = campo2.Substring(0, 2)
            tvalore1 = campo2.Substring(3)
            tvalore1 = tvalore1.Replace("""", "")
            tvalore1 = tvalore1.Replace(")", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "CodCategoria") Then
            tcode1 = "CC"
            tvalore1 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "CodPercipiente") Then
            tcode1 = "CD"
            tvalore1 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "TFRcoeff") Then
            tcode1 = "CO"
            tvalore1 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "TFRriduz") Then
            tcode1 = "RI"
            tvalore1 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "ER\(\""(FS_SG|FS_MO|FS_FO)\""\)") Then
            tcode1 = "ER"
            tvalore1 = campo2.Substring(Len("ER") + 1)
            tvalore1 = tvalore1.Replace(")", "")
            tvalore1 = tvalore1.Replace("""", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "\""[0-9]{2}\/[0-9]{2}\/[0-9]{4}\""") Then
            tcode1 = "DA"
            tvalore1 = campo2
            tvalore1 = tvalore1.Replace("""", "")

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "\""([A-Z a-z 0-9 \* \s \] \< \> \[ \( \) \! \£ \$ \% \& \/ \= \' \? \^ \@ \§ \; \: \, \. \-]{1,10}|)\""") Then
            tcode1 = "CA"
            tvalore1 = campo2
            tvalore1 = tvalore1.Replace("""", "")
            ' An empty literal "" matches through the empty alternative and is stored as *.
            If tvalore1 = "" Then tvalore1 = "*"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo2, "[0-9]{1,10}") Then
            tcode1 = "CN"
            tvalore1 = campo2

        End If
        ' campo3 follows the same rules into slots 5 and 6. 13 is the length of AddComunaleA( and
        ' AddComunaleS(, and 12 of ImpostaAnno( and ImpostaMese(. There is no Storico, RC/RS/RR or
        ' ER test, so such text is classified by whichever later pattern it contains.
        If System.Text.RegularExpressions.Regex.IsMatch(campo3, "AddComunaleA\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode2 = campo3.Substring(13, 2)
            tvalore2 = campo3.Substring(13 + 3)
            tvalore2 = tvalore2.Replace(")", "")
            verbo = "&"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "AddComunaleS\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode2 = campo3.Substring(13, 2)
            tvalore2 = campo3.Substring(13 + 3)
            tvalore2 = tvalore2.Replace(")", "")
            verbo = "£"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "ImpostaAnno\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode2 = campo3.Substring(12, 2)
            tvalore2 = campo3.Substring(12 + 3)
            tvalore2 = tvalore2.Replace(")", "")
            verbo = "!"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "ImpostaMese\([A-Z]{2}\([0-9]{1,4}\)\)") Then
            tcode2 = campo3.Substring(12, 2)
            tvalore2 = campo3.Substring(12 + 3)
            tvalore2 = tvalore2.Replace(")", "")
            verbo = "$"
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "(AM|CE|DP|KD|KA|KK|RV|ST|TC|TD|TM|VM)\([0-9]{1,10}\)") Then
            tcode2 = campo3.Substring(0, 2)
            tvalore2 = campo3.Substring(3)
            tvalore2 = tvalore2.Replace(")", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "(TA|TS|VP)\([0-9]+\.?[0-9]*\)") Then
            tcode2 = campo3.Substring(0, 2)
            tvalore2 = campo3.Substring(3)
            tvalore2 = tvalore2.Replace("""", "")
            tvalore2 = tvalore2.Replace(")", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "CodCategoria") Then
            tcode2 = "CC"
            tvalore2 = ""

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "CodPercipiente") Then
            tcode2 = "CD"
            tvalore2 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "TFRcoeff") Then
            tcode2 = "CO"
            tvalore2 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "TFRriduz") Then
            tcode2 = "RI"
            tvalore2 = ""
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "\""[0-9]{2}\/[0-9]{2}\/[0-9]{4}\""") Then
            tcode2 = "DA"
            tvalore2 = campo3
            tvalore2 = tvalore2.Replace("""", "")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "\""([A-Z a-z 0-9 \* \s \] \< \> \[ \( \) \! \£ \$ \% \& \/ \= \' \? \^ \@ \§ \; \: \, \. \-]{1,10}|)\""") Then
            tcode2 = "CA"
            tvalore2 = campo3
            tvalore2 = tvalore2.Replace("""", "")
            If tvalore2 = "" Then tvalore2 = "*"

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(campo3, "[0-9]{1,10}") Then
            tcode2 = "CN"
            tvalore2 = campo3

        End If

        ' The comment is read again here so that every tipo, not only Confronto, returns it.
        If stringa_commento.Length > 1 Then
            commento = stringa_commento(1) 'commentino (eventuale)
        End If

        riga_parsa(0) = parametro1
        riga_parsa(1) = parametro2
        riga_parsa(2) = tcode1
        riga_parsa(3) = tvalore1
        riga_parsa(4) = verbo
        riga_parsa(5) = tcode2
        riga_parsa(6) = tvalore2
        riga_parsa(7) = op
        riga_parsa(8) = commento

        Return riga_parsa


    End Function

End Module
