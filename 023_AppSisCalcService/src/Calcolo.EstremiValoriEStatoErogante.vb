' Resolves coded parameter references to numeric values and prepares the per-erogante lookup
' tables that those references read. VerificaStatoErogante clears the module-level arrays TT, TS,
' TR, TD and TA. It then checks the erogante's state flags and program version and refills the
' arrays from the database in a fixed sequence, each step running only while the error code is
' still zero. ExtVal serves lookups by a two-letter code, and several codes index those same
' arrays by packing a row and a column into the integer and decimal parts of one number. The
' chiusura flag changes both the checks applied and which ExtVal codes return a value.
Imports System.Data.SqlClient
Imports APWUtility.Utilità
Imports RenvoLin.mdlUtilDatabase
Imports RenvoLin.GestioneDatabase


Partial Module Calcolo



#Region "Estremi"
    ''' <summary>
    ''' Maps a two-letter code and an argument to a value. An unrecognised code, a case skipped in
    ''' chiusura, or an exception leaves K at zero, because every path ends at the Return after the
    ''' fineval label and the Catch only logs.
    ''' </summary>
    Private Function ExtVal(ByVal Para As String, ByVal valore As Decimal) As Decimal
        Dim K As Decimal

        Try
            Select Case Para
                Case "DP"
                    K = GenDP(valore).valore


                ' In chiusura this code yields zero; otherwise the argument plus one picks the
                ' column of st in the row given by Covo.
                Case "ST"
                    If chiusura Then
                        GoTo fineval
                    Else
                        K = st(Covo, valore + 1)
                    End If


                Case "KK" 'Tabella detrazioni
                    K = KK(valore)


                Case "VP" 'Valore da tabella ST
                    If chiusura Then
                        GoTo fineval
                    Else
                        ' The integer part is the st row and the first decimal digit plus one is
                        ' the column, so 12.3 gives st(12, 4).
                        K = st(Int(valore), Int(Math.Round(valore - Int(valore), 1) * 10) + 1)
                    End If



                Case "TC"
                    K = TC(valore)


                Case "TS"
                    ' Two decimal digits select the TS column, so 5.07 reads TS(5, 7), one of the
                    ' cells filled from z_TabSerDati.
                    K = TS(Int(valore), Int(Math.Round(valore - Int(valore), 2) * 100))

                Case "AR", "CN"
                    K = valore

                Case "VM"
                    ' A VM value of exactly 1E+10 is returned as zero; any other value passes
                    ' through unchanged.
                    If VM(valore).valore = 1.0E+10 Then
                        K = 0
                    Else
                        K = VM(valore).valore
                    End If


                Case "CC"
                    K = CSC.CaricaCodiceCategoria(Erogante, CLng(GenDP(428).valore))


                Case "CD"
                    K = Percip


                Case "RV"
                    K = RV(valore)


                Case "AM"
                    K = sc_SisCalc.AM.GetVal(CLng(valore))


                Case "CO", "RI"
                    Dim IDCorr As Integer

                    ' CO reads column 2 of TT and RI reads column 1.
                    If Para = "CO" Then
                        IDCorr = 2
                    Else
                        IDCorr = 1
                    End If


                    ' The TT row is the two decimal digits of DP 523, rounded away from zero, so
                    ' 7.04 reads row 4. A whole number means no row and gives zero. In chiusura
                    ' the row is used unchecked; otherwise a row outside TT's bounds leaves K at
                    ' zero and sets Elab.Errore to 30.
                    If Int(GenDP(523).valore) = GenDP(523).valore Then
                        K = 0
                    ElseIf chiusura Then
                        K = TT(Math.Round(GenDP(523).valore - Int(GenDP(523).valore), 2, MidpointRounding.AwayFromZero) * 100, IDCorr)
                    Else
                        Dim t1 = Math.Round(GenDP(523).valore - Int(GenDP(523).valore), 2, MidpointRounding.AwayFromZero) * 100

                        If t1 <= UBound(TT, 1) And t1 >= LBound(TT, 1) Then
                            K = TT(Math.Round(GenDP(523).valore - Int(GenDP(523).valore), 2, MidpointRounding.AwayFromZero) * 100, IDCorr)
                        Else
                            Elab.Errore = 30
                        End If
                    End If


                Case "ER"
                    If chiusura Then
                        GoTo fineval
                    Else
                        ' Outside chiusura the argument is decoded into an erogante field and that
                        ' field's value is loaded; in chiusura zero is returned.
                        K = mdlUtilDatabase.CaricaValoreErogante(Erogante, mdlUtilDatabase.DecodificaValoreErogante(valore), "")
                    End If


                Case "TA"
                    Dim t1 As Decimal

                    ' The integer part picks the TA entry and the two decimal digits pick a field,
                    ' so 3.07 reads TA(3).CIGCong; digits other than 5 to 8 give zero.
                    t1 = Int(Math.Round(valore - Int(valore), 2) * 100)

                    Select Case t1
                        Case 5
                            K = TA(Int(valore)).DP

                        Case 7
                            K = TA(Int(valore)).CIGCong

                        Case 8
                            K = TA(Int(valore)).CtrAdd

                        Case 6
                            K = TA(Int(valore)).PagDiretto

                        Case Else
                            K = 0
                    End Select


            End Select

        Catch ex As Exception
            Utilità.RegistraErrore("ExtVal - Para:" & Para & " - valore:" & valore, "Calcolo")
        End Try
fineval:
        Return K
    End Function

#End Region

#Region "VerificaStatoErogante"
    ''' <summary>
    ''' Loads and validates everything one erogante needs before calculation and returns True only
    ''' if no step set an error code. Err starts at 0 and each later step runs only while it is
    ''' still 0, so the first failure decides the code. On failure the code is reported through
    ''' cElab.VerificaErrore and stored in ErroreGlob as 100 plus the code.
    ''' </summary>
    Private Function VerificaStatoErogante(ByVal Erogante As Integer) As Boolean
        Dim rec As SqlDataReader
        Dim Err As Integer
        Dim controllostato As New clsControlloStato
        Dim i As Integer
        Dim v As Integer
        Dim ris As Boolean

        ris = False

        Try
            Err = 0


            'Carica Ausiliario Mese
            If AM.CaricaAusMese(Erogante) = False Then Err = 6

            'Resetta array tabelle
            For i = LBound(TT, 1) To UBound(TT, 1)
                ' The arrays are cleared even when the Ausiliario Mese load failed, so values
                ' loaded for an earlier erogante do not remain for later ExtVal lookups.
                For v = LBound(TT, 2) To UBound(TT, 2)
                    TT(i, v) = 0
                Next
            Next
            For i = LBound(TS, 1) To UBound(TS, 1)
                For v = LBound(TS, 2) To UBound(TS, 2)
                    TS(i, v) = 0
                Next
            Next
            For v = LBound(TR) To UBound(TR)
                TR(v) = 0
            Next
            For v = LBound(TD) To UBound(TD)
                TD(v) = 0
            Next
            For v = LBound(TA) To UBound(TA)
                TA(v).Codice = ""
                TA(v).Descrizione = ""
                TA(v).Ticket_Autorizz = ""
                TA(v).Data_Autorizz = ""
                TA(v).DP = 0
                TA(v).PagDiretto = 0
                TA(v).CIGCong = 0
                TA(v).CtrAdd = 0
                TA(v).PeriodoDal = ""
                TA(v).PeriodoAl = ""
                TA(v).CodCausUniEmens = ""
            Next

            If Err = 0 Then
                'Verifica Stato Erogante
                controllostato.Init(Erogante)
                With controllostato.Stato
                    ' Only row 0 of the state table is read. Closing requires F5 set and F9 and F1
                    ' clear (errors 42, 43, 41). Normal runs require F1 (error 1), and when
                    ' characters 4 to 5 of AM value 2 equal 1 they also require F10 and F8 (errors
                    ' 2 and 3).
                    If chiusura Then
                        If Not Nz(.Rows(0)("F5"), False) Then
                            Err = 42
                        ElseIf Nz(.Rows(0)("F9"), False) Then
                            Err = 43
                        ElseIf Nz(.Rows(0)("F1"), False) Then
                            Err = 41
                        End If
                    Else

                        If Not Nz(.Rows(0)("F1"), False) Then
                            'Manca applicazione pack 0
                            Err = 1
                        ElseIf Not (Nz(.Rows(0)("F10"), False)) And Val(Mid(AM.GetVal(2), 4, 2)) = 1 Then
                            'Manca applicazione pack 1
                            Err = 2
                        ElseIf Not (Nz(.Rows(0)("F8"), False)) And Val(Mid(AM.GetVal(2), 4, 2)) = 1 Then
                            'Manca applicazione pack 2
                            Err = 3
                        End If
                    End If
                End With

                controllostato = Nothing
            End If

            ' An empty AM value 2 is error 4; the same value keys the version lookup below.
            If Err = 0 And AM.GetVal(2) = "" Then
                Err = 4
            End If

            'Controllo su versioni programma
            If Not chiusura Then
                If Err = 0 Then
                    ' When EsclVerDupliche is set, the version comparison is skipped and
                    ' cElab.EscludiControlloDittaBase is set instead.
                    If g_chiamata.p_Parametri.EsclVerDupliche = False Then

                        ' The comparison applies only to base company type 1 on the APWCORRENTE
                        ' archive with the erogante's o10 flag off.
                        If g_chiamata.p_Parametri.TipoDittaBase = 1 And g_chiamata.p_Archivio = "APWCORRENTE" And Not CBool(Nz(AE.estrai("o10", Erogante, False), False)) Then
                            'Controllo sulla versione per singolo Erogante
                            EseguiSQLRS("SELECT * FROM T_VersioniDupliche " & _
                                        "WHERE Periodo = '" & Replace(CStr(AM.GetVal(2)), "'", "''") & "'", rec, GlobGen.CreateCommand)

                            If rec.Read Then
                                Dim ver1 As String
                                Dim ver2 As String

                                ' Both versions pass through the same PuntoToVirgola conversion
                                ' before being compared as strings.
                                ver1 = APWUtility.Utilità.PuntoToVirgola(Trim(Nz(AE.estrai("S07", Erogante, ""), "")), False)
                                ver2 = APWUtility.Utilità.PuntoToVirgola(Nz(rec("Versione"), ""), False)

                                ' Operazione 0 ignores a mismatch. Operazione 1 reports a mismatch
                                ' as error 35 but lets loading continue. Operazione 2 makes it
                                ' blocking error 34, and SCNota carries both versions into the
                                ' final report.
                                Select Case Nz(rec("operazione"), 0)
                                    Case 0

                                    Case 1
                                        If ver1 <> ver2 Then
                                            SCNota = vbCrLf & _
                                                    "Versione attuale: " & ver1 & vbCrLf & _
                                                    "Versione attesa: " & ver2
                                            cElab.VerificaErrore(Erogante, 35, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, "")
                                        End If
                                    Case 2
                                        If ver1 <> ver2 Then
                                            SCNota = vbCrLf & _
                                                    "Versione attuale: " & ver1 & vbCrLf & _
                                                    "Versione attesa: " & ver2
                                            Err = 34
                                        End If
                                End Select
                            End If
                            rec.Close()

                        End If
                    Else
                        cElab.EscludiControlloDittaBase = True
                    End If
                End If
            End If


            If Err = 0 Then
                'Carica Tabella delle codifiche delle categorie
                cTC = New clsTabellaCategoria(Erogante)

                ' A category table with no rows is error 5.
                If cTC.TCDati_p.Rows.Count = 0 Then
                    Err = 5
                End If
            End If


            If Err = 0 Then
                EseguiSQLRS("SELECT * FROM z_TabSerDati WHERE CodErogante = " & Erogante, _
                            rec, GlobEro.CreateCommand)


                If rec.HasRows Then
                    While rec.Read
                        ' Each row writes the TS cell at IdRi, IDCo, the same cells ExtVal's TS
                        ' code reads; a query with no rows at all is error 7.
                        TS(rec("IdRi"), rec("IDCo")) = Nz(rec("impo"), 0)
                    End While


                Else
                    Err = 7
                End If
                rec.Close()
            End If

            'Lettura tabella date
            If Err = 0 Then
                EseguiSQLRS("SELECT * FROM z_TabDate WHERE CodErogante = " & Erogante & _
                            " ORDER BY Nuri", rec, GlobEro.CreateCommand)
                If rec.HasRows Then
                    While rec.Read
                        ' Dates are stored by nuri; a query with no rows is error 31.
                        TD(rec("nuri")) = Nz(rec("data"), "")
                    End While
                Else
                    Err = 31
                End If
                rec.Close()
            End If

            'Lettura recuperi regionali
            If Err = 0 Then
                Dim tb1 As clsRegioni
                Dim tb As DataTable

                tb1 = New clsRegioni
                tb1.InitRegioni(0, "")
                tb = tb1.Regioni
                If tb.Rows.Count > 0 Then
                    For r As Integer = 0 To tb.Rows.Count - 1
                        ' Regional amounts are stored by IDreg; an empty table is error 8 when
                        ' closing and error 9 otherwise.
                        TR(tb.Rows(r).Item("IDreg")) = Nz(tb.Rows(r).Item("alag"), 0)
                    Next
                Else
                    If chiusura Then
                        Err = 8
                    Else
                        Err = 9
                    End If
                End If
                tb = Nothing
            End If

            If Err = 0 Then
                For i = 1 To 11
                    ' Rows 1 to 11 of TT are computed rather than read. Column 1 is 25.8225 times
                    ' the row to two decimals and column 2 is the row in twelfths to three
                    ' decimals, so row 4 holds 103.29 and 0.333. These are the rows ExtVal's CO
                    ' and RI codes address.
                    TT(i, 1) = Utilità.Arrotonda(25.8225 * i, 2)
                    TT(i, 2) = Utilità.Arrotonda(0.08333333333333333 * i, 3)
                Next
            End If


            'Lettura autorizzazioni CIG
            If Err = 0 Then
                EseguiSQLRS("SELECT * FROM Z_TabCIG WHERE CodErogante = " & Erogante, rec, GlobEro.CreateCommand)

                With rec
                    If .HasRows Then
                        While .Read
                            ' Each Z_TabCIG row fills the TA entry at its IDCig, with Descrizione
                            ' always left blank. An erogante with no CIG rows is not an error and
                            ' keeps TA cleared.
                            TA(rec("IDCig")).Codice = Nz(rec("Codice"), "")

                            TA(rec("IDCig")).Descrizione = ""

                            TA(rec("IDCig")).Ticket_Autorizz = Nz(rec("Autorizzazione"), "")

                            TA(rec("IDCig")).Data_Autorizz = Nz(rec("DataAutorizzazione"), "")

                            TA(rec("IDCig")).DP = Nz(rec("DP"), 0)

                            TA(rec("IDCig")).PagDiretto = Nz(rec("NoTicket"), 0)

                            TA(rec("IDCig")).CIGCong = Nz(rec("CIGCong"), 0)

                            TA(rec("IDCig")).CtrAdd = Nz(rec("CtrAdd"), 0)

                            TA(rec("IDCig")).PeriodoDal = Nz(rec("PeriodoDal"), "")

                            TA(rec("IDCig")).PeriodoAl = Nz(rec("PeriodoAl"), "")

                            TA(rec("IDCig")).CodCausUniEmens = Nz(rec("CodCausUniEmens"), "")

                        End While
                    End If
                    .Close()
                End With
            End If

            If chiusura Then
                If Err = 0 Then
                    ' Only when closing, a failed block test is error 32.
                    If Not TestBloccoErogante() Then Err = 32
                End If
            End If

            If Err Then
                If chiusura Then
                    ' Closing reports against EroganteCorrente and PercipienteCorrente; other runs
                    ' report against the VisElab identifiers.
                    cElab.VerificaErrore(Erogante, Err, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, "")
                Else
                    cElab.VerificaErrore(Erogante, Err, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, "")
                End If
                ErroreGlob = 100 + Err
            Else
                ris = True
            End If

        Catch ex As Exception
            ' An exception keeps ris False and records 100 plus the code set so far, so a failure
            ' before any check set an error gives 100.
            ErroreGlob = 100 + Err
            Utilità.RegistraErrore("VerificaStatoErogante - Erogante:" & Erogante, "Calcolo")
        End Try

        Return ris
    End Function

#End Region


End Module
