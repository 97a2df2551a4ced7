' Rounds computed values and evaluates single rows of the SC table that give date or text results,
' with helpers that store the result held in Elab into the array named by a two-letter code.
' ArRisTiVo picks a rounding step from the chiusura flag, a reference date taken from AM.GetVal(3)
' and the value type of row Covo, then passes RV and one column of st to ArrotondaLoc. OperazDat
' and OperazAlf load one or two operands into Nands positions 1 and 2. They then either return the
' first operand or pass the operator code to CalcDat or CalcAlf. Covo, chiusura, Precisio and
' these arrays are module state shared across the routines.
Imports RenvoLin.UtilDatabase
Imports RenvoLin.UtilDatabaseGen

Partial Module Calcolo


    Private Sub ArRisTiVo()
        Dim normPrecision As Decimal

        Try
            If chiusura Then
                ' With chiusura set, only RV is rounded, to a step of 10^-Precisio: Precisio 2
                ' gives 0.01 and Precisio 0 gives 1.
                normPrecision = 10 ^ (0 - Precisio)
                RV(Covo) = ArrotondaLoc(RV(Covo), normPrecision)
            ElseIf CDate("01" & Mid(AM.GetVal(3), 3)) < CDate("31/12/2012") Then
                normPrecision = 10 ^ (0 - Precisio)

                Select Case TiDe(Covo).TiVo
                    Case "C", "T"
                        st(Covo, 4) = ArrotondaLoc(st(Covo, 4), normPrecision)
                    Case "I"
                    Case "N"
                        st(Covo, 1) = ArrotondaLoc(st(Covo, 1), normPrecision)
                    Case "R"
                        st(Covo, 5) = ArrotondaLoc(st(Covo, 5), normPrecision)
                End Select

                RV(Covo) = ArrotondaLoc(RV(Covo), normPrecision)
            Else
                Select Case TiDe(Covo).TiVo
                    Case "C", "T"
                        normPrecision = 0.01D
                        st(Covo, 4) = ArrotondaLoc(st(Covo, 4), normPrecision)
                    Case "I"
                        normPrecision = 10 ^ (0 - Precisio)
                    Case "N"
                        normPrecision = 0.01D
                        st(Covo, 1) = ArrotondaLoc(st(Covo, 1), normPrecision)
                    Case "R"
                        normPrecision = 10 ^ (0 - Precisio)
                        st(Covo, 5) = ArrotondaLoc(st(Covo, 5), normPrecision)
                End Select

                RV(Covo) = ArrotondaLoc(RV(Covo), normPrecision)
            End If

        Catch ex As Exception
            Call Utilità.RegistraErrore("ArRisTiVo", "Calcolo")
        End Try
    End Sub

    ''' <summary>
    ''' Rounds valore to the nearest multiple of precisione. Halves go up toward positive infinity
    ''' because Int floors. For 2.345 with step 0.01, fraz is 234.5, giving 235 × 0.01 = 2.35. For
    ''' -2.345, fraz is -234.5 and Int gives -235, so the result is -2.34.
    ''' </summary>
    Private Function ArrotondaLoc(ByVal valore As Decimal, ByVal precisione As Decimal) As Decimal
        Dim fraz As Decimal


        Try
            ' Set first so that a failure, such as a zero precisione dividing by zero, returns 0
            ' after logging.
            ArrotondaLoc = 0

            fraz = valore / precisione
            Dim parteDecimale As Decimal
            parteDecimale = fraz - Int(fraz)
            ' An exact multiple is returned as it is, not rebuilt from fraz.
            If parteDecimale = 0 Then
                ArrotondaLoc = valore
            Else
                If parteDecimale >= 0.5 Then
                    ArrotondaLoc = (Int(fraz) + 1) * precisione
                Else
                    ArrotondaLoc = Int(fraz) * precisione
                End If
            End If
            Exit Function

        Catch ex As Exception
            Call Utilità.RegistraErrore("ArrotondaLoc - valore:" & valore & " - precisione:" & precisione, "Calcolo")
        End Try
    End Function


    ''' <summary>
    ''' Copies the text result Elab.RisS into GenDP or KA at index valore, or into st5 for the
    ''' current row Covo, where valore is ignored and the write is skipped during chiusura. An
    ''' unknown Para stores nothing.
    ''' </summary>
    Private Sub DestAlf(ByVal Para As String, ByVal valore As Integer)
        Try
            Select Case Para
                Case "DP"
                    GenDP(valore).valore = Elab.RisS
                Case "KA"
                    KA(valore) = Elab.RisS
                Case "ST"
                    If chiusura = False Then st5(Covo) = Elab.RisS
            End Select
        Catch ex As Exception
            Call Utilità.RegistraErrore("DestAlf - Para:" & Para & " - valore:" & valore, "Calcolo")
        End Try
    End Sub

    ''' <summary>
    ''' Date results are also read from Elab.RisS, and only the DP and KD targets are accepted.
    ''' </summary>
    Private Sub DestDat(ByVal Para As String, ByVal valore As Integer)
        Try
            Select Case Para
                Case "DP"
                    GenDP(valore).valore = Elab.RisS
                Case "KD"
                    KD(valore) = Elab.RisS
            End Select
        Catch ex As Exception
            Call Utilità.RegistraErrore("DestDat -Para:" & Para & " - valore:" & valore, "Calcolo")
        End Try
    End Sub


    ''' <summary>
    ''' Stores the numeric result Elab.RisD. For ST the column is shifted by one, so valore 3 writes
    ''' st(Covo, 4), and that write is skipped during chiusura.
    ''' </summary>
    Private Sub DestNum(ByVal Para As String, ByVal valore As Integer)
        Try
            Select Case Para
                Case "DP"
                    GenDP(valore).valore = Elab.RisD
                Case "KK"
                    KK(valore) = Elab.RisD
                Case "ST"
                    If chiusura = False Then st(Covo, valore + 1) = Elab.RisD
                Case "RV"
                    RV(valore) = Elab.RisD
            End Select
        Catch ex As Exception
            Call Utilità.RegistraErrore("DestNum -Para:" & Para & " - valore:" & valore, "Calcolo")
        End Try
    End Sub

    ''' <summary>
    ''' Evaluates row Riga of SC as a date expression and returns it as text. It returns an empty
    ''' string if an error is logged before any assignment.
    ''' </summary>
    Public Function OperazDat(ByVal Riga As Integer) As String
        Dim Opp1 As String
        Dim Opi1 As String
        Dim Pos As Integer
        Dim Conte As String
        Dim Operat As String

        OperazDat = String.Empty
        Conte = String.Empty

        Try
            Opp1 = SC(Riga).Opp1
            Opi1 = SC(Riga).Opi1
            Pos = 1
            ' Operator S reads the first operand as a historical value, using a context whose
            ' source Opp2 selects: the literal Opi2 for DA, or a lookup indexed by Opi2 in KD,
            ' GenDP or AM. Any other Opp2 leaves Conte empty.
            Select Case SC(Riga).Oper
                Case "S"
                    Select Case SC(Riga).Opp2
                        Case "DA"
                            Conte = SC(Riga).Opi2
                        Case "KD"
                            Conte = KD(SC(Riga).Opi2)
                        Case "DP"
                            Conte = GenDP(SC(Riga).Opi2).valore
                        Case "AM"
                            Conte = AM.GetVal(SC(Riga).Opi2)
                    End Select
                    Nands(Pos) = ExtDatStorico(Opp1, Opi1, Conte)
                Case Else
                    Nands(Pos) = ExtDat(Opp1, Opi1)
            End Select

            If SC(Riga).Opp2 = "" Then
                OperazDat = Nands(Pos)
            Else
                ' Only S with a DA context stops here. S with KD, DP or AM also treats Opp2/Opi2
                ' as a second operand and goes on to CalcDat.
                If SC(Riga).Opp2 = "DA" And SC(Riga).Oper = "S" Then
                    OperazDat = Nands(Pos)
                Else

                    ' The second operand is read with plain ExtDat into Nands(2). CalcDat receives
                    ' only the operator code, and both operands stay in Nands.
                    Opp1 = SC(Riga).Opp2
                    Opi1 = SC(Riga).Opi2
                    Pos = 2
                    Nands(Pos) = ExtDat(Opp1, Opi1)
                    Operat = SC(Riga).Oper
                    OperazDat = CalcDat(Operat)
                End If
            End If

        Catch ex As Exception
            Call Utilità.RegistraErrore("OperazDat - Riga: " & Riga, "Calcolo")
        End Try
    End Function

    ''' <summary>
    ''' Text version of OperazDat. The result is returned after the Try block, so after an error it
    ''' is whatever Risultato held at that point, either an empty string or the first operand.
    ''' </summary>
    Public Function OperazAlf(ByVal Riga As Integer) As String
        Dim Opp1 As String = ""
        Dim Opi1 As String = ""
        Dim Pos As Integer = 0
        Dim Conte As String = ""
        Dim Operaz As String = ""
        Dim Risultato As String = ""

        Try
            ' The chiusura path and the path for reference dates from 01/03/2016 on run the same
            ' steps. Only the path for earlier dates differs.
            If chiusura Then
                Opp1 = SC(Riga).Opp1
                Opi1 = SC(Riga).Opi1
                Pos = 1
                Select Case SC(Riga).Oper
                    Case "S", "RE"
                        Select Case SC(Riga).Opp2
                            Case "DA"
                                Conte = SC(Riga).Opi2
                            Case "KD"
                                Conte = KD(SC(Riga).Opi2)
                            Case "DP"
                                Conte = GenDP(SC(Riga).Opi2).valore
                            Case "AM"
                                Conte = AM.GetVal(SC(Riga).Opi2)
                        End Select
                        Select Case SC(Riga).Oper
                            Case "S"
                                Nands(Pos) = ExtStrStorico(Opp1, Opi1, Conte)
                            Case "RE"
                                ' Operator RE calls ExtResidenza with only Opi1 and the context,
                                ' without Opp1.
                                Nands(Pos) = ExtResidenza(Opi1, Conte)
                        End Select
                    Case Else
                        Nands(Pos) = ExtStr(Opp1, Opi1)
                End Select

                ' For S and RE, Opp2/Opi2 describe the context and are never a second operand, so
                ' the first operand is the result.
                If SC(Riga).Opp2 = "" Or SC(Riga).Oper = "S" Or SC(Riga).Oper = "RE" Then
                    Risultato = Nands(Pos)
                Else

                    Opp1 = SC(Riga).Opp2
                    Opi1 = SC(Riga).Opi2
                    Pos = 2
                    Nands(Pos) = ExtStr(Opp1, Opi1)
                    Operaz = SC(Riga).Oper
                    Risultato = CalcAlf(Operaz)
                End If


            Else
                If CDate("01" & Mid(AM.GetVal(3), 3)) < CDate("01/03/2016") Then
                    ' ?????? all' 01/03/2016 occorre utilizzare (come prima) ExtStr !!!!!
                    Opp1 = SC(Riga).Opp1
                    Opi1 = SC(Riga).Opi1
                    Pos = 1
                    ' For earlier dates, S passes Opi2 straight to ExtStrStorico without any
                    ' lookup, and RE is handled like any other operator.
                    If SC(Riga).Oper <> "S" Then
                        Nands(Pos) = ExtStr(Opp1, Opi1)
                    Else
                        Nands(Pos) = ExtStrStorico(Opp1, Opi1, SC(Riga).Opi2)
                    End If

                    If SC(Riga).Opp2 = "" Then
                        Risultato = Nands(Pos)
                    Else

                        ' As in OperazDat, S with a non-DA Opp2 goes on to read a second operand
                        ' and call CalcAlf.
                        If SC(Riga).Opp2 = "DA" And SC(Riga).Oper = "S" Then
                            Risultato = Nands(Pos)
                        Else

                            Opp1 = SC(Riga).Opp2
                            Opi1 = SC(Riga).Opi2
                            Pos = 2
                            Nands(Pos) = ExtStr(Opp1, Opi1)
                            Operaz = SC(Riga).Oper
                            Risultato = CalcAlf(Operaz)
                        End If
                    End If

                Else
                    Opp1 = SC(Riga).Opp1
                    Opi1 = SC(Riga).Opi1
                    Pos = 1
                    Select Case SC(Riga).Oper
                        Case "S", "RE"
                            Select Case SC(Riga).Opp2
                                Case "DA"
                                    Conte = SC(Riga).Opi2
                                Case "KD"
                                    Conte = KD(SC(Riga).Opi2)
                                Case "DP"
                                    Conte = GenDP(SC(Riga).Opi2).valore
                                Case "AM"
                                    Conte = AM.GetVal(SC(Riga).Opi2)
                            End Select
                            Select Case SC(Riga).Oper
                                Case "S"
                                    Nands(Pos) = ExtStrStorico(Opp1, Opi1, Conte)
                                Case "RE"
                                    Nands(Pos) = ExtResidenza(Opi1, Conte)
                            End Select
                        Case Else
                            Nands(Pos) = ExtStr(Opp1, Opi1)
                    End Select

                    If SC(Riga).Opp2 = "" Or SC(Riga).Oper = "S" Or SC(Riga).Oper = "RE" Then
                        Risultato = Nands(Pos)
                    Else

                        Opp1 = SC(Riga).Opp2
                        Opi1 = SC(Riga).Opi2
                        Pos = 2
                        Nands(Pos) = ExtStr(Opp1, Opi1)
                        Operaz = SC(Riga).Oper
                        Risultato = CalcAlf(Operaz)
                    End If
                End If
            End If

        Catch ex As Exception
            Call Utilità.RegistraErrore("OperazAlf -Riga:" & Riga, "Calcolo")
        End Try

        OperazAlf = Risultato
    End Function

End Module
