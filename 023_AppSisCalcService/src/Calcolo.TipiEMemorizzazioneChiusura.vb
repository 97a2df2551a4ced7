' Holds the state, enums and record layouts shared by the closing calculation, plus the routines
' that check, store and archive its results for the current Erogante and Percip.
' VerificaTestataChiu reads the header and rows of the calculation system for Covo, decides
' whether the closing runs, and loads the rows into SC by row number. MemorizzazioneChiu writes
' every filled data item from index 101 upward, and SalvaStoricoO1M appends one history row to
' z_TabO1M. All of them read Erogante, Percip and Covo from module fields, so these must be set
' before any call. The two table lookups only log failures through RegistraErrore, while the other
' routines also report through cElab.VerificaErrore.
Imports System.Data.SqlClient
Imports RenvoLin
Imports QUARETROUtility
Imports sc_SisCalc

Partial Module Calcolo

    ''' <summary>
    ''' Indexed by Covo: a negative VM(Covo) makes VerificaTestataChiu look for an RV row and store
    ''' the absolute value in RV(Covo).
    ''' </summary>
    Private VM() As sc_SisCalc.T_NumDP
    ''' <summary>
    ''' Rows of the current calculation system, placed at each row's nuri rather than in reading
    ''' order; VerificaTestataChiu resizes it.
    ''' </summary>
    Private SC() As T_SC
    Private RV() As Decimal
    ''' <summary>
    ''' Row count of CSC.Righe at the last VerificaTestataChiu that loaded rows; it is also the
    ''' upper bound of SC.
    ''' </summary>
    Private MaxRighe As Integer
    Private SCNota As String
    ''' <summary>
    ''' Selects the header row, the VM and RV slots and the rows loaded by
    ''' CSC.initRigaReadable_elab.
    ''' </summary>
    Private Covo As Integer
    Private Rivo As Integer
    Private Erogante As Integer
    Private Percip As Integer
    Private EroganteCorrente As String
    Private PercipienteCorrente As String
    Private cElab As clsElaborazione
    Private CSC As clsSistemaCalcolo

    ''' <summary>
    ''' Numbering starts at 1, so Descrizione is 1, CFCoobbl 2 and Abilita 3, matching the field
    ''' order of T_TabCC.
    ''' </summary>
    Public Enum E_TCC
        Descrizione = 1
        CFCoobbl
        Abilita
    End Enum

    ''' <summary>
    ''' Values run from 1 (Codice) to 11 (CodCausUniEmens); T_AutCIG keeps the same order, with DP,
    ''' PeriodoDal and PeriodoAl in the places of NOre, dal and AL.
    ''' </summary>
    Public Enum E_TCIG
        Codice = 1
        Descrizione
        Ticket_Autorizz
        Data_Autorizz
        NOre
        PagDiretto
        CIGCong
        CtrAdd
        dal
        AL
        CodCausUniEmens
    End Enum

    ''' <summary>
    ''' Values run from 1 to 8 in the same order as the fields of T_TabMansioni.
    ''' </summary>
    Public Enum E_TMansioni
        Descrizione = 1
        Enpals
        Qualifica
        Livello
        Retribuzione
        DescrQualifica
        CodLivello
        SottoTask
    End Enum

    Private Structure T_AutCIG
        Dim Codice As String
        Dim Descrizione As String
        Dim Ticket_Autorizz As String
        Dim Data_Autorizz As String
        Dim DP As Integer
        Dim PagDiretto As String
        Dim CIGCong As Integer
        Dim CtrAdd As Integer
        Dim PeriodoDal As String
        Dim PeriodoAl As String
        Dim CodCausUniEmens As String
    End Structure

    Private Structure T_TabCC
        Dim Descrizione As String
        Dim CFCoobbligato As String
        Dim Abilita As String
    End Structure

    Private Structure T_TabMansioni
        Dim Descrizione As String
        Dim Enpals As String
        Dim Qualifica As String
        Dim Livello As String
        Dim Retribuzione As String
        Dim DescrQualifica As String
        Dim CodLivello As String
        Dim SottoTask As String
    End Structure

    Private Structure T_Elab
        Dim Conf As Boolean
        Dim RisD As Decimal
        Dim RisS As String
        Dim Errore As Integer
        Dim InIr As String
    End Structure

    Private Structure T_Voce
        ''' <summary>
        ''' VBFixedString fixes these lengths only for VB file I/O and marshaling; in memory the
        ''' fields stay ordinary strings.
        ''' </summary>
        <VBFixedString(1)> Dim TiVo As String
        <VBFixedString(25)> Dim DeVo As String
        <VBFixedString(2)> Dim InIr As String
        Dim stCE As Boolean
        Dim stBo As Boolean
    End Structure

    Private Structure T_SC
        Dim Depa As String
        Dim Dein As String
        Dim Opp1 As String
        Dim Opi1 As String
        Dim Oper As String
        Dim Opp2 As String
        Dim Opi2 As String
        Dim Istr As String
        Dim Nota As String
    End Structure

    Private Structure T_SCRighe
        Dim nRighe As Integer
        Dim DeVo As String
        Dim righe() As T_SC
    End Structure

    Private Structure T_Vis
        Dim Erogante As String
        Dim Percipiente As String
        Dim Voce As String
    End Structure

    ''' <summary>
    ''' Archives the current Percip in z_TabO1M under the next Nuri for Erogante, taking a few
    ''' personal data items from the anagraphic table and the rest from a fresh load of the data
    ''' items.
    ''' </summary>
    Public Sub SalvaStoricoO1M()
        Dim Drgen As SqlDataReader = Nothing
        Dim Str As String
        Dim Nuri As Integer
        Dim nIdx As Integer
        ' Local array filled by CaricaDPGen, separate from the GenDP that VerificaTestataChiu and
        ' MemorizzazioneChiu read.
        Dim GenDP(4000) As UtilDatabaseGen.T_GenDP
        Dim DP009 As String = ""
        Dim DP016 As String = ""
        Dim DP017 As String = ""
        Dim DP051 As String = ""
        Dim DP475 As Boolean = False
        Dim clsAnPer As New clsAnagraficaPercipienti

        Try
            ' MAX always returns one row, so on an empty table Nz turns the NULL into 0 and Nuri
            ' becomes 1; a maximum of 7 gives Nuri 8.
            mdlUtilDatabase.EseguiSQLRS("SELECT max(nuri) as NuriMax FROM z_TabO1M" & " WHERE CodErogante =" & Erogante, Drgen, GlobEro.CreateCommand)
            If Drgen.Read Then
                Nuri = Nz(Drgen("nurimax"), 0, True) + 1
            Else
                Nuri = 1
            End If
            Drgen.Close()
            UtilDatabaseGen.CaricaDPGen(Erogante, 0, GenDP, Percip)

            clsAnPer.Init(Erogante, Percip, 0, "", 0)

            ' With no anagraphic row the four texts stay empty and DP475 stays False, so the
            ' insert still goes ahead.
            If clsAnPer.AnagraficaDP.Rows.Count > 0 Then
                DP009 = Nz(clsAnPer.AnagraficaDP.Rows(0).Item("Pvla"), "", True)
                DP016 = Nz(clsAnPer.AnagraficaDP.Rows(0).Item("Ccon"), "", True)
                DP017 = Nz(clsAnPer.AnagraficaDP.Rows(0).Item("Tcon"), "", True)
                DP051 = Nz(clsAnPer.AnagraficaDP.Rows(0).Item("Cap1"), "", True)
                DP475 = Nz(clsAnPer.AnagraficaDP.Rows(0).Item("Pev1"), False, True)
            End If
            clsAnPer = Nothing

            ' Column order here must match value order below: the Pev1 flag goes into column
            ' DP052, and DP468 plus DP1002 to DP1099 are the only numeric columns.
            Str = "INSERT INTO z_TabO1M (CodErogante, Nuri, CodDipendente, DP009, DP016, DP017, DP051, DP052, "

            Str = Str & "DP121, DP134, DP149, DP152, DP156, DP160, DP161, DP162, DP163, "
            Str = Str & "DP268, DP269, DP270, DP271, DP272, DP273, DP274, DP275, DP276, " & "DP468 "
            For nIdx = 1002 To 1099
                ' Format turns 1002 into "1002", so the columns read DP1002 to DP1099, 98 in all.
                Str = Str & ", DP" & Format(nIdx)
            Next
            Str = Str & ") VALUES (" & Erogante & ", " & Nuri & "," & Percip & ", '"

            ' Text values are quoted after TestoSQL doubles any apostrophe; the flag is written as
            ' the bare number 1 or 0.
            Str = Str & TestoSQL(DP009) & "', '" & TestoSQL(DP016) & "', '" & TestoSQL(DP017) & "', '" & TestoSQL(DP051) & "', " & IIf(DP475, 1, 0) & ", '"
            Str = Str & TestoSQL(GenDP(121).valore) & "', '" & TestoSQL(GenDP(134).valore) & "', '" & TestoSQL(GenDP(149).valore) & "', '"
            Str = Str & TestoSQL(GenDP(152).valore) & "', '" & TestoSQL(GenDP(156).valore) & "', '" & TestoSQL(GenDP(160).valore) & "', '"
            Str = Str & TestoSQL(GenDP(161).valore) & "', '" & TestoSQL(GenDP(162).valore) & "', '" & TestoSQL(GenDP(163).valore) & "', '"
            Str = Str & TestoSQL(GenDP(268).valore) & "', '" & TestoSQL(GenDP(269).valore) & "', '" & TestoSQL(GenDP(270).valore) & "', '"
            Str = Str & TestoSQL(GenDP(271).valore) & "', '" & TestoSQL(GenDP(272).valore) & "', '" & TestoSQL(GenDP(273).valore) & "', '"
            Str = Str & TestoSQL(GenDP(274).valore) & "', '" & TestoSQL(GenDP(275).valore) & "', '" & TestoSQL(GenDP(276).valore) & "', "
            ' Numeric values go through TrasDouble and are written without quotes.
            Str = Str & TrasDouble(GenDP(468).valore, True)
            For nIdx = 1002 To 1099
                Str = Str & ", " & TrasDouble(GenDP(nIdx).valore, True)
            Next
            Str = Str & ")"

            EseguiSQL(Str, GlobEro.CreateCommand, False)
        Catch ex As Exception
            ' Error code 23 marks a failed history insert.
            cElab.VerificaErrore(Erogante, 23, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, "")
            RegistraErrore("SalvaStoricoO1M", "Calcolo")
        End Try
    End Sub

    ''' <summary>
    ''' Returns -1 when the calculation system cannot be loaded, 0 when the closing is inhibited or
    ''' an error occurs, 1 for a normal run, and otherwise the nuri of the RV row; whenever the
    ''' result is positive, SC is refilled.
    ''' </summary>
    Private Function VerificaTestataChiu() As Integer
        Dim Errore As Integer
        Dim RVIdx As Integer = -1
        Dim TestIdx As Integer = 0
        Dim i As Integer

        Try

            Errore = 1

            If CSC.initRigaReadable_elab(Erogante, Covo) Then

                ' Setting i to Count ends the loop at the first match; with no match TestIdx stays
                ' 0, so the first header row is used.
                For i = 0 To CSC.Testata.Rows.Count - 1
                    If CSC.Testata.Rows(i).Item("Covo") = Covo Then
                        TestIdx = i
                        i = CSC.Testata.Rows.Count ' break
                    End If
                Next

                If VM(Covo).valore < 0 Then

                    For i = 0 To CSC.Righe.Rows.Count - 1
                        If CSC.Righe.Rows(i).Item("DEPA") = "RV" Then
                            RVIdx = i
                            i = CSC.Righe.Rows.Count ' break
                        End If
                    Next

                    ' Errore takes the RV row's nuri; if that nuri is 1, the inhibition checks
                    ' below still apply.
                    If RVIdx >= 0 Then
                        RV(Covo) = Math.Abs(VM(Covo).valore)
                        Errore = CSC.Righe.Rows(RVIdx).Item("nuri")
                    End If
                End If

                If Errore = 1 Then
                    ' The character in GenDP(133) picks a bit of Qual: "1" gives 2^0 = 1 and "3"
                    ' gives 2^2 = 4; if the bit is off the closing is skipped. An empty GenDP(133)
                    ' makes Asc throw, and the catch returns 0.
                    If (CSC.Testata.Rows(TestIdx).Item("Qual") And 2 ^ (Asc(GenDP(133).valore) - 49)) = 0 Then
                        Errore = 0
                    End If 'Allo Selvaggio
                    ' Each Inib bit (1, 2, 4, 8) pairs with its own condition, and any pair that
                    ' holds sets the result to 0; bit 1 needs characters 4 and 5 of AM.GetVal(2)
                    ' to be a number above 12.
                    If (CSC.Testata.Rows(TestIdx).Item("Inib") And 1) <> 0 _
                    And Val(Mid(sc_SisCalc.AM.GetVal(2), 4, 2)) > 12 Then Errore = 0 ' Daco
                    If (CSC.Testata.Rows(TestIdx).Item("Inib") And 2) <> 0 And Trim(GenDP(125).valore) <> "" Then Errore = 0 ' Dato
                    If (CSC.Testata.Rows(TestIdx).Item("Inib") And 4) <> 0 And Trim(GenDP(128).valore) = "C" Then Errore = 0 ' Conguaglio
                    If (CSC.Testata.Rows(TestIdx).Item("Inib") And 8) <> 0 And Trim(GenDP(128).valore) = "R" Then Errore = 0 ' Ripristino
                End If

                If Errore > 0 Then
                    MaxRighe = CSC.Righe.Rows.Count
                    ' ReDim gives indices 0 to MaxRighe, so every nuri must lie in that range or
                    ' the exception path returns 0.
                    ReDim SC(MaxRighe)
                    For i = 0 To CSC.Righe.Rows.Count - 1
                        ' Only these eight fields are loaded; Nota is left as it was.
                        SC(CSC.Righe.Rows(i).Item("nuri")).Depa = Trim(Nz(CSC.Righe.Rows(i).Item("Depa"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Dein = Trim(Nz(CSC.Righe.Rows(i).Item("Dein"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Opp1 = Trim(Nz(CSC.Righe.Rows(i).Item("Opp1"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Opi1 = Trim(Nz(CSC.Righe.Rows(i).Item("Opi1"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Oper = Trim(Nz(CSC.Righe.Rows(i).Item("Oper"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Opp2 = Trim(Nz(CSC.Righe.Rows(i).Item("Opp2"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Opi2 = Trim(Nz(CSC.Righe.Rows(i).Item("Opi2"), "", True))
                        SC(CSC.Righe.Rows(i).Item("nuri")).Istr = Trim(Nz(CSC.Righe.Rows(i).Item("Istr"), "", True))
                    Next
                End If

            Else

                ' Error code 29 reports that the calculation system for Covo could not be loaded.
                cElab.VerificaErrore(Erogante, 29, EroganteCorrente, PercipienteCorrente, Covo, 0, SCNota, Caption, "")
                Errore = -1

            End If

        Catch ex As Exception
            RegistraErrore("VerificaTestataChiu", "Calcolo")
            Errore = 0
        End Try

        Return Errore
    End Function

    ''' <summary>
    ''' Returns True once every filled data item has been written with InsTestiDP or InsNumDP, and
    ''' False after reporting error 22.
    ''' </summary>
    Private Function MemorizzazioneChiu() As Boolean
        Dim I As Integer
        Dim RN As Decimal

        Try

            ' Only a negative difference is stored: 100 minus 150 sets GenDP(480) to
            ' Arrotonda(-50, 0), while a positive result leaves GenDP(480) unchanged.
            RN = GenDP(562).valore - GenDP(563).valore
            If RN < 0 Then GenDP(480).valore = Arrotonda(RN, 0)

            ' Items below 101 are never stored, and Tipo values other than C, D and N are skipped.
            For I = 101 To UBound(GenDP, 1)
                Select Case GenDP(I).Tipo
                    Case "C"
                        If Trim(GenDP(I).valore) <> "" Then
                            InsTestiDP(Erogante, Percip, I, GenDP(I).valore, 2)
                        End If
                    Case "D"
                        ' "00/00/0000" counts as an empty date and is not written.
                        If Trim(GenDP(I).valore) <> "" And Trim(GenDP(I).valore) <> "00/00/0000" Then
                            InsTestiDP(Erogante, Percip, I, GenDP(I).valore, 2)
                        End If
                    Case "N"
                        ' Zero amounts are not written.
                        If GenDP(I).valore <> 0 Then
                            InsNumDP(Erogante, Percip, I, GenDP(I).valore, 2)
                        End If
                End Select
            Next 'I

            MemorizzazioneChiu = True
        Catch ex As Exception
            MemorizzazioneChiu = False
            cElab.VerificaErrore(Erogante, 22, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, "")
            RegistraErrore("MemorizzazioneChiu", "Calcolo")
        End Try

    End Function

    ''' <summary>
    ''' Returns the mansion row for CodErogante and IDMans; with no row, or after an error, the
    ''' unset string fields stay Nothing.
    ''' </summary>
    Private Function CaricaTabellaMansioni(ByVal CodErogante As Integer, ByVal IDMans As Integer) As T_TabMansioni
        Dim DrF As SqlDataReader = Nothing
        Dim TabMan As T_TabMansioni

        Try

            mdlUtilDatabase.EseguiSQLRS("SELECT * FROM Z_TabMansioni" _
            & " WHERE CodErogante = " & CodErogante _
            & " AND IDMans = " & IDMans, _
            DrF, GlobEro.CreateCommand)

            If DrF.Read Then
                TabMan.Descrizione = Nz(DrF.Item("DeMa"), "", True) 'Descrizione della mansione (campo TMDM1 del record)
                TabMan.Enpals = Nz(DrF.Item("CodEnpals"), "", True)
                TabMan.Qualifica = Nz(DrF.Item("Categoria"), "", True) 'Qualifica ENPALS (campo ENQU del record relativo al CodENPA della mansione)
                TabMan.Livello = Nz(DrF.Item("Livello"), "", True) 'Livello Enpals (campo ENDL del record relativo al CodENPA della mansione)
                ' Retribuzione is a string, so a NULL Minimo becomes "0" rather than an empty
                ' string.
                TabMan.Retribuzione = Nz(DrF.Item("Minimo"), 0, True) 'Paga base (campo ENPb del record relativo al CodENPA della mansione)
                TabMan.DescrQualifica = Nz(DrF.Item("DescEnpals"), "", True) 'Descrizione della qualifica (campo ENDQ del record relativo al CodENPA della mansione)
                TabMan.CodLivello = Nz(DrF.Item("COD_Livello"), "", True) 'COD_LIVELLO ENPALS (campo CodLvEnpals del record relativo al CodENPA della mansione)
                TabMan.SottoTask = Nz(DrF.Item("CodCont"), "", True)
            End If

            DrF.Close()

        Catch ex As Exception
            RegistraErrore("CaricaTabellaMansioni - CodErogante:" & CodErogante & " - IDMans:" & IDMans, "Calcolo")
        End Try

        Return TabMan
    End Function

    ''' <summary>
    ''' Returns the cost-centre row for CodErogante and IDCC; with no row, or after an error, the
    ''' unset fields stay Nothing.
    ''' </summary>
    Private Function CaricaTabellaCentriCosto(ByVal CodErogante As Integer, ByVal IDCC As Integer) As T_TabCC
        Dim DrF As SqlDataReader = Nothing
        Dim TabCC As T_TabCC

        Try

            mdlUtilDatabase.EseguiSQLRS("SELECT * FROM Z_TabCentriCosto" _
            & " WHERE CodErogante = " & CodErogante _
            & " AND IDCent = " & IDCC, _
            DrF, GlobEro.CreateCommand)

            If DrF.Read Then
                TabCC.Descrizione = Nz(DrF.Item("Decc"), "", True)
                TabCC.CFCoobbligato = Nz(DrF.Item("CFCoobb"), "", True)
                ' Any non-zero GestisciOre gives "X"; zero or NULL gives an empty string.
                TabCC.Abilita = IIf(Nz(DrF.Item("GestisciOre"), 0, True) <> 0, "X", "")
            End If

            DrF.Close()

        Catch ex As Exception
            RegistraErrore("CaricaTabellaCentriCosto - CodErogante:" & CodErogante & " - IDCC:" & IDCC, "Calcolo")
        End Try

        Return TabCC
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string, and each apostrophe is doubled, so
    ''' l'anno becomes l''anno inside a quoted SQL literal.
    ''' </summary>
    Private Function TestoSQL(ByVal Valore As Object) As String
        Return Replace("" & Valore, "'", "''")
    End Function

End Module
