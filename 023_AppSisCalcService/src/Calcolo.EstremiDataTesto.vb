' Resolves a two-letter parameter code plus an argument into a date text, a string or a decimal,
' using either in-memory tables (GenDP, TA, KA, TM, TC, TD, KD) or rows in the APWSTORICO tables
' for a given period. Each function dispatches on Para with Select Case, and an unmatched code
' leaves the result at its initial empty string or zero. Any exception is logged through
' Utilità.RegistraErrore together with the inputs, and the function then returns whatever result
' had been set so far. The period-based functions turn a "dd/mm/yyyy" period into a yyyymm key.
' They read only the rows of the module-level Erogante and Percip. When chiusura is False, they
' query only if VerificaCongruitaCF accepts that key.
Imports System.Data.SqlClient
Imports APWUtility

Partial Module Calcolo




    ''' <summary>
    ''' Returns a date-like text for Para. Codes TC, RR, RC, RS and TA need extra work; the other
    ''' codes read a table entry or return valore unchanged.
    ''' </summary>
    Private Function ExtDat(ByVal Para As String, ByVal valore As String) As String

        Dim meseAnno As Integer, Valore1 As Decimal, DataString As String = "", Ritorno As String = ""

        Try

            Select Case Para
                Case "DP"
                    ' Val turns a non-numeric valore into 0, so this reads entry 0 of GenDP rather
                    ' than failing.
                    Ritorno = GenDP(Val(valore)).valore
                Case "ER"
                    Ritorno = mdlUtilDatabase.CaricaValoreErogante(Erogante, mdlUtilDatabase.DecodificaValoreErogante(valore), "")
                Case "KD"
                    Ritorno = KD(Val(valore))
                Case "DA"
                    ' DA returns the argument exactly as given, with no check that it is a date.
                    Ritorno = valore
                Case "TC"
                    ' TC holds a month count. For example, 24301 gives month (24300 Mod 12) + 1 = 1 and
                    ' year 24300 \ 12 = 2025, so the result is "00/01/2025". The day is always
                    ' "00".
                    meseAnno = TC(Val(valore))
                    Ritorno = "00/" & Format(((meseAnno - 1) Mod 12) + 1, "00") &
                           "/" & Format((meseAnno - 1) \ 12, "0000")
                Case "AM"
                    Ritorno = sc_SisCalc.AM.GetVal(valore)
                Case "TD"
                    Ritorno = TD(Val(valore))
                Case "RR", "RC", "RS"
                    ' Partial dates with a "00" day or month are turned into the first day or
                    ' month before the address lookup, so "00/00/2024" becomes "01/01/2024" and
                    ' "00/05/2024" becomes "01/05/2024". Any other text that IsDate rejects leaves
                    ' DataString empty.
                    If IsDate(valore) Then
                        DataString = valore
                    ElseIf Left(valore, 6) = "00/00/" Then
                        DataString = "01/01/" & Mid(valore, 7)
                    ElseIf Left(valore, 3) = "00/" Then
                        DataString = "01/" & Mid(valore, 4)
                    End If
                    Dim Indirizzo As sc_SisCalc.T_Indirizzo
                    ' One address record is read here and shared by the three codes. The inner
                    ' Select only chooses which field of it to return.
                    Indirizzo = mdlUtilDatabase.EstraiIndirizzo(Erogante, Percip, 0, DataString)
                    Select Case Para
                        Case "RR"
                            Ritorno = Indirizzo.RegioneID
                        Case "RC"
                            Ritorno = Indirizzo.Coco
                        Case "RS"
                            ' The region name is cut to 5 characters when chiusura is set and to
                            ' 10 otherwise. Left returns shorter names whole.
                            If chiusura Then
                                Ritorno = Left(Indirizzo.RegioneNome, 5)
                            Else
                                Ritorno = Left(Indirizzo.RegioneNome, 10)
                            End If
                    End Select
                Case "TA"
                    Valore1 = Val(valore)
                    ' The two decimal digits of valore choose the TA field, and the integer part
                    ' chooses the entry. For example, "12.09" gives Int 12 and fraction 0.09, so 9
                    ' returns TA(12).PeriodoDal. Rounding to two places keeps a value such as
                    ' 0.0899999 from falling to 8.
                    Select Case Int(Math.Round(Valore1 - Int(Valore1), 2) * 100)
                        Case 9
                            Ritorno = TA(Int(Valore1)).PeriodoDal
                        Case 10
                            Ritorno = TA(Int(Valore1)).PeriodoAl
                        Case 4
                            Ritorno = TA(Int(Valore1)).Data_Autorizz
                        Case Else
                            ' The numeric 0 is converted to the string "0", so an unknown field
                            ' code returns "0" rather than an empty string.
                            Ritorno = 0
                    End Select
            End Select


        Catch ex As Exception
            ' After logging, the function still returns Ritorno, which is empty unless a case had
            ' already assigned it.
            Utilità.RegistraErrore("ExtDat - Para:" & Para & " - valore:" & valore, "Calcolo")
        End Try

        Return Ritorno

    End Function


    ''' <summary>
    ''' Returns a stored text value for Para from the period given as "dd/mm/yyyy". Only DP reads
    ''' the APWSTORICO tables. ER asks CaricaValoreErogante with the period key.
    ''' </summary>
    Private Function ExtStrStorico(ByVal Para As String, ByVal valore As String, ByVal Periodo As String) As String
        Dim PeriodoDB As String

        Dim rsTemp As SqlDataReader = Nothing


        Dim Ritorno As String = ""

        Try

            ' Builds the yyyymm key from the last four characters and characters 4–5. For example,
            ' "15/03/2024" gives "2024" & "03" = "202403". CLng later needs this to be numeric.
            PeriodoDB = Right(Periodo, 4) & Mid(Periodo, 4, 2)

            Select Case Para
                Case "DP"
                    ' When VerificaCongruitaCF rejects the period, no query runs and the result
                    ' stays "".
                    If VerificaCongruitaCF(Erogante, Percip, PeriodoDB) Then
                        mdlUtilDatabase.EseguiSQLRS("SELECT ValoreDP " &
                                 "FROM APWSTORICO..z_TestiDP_ELA WHERE " &
                                 "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                 "Coderogante=" & Erogante & " AND " &
                                 "CodDipendente = " & Percip & " AND " &
                                 "CodDP = " & CLng(valore), rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)
                        ' Only the first row is read. A missing row, or a null ValoreDP passed
                        ' through Nz, gives "".
                        If rsTemp.Read Then
                            Ritorno = Utilità.Nz(rsTemp("ValoreDP"), "", True)
                        Else
                            Ritorno = ""
                        End If
                        rsTemp.Close()
                        rsTemp = Nothing
                    End If
                Case "ER"
                    ' During chiusura, ER returns "" rather than looking up the value.
                    If Not chiusura Then
                        Ritorno = mdlUtilDatabase.CaricaValoreErogante(Erogante, mdlUtilDatabase.DecodificaValoreErogante(valore), PeriodoDB)
                    End If
            End Select

        Catch ex As Exception

            Utilità.RegistraErrore("ExtStrStorico - Para:" & Para & " - valore:" & valore & " - periodo:" & Periodo, "Calcolo")
        End Try

        Return Ritorno

    End Function

    ''' <summary>
    ''' Returns a string value for Para from the current in-memory tables, with no period involved.
    ''' </summary>
    Private Function ExtStr(ByVal Para As String, ByVal valore As String) As String

        Dim Valore1 As Decimal, Ritorno As String = ""

        Try

            Select Case Para
                Case "CA"
                    ' A lone "*" is treated as an empty value, and any other text is returned as
                    ' given.
                    If valore = "*" Then
                        Ritorno = ""
                    Else
                        Ritorno = valore
                    End If
                Case "CE"
                    ' GenDP entry 405 holds the code of the cost-centre record. When it is zero or
                    ' negative, nothing is loaded and the result stays "".
                    If GenDP(405).valore > 0 Then
                        Dim TCC As T_TabCC = CaricaTabellaCentriCosto(Erogante, GenDP(405).valore)
                        ' valore is compared with integer cases, so "2" matches Case 2. A
                        ' non-numeric valore raises a conversion error that the Catch logs, and an
                        ' unlisted number returns "".
                        Select Case valore
                            Case 1
                                Ritorno = TCC.Descrizione
                            Case 2
                                Ritorno = TCC.CFCoobbligato
                            Case 3
                                Ritorno = TCC.Abilita
                        End Select
                    End If
                Case "DP"
                    Ritorno = GenDP(Val(valore)).valore
                Case "ER"
                    If Not chiusura Then
                        Ritorno = mdlUtilDatabase.CaricaValoreErogante(Erogante, mdlUtilDatabase.DecodificaValoreErogante(valore), "")
                    End If
                Case "KA"
                    ' Leading and trailing spaces are removed from the KA entry.
                    Ritorno = Trim(KA(valore))
                Case "TA"
                    Valore1 = Val(valore)
                    ' Same encoding as the TA case of ExtDat, but with other field numbers: .01
                    ' Codice, .02 Descrizione, .03 Ticket_Autorizz, .11 CodCausUniEmens. For
                    ' example, "7.11" returns TA(7).CodCausUniEmens.
                    Select Case Int(Math.Round(Valore1 - Int(Valore1), 2) * 100)
                        Case 1
                            Ritorno = TA(Int(Valore1)).Codice
                        Case 2
                            Ritorno = TA(Int(Valore1)).Descrizione
                        Case 3
                            Ritorno = TA(Int(Valore1)).Ticket_Autorizz
                        Case 11
                            Ritorno = TA(Int(Valore1)).CodCausUniEmens
                        Case Else
                            Ritorno = 0
                    End Select
                Case "TM"
                    ' GenDP entry 428 selects the record returned by CaricaTabellaMansioni. Field
                    ' numbers 1–8 map to its fields, and any other value returns "".
                    If GenDP(428).valore > 0 Then
                        Dim TMM As T_TabMansioni = CaricaTabellaMansioni(Erogante, GenDP(428).valore)
                        Select Case valore
                            Case 1
                                Ritorno = TMM.Descrizione
                            Case 2
                                Ritorno = TMM.Enpals
                            Case 3
                                Ritorno = TMM.Qualifica
                            Case 4
                                Ritorno = TMM.Livello
                            Case 5
                                Ritorno = TMM.Retribuzione
                            Case 6
                                Ritorno = TMM.DescrQualifica
                            Case 7
                                Ritorno = TMM.CodLivello
                            Case 8
                                Ritorno = TMM.SottoTask
                        End Select
                    End If
            End Select

        Catch ex As Exception
            Utilità.RegistraErrore("ExtStr - Para:" & Para & " - valore:" & valore, "Calcolo")
        End Try

        Return Ritorno

    End Function

    ''' <summary>
    ''' Returns a decimal for Para from the APWSTORICO tables for the given period. With chiusura
    ''' set it queries directly; otherwise it queries only if VerificaCongruitaCF accepts the
    ''' period. Rejected periods and missing rows return 0.
    ''' </summary>
    Private Function ExtValStorico(ByVal Para As String, ByVal valore As Decimal, ByVal Periodo As String) As Decimal
        Dim codice As Integer
        Dim PeriodoDB As String
        Dim Risutato As Object
        Dim rsTemp As SqlDataReader = Nothing


        Dim Ritorno As Decimal

        Try

            ' Same yyyymm key as in ExtStrStorico: for example, "01/11/2023" gives "202311".
            PeriodoDB = Right(Periodo, 4) & Mid(Periodo, 4, 2)

            Select Case Para
                Case "DP"
                    ' With chiusura set, the VerificaCongruitaCF check is skipped, and only this
                    ' branch can query without it.
                    If chiusura Then
                        mdlUtilDatabase.EseguiSQLRS("SELECT ValoreDP " &
                                "FROM APWSTORICO..z_NumDP_ELA WHERE " &
                                "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                "Coderogante=" & Erogante & " AND " &
                                "CodDipendente = " & Percip & " AND " &
                                "CodDP = " & valore, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)

                        If rsTemp.Read Then
                            ' A null ValoreDP becomes 0 through Nz, and the object result is
                            ' converted to Decimal on assignment.
                            Risutato = Utilità.Nz(rsTemp("ValoreDP"), 0, True)
                        Else
                            Risutato = 0
                        End If
                        rsTemp.Close()
                        Ritorno = Risutato
                        rsTemp = Nothing


                    Else

                        ' When the check fails, Ritorno keeps the Decimal default of 0 and no
                        ' query runs.
                        If VerificaCongruitaCF(Erogante, Percip, PeriodoDB) Then
                            mdlUtilDatabase.EseguiSQLRS("SELECT ValoreDP " &
                                 "FROM APWSTORICO..z_NumDP_ELA WHERE " &
                                 "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                 "Coderogante=" & Erogante & " AND " &
                                 "CodDipendente = " & Percip & " AND " &
                                 "CodDP = " & valore, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)
                            If rsTemp.Read Then
                                Risutato = Utilità.Nz(rsTemp("ValoreDP"), 0, True)
                            Else
                                Risutato = 0
                            End If
                            rsTemp.Close()
                            Ritorno = Risutato
                            rsTemp = Nothing
                        End If


                    End If
                Case "ST"
                    If chiusura Then
                        ' The four decimal digits of valore give the Voce code, and the integer
                        ' part gives the column suffix. For example, 3.0125 formats as "0.0125",
                        ' Mid from position 3 gives "0125", so codice is 125 and column ST3 is
                        ' read.
                        codice = Mid(Format(valore - Int(valore), "0.0000"), 3)

                        mdlUtilDatabase.EseguiSQLRS("SELECT * FROM APWSTORICO..z_TabRisultati WHERE " &
                                   "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                   "Coderogante=" & Erogante & " AND " &
                                   "CodDipendente = " & Percip & " AND " &
                                   "Voce = " & codice, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)

                        If rsTemp.Read Then
                            ' The column name is built at run time, so an integer part with no
                            ' matching ST column raises an error that the Catch logs, and 0 is
                            ' returned.
                            Risutato = Utilità.Nz(rsTemp("ST" & Int(valore)), 0, True)
                        Else
                            Risutato = 0
                        End If
                        rsTemp.Close()
                        Ritorno = Risutato
                        rsTemp = Nothing


                    Else

                        If VerificaCongruitaCF(Erogante, Percip, PeriodoDB) Then

                            ' Same split of valore into Voce code and column suffix as in the
                            ' chiusura branch.
                            codice = Mid(Format(valore - Int(valore), "0.0000"), 3)

                            mdlUtilDatabase.EseguiSQLRS("SELECT * FROM APWSTORICO..z_TabRisultati WHERE " &
                                       "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                       "Coderogante=" & Erogante & " AND " &
                                       "CodDipendente = " & Percip & " AND " &
                                       "Voce = " & codice, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)
                            If rsTemp.Read Then
                                Risutato = Utilità.Nz(rsTemp("ST" & Int(valore)), 0, True)
                            Else
                                Risutato = 0
                            End If
                            rsTemp.Close()
                            Ritorno = Risutato
                            rsTemp = Nothing

                        End If


                    End If
                Case "VM"
                    If chiusura Then
                        mdlUtilDatabase.EseguiSQLRS("SELECT ValoreVM FROM APWSTORICO..z_VarDP WHERE " &
                                   "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                   "Coderogante=" & Erogante & " AND " &
                                   "CodDipendente = " & Percip & " AND " &
                                   "CodVM = " & valore, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)


                        If rsTemp.Read Then
                            Risutato = Utilità.Nz(rsTemp("ValoreVM"), 0, True)
                        Else
                            Risutato = 0
                        End If
                        rsTemp.Close()
                        rsTemp = Nothing
                        ' A stored ValoreVM exactly equal to 10000000000 is returned as 0, and
                        ' every other value is passed through.
                        If Risutato = 10000000000.0 Then
                            Ritorno = 0

                        Else
                            Ritorno = Risutato
                        End If


                    Else

                        If VerificaCongruitaCF(Erogante, Percip, PeriodoDB) Then

                            mdlUtilDatabase.EseguiSQLRS("SELECT ValoreVM FROM APWSTORICO..z_VarDP WHERE " &
                                       "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                       "Coderogante=" & Erogante & " AND " &
                                       "CodDipendente = " & Percip & " AND " &
                                       "CodVM = " & valore, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)
                            If rsTemp.Read Then
                                Risutato = Utilità.Nz(rsTemp("ValoreVM"), 0, True)
                            Else
                                Risutato = 0
                            End If
                            rsTemp.Close()
                            rsTemp = Nothing
                            ' Same mapping of the value 10000000000 to 0 as in the chiusura
                            ' branch.
                            If Risutato = 10000000000.0 Then
                                Ritorno = 0

                            Else
                                Ritorno = Risutato
                            End If
                        End If


                    End If

                ' Unlike ST, RV uses the whole valore as the Voce and always reads the fixed RV
                ' column.
                Case "RV"
                    If chiusura Then
                        mdlUtilDatabase.EseguiSQLRS("SELECT * FROM APWSTORICO..z_TabRisultati WHERE " &
                                  "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                  "Coderogante=" & Erogante & " AND " &
                                  "CodDipendente = " & Percip & " AND " &
                                  "Voce = " & valore, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)

                        If rsTemp.Read Then
                            Risutato = Utilità.Nz(rsTemp("RV"), 0, True)
                        Else
                            Risutato = 0
                        End If
                        rsTemp.Close()
                        Ritorno = Risutato
                        rsTemp = Nothing
                    Else

                        If VerificaCongruitaCF(Erogante, Percip, PeriodoDB) Then

                            mdlUtilDatabase.EseguiSQLRS("SELECT * FROM APWSTORICO..z_TabRisultati WHERE " &
                                     "AnnoMese =" & CLng(PeriodoDB) & " AND " &
                                     "Coderogante=" & Erogante & " AND " &
                                     "CodDipendente = " & Percip & " AND " &
                                     "Voce = " & valore, rsTemp, mdlUtilDatabase.GlobEro.CreateCommand)
                            If rsTemp.Read Then
                                Risutato = Utilità.Nz(rsTemp("RV"), 0, True)
                            Else
                                Risutato = 0
                            End If
                            rsTemp.Close()
                            Ritorno = Risutato
                            rsTemp = Nothing

                        End If

                    End If

                ' As in ExtStrStorico, ER returns a value only outside chiusura, here converted to
                ' Decimal. A non-numeric result raises an error that the Catch logs.
                Case "ER"
                    If Not chiusura Then
                        Ritorno = mdlUtilDatabase.CaricaValoreErogante(Erogante, mdlUtilDatabase.DecodificaValoreErogante(valore), PeriodoDB)
                    End If
            End Select

        Catch ex As Exception

            Utilità.RegistraErrore("ExtValStorico - Para:" & Para & " - valore:" & valore & " - periodo:" & Periodo, "Calcolo")
            ' Closes a reader left open when a query or read fails, before the function returns.
            If rsTemp IsNot Nothing AndAlso Not rsTemp.IsClosed Then rsTemp.Close()
        End Try

        ' Returns 0 for unknown codes, rejected periods and errors raised before any assignment.
        Return Ritorno

    End Function

End Module
