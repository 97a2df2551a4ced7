' Typed operations for a calculation interpreter: date arithmetic and comparison on "dd/mm/yyyy"
' strings, string comparison, rounding to a step, decimal arithmetic with bracket tables and a
' municipal surcharge, and lookups of historical and residence values. Operands come from the
' shared arrays Nands (text) and Nandi (decimals), slots 1 and 2. Some operations overwrite those
' slots as scratch space. Every comparison sets Elab.Conf to True when the tested relation does
' NOT hold, and returns the first operand unchanged. Failures either set an Elab.Errore code or
' are logged through RegistraErrore, and the function then returns its default value.
Imports System.Data.SqlClient
Imports RenvoLin.SCTableAdapters
Imports APWUtility.Utilità
Imports RenvoLin
Imports RenvoLin.sc_SisCalc
Imports RenvoLin.Anagrafica_AccessoDatiTableAdapters
Imports RenvoLin.Anagrafica_ProgressiviTableAdapters
Imports RenvoLin.Anagrafica_DatoreLavoroTableAdapters
Imports RenvoLin.Istituzionali_TuttiTableAdapters
Imports RenvoLin.Istituzionali_TuttiDataTable

Partial Module Calcolo

    Private Function CalcDat(ByVal Para As String) As String
        Dim appMese As Integer = 0
        Dim appGiorno As Integer = 0
        Dim appAnno As Integer = 0
        CalcDat = ""

        Try
            Select Case Para
                Case "+"
                    ' Years, months and days are summed field by field. Only months carry into
                    ' years. For example, "10/11/2020" + "00/03/0000" gives month 14, which
                    ' becomes month 2 of 2021, so the result is "10/02/2021".
                    appAnno = Val(Right(Nands(1), 4)) + Val(Right(Nands(2), 4))
                    appMese = Val(Mid(Nands(1), 4, 2)) + Val(Mid(Nands(2), 4, 2))
                    appGiorno = Val(Left(Nands(1), 2)) + Val(Left(Nands(2), 2))
                    While appMese > 12
                        appMese -= 12
                        Inc(appAnno)
                    End While
                Case "-"
                    ' Years and days take absolute differences, while the month difference keeps
                    ' its sign so it can borrow from the year. For example, "10/02/2021" -
                    ' "05/05/0000" gives month -3, which becomes month 9 of 2020, so the result is
                    ' "05/09/2020".
                    appAnno = Math.Abs(Val(Right(Nands(1), 4)) - Val(Right(Nands(2), 4)))
                    appMese = Val(Mid(Nands(1), 4, 2)) - Val(Mid(Nands(2), 4, 2))
                    appGiorno = Math.Abs(Val(Left(Nands(1), 2)) - Val(Left(Nands(2), 2)))
                    ' The borrow happens only when at least one month is non-zero, so a pure year
                    ' or day difference keeps a month of 0.
                    If Val(Mid(Nands(1), 4, 2)) <> 0 Or Val(Mid(Nands(2), 4, 2)) <> 0 Then
                        While appMese < 1
                            appMese += 12
                            Dec(appAnno)
                        End While
                    End If
                    ' A borrow can push the year below zero; it is clamped to 0 instead.
                    If appAnno < 0 Then
                        appAnno = 0
                    End If
                Case "=", "#", "<", ">", "<=", ">="
                    Dim Data1 As String = ""
                    Dim Data2 As String = ""
                    ' The comparison key includes only the fields that are non-zero in the second
                    ' operand, in year, month, day order. Comparing "15/03/2021" with "00/00/2020"
                    ' therefore compares 2021 with 2020. Comparing it with "00/05/0000" compares
                    ' month 3 with month 5.
                    If Val(Right(Nands(2), 4)) <> 0 Then
                        Data1 = Right(Nands(1), 4)
                        Data2 = Right(Nands(2), 4)
                    End If
                    If Val(Mid(Nands(2), 4, 2)) <> 0 Then
                        Data1 += Mid(Nands(1), 4, 2)
                        Data2 += Mid(Nands(2), 4, 2)
                    End If
                    If Val(Left(Nands(2), 2)) <> 0 Then
                        Data1 += Left(Nands(1), 2)
                        Data2 += Left(Nands(2), 2)
                    End If
                    ' The numeric keys overwrite Nandi(1) and Nandi(2), so callers lose the
                    ' previous decimal operands.
                    Nandi(1) = Val(Data1)
                    Nandi(2) = Val(Data2)
            End Select

            Select Case Para
                Case "+", "-"
                    ' A zero month zeroes the day too, so a result like "00/00/0003" stays a pure
                    ' year count.
                    If appMese = 0 Then
                        appGiorno = 0
                    End If
                    ' A non-zero day is capped at the value FineMese returns for the resulting
                    ' month and year. Days are never carried into months.
                    If appGiorno <> 0 AndAlso appGiorno > FineMese(appMese, appAnno) Then
                        appGiorno = FineMese(appMese, appAnno)
                    End If
                    CalcDat = Format$(appGiorno, "00") + "/" + Format$(appMese, "00") + "/" + Format$(appAnno, "0000")
                Case "="
                    Elab.Conf = Nandi(1) <> Nandi(2)
                    CalcDat = Nands(1)
                Case "#"
                    Elab.Conf = Nandi(1) = Nandi(2)
                    CalcDat = Nands(1)
                Case "<"
                    Elab.Conf = Nandi(1) >= Nandi(2)
                    CalcDat = Nands(1)
                Case ">"
                    Elab.Conf = Nandi(1) <= Nandi(2)
                    CalcDat = Nands(1)
                Case "<="
                    Elab.Conf = Nandi(1) > Nandi(2)
                    CalcDat = Nands(1)
                Case ">="
                    Elab.Conf = Nandi(1) < Nandi(2)
                    CalcDat = Nands(1)
            End Select
        Catch ex As Exception
            RegistraErrore("CalcDat -Para:" + Para, "Calcolo")
        End Try
    End Function

    Private Function CalcAlf(ByVal Para As String) As String
        CalcAlf = ""
        Try
            Select Case Para
                Case "="
                    ' The operands are compared as raw strings, not as numbers, so "9" sorts after
                    ' "10".
                    Elab.Conf = Nands(1) <> Nands(2)
                    CalcAlf = Nands(1)
                Case "#"
                    Elab.Conf = Nands(1) = Nands(2)
                    CalcAlf = Nands(1)
                Case "<"
                    Elab.Conf = Nands(1) >= Nands(2)
                    CalcAlf = Nands(1)
                Case ">"
                    Elab.Conf = Nands(1) <= Nands(2)
                    CalcAlf = Nands(1)
                Case "<="
                    Elab.Conf = Nands(1) > Nands(2)
                    CalcAlf = Nands(1)
                Case ">="
                    Elab.Conf = Nands(1) < Nands(2)
                    CalcAlf = Nands(1)
            End Select
        Catch ex As Exception
            RegistraErrore("CalcAlf -Para:" + Para, "Calcolo")
        End Try
    End Function

    Private Function CalcAR(ByVal Para As String) As Decimal
        Dim Arro As Decimal
        Dim Corr As Decimal
        Dim ValoreArrot As Decimal

        Try
            ' Nandi(1) is the step and Nandi(2) is the value to round. A zero step makes this
            ' division fail; the error is then logged and 0 is returned.
            Arro = CDec(Nandi(2) / Nandi(1))
            Select Case Para
                Case "+", "-"
                    ' "+" rounds up to the next multiple of the step and "-" rounds down. For
                    ' example, with step 0.5 and value 7.2, Arro is 14.4. "+" gives Int(15.4)*0.5
                    ' = 7.5, and "-" gives 14*0.5 = 7.
                    If Para = "+" Then
                        Corr = 1
                    Else
                        Corr = 0
                    End If
                    If Nandi(1) = 1 Then
                        ValoreArrot = Arro - Int(Arro)
                    Else
                        ' For steps other than 1, the fraction is first rounded to
                        ' 10 decimals so residues from the division do not count. Only a remainder
                        ' that survives this triggers the adjustment.
                        ValoreArrot = Math.Round(Arro - Int(Arro), 10, MidpointRounding.AwayFromZero)
                    End If
                    If ValoreArrot <> 0 Then
                        Arro += Corr
                        Arro = CDec(Int(Arro) * Nandi(1))
                    Else
                        ' A value that is already an exact multiple is returned as is, with no
                        ' multiply-back.
                        Arro = Nandi(2)
                    End If
                Case "X"
                    ' "X" rounds to as many decimals as the step has. For example, step 0.01 gives
                    ' |log10| = 2 decimals, and step 1 gives 0 decimals.
                    Arro = Math.Round(Nandi(2), CInt(Math.Abs(Math.Log10(CDbl(Nandi(1))))), MidpointRounding.AwayFromZero)
            End Select
        Catch ex As Exception
            RegistraErrore("CalcAR -Para:" + Para, "Calcolo")
        End Try
        Return Arro
    End Function


    Private Function DeterminaVersioneAliquote() As String
        DeterminaVersioneAliquote = ""
        Try
            ' The rate version is the "s57" value read for the current Erogante. If that value is
            ' empty, the version falls back to MaxVersioneAliquote.
            Dim Alq As String = AE.estrai("s57", Erogante, "")
            If Alq <> "" Then
                DeterminaVersioneAliquote = Alq
            Else
                DeterminaVersioneAliquote = MaxVersioneAliquote
            End If
        Catch ex As Exception
            RegistraErrore("DeterminaVersioneAliquote", "Calcolo")
        End Try
    End Function

    Private Function CalcVal(ByVal Para As String) As Decimal
        Dim Arro As Decimal = 0
        Dim IV As Decimal
        Dim idx As Integer
        Dim idy As Integer
        Dim ivd As Integer

        Try
            Select Case Para
                Case "+"
                    Arro = Nandi(1) + Nandi(2)
                Case "-"
                    Arro = Nandi(1) - Nandi(2)
                Case "X"
                    Arro = Nandi(1) * Nandi(2)
                Case ":"
                    ' Division by zero does not throw here. It sets error 24 and returns 0.
                    If Nandi(2) <> 0 Then
                        Arro = CDec(Nandi(1) / Nandi(2))
                    Else
                        Elab.Errore = 24
                    End If
                Case "%"
                    Arro = CDec(Nandi(1) * Nandi(2) / 100)
                Case "$", "!"
                    ' "$" reads columns 2 and 4 of TI and "!" reads columns 1 and 3. Column 5
                    ' always holds the bracket rate.
                    If ("$" = Para) Then
                        idy = 1
                    Else
                        idy = 0
                    End If
                    ' The loop walks the bracket table TI. It stops at the first row whose limit
                    ' is 0, at row 15, or at the first row whose limit is at least the amount.
                    ' Because the stop check runs before the limit test, row 15's limit is never
                    ' compared.
                    For idx = 1 To 15
                        If idx = 15 Or TI(idx, idy + 1) = 0 Then
                            If idx > 1 Then
                                ' The table ended before the amount fit. The excess over the last
                                ' limit is taxed at the terminating row's rate and added to the
                                ' previous row's cumulative amount. If the very first row is
                                ' already empty, the result is 0.
                                IV = TI(idx - 1, idy + 3)
                                Nandi(1) -= TI(idx - 1, idy + 1)
                                Nandi(1) = CDec(Math.Round(CDec(Nandi(1) / 100 * TI(idx, 5)), 10, MidpointRounding.AwayFromZero))
                                Arro = CDec(IV + Nandi(1))
                            Else
                                Arro = 0
                            End If
                            Exit For
                        End If
                        ' For example, with limits 15000 and 28000 and a row-2 rate of 25, an
                        ' amount of 20000 fits row 2. The result is TI(1, cumulative) + (20000 -
                        ' 15000) * 25 / 100 = TI(1, cumulative) + 1250.
                        If Nandi(1) <= TI(idx, idy + 1) Then
                            If idx = 1 Then
                                IV = 0
                                ' In the first bracket the whole amount is taxed at that row's
                                ' rate with no cumulative base. The rounding to 10 decimals drops
                                ' residues from the division.
                                Nandi(1) = CDec(Math.Round(CDec(Nandi(1) / 100 * TI(idx, 5)), 10, MidpointRounding.AwayFromZero))
                                Arro = CDec(IV + Nandi(1))
                            Else
                                IV = TI(idx - 1, idy + 3)
                                Nandi(1) -= TI(idx - 1, idy + 1)
                                Nandi(1) = CDec(Math.Round(CDec(Nandi(1) / 100 * TI(idx, 5)), 10, MidpointRounding.AwayFromZero))
                                Arro = CDec(IV + Nandi(1))
                            End If
                            Exit For
                        End If
                    Next
                Case "&", "£" 'addizionale comunale
                    Select Case Para
                        Case "&"
                            ' 1891 and 1892 are the GenDP slots that hold the extra value for each
                            ' surcharge variant.
                            ivd = 1891
                        Case "£"
                            ivd = 1892
                    End Select
                    Dim DP As Decimal
                    ' When chiusura is set, the stored GenDP value is passed in. Otherwise a zero
                    ' variable is passed, and whatever the call leaves in it is written back to
                    ' GenDP(ivd).
                    If chiusura Then
                        DP = CSC.CalcolaAddizionaleComunale(VersioneAliquote, perc, Nandi(1), Para, CDec(GenDP(ivd).valore))
                    Else
                        Dim appDP As Decimal = 0.0
                        DP = CSC.CalcolaAddizionaleComunale(VersioneAliquote, perc, Nandi(1), Para, appDP)
                        GenDP(ivd).valore = appDP
                    End If

                    ' Negative results are error codes, mapped here to Elab.Errore values. Any
                    ' negative code not listed leaves Arro at 0 with no error set.
                    Select Case DP
                        Case Is >= 0
                            Arro = DP
                        Case -1
                            Elab.Errore = 51
                        Case -2
                            Elab.Errore = 53
                        Case -3
                            Elab.Errore = 54
                        Case -4
                            Elab.Errore = 55
                        Case -5
                            Elab.Errore = 57
                    End Select

                Case "="
                    ' Both operands are rounded to 10 decimals first, so residues from earlier
                    ' divisions do not break equality.
                    Elab.Conf = Arrotonda(Nandi(1), 10) <> Arrotonda(Nandi(2), 10)
                    Arro = Nandi(1)
                Case "#"
                    Elab.Conf = Arrotonda(Nandi(1), 10) = Arrotonda(Nandi(2), 10)
                    Arro = Nandi(1)
                Case "<"
                    Elab.Conf = Arrotonda(Nandi(1), 10) >= Arrotonda(Nandi(2), 10)
                    Arro = Nandi(1)
                Case ">"
                    Elab.Conf = Arrotonda(Nandi(1), 10) <= Arrotonda(Nandi(2), 10)
                    Arro = Nandi(1)
                Case "<="
                    Elab.Conf = Arrotonda(Nandi(1), 10) > Arrotonda(Nandi(2), 10)
                    Arro = Nandi(1)
                Case ">="
                    Elab.Conf = Arrotonda(Nandi(1), 10) < Arrotonda(Nandi(2), 10)
                    Arro = Nandi(1)
            End Select
        Catch ex As Exception
            RegistraErrore("CalcVal -Para:" + Para, "Calcolo")
        End Try
        Return Arro
    End Function

    Private Function ExtDatStorico(ByVal Para As String, ByVal valore As String, ByVal Periodo As String) As String
        Dim ris As SqlDataReader = Nothing
        Dim appPeriodo As String
        ExtDatStorico = ""
        Try
            ' "dd/mm/yyyy" becomes "yyyymm". For example, "01/03/2021" becomes "202103".
            appPeriodo = Right(Periodo, 4) + Mid(Periodo, 4, 2)
            Select Case Para
                Case "DP"
                    ' "DP" queries the history table only when VerificaCongruitaCF accepts the
                    ' Erogante, Percip and month. Otherwise the result stays "".
                    If VerificaCongruitaCF(Erogante, Percip, appPeriodo) Then
                        Dim cmd As SqlCommand = GlobEro.CreateCommand
                        cmd.Parameters.AddWithValue("@AnnoMese", appPeriodo)
                        cmd.Parameters.AddWithValue("@Coderogante", Erogante)
                        cmd.Parameters.AddWithValue("@CodDipendente", Percip)
                        cmd.Parameters.AddWithValue("@CodDP", valore)
                        EseguiSQLRS("SELECT ValoreDP FROM APWSTORICO..z_TestiDP_ELA WHERE AnnoMese = @AnnoMese AND Coderogante = @Coderogante AND CodDipendente = @CodDipendente AND CodDP = @CodDP", ris, cmd)
                        If ris.Read Then
                            ' A missing row and a null value both give "".
                            ExtDatStorico = CStr(Nz(ris("ValoreDP"), "", True))
                        Else
                            ExtDatStorico = ""
                        End If
                        ris.Close()
                        ris = Nothing
                    End If
                Case "ER"
                    ' "ER" decodes the code in valore and loads that employer value for the same
                    ' month.
                    ExtDatStorico = CStr(CaricaValoreErogante(Erogante, CInt(DecodificaValoreErogante(valore)), appPeriodo))
            End Select
        Catch ex As Exception
            RegistraErrore("ExtDatStorico - Para:" + Para + " - valore:" + valore + " - periodo:" + Periodo, "Calcolo")
        End Try
    End Function

    Private Function ExtResidenza(ByVal Campo As String, ByVal Periodo As String) As String
        Dim appRis As String = String.Empty
        Dim appData As String = String.Empty
        Dim indirizzo As sc_SisCalc.T_Indirizzo
        Try
            'verifico che il periodo sia un data valida
            If IsDate(Periodo) Then
                appData = Periodo
            Else
                ' A period with an unknown day and month is treated as 1 January of its year. A
                ' period with only an unknown day is treated as the first of its month. Any other
                ' invalid period leaves appData empty, so CDate fails, the error is logged and ""
                ' is returned.
                If Left(Periodo, 6) = "00/00/" Then
                    appData = CStr("01/01/") + Mid(Periodo, 7)
                ElseIf Left(Periodo, 3) = "00/" Then
                    appData = CStr("01/") + Mid(Periodo, 4)
                End If
            End If
            indirizzo = mdlUtilDatabase.EstraiIndirizzo(Erogante, Percip, 0, CDate(appData))
            ' Field names are matched case-insensitively. An unrecognised name returns "".
            Select Case Campo.ToLower
                Case "indirizzo"
                    appRis = indirizzo.Indirizzo
                Case "cap"
                    appRis = indirizzo.CAP
                Case "comune"
                    appRis = indirizzo.Comune
                Case "provincia"
                    appRis = indirizzo.Prov
                Case "codcomune"
                    appRis = indirizzo.Coco
                Case "regione"
                    appRis = indirizzo.RegioneNome
                Case "codregione"
                    appRis = indirizzo.RegioneID
                Case "codarea"
                    appRis = indirizzo.CodArea
            End Select
        Catch ex As Exception
            RegistraErrore("ExtResidenza - Campo:" + Campo + " - Periodo:" + Periodo, "Calcolo")
        End Try
        Return appRis
    End Function

End Module
