' Loads per-employee DP values into a code-indexed array, orders employees by up to three DP
' values, and writes single DP values back to the text or numeric tables. CaricaDPGen seeds each
' DP slot with a type and default, then overlays stored rows that GetADOrsDP fetches from the
' _Per, _Ela or variation tables. OrdinamentoElaborati fills W_Ordinamenti with one row of sort
' keys per employee and reads it back sorted, returning the employee codes as one string. It then
' calls InserisciDescrizioni, which fills the module-level DescrOrdinamenti lookup arrays for the
' chosen levels. InsTestiDP and InsNumDP delete a key and re-insert it only when the value is not
' empty or zero, which matches the defaults CaricaDPGen assumes for missing rows.
Imports System.Data.SqlClient
Imports QUARETROUtility

Public Module UtilDatabaseGen

    ''' <summary>
    ''' One DP slot: the value plus a type letter, where "N" is numeric, "C" is text and "D" is a
    ''' date kept as text, as CaricaDPGen assigns them.
    ''' </summary>
    Public Structure T_GenDP
        Dim valore As Object
        Dim Tipo As String
        Dim Descrizione As String
    End Structure

    ''' <summary>
    ''' Ordering setup for up to three levels: Livelli is the level count, and NDP, DDP and Cor hold
    ''' the DP code, its description and the view's liv value at indices 1 to 3. Stord is a readable
    ''' label such as "Alfabetico Crescente".
    ''' </summary>
    Public Structure T_Struct_Ord
        Dim Livelli As Integer
        Dim NDP() As Integer
        Dim DDP() As String
        Dim Cor() As Integer
        Dim Stord As String
    End Structure

    ''' <summary>
    ''' Description lookup indexed directly by code, so Descr(65) holds the text for code 65.
    ''' </summary>
    Public Structure T_Descrizioni
        Dim Descr() As String
    End Structure

    ''' <summary>
    ''' DP codes that InserisciDescrizioni matches to load cost-centre and accounting-schedule
    ''' descriptions.
    ''' </summary>
    Const DPCCosto = 405
    Const DPProspCont = 472

    ''' <summary>
    ''' Minimum upper bound for the description arrays, so codes 0 to 255 always fit.
    ''' </summary>
    Const MaxDescrizioni = 255
    ''' <summary>
    ''' Shared across calls with bounds 0 to 3; only levels 1 to 3 are filled, and each ordering run
    ''' overwrites them.
    ''' </summary>
    Dim DescrOrdinamenti(3) As T_Descrizioni

    ''' <summary>
    ''' Returns True only when at least one stored text or numeric row was found. It returns False
    ''' when no rows exist or when an outer error occurs, which also shows a message box. GenDP must
    ''' be indexed by DP code and large enough for every code in z_CampiDP and in the fetched
    ''' tables.
    ''' </summary>
    Public Function CaricaDPGen(ByVal connectionString As String, ByVal Erogante As Integer, ByVal TipoArch As Integer, _
                                ByVal GenDP() As T_GenDP, Optional ByVal Percipiente As Integer = 0) As Boolean
        Dim ctlRs As SqlDataReader = Nothing
        Dim ctlRs1 As SqlDataReader = Nothing
        Dim dtViewDPText As New DataTable
        Dim dtViewDPNum As New DataTable
        Dim Tipo As String
        Dim indiceDP, i As Integer
        Dim Success As Boolean
        Dim CampiDP As New clsCampiDP
        Dim AnagraficaDP As New clsAnagraficaPercipienti

        Try
            'imposta la variabile "GenDP" con i tipi del DP definiti in CampiDP
            Call CampiDP.InitTipi(connectionString, Erogante, 2000)
            ' Each IDDP from z_CampiDP is used directly as an array index, and a null Tipo becomes
            ' "N".
            For i = 0 To CampiDP.CampiDP.Rows.Count - 1
                GenDP(CampiDP.CampiDP.Rows(i).Item("IDDP")).Tipo = Utilità.Nz(CampiDP.CampiDP.Rows(i).Item("Tipo"), "N", True)
            Next i
            CampiDP = Nothing

            'imposta la variabile "GenDP" con dei valori di default
            Success = False

            ' Defaults by code range: 0 gets the employee code, 10 gets the Cofi from the employee
            ' record, up to 250 is text, 251 to 300 is a date, and 301 to 2000 is numeric zero.
            ' These ranges replace any type set above, so only codes above 2000 keep their
            ' z_CampiDP type.
            For indiceDP = LBound(GenDP) To UBound(GenDP)
                ' Any error on one slot is swallowed so the remaining slots still get their
                ' defaults.
                Try
                    Select Case indiceDP
                        Case -1
                            GenDP(indiceDP).Tipo = "N"
                            GenDP(indiceDP).valore = 0
                        Case 0
                            GenDP(indiceDP).Tipo = "N"
                            GenDP(indiceDP).valore = Percipiente
                        Case 10
                            GenDP(indiceDP).Tipo = "C"
                            GenDP(indiceDP).valore = ""
                            'carica anagrafica percipiente solo per indice DP 10 (cofi)
                            Call AnagraficaDP.Init(connectionString, Erogante, Percipiente, 0, "", 0)
                            If AnagraficaDP.AnagraficaDP.Rows.Count > 0 Then
                                GenDP(10).valore = Utilità.Nz(AnagraficaDP.AnagraficaDP.Rows(0).Item("Cofi"), "", True)
                            End If
                            AnagraficaDP = Nothing
                        Case Is <= 250
                            GenDP(indiceDP).Tipo = "C"
                            GenDP(indiceDP).valore = ""
                        Case Is <= 300
                            GenDP(indiceDP).Tipo = "D"
                            GenDP(indiceDP).valore = ""
                        Case Is <= 2000
                            GenDP(indiceDP).Tipo = "N"
                            GenDP(indiceDP).valore = 0D
                        Case Else
                            ' Above 2000 the z_CampiDP type is kept: a blank or "N" type becomes
                            ' numeric zero, and "C" or "D" becomes an empty string.
                            Select Case GenDP(indiceDP).Tipo
                                Case "", "N"
                                    GenDP(indiceDP).Tipo = "N"
                                    GenDP(indiceDP).valore = 0D
                                Case "C", "D"
                                    GenDP(indiceDP).valore = ""
                            End Select
                    End Select
                Catch ex As Exception
                End Try
            Next indiceDP

            ' carica i valori della tabella z_TestiDP_Per e z_NumDP_Per
            Call GetADOrsDP(connectionString, Erogante, TipoArch, dtViewDPText, dtViewDPNum, Percipiente)
            ' Stored text is applied only when the slot type is "C" or "D" and the trimmed value
            ' is not blank, so blank rows leave the default "".
            For i = 0 To dtViewDPText.Rows.Count - 1
                ' Any row found at all counts as success, even when its value is not applied.
                Success = True
                indiceDP = dtViewDPText.Rows(i).Item("CodDP")
                Tipo = GenDP(indiceDP).Tipo
                If Tipo = "C" OrElse Tipo = "D" Then
                    If Trim(Utilità.Nz(dtViewDPText.Rows(i).Item("ValoreDP"), "", True)) <> "" Then
                        GenDP(indiceDP).valore = Trim(dtViewDPText.Rows(i).Item("ValoreDP"))
                    End If
                End If
            Next

            ' Numeric rows replace the default only for "N" slots with a nonzero value, since zero
            ' is already the default.
            For i = 0 To dtViewDPNum.Rows.Count - 1
                Success = True
                indiceDP = dtViewDPNum.Rows(i).Item("CodDP")
                Tipo = GenDP(indiceDP).Tipo
                If Tipo = "N" Then
                    If Trim(Utilità.Nz(dtViewDPNum.Rows(i).Item("ValoreDP"), 0, True)) <> 0 Then
                        GenDP(indiceDP).valore = CDec(dtViewDPNum.Rows(i).Item("ValoreDP"))
                    End If

                End If
            Next

        Catch ex As Exception
            Success = False
            MsgBox(ex.Message & vbCrLf & "CaricaDPGen" & " - Erogante:" & Erogante & " - TipoArch:" & TipoArch & " - Percipiente:" & Percipiente & " in UtilDatabaseGen")
        End Try

        Return Success

    End Function

    ''' <summary>
    ''' Fills the ByRef tables by the absolute value of Tipo: 0 reads the _Per tables, 1 reads the
    ''' _Ela tables, and 2 reads only Z_VarDP into dtNumDP, leaving dtTestiDP as passed. Any other
    ''' value assigns neither table. A positive CodDipendente restricts the rows to that employee.
    ''' </summary>
    Public Sub GetADOrsDP(ByVal connectionString As String, ByVal Erogante As Integer, ByVal Tipo As Integer,
                          Optional ByRef dtTestiDP As DataTable = Nothing,
                          Optional ByRef dtNumDP As DataTable = Nothing, Optional CodDipendente As Integer = 0)

        Dim tad As New DataSet1TableAdapters.Z_TestiDP_PerTableAdapter
        Dim nad As New DataSet1TableAdapters.Z_NumDP_PerTableAdapter
        Dim tadEla As New DataSet1TableAdapters.Z_TestiDP_ElaTableAdapter
        Dim nadEla As New DataSet1TableAdapters.Z_NumDP_ElaTableAdapter
        Dim tadCedo As New DataSet1TableAdapters.Z_VarDPTableAdapter

        tad.Connection.ConnectionString = connectionString
        nad.Connection.ConnectionString = connectionString
        tadEla.Connection.ConnectionString = connectionString
        nadEla.Connection.ConnectionString = connectionString
        tadCedo.Connection.ConnectionString = connectionString

        ' Each adapter's connection string is set above before any query runs.
        If CodDipendente > 0 Then
            Select Case Math.Abs(Tipo)
                Case 0       ' Controlli che startano con Tutti, Selezionati o Nessuno
                    dtTestiDP = tad.GetDataByErogPerc(Erogante, CodDipendente)
                    dtNumDP = nad.GetDataByErogPerc(Erogante, CodDipendente)
                Case 1       ' Controlli su Elaboratii di Conguaglio
                    dtTestiDP = tadEla.GetDataByErogPerc(Erogante, CodDipendente)
                    dtNumDP = nadEla.GetDataByErogPerc(Erogante, CodDipendente)
                Case 2       ' Controlli presenza in una polizza di IDERR
                    dtNumDP = tadCedo.GetDataByErogPerc(Erogante, CodDipendente)
            End Select
        Else
            Select Case Math.Abs(Tipo)
                Case 0       ' Controlli che startano con Tutti, Selezionati o Nessuno
                    dtTestiDP = tad.GetData(Erogante)
                    dtNumDP = nad.GetData(Erogante)
                Case 1       ' Controlli su Elaboratii di Conguaglio
                    dtTestiDP = tadEla.GetData(Erogante)
                    dtNumDP = nadEla.GetData(Erogante)
                Case 2       ' Controlli presenza in una polizza di IDERR
                    dtNumDP = tadCedo.GetData(Erogante)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns the selected employees' codes as 5-digit blocks in sorted order, or "" when the view
    ''' has no row for this erogante and type, or when an error occurs. W_Ordinamenti on the
    ''' connStringGen database is the scratch table for this user. It is cleared first and then
    ''' holds one row per employee with the three level keys and a tiebreak.
    ''' </summary>
    Public Function OrdinamentoElaborati(ByVal connString As String, ByVal connStringGen As String, ByVal IDUtente As Integer, ByVal Tipo As Integer, ByVal Erogante As Long,
                                         ByVal PerEla As Integer, ByVal Ordi As T_Struct_Ord,
                                Optional ByVal ElencoPerc As String = "", Optional ByVal NoMessaggi As Boolean = False,
                                    Optional ByVal ErroreOrdinamento As Boolean = False) As String
        Dim ctlRscur As SqlDataReader = Nothing
        Dim ctlRs2cur As SqlDataReader = Nothing
        Dim ctlRs3cur As SqlDataReader = Nothing
        Dim i, lIndice, NumAnni, ValNDP As Integer
        Dim LivOrd, Cres, lStr As String
        Dim LeggoNew As String = ""
        Dim insCmd As SqlCommand
        Dim lcnc As New SqlConnection(connStringGen)
        Dim lcn As New SqlConnection(connString)

        Try
            lcnc.Open()

            ' Suffix for the DP tables: PerEla 1 reads z_TestiDP_Ela and z_NumDP_Ela, and any
            ' other value reads the _Per tables.
            LivOrd = IIf(PerEla = 1, "_Ela", "_Per")
            ' *** Azzera Ordinamenti
            Call AzzeraOrdinamenti(Ordi)
            ' *** Cancella W_Ordinamenti
            Call UtilDatabase.EseguiSQL("DELETE FROM W_ORDINAMENTI WHERE Idutente = " & IDUtente, lcnc, True, "")
            lStr = "SELECT * FROM vw_OrdinamentoElaborati "
            ' The view key uses the last two digits of Tipo: 107 becomes "107", then "07", then 7,
            ' and 9 becomes "009", then "09", then 9.
            lStr = lStr & "WHERE CodErogante = " & Erogante & " AND Nuri = " & Val(Microsoft.VisualBasic.Right(Format(Tipo, "000"), 2))
            EseguiSQLRS(lStr, ctlRscur, lcn)
            With ctlRscur
                .Read()
                If .HasRows Then
                    ' ***** Ordinamento Dipendenti
                    Select Case Tipo
                        ' These types include only employees with flst = 1. The next group takes
                        ' every employee of the erogante and adds the flst filter only when PerEla
                        ' is 1.
                        Case 1, 2, 3, 5 To 7, 16
                            lStr = "SELECT CodDipendente, ltrim(rtrim(isnull(cogd,'')))+ltrim(rtrim(isnull(nomd,''))) as CoNo, Flst FROM z_AnaDP WHERE (CodErogante =" & Erogante & ") AND (flst = 1)"
                        Case 9 To 10, 13, 14, 20, 107
                            ' ******** seleziona tutti i dipendenti presenti nella Z_AnaDp e non solo quelli di FLST=1
                            lStr = "SELECT CodDipendente, ltrim(rtrim(isnull(cogd,'')))+ltrim(rtrim(isnull(nomd,''))) as CoNo FROM z_AnaDP WHERE (CodErogante =" & Erogante & ")"
                            ' ******** aggiunto il seguente IF
                            ' ******** in PerEla= 0 (Anagrafica Personale) prendo tutti i File
                            ' ******** in PerEla= 1 (Elaborazione Contributiva) prendo i FILE nei quali sono segnalato come ATTUALE
                            If PerEla = 1 Then
                                lStr = lStr & " AND (flst = 1) "
                            End If
                    End Select
                    ' ******** modificato il where qui sotto in "where (CodErogante=" & Erogante & ") And ..."
                    If ElencoPerc <> "" Then
                        If InStr(lStr, "WHERE") <> 0 Then
                            lStr = lStr + " AND (CodDipendente IN ("
                        Else
                            lStr = lStr + " WHERE (CodDipendente IN ("
                        End If
                        ' ElencoPerc is a run of 5-character codes: "0001200345" gives 12 and 345,
                        ' so the clause becomes IN (12,345).
                        For i = 1 To Len(ElencoPerc) / 5
                            lStr = lStr & Val(Mid(ElencoPerc, ((i - 1) * 5) + 1, 5)) & ","
                        Next i
                        If Right(lStr, 1) = "," Then lStr = Left(lStr, Len(lStr) - 1)
                        lStr = lStr & "));"
                    End If

                    EseguiSQLRS(lStr, ctlRs2cur, lcn)

                    While ctlRs2cur.Read()
                        ' *** Inserisce in W_Ordinamenti i primi 3 ord e total
                        insCmd = New SqlCommand("INSERT INTO W_Ordinamenti (IDUtente, CodDipendente, Liv1, Liv2, Liv3, Dipe) VALUES (@IDUtente, @CodDipendente, @Liv1, @Liv2, @Liv3, @Dipe)", lcnc)
                        ' One command per employee; its parameters are added in the level loop and
                        ' the dett switch below before it runs.
                        insCmd.Parameters.AddWithValue("@IDUtente", IDUtente)
                        insCmd.Parameters.AddWithValue("@CodDipendente", ctlRs2cur("CodDipendente"))

                        ' Reset for each employee, so after the loop it holds the count for the
                        ' last employee read. That count becomes Livelli and bounds the
                        ' description lookup.
                        NumAnni = 0
                        For lIndice = 1 To 3
                            ValNDP = Utilità.Nz(ctlRscur("NDP" & lIndice), 0, True)
                            Ordi.NDP(lIndice) = ValNDP
                            Ordi.Cor(lIndice) = ctlRscur("liv" & lIndice)

                            ' The code range picks the source: 0 means the level is unused, up to
                            ' 250 is text from z_TestiDP, 251 to 300 is a date that gets an empty
                            ' key, and above 300 is numeric from z_NumDP.
                            Select Case ValNDP
                                Case 0
                                    insCmd.Parameters.AddWithValue("@Liv" & lIndice, "")
                                Case Is <= 250
                                    Call UtilDatabase.EseguiSQLRS("SELECT ValoreDP FROM z_TestiDP" & LivOrd & " WHERE CodErogante = " & Erogante & " AND CodDipendente = " & ctlRs2cur("CodDipendente") & " AND CodDP = " & ValNDP, ctlRs3cur, lcn)
                                    ctlRs3cur.Read()
                                    If ctlRs3cur.HasRows Then
                                        insCmd.Parameters.AddWithValue("@Liv" & lIndice, CStr(Utilità.Nz(ctlRs3cur("ValoreDP"), "", True)))
                                        NumAnni = NumAnni + 1
                                    Else
                                        insCmd.Parameters.AddWithValue("@Liv" & lIndice, "")
                                    End If
                                    ctlRs3cur.Close()
                                Case Is <= 300
                                    insCmd.Parameters.AddWithValue("@Liv" & lIndice, "")
                                Case Else
                                    Call UtilDatabase.EseguiSQLRS("SELECT ValoreDP FROM z_NumDP" & LivOrd & " WHERE CodErogante = " & Erogante & " AND CodDipendente = " & ctlRs2cur("CodDipendente") & " AND CodDP = " & ValNDP, ctlRs3cur, lcn)
                                    ctlRs3cur.Read()
                                    If ctlRs3cur.HasRows Then
                                        'lo devo inserire SENZA decimali per poter ordinare
                                        insCmd.Parameters.AddWithValue("@Liv" & lIndice, Format(Utilità.Nz(ctlRs3cur(0), 0, True) * 100, StrDup(16, "0")))
                                        NumAnni = NumAnni + 1
                                    Else
                                        ' A missing numeric row still counts as a level and sorts
                                        ' as "0".
                                        insCmd.Parameters.AddWithValue("@Liv" & lIndice, "0")
                                        NumAnni = NumAnni + 1
                                    End If
                                    ctlRs3cur.Close()
                            End Select
                        Next lIndice

                        ' The tiebreak after the three levels is the 5-digit code when dett is
                        ' "C", otherwise the first 20 characters of surname plus name.
                        Select Case ctlRscur("dett")
                            Case "C"
                                insCmd.Parameters.AddWithValue("@Dipe", Format(ctlRs2cur("CodDipendente"), "00000"))
                                Ordi.Stord = "Per codice "
                            Case Else
                                insCmd.Parameters.AddWithValue("@Dipe", CStr(Left(Utilità.Nz(ctlRs2cur("CoNo"), "", True), 20)))
                                Ordi.Stord = "Alfabetico "
                        End Select

                        insCmd.ExecuteNonQuery()
                        insCmd.Dispose()
                    End While
                    ctlRs2cur.Close()

                    LeggoNew = ""
                    ' The cres setting applies one direction to every key, including the final
                    ' CodDipendente tiebreak.
                    Select Case ctlRscur("cres")
                        Case "C"
                            Cres = "ASC"
                            Ordi.Stord = Ordi.Stord & "Crescente"
                        Case Else
                            Cres = "DESC"
                            Ordi.Stord = Ordi.Stord & "Decrescente"
                    End Select
                    Call UtilDatabase.EseguiSQLRS("SELECT * FROM W_Ordinamenti WHERE IdUtente = " & IDUtente & " ORDER BY Liv1 " & Cres & ", Liv2 " & Cres & ", Liv3 " & Cres & ", Dipe " & Cres & ", CodDipendente " & Cres, ctlRs3cur, lcnc)
                    While ctlRs3cur.Read()
                        ' Codes 12 and 345 in sorted order give "0001200345", the same block
                        ' format that ElencoPerc uses.
                        LeggoNew = LeggoNew & Format(ctlRs3cur("CodDipendente"), "00000")
                    End While
                    ctlRs3cur.Close()
                    ' Level descriptions come from z_CampiDP's Deco for each DP code, for levels 1
                    ' up to NumAnni.
                    If NumAnni > 0 Then
                        For i = 1 To NumAnni
                            Call UtilDatabase.EseguiSQLRS("SELECT * FROM z_CampiDP WHERE CodErogante = " & Erogante & " AND IDDP = " & Ordi.NDP(i), ctlRs3cur, lcn)
                            ctlRs3cur.Read()
                            If ctlRs3cur.HasRows Then
                                Ordi.DDP(i) = Utilità.Nz(ctlRs3cur("Deco"), "", True)
                            End If
                            ctlRs3cur.Close()
                        Next i
                    End If
                Else
                    ErroreOrdinamento = True
                    If ctlRs2cur IsNot Nothing Then ctlRs2cur.Close()
                    If Not NoMessaggi Then
                        MsgBox("Erogante " & Erogante & vbCrLf & "Nessun percipiente valido!", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' Set in both branches; it stays 0 when the view has no row.
                Ordi.Livelli = NumAnni
            End With
            ctlRscur.Close()

            ' Runs after the ordering so the lookup arrays match the DP codes just placed in NDP.
            Call InserisciDescrizioni(connString, connStringGen, Ordi, Erogante)

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "OrdinamentoElaborati - Tipo:" & Tipo & " - Erogante:" & Erogante & " - PerELa:" & PerEla & " in astOrdinamenti")
        End Try
        ' Closed after the Try so the general connection is released even when an error is shown.
        lcnc.Close()
        Return LeggoNew
    End Function

    ''' <summary>
    ''' Sizes the three arrays with bounds 0 to 4, then sets levels 1 to 3 to 0 or "" and clears the
    ''' count and label.
    ''' </summary>
    Public Sub AzzeraOrdinamenti(ByVal Ordi As T_Struct_Ord)
        Dim i As Integer
        ReDim Ordi.Cor(4)
        ReDim Ordi.DDP(4)
        ReDim Ordi.NDP(4)
        Ordi.Livelli = 0
        Ordi.Stord = ""
        For i = 1 To 3
            Ordi.Cor(i) = 0
            Ordi.DDP(i) = ""
            Ordi.NDP(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' For each level, fills DescrOrdinamenti(level) with code-to-text pairs for that level's DP
    ''' code. Codes with no dedicated loader only get an empty array, sized to hold their values as
    ''' indexes.
    ''' </summary>
    Private Sub InserisciDescrizioni(ByVal connectionString As String, ByVal connectionStringGen As String,
                                     ByRef Ordi As T_Struct_Ord, ByVal Erogante As Integer)
        Dim Livello As Integer
        Try
            For Livello = 1 To 3
                Select Case Ordi.NDP(Livello)
                    Case 133
                        Call CaricaQualifiche(connectionString, Livello, Erogante)
                    Case 134
                        Call CaricaCategoria(connectionString, Livello, Erogante)
                    Case DPCCosto
                        Call CaricaCentroCosto(connectionString, Livello, Erogante)
                    Case DPProspCont
                        Call CaricaProspContabili(connectionString, Livello, Erogante)
                    Case 474
                        Call CaricaRegioni(connectionStringGen, Livello)
                    Case 468
                        Call CaricaFiliali(connectionString, Livello, Erogante, 1)
                    Case 998
                        Call CaricaFiliali(connectionString, Livello, Erogante, 0)
                    Case 1026
                        Call CaricaFiliali(connectionString, Livello, Erogante, 2)
                    Case Else
                        ' Codes below 300 get the standard bound of 255; higher codes get an array
                        ' bounded by the code value itself.
                        If Ordi.NDP(Livello) < 300 Then
                            ReDim DescrOrdinamenti(Livello).Descr(255)
                        Else
                            ReDim DescrOrdinamenti(Livello).Descr(Ordi.NDP(Livello))
                        End If
                End Select
            Next Livello

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "InserisciDescrizioni" & " - Erogante:" & Erogante & " in astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Category codes are one character, so they are indexed by character code within 0 to 255.
    ''' </summary>
    Private Sub CaricaCategoria(ByVal connectionString As String, ByVal Livello As Integer, ByVal Erogante As Integer)
        Dim classe As New clsCategoria
        Dim ctlRs As SqlDataReader
        Try
            Call classe.Init(connectionString, Erogante)
            ReDim DescrOrdinamenti(Livello).Descr(255)
            ctlRs = classe.GetTrascodifica
            While ctlRs.Read()
                ' Asc maps the first character to its index, so IDli "A" is stored at Descr(65).
                DescrOrdinamenti(Livello).Descr(Asc(Utilità.Nz(ctlRs("IDli"), 0, True))) = Utilità.Nz(ctlRs("Deli"), "", True)
            End While
            ctlRs = Nothing
            classe = Nothing

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CaricaCategoria" & " - Livello:" & Livello & " - Erogante:" & Erogante & " of astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as CaricaCategoria, but it reads the qualifications list and indexes by the
    ''' character code of Codice.
    ''' </summary>
    Private Sub CaricaQualifiche(ByVal connectionString As String, ByVal Livello As Integer, ByVal Erogante As Integer)
        Dim classe As New clsCategoria
        Dim ctlRs As SqlDataReader
        Try
            Call classe.Init(connectionString, Erogante)
            ReDim DescrOrdinamenti(Livello).Descr(255)
            ctlRs = classe.GetQualifiche
            While ctlRs.Read()
                DescrOrdinamenti(Livello).Descr(Asc(Utilità.Nz(ctlRs("Codice"), 0, True))) = Utilità.Nz(ctlRs("Descrizione"), "", True)
            End While
            ctlRs = Nothing
            classe = Nothing

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CaricaQualifiche" & " - Livello:" & Livello & " - Erogante:" & Erogante & " of astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' IDCent is used directly as the index, so the array must reach the highest cost-centre
    ''' number.
    ''' </summary>
    Private Sub CaricaCentroCosto(ByVal connectionString As String, ByVal Livello As Integer, ByVal Erogante As Integer)
        Dim ctlRs As SqlDataReader
        Try
            Dim classe As New clsCentriCosto(connectionString, Erogante, -1, "")
            ' The bound is taken from Utilità.Max of MaxCent and 255, so small tables still get
            ' the standard bound.
            Dim NumMaxPos As Integer = Utilità.Max(classe.MaxCent, MaxDescrizioni)
            ReDim DescrOrdinamenti(Livello).Descr(NumMaxPos)
            ctlRs = classe.CentriCosto
            While ctlRs.Read()
                DescrOrdinamenti(Livello).Descr(Utilità.Nz(ctlRs("IDCent"), 0, True)) = Utilità.Nz(ctlRs("decc"), "", True)
            End While
            ctlRs = Nothing
            classe = Nothing

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CaricaCentroCosto" & " - Livello:" & Livello & " - Erogante:" & Erogante & " of astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Same as CaricaCentroCosto, but for accounting schedules, which are indexed by IDProspetto.
    ''' </summary>
    Private Sub CaricaProspContabili(ByVal connectionString As String, ByVal Livello As Integer, ByVal Erogante As Integer)
        Dim ctlRs As SqlDataReader
        Try
            Dim classe As New clsProspettiContabili(connectionString, Erogante, 0, "")
            Dim NumMaxPos As Integer = Utilità.Max(classe.MaxProsp, MaxDescrizioni)
            ReDim DescrOrdinamenti(Livello).Descr(NumMaxPos)
            ctlRs = classe.ProspettiContabili
            While ctlRs.Read()
                DescrOrdinamenti(Livello).Descr(Utilità.Nz(ctlRs("IDProspetto"), 0, True)) = Utilità.Nz(ctlRs("DescProspetto"), "", True)
            End While
            ctlRs = Nothing
            classe = Nothing

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CaricaProspContabili" & " - Livello:" & Livello & " - Erogante:" & Erogante & " of astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Regions come from the general database and are indexed by IDreg within 0 to 255.
    ''' </summary>
    Private Sub CaricaRegioni(ByVal connectionString As String, ByVal Livello As Integer)
        Dim classe As New clsRegioni
        Try
            classe.InitRegioni(connectionString)
            ReDim DescrOrdinamenti(Livello).Descr(255)
            Dim i As Integer
            For i = 0 To classe.Regioni.Rows.Count - 1
                DescrOrdinamenti(Livello).Descr(Utilità.Nz(classe.Regioni.Rows.Item(i).Item("IDreg"), 0, True)) =
                    Utilità.Nz(classe.Regioni.Rows.Item(i).Item("dere"), "", True)
            Next i
            classe = Nothing

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CaricaRegioni" & " - Livello:" & Livello & " of astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 holds the erogante's own value and each branch is stored at its Codice. Tipo chooses
    ''' the field: 0 uses Maen, 1 uses Mail followed by s21 for the erogante or Vota for branches,
    ''' and 2 uses Main.
    ''' </summary>
    Private Sub CaricaFiliali(ByVal connectionString As String, ByVal Livello As Integer, ByVal Erogante As Integer, ByVal Tipo As Integer)
        Dim classe As clsFiliali
        Try
            classe = New clsFiliali(connectionString, Erogante, "")
            ReDim DescrOrdinamenti(Livello).Descr(255)
            Dim anaEro As New clsAnagraficaEroganti(connectionString, Erogante)
            Dim dtFiliali As DataTable = classe.Filiali
            Select Case Tipo
                Case 0  'Codice ASL
                    ' The erogante's first record supplies the entry for code 0.
                    DescrOrdinamenti(Livello).Descr(0) = Utilità.Nz(anaEro.dataTable().Rows.Item(0).Item("Maen"), "", True)
                    anaEro = Nothing
                    Dim i As Integer
                    For i = 0 To classe.Filiali.Rows.Count - 1
                        DescrOrdinamenti(Livello).Descr(Utilità.Nz(dtFiliali.Rows.Item(i).Item("Codice"), 0, True)) =
                           Utilità.Nz(dtFiliali.Rows.Item(i).Item("Maen"), "", True)
                    Next i
                Case 1   'descr. ASL
                    DescrOrdinamenti(Livello).Descr(0) = Trim(Utilità.Nz(anaEro.dataTable(0).Item("Mail"), "", True)) &
                        " " & Utilità.Nz(anaEro.dataTable(0).Item("s21"), "", True)
                    anaEro = Nothing
                    Dim i As Integer
                    For i = 0 To classe.Filiali.Rows.Count - 1
                        DescrOrdinamenti(Livello).Descr(Utilità.Nz(dtFiliali.Rows.Item(i).Item("Codice"), 0, True)) =
                           Trim(Utilità.Nz(dtFiliali.Rows.Item(i).Item("Mail"), "", True)) & " " & Utilità.Nz(dtFiliali.Rows.Item(i).Item("Vota"), "", True)
                    Next i
                Case 2   'Unità operativa
                    DescrOrdinamenti(Livello).Descr(0) = Utilità.Nz(anaEro.dataTable.Rows.Item(0).Item("Main"), "", True)
                    anaEro = Nothing
                    Dim i As Integer
                    For i = 0 To classe.Filiali.Rows.Count - 1
                        DescrOrdinamenti(Livello).Descr(Utilità.Nz(dtFiliali.Rows.Item(i).Item("Codice"), 0, True)) =
                           Utilità.Nz(dtFiliali.Rows.Item(i).Item("Main"), "", True)
                    Next i
            End Select
            dtFiliali = Nothing
            classe = Nothing

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CaricaFiliali" & " - Livello:" & Livello & " - Erogante:" & Erogante & " - Tipo:" & Tipo & " in astOrdinamenti")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces one text DP value by deleting the key and inserting it again. A blank value or
    ''' "00/00/0000" leaves the key deleted, which CaricaDPGen then reads back as "". Returns False
    ''' only when the insert affects no rows; caught exceptions do not change Success.
    ''' </summary>
    Public Function InsTestiDP(ByVal connectionString As String, ByVal codErog As Integer, ByVal codPerc As Integer, ByVal CodDP As Integer, ByVal valDP As String, ByVal PerEla As Integer) As Boolean
        Dim sqlstring As String = ""
        Dim suff As String = ""
        Dim ris As Integer = 0
        Dim Success As Boolean

        Try
            Success = True
            'cancello e ricreo quella specifica chiave di TestiDP Contributivo
            Select Case Math.Abs(PerEla)
                Case 0
                    suff = "_Per"
                Case 1
                    suff = "_Ela"
                Case 2
                    suff = "_TMP"
            End Select
            sqlstring = "DELETE FROM z_TestiDP" & suff & " WHERE CodErogante=" & codErog & " And CodDipendente=" & codPerc & " And CodDP=" & CodDP
            Call UtilDatabase.EseguiSQL(sqlstring, connectionString, "")

            ' Both parts of the test are always evaluated; either one failing skips the insert.
            If (Trim(valDP) <> "" And valDP <> "00/00/0000") Then
                ' The positional VALUES list needs the table columns in the order CodErogante,
                ' CodDipendente, CodDP, ValoreDP.
                sqlstring = "INSERT INTO z_TestiDP" & suff & " VALUES (@CodErogante, @CodDipendente, @CodDP, @ValoreDP)"
                Using cn As New SqlConnection(connectionString)
                    Using cmd As New SqlCommand(sqlstring, cn)
                        cmd.Parameters.AddWithValue("@CodErogante", codErog)
                        cmd.Parameters.AddWithValue("@CodDipendente", codPerc)
                        cmd.Parameters.AddWithValue("@CodDP", CodDP)
                        cmd.Parameters.AddWithValue("@ValoreDP", Trim(valDP))
                        cn.Open()
                        ris = cmd.ExecuteNonQuery()
                    End Using
                End Using
                If ris = 0 Then
                    Success = False
                End If
            End If

        Catch ex As Exception
        End Try

        Return Success
    End Function

    ''' <summary>
    ''' Numeric counterpart of InsTestiDP, using the same suffix rule and delete-then-insert
    ''' pattern. It returns nothing, and any error is swallowed.
    ''' </summary>
    Public Sub InsNumDP(ByVal connectionString As String, ByVal codErog As Integer, ByVal codPerc As Integer, ByVal CodDP As Integer, ByVal valDP As Decimal, ByVal PerEla As Integer)
        Dim sqlstring As String = ""
        Dim suff As String = ""

        Try
            'cancello e ricreo quella specifica chiave di Numerici Contributivo
            Select Case Math.Abs(PerEla)
                Case 0
                    suff = "_Per"
                Case 1
                    suff = "_Ela"
                Case 2
                    suff = "_TMP"
            End Select
            sqlstring = "DELETE FROM z_NumDP" & suff & " WHERE CodErogante=" & codErog & " AND CodDipendente=" & codPerc & " AND CodDP=" & CodDP
            Call UtilDatabase.EseguiSQL(sqlstring, connectionString, "")

            ' Zero is never stored; CaricaDPGen already defaults numeric slots to 0, so deleting
            ' the row is enough.
            If valDP <> 0 Then
                ' The value is passed through Utilità.TrasDouble before it is placed in the SQL
                ' text, and the columns are matched by position.
                sqlstring = "INSERT INTO z_NumDP" & suff & " VALUES (" & codErog & ", " & codPerc & ", " & CodDP & ", " & Utilità.TrasDouble(valDP, True) & ")"
                Call UtilDatabase.EseguiSQL(sqlstring, connectionString, "")
            End If

        Catch ex As Exception
        End Try

    End Sub

End Module
