' Loads and saves numbered per-recipient "DP" fields held in a T_GenDP array indexed by field
' code. Text and date fields live in the Z_TestiDP tables and numeric fields in the Z_NumDP
' tables, with a Per, Ela or TMP suffix for the archive. The loaders first set each slot's type
' from field definitions, then reset slots to defaults by code range, then overwrite them from the
' database. CaricaDPStoricoGen builds cumulative values over a period and calls CaricaValoriDPGen
' to load the sort fields. The insert routines replace one value by deleting and reinserting it,
' and CalcolaSoggettoFSR returns a stored-procedure average over a month window.
Imports RenvoLin
Imports APWUtility

Public Module UtilDatabaseGen
    ' Struttura T_GenDP
    Public Structure T_GenDP
        Dim valore As Object
        Dim Tipo As String
        Dim Descrizione As String
    End Structure

#Region "Gestione tabelle CampoDP, Numero DP"
    ''' <summary>
    ''' Fills GenDP for one recipient of the current archive. Although GenDP is ByVal, it is an
    ''' array reference, so the writes to its elements reach the caller. Returns True only if the
    ''' archive query gave at least one text or numeric row.
    ''' </summary>
    Public Function CaricaDPGen(ByVal Erogante As Integer, ByVal TipoArch As Integer, ByVal GenDP() As T_GenDP, Optional ByVal Percipiente As Integer = 0) As Boolean
        Dim DtDPAll As New System.Data.DataTable
        Dim DtDPAllN As New System.Data.DataTable
        Dim bContenuto As Boolean = False
        Dim CodDP As Integer
        Dim CampiDP As New clsCampiDP
        Dim Anag As New RenvoLin.clsAnagraficaPercipienti
        Try
            ' Carica Campo Tipo GenDP dalla tabella __00CampiDP
            CampiDP.InitTipi(Erogante, 2000)
            ' The IDDP column is used directly as an array index, so every defined code must lie
            ' within GenDP's bounds, or the outer Catch ends the whole load.
            For i = 0 To CampiDP.CampiDP.Rows.Count - 1
                GenDP(CampiDP.CampiDP.Rows(i).Item("IDDP")).Tipo = APWUtility.Utilità.Nz(CampiDP.CampiDP.Rows(i).Item("Tipo"), "N", True)
            Next i
            ' Rilascia
            CampiDP = Nothing

            ' Caricamento array generico
            Anag.Init(scGlobEro, Erogante, Percipiente, 0, "", 0)

            ' The code ranges decide the defaults and override the types loaded above for codes 0
            ' to 2000. Only codes above 2000, and codes 1 to 100 with no matching definition, keep
            ' the loaded Tipo.
            For CodDP = LBound(GenDP) To UBound(GenDP)
                ' This per-slot Try means a failure on one code, such as a missing anagraphic
                ' column, leaves that slot unchanged and the loop moves on to the next code.
                Try
                    Select Case CodDP
                        Case -1
                            GenDP(CodDP).Tipo = "N"
                            GenDP(CodDP).valore = 0
                        Case 0
                            GenDP(CodDP).Tipo = "N"
                            GenDP(CodDP).valore = Percipiente
                        ' Codes 1 to 100 take their type from the in-memory definition list and
                        ' their value from the column named by that definition, in the first
                        ' recipient anagraphic row.
                        Case 1 To 100
                            ' Cerca nella struttura in memoria
                            Dim appItem As clsTCampiDP.TCampiDP
                            appItem = cTCampiDP.lCampiDP.Find(Function(x) x.IDDP.Equals(CodDP))

                            If Not IsNothing(appItem) Then
                                With GenDP(CodDP)
                                    .Tipo = appItem.TipoDP

                                    ' With no anagraphic row, the slot keeps its new type but
                                    ' keeps whatever valore it already held.
                                    If Anag.AnagraficaDP.Rows.Count > 0 Then
                                        .valore = APWUtility.Utilità.Nz(Anag.AnagraficaDP.Rows(0).Item(appItem.Campo), String.Empty, True)
                                    End If
                                End With
                            End If

                        Case 101 To 250
                            GenDP(CodDP).Tipo = "C"
                            GenDP(CodDP).valore = ""
                        Case 251 To 300
                            GenDP(CodDP).Tipo = "D"
                            GenDP(CodDP).valore = ""
                        Case 301 To 2000
                            GenDP(CodDP).Tipo = "N"
                            GenDP(CodDP).valore = 0D
                        ' Beyond 2000, the loaded type chooses the default: empty or "N" becomes
                        ' numeric 0D, "C" and "D" become "", and any other type is left as it is.
                        Case Else
                            Select Case GenDP(CodDP).Tipo
                                Case "", "N"
                                    GenDP(CodDP).Tipo = "N"
                                    GenDP(CodDP).valore = 0D
                                Case "C", "D"
                                    GenDP(CodDP).valore = ""
                                Case Else
                            End Select
                    End Select
                Catch ex As Exception
                End Try
            Next

            ' Rilascia
            Anag = Nothing

            ' Fills two tables for the recipient and archive: DtDPAll with text and date values,
            ' and DtDPAllN with numeric values.
            GetADOrsDP(Erogante, TipoArch, DtDPAll, DtDPAllN, Percipiente)

            ' A row counts as content even when its value is skipped. Each row's CodDP must be a
            ' valid index into GenDP.
            For i = 0 To DtDPAll.Rows.Count - 1
                bContenuto = True
                CodDP = DtDPAll.Rows(i).Item("CodDP")
                Select Case GenDP(CodDP).Tipo
                    Case "C", "D"
                        ' Blank or null text replaces nothing, so the default "" stays. For
                        ' example, a stored " abc " for code 120 gives valore "abc", and a row is
                        ' ignored if the slot's type is "N".
                        If Not Trim(APWUtility.Utilità.Nz(DtDPAll.Rows(i).Item("ValoreDP"), "", True)) = "" Then GenDP(CodDP).valore = Trim(DtDPAll.Rows(i).Item("ValoreDP"))
                    Case Else
                End Select
            Next

            For i = 0 To DtDPAllN.Rows.Count - 1
                bContenuto = True
                CodDP = DtDPAllN.Rows(i).Item("CodDP")
                Select Case GenDP(CodDP).Tipo
                    Case "N"
                        ' A zero or null number keeps the default 0D. Otherwise the value is
                        ' stored as Decimal, and only if the slot is typed "N".
                        If Not Trim(APWUtility.Utilità.Nz(DtDPAllN.Rows(i).Item("ValoreDP"), 0, True)) = 0 Then GenDP(CodDP).valore = CDec(DtDPAllN.Rows(i).Item("ValoreDP"))
                    Case Else
                End Select
            Next

        Catch ex As Exception
            ' On any error outside the per-slot Try, the result is False even if rows were read,
            ' and the call is logged with its keys.
            bContenuto = False
            Utilità.RegistraErrore("CaricaDPGen - Erogante:" & Erogante & " - TipoArch:" & TipoArch & " - Percipiente:" & Percipiente, "UtilDatabaseGen")
        End Try

        Return bContenuto
    End Function
#End Region

#Region "Caricamento e aggiornamento campi DP, Numeri DP"
    ''' <summary>
    ''' Loads only the comma-separated codes in DP for one recipient, from the Per archive when
    ''' TipoArch is 0 and from Ela otherwise. It returns False only on an exception, which is
    ''' logged. Integer arguments resolve to this overload and not to the Long one.
    ''' </summary>
    Public Function CaricaValoriDPGen(ByVal codErog As Integer, ByVal codPerc As Integer, ByVal DP As String, ByVal GenDP() As T_GenDP, Optional ByVal TipoArch As Integer = 0) As Boolean
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim DP100 As String = ""        ' Elenco dei campi DP testo e data
        Dim DP300 As String = ""        ' Elenco dei campi DP numerici
        Dim cDP As String = ""
        Dim Posiz As Integer = 0
        Dim bOK As Boolean = True

        Dim CampiDP As New clsCampiDP

        Try
            ' Carica Campo Tipo GenDP dalla tabella __00CampiDP
            CampiDP.InitTipi(codErog, 2000)
            For i = 0 To CampiDP.CampiDP.Rows.Count - 1
                GenDP(CampiDP.CampiDP.Rows(i).Item("IDDP")).Tipo = APWUtility.Utilità.Nz(CampiDP.CampiDP.Rows(i).Item("Tipo"), "N", True)
            Next i
            ' Rilascia
            CampiDP = Nothing

            ' The reset uses its own ranges, where 1 to 250 is text, so every slot not named in DP
            ' keeps its default after the call.
            For Posiz = LBound(GenDP) To UBound(GenDP)
                Select Case Posiz
                    Case 0
                        GenDP(Posiz).Tipo = "N"
                        GenDP(Posiz).valore = 0
                    Case 1 To 250
                        GenDP(Posiz).Tipo = "C"
                        GenDP(Posiz).valore = ""
                    Case 251 To 300
                        GenDP(Posiz).Tipo = "D"
                        GenDP(Posiz).valore = ""
                    Case 301 To 2000
                        GenDP(Posiz).Tipo = "N"
                        GenDP(Posiz).valore = 0
                    Case Else
                        Select Case GenDP(Posiz).Tipo
                            Case "", "N"
                                GenDP(Posiz).Tipo = "N"
                                GenDP(Posiz).valore = 0
                            Case "C", "D"
                                GenDP(Posiz).valore = ""
                            Case Else
                        End Select
                End Select
            Next

            ' Splits DP on commas into a text/date list and a numeric list. For "12,305,260": 12
            ' (C) goes to DP100, 305 (N) to DP300, and then 260 (D) is the last item because
            ' Posiz=0, giving DP100 "12,260" and DP300 "305".
            Do
                Posiz = InStr(1, DP, ",")
                If Posiz > 0 Then
                    cDP = Left(DP, Posiz - 1)
                Else
                    cDP = DP
                End If

                ' Each item is used as an array index through string-to-integer conversion. An
                ' empty or non-numeric item therefore raises an error, which is caught, logged and
                ' returned as False.
                Select Case GenDP(cDP).Tipo
                    Case "N"
                        If DP300 <> "" Then DP300 = DP300 & ","
                        DP300 = DP300 & cDP
                    Case "C", "D"
                        If DP100 <> "" Then DP100 = DP100 & ","
                        DP100 = DP100 & cDP
                    Case Else
                End Select

                ' Aggiorna la stringa
                If Posiz > 0 Then DP = Mid(DP, Posiz + 1)
            Loop Until DP = "" Or Posiz = 0

            ' Legge i valori dal db
            If DP100 <> "" Then
                ' Attenzione a queste query con coalesce che devono essere allineate tra i vari DB
                mdlUtilDatabase.EseguiSQLRS("Select coddp, ValoreDP " &
                                            "FROM Z_TestiDP_" & IIf(TipoArch = 0, "Per", "Ela") &
                                            " WHERE CodErogante=" & codErog &
                                            " And CodDipendente=" & codPerc &
                                            " And CodDP In(" & DP100 & ")",
                                            rs, mdlUtilDatabase.GlobEro.CreateCommand)
                ' Codes listed but missing from the table keep their reset value; null text
                ' becomes "".
                Do While rs.Read()
                    GenDP(rs.Item("CodDP")).valore = APWUtility.Utilità.Nz(rs.Item("ValoreDP"), "", True)
                Loop
                rs.Close()
            End If

            If DP300 <> "" Then
                mdlUtilDatabase.EseguiSQLRS("Select coddp, ValoreDP " &
                                            "FROM Z_NumDP_" & IIf(TipoArch = 0, "Per", "Ela") &
                                            " WHERE CodErogante=" & codErog &
                                            " And CodDipendente=" & codPerc &
                                            " And CodDP In(" & DP300 & ")",
                                            rs, mdlUtilDatabase.GlobEro.CreateCommand)
                Do While rs.Read()
                    ' Numeric values are stored as returned by Nz, with null giving 0, and are not
                    ' converted to Decimal here.
                    GenDP(rs.Item("CodDP")).valore = APWUtility.Utilità.Nz(rs.Item("ValoreDP"), 0, True)
                Loop
                rs.Close()
            End If
        Catch ex As Exception
            Utilità.RegistraErrore("CaricaValoriDPGen - codErog:" & codErog & " - codPerc:" & codPerc & " - DP:" & DP, "UtilDatabaseGen")
            bOK = False
        End Try

        ' True means only that no exception occurred. It says nothing about whether any row was
        ' found.
        Return bOK
    End Function

    ''' <summary>
    ''' Same algorithm for Long codes, with GenDP passed ByRef. Its result differs from the Integer
    ''' overload: True only if at least one row came back from either query.
    ''' </summary>
    Public Function CaricaValoriDPGen(ByVal codErog As Long, ByVal codPerc As Long, ByVal DP As String, ByRef GenDP() As T_GenDP, Optional ByVal TipoArch As Integer = 0) As Boolean
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim DP100 As String = ""        ' Elenco dei campi DP testo e data
        Dim DP300 As String = ""        ' Elenco dei campi DP numerici
        Dim cDP As String
        Dim Posiz As Integer
        Dim i As Integer
        Dim bDP_Found As Boolean

        Dim CampiDP As New clsCampiDP

        Try
            ' Errors here are not logged. Any exception, including a bad code in DP, simply
            ' returns False.
            bDP_Found = False

            ' Carica Campo Tipo GenDP dalla tabella __00CampiDP
            CampiDP.InitTipi(codErog, 2000)
            For i = 0 To CampiDP.CampiDP.Rows.Count - 1
                GenDP(CampiDP.CampiDP.Rows(i).Item("IDDP")).Tipo = APWUtility.Utilità.Nz(CampiDP.CampiDP.Rows(i).Item("Tipo"), "N", True)
            Next i
            ' Rilascia
            CampiDP = Nothing

            ' Resetta
            For Posiz = LBound(GenDP) To UBound(GenDP)
                Select Case Posiz
                    Case 0
                        GenDP(Posiz).Tipo = "N"
                        GenDP(Posiz).valore = 0
                    Case 1 To 250
                        GenDP(Posiz).Tipo = "C"
                        GenDP(Posiz).valore = ""
                    Case 251 To 300
                        GenDP(Posiz).Tipo = "D"
                        GenDP(Posiz).valore = ""
                    Case 301 To 2000
                        GenDP(Posiz).Tipo = "N"
                        GenDP(Posiz).valore = 0
                    Case Else
                        Select Case GenDP(Posiz).Tipo
                            Case "", "N"
                                GenDP(Posiz).Tipo = "N"
                                GenDP(Posiz).valore = 0
                            Case "C", "D"
                                GenDP(Posiz).valore = ""
                            Case Else
                        End Select
                End Select
            Next

            Do
                Posiz = InStr(1, DP, ",")
                If Posiz > 0 Then
                    cDP = Left(DP, Posiz - 1)
                Else
                    cDP = DP
                End If

                Select Case GenDP(cDP).Tipo
                    Case "N"
                        If DP300 <> "" Then DP300 = DP300 & ","
                        DP300 = DP300 & cDP
                    Case "C", "D"
                        If DP100 <> "" Then DP100 = DP100 & ","
                        DP100 = DP100 & cDP
                    Case Else
                End Select

                ' Aggiorna la stringa
                If Posiz > 0 Then DP = Mid(DP, Posiz + 1)
            Loop Until DP = "" Or Posiz = 0

            ' Legge i valori dal db
            If DP100 <> "" Then
                ' Attenzione a queste query con coalesce che devono essere allineate tra i vari DB
                mdlUtilDatabase.EseguiSQLRS("SELECT coddp, ValoreDP " &
                                            "FROM Z_TestiDP_" & IIf(TipoArch = 0, "Per", "Ela") &
                                            " WHERE CodErogante=" & codErog &
                                            " AND CodDipendente=" & codPerc &
                                            " AND CodDP IN(" & DP100 & ")",
                                            rs, mdlUtilDatabase.GlobEro.CreateCommand)
                Do While rs.Read()
                    ' One row from either table is enough to report success.
                    bDP_Found = True
                    GenDP(rs.Item("CodDP")).valore = APWUtility.Utilità.Nz(rs.Item("ValoreDP"), "", True)
                Loop
                rs.Close()
            End If

            If DP300 <> "" Then
                mdlUtilDatabase.EseguiSQLRS("SELECT coddp, ValoreDP " &
                                           "FROM Z_NumDP_" & IIf(TipoArch = 0, "Per", "Ela") &
                                           " WHERE CodErogante=" & codErog &
                                           " AND CodDipendente=" & codPerc &
                                           " AND CodDP IN(" & DP300 & ")",
                                           rs, mdlUtilDatabase.GlobEro.CreateCommand)
                Do While rs.Read()
                    bDP_Found = True
                    GenDP(rs.Item("CodDP")).valore = APWUtility.Utilità.Nz(rs.Item("ValoreDP"), 0, True)
                Loop
                rs.Close()
            End If

        Catch ex As Exception
            ' A failure after some rows were read still returns False, although the slots already
            ' written keep their loaded values.
            bDP_Found = False
        End Try

        Return bDP_Found
    End Function

    ' Caricamento valori storici DP in struttura generalizzata
    Public Function CaricaDPStoricoGen(ByVal Erogante As Integer, ByVal GenDP() As T_GenDP, ByVal PeriodoDal As String, ByVal PeriodoAl As String, ByVal Percipiente As Integer, ByVal Ordi As astOrdinamenti.T_Struct_Ord, ByVal TipoArchR As Integer, ByVal IncludiCorrente As Boolean) As Boolean
        ' Builds cumulative values for PeriodoDal to PeriodoAl: text rows are concatenated and
        ' numeric rows are summed. It can also add the current archive, then puts the current
        ' values of up to three sort fields into their slots. Returns True if any historical or
        ' current row was seen.
        Dim DtDPAll As New DataTable
        Dim DtDPAllN As New DataTable
        Dim Posiz As Integer = 0
        Dim codDP As Integer = 0

        Dim Elencosup As String = ""    ' Elenco dei campi DP di ordinamento

        ' A scratch array for the sort-field lookup, so that loading those fields does not reset
        ' the cumulative values in GenDP.
        Dim nGenDP(4000) As T_GenDP
        Dim bContenuto As Boolean = False
        Dim CampiDP As New cls_CampiDP

        Try
            ' Carica Campo Tipo GenDP dalla tabella __00CampiDP
            ' tipo campo come da definizione sottotabella, N/C/D per numerico, stringa, data
            CampiDP.CaricaDati()
            ' Here the types come from cls_CampiDP.CaricaDati and not from InitTipi as in the
            ' other loaders. Each IDDP must fit within GenDP.
            For Each itemS As cls_CampiDP.T_CampiDP In CampiDP.L_CampiDP
                GenDP(itemS.IDDP).Tipo = itemS.Tipo
            Next

            ' Inizializza l'array
            For Posiz = LBound(GenDP) To UBound(GenDP)
                ' Resets before accumulating, so any values GenDP held on entry are discarded and
                ' do not enter the totals.
                Select Case Posiz
                    Case 0
                        GenDP(Posiz).Tipo = "N"
                        GenDP(Posiz).valore = 0
                    Case 1 To 250
                        GenDP(Posiz).Tipo = "C"
                        GenDP(Posiz).valore = ""
                    Case 251 To 300
                        GenDP(Posiz).Tipo = "D"
                        GenDP(Posiz).valore = ""
                    Case 301 To 2000
                        GenDP(Posiz).Tipo = "N"
                        GenDP(Posiz).valore = 0
                    Case Else
                        Select Case GenDP(Posiz).Tipo
                            Case "", "N"
                                GenDP(Posiz).Tipo = "N"
                                GenDP(Posiz).valore = 0
                            Case "C", "D"
                                GenDP(Posiz).valore = ""
                            Case Else
                        End Select
                End Select
            Next

            ' Ricava i valori storici:
            GetADOrsDPStorico(Erogante, DtDPAll, DtDPAllN, 0, Percipiente, PeriodoDal, PeriodoAl)

            ' la variabile bContenuto è utilizzata per determinare se esiste almeno un valore da ritornare
            ' situazione tipica è se non c'è nemmeno una linea storica

            For i = 0 To DtDPAll.Rows.Count - 1
                bContenuto = True
                codDP = DtDPAll.Rows(i).Item("CodDP")
                Select Case GenDP(codDP).Tipo
                    Case "C", "D"
                        ' Text appends across rows without a separator. Two rows "AB" and "CD" for
                        ' one code give "ABCD".
                        If Not Trim(APWUtility.Utilità.Nz(DtDPAll.Rows(i).Item("ValoreDP"), "", True)) = "" Then GenDP(codDP).valore = GenDP(codDP).valore & Trim(DtDPAll.Rows(i).Item("ValoreDP"))
                    Case Else
                End Select
            Next

            For i = 0 To DtDPAllN.Rows.Count - 1
                bContenuto = True
                codDP = DtDPAllN.Rows(i).Item("CodDP")
                ' Non-zero numeric rows add to the slot. For example, code 310 with rows 100 and
                ' 50 gives 150, and with IncludiCorrente a current 25 makes 175.
                Select Case GenDP(codDP).Tipo
                    Case "N"
                        ' Somma
                        If Not Trim(APWUtility.Utilità.Nz(DtDPAllN.Rows(i).Item("ValoreDP"), 0, True)) = 0 Then Utilità.Inc(GenDP(DtDPAllN.Rows(i).Item("CodDP")).valore, DtDPAllN.Rows(i).Item("ValoreDP"))
                    Case Else
                End Select
            Next

            ' inclusione del mese corrente nella struttura cumulativa in memoria
            mdlUtilDatabase.ApriConnessioniSTOLoc(False, "")
            ' The current month is read with the archive type of the active call, not TipoArchR.
            ' Its rows are added on top of the historical totals in the same way.
            If IncludiCorrente Then
                GetADOrsDP(Erogante, sc_SisCalc.g_chiamata.p_Parametri.TipoArchivio, DtDPAll, DtDPAllN, Percipiente)

                For i = 0 To DtDPAll.Rows.Count - 1
                    bContenuto = True
                    codDP = DtDPAll.Rows(i).Item("CodDP")
                    Select Case GenDP(codDP).Tipo
                        Case "C", "D"
                            If Not Trim(APWUtility.Utilità.Nz(DtDPAll.Rows(i).Item("ValoreDP"), "", True)) = "" Then GenDP(codDP).valore = GenDP(codDP).valore & Trim(DtDPAll.Rows(i).Item("ValoreDP"))
                        Case Else
                    End Select
                Next

                For i = 0 To DtDPAllN.Rows.Count - 1
                    bContenuto = True
                    codDP = DtDPAllN.Rows(i).Item("CodDP")
                    Select Case GenDP(codDP).Tipo
                        Case "N"
                            ' Somma
                            If Not Trim(APWUtility.Utilità.Nz(DtDPAllN.Rows(i).Item("ValoreDP"), 0, True)) = 0 Then Utilità.Inc(GenDP(DtDPAllN.Rows(i).Item("CodDP")).valore, DtDPAllN.Rows(i).Item("ValoreDP"))
                        Case Else
                    End Select
                Next
            End If

            ' Ensures NDP has indices 1 to 3 before they are read. Its existing elements are
            ' preserved and any that ReDim Preserve adds start at 0.
            ReDim Preserve Ordi.NDP(4)
            ' Considera valore da considerare come indice della struttura per le query successive
            For i = 1 To 3
                ' Zero means no sort field at that level. With NDP(1..3) = 5, 0, 320, Elencosup
                ' becomes "5,320".
                Select Case Ordi.NDP(i)
                    Case 0
                    Case Else
                        If Not Elencosup = "" Then
                            Elencosup = Elencosup & ","
                        End If
                        Elencosup = Elencosup & Ordi.NDP(i)
                End Select
            Next

            ' Carica i valori dei campi DP di ordinamento, se richiesti
            If Not Elencosup = "" Then CaricaValoriDPGen(Erogante, Percipiente, Elencosup, nGenDP, TipoArchR)

            ' Copia i valori di ordinamento nella struttura
            For i = 1 To 3
                Select Case Ordi.NDP(i)
                    Case 0
                        ' Non fa nulla
                    Case Else
                        ' The sort fields are overwritten with their single current value from the
                        ' TipoArchR archive, replacing any cumulative total built above.
                        GenDP(Ordi.NDP(i)).valore = nGenDP(Ordi.NDP(i)).valore
                End Select
            Next
        Catch ex As Exception
            bContenuto = False
            Utilità.RegistraErrore("CaricaDPStoricoGen - Erogante:" & Erogante & " - Percipiente:" & Percipiente, "UtilDatabaseGen")
        End Try

        ' If only sort fields were loaded and there were no historical or current rows, the result
        ' is still False.
        Return bContenuto
    End Function
#End Region

#Region "Add testi dp, Num DP"
    ''' <summary>
    ''' Replaces one text/date value. Abs(PerEla) selects the suffix: 0 gives _Per, 1 gives _Ela and
    ''' 2 gives _TMP, and any other value leaves the suffix empty. Returns False if the insert does
    ''' not affect exactly one row, or on an error.
    ''' </summary>
    Public Function InsTestiDP(ByVal codErog As Integer, ByVal codPerc As Integer, ByVal CodDP As Integer, ByVal valDP As String, ByVal PerEla As Integer) As Boolean
        Dim soffissoErogTable As String = ""
        Dim bOK As Boolean

        Try
            bOK = True

            Select Case Math.Abs(PerEla)
                Case 0
                    soffissoErogTable = "_Per"
                Case 1
                    soffissoErogTable = "_Ela"
                Case 2
                    soffissoErogTable = "_TMP"
            End Select

            ' The delete runs first, so a blank value or "00/00/0000" clears the field and still
            ' returns True.
            EseguiSQL("DELETE FROM z_TestiDP" & soffissoErogTable &
                           " WHERE CodErogante=" & codErog &
                           " And CodDipendente=" & codPerc &
                           " And CodDP=" & CodDP, mdlUtilDatabase.GlobEro.CreateCommand, False)

            ' Inserisce solo i valori non vuoti
            If Not Trim(valDP) = "" And Not valDP = "00/00/0000" Then
                ' The INSERT lists no columns, so the values must follow the table's column order:
                ' erogante, dipendente, code, value. The value is trimmed after MyInstr processes
                ' it with the quote character.
                If mdlUtilDatabase.EseguiSQLn("INSERT INTO z_TestiDP" & soffissoErogTable &
                                           " VALUES (" & codErog & ", " & codPerc & ", " & _
                                           CodDP & ", '" & Trim(MyInstr(valDP, "'")) & "')", GlobEro.CreateCommand, False) <> 1 Then
                    bOK = False
                End If
            End If
        Catch ex As Exception
            Utilità.RegistraErrore("InsTestiDP - codErog:" & codErog & " - codPerc:" & codPerc, "UtilDatabaseGen")
            bOK = False
        End Try


        Return bOK
    End Function

    ''' <summary>
    ''' Numeric counterpart of InsTestiDP, with the same suffix rule and delete-then-insert order.
    ''' It returns nothing: errors are only logged, and a zero value just clears the field.
    ''' </summary>
    Public Sub InsNumDP(ByVal codErog As Integer, ByVal codPerc As Integer, ByVal CodDP As Integer, ByVal valDP As Decimal, ByVal PerEla As Integer)
        Dim soffissoErogTable As String = ""

        Try
            Select Case Math.Abs(PerEla)
                Case 0
                    soffissoErogTable = "_Per"
                Case 1
                    soffissoErogTable = "_Ela"
                Case 2
                    soffissoErogTable = "_TMP"
            End Select

            EseguiSQL("DELETE FROM z_NumDP" & soffissoErogTable &
                          " WHERE CodErogante=" & codErog &
                          " AND CodDipendente=" & codPerc &
                          " AND CodDP=" & CodDP, GlobEro.CreateCommand, False)

            ' Inserisce solo i valori diversi da zero
            If Not valDP = 0 Then
                ' The Decimal is written through TrasDouble so that it goes into the SQL text in
                ' the form that function produces.
                EseguiSQL("INSERT INTO z_NumDP" & soffissoErogTable &
                      " VALUES (" & codErog & ", " & codPerc & ", " &
                      CodDP & ", " & APWUtility.Utilità.TrasDouble(valDP, True) & ")", GlobEro.CreateCommand, False)
            End If
        Catch ex As Exception
            Utilità.RegistraErrore("InsNumDP - codErog:" & codErog & " - codPerc:" & codPerc, "UtilDatabaseGen")
        End Try
    End Sub
#End Region

#Region "GESTIONE ASR"
    ''' <summary>
    ''' Returns the baseoccmedia column from rs_CalcolaSFRS for a window of nperiodo months.
    ''' Negative sentinels are returned when the period is empty (-1), when its rebuilt date string
    ''' fails IsDate (-2), or when no reader is returned (-3).
    ''' </summary>
    Public Function CalcolaSoggettoFSR(ByVal Erogante As Long, Optional ByVal Periodo As String = "", Optional ByVal nperiodo As Integer = 6, Optional ByVal Tipo As Integer = 0, Optional ByVal scostamento As Integer = 0) As Decimal
        Dim Cln As New clsAusiliariaMese
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim BaseOccMedia As Decimal
        Dim dataPeriodoAttuale As String
        Dim Data1 As String
        Dim Data2 As String
        Dim bExec As Boolean
        Dim baseOcc As Decimal

        Try
            ' Without an explicit period, it uses value 3 of the erogante's monthly auxiliary
            ' data.
            If Not Periodo = "" Then
                dataPeriodoAttuale = Periodo
            Else
                Cln.CaricaAusMese(Erogante)
                dataPeriodoAttuale = Cln.GetVal(3)
            End If
            Cln = Nothing

            ' Se ha un periodo valido
            If Not dataPeriodoAttuale = "" Then
                ' The first two characters of the period are replaced with "01" to give the first
                ' day of that month. If the result cannot be converted, CDate throws, the error is
                ' logged and 0 is returned.
                Data2 = CDate("01" & Mid(dataPeriodoAttuale, 3))
                If IsDate(Data2) Then
                    ' Calcola il periodo di inizio e di fine
                    Data1 = DateAdd("m", -nperiodo + scostamento, Data2)
                    ' Window from month M: Data1 = M - nperiodo + scostamento, and Data2 = Data1 +
                    ' nperiodo - 1. With 6 and 0 this covers M-6 to M-1, and scostamento 1 shifts
                    ' it to end at M.
                    Data2 = DateAdd("m", nperiodo - 1, Data1)

                    ' Both bounds are passed as yyyyMM, together with nperiodo, Tipo and the
                    ' calling user's ID.
                    mdlUtilDatabase.EseguiSQLRS("EXEC rs_CalcolaSFRS " & Erogante &
                                       ", '" & Format(CDate(Data1), "yyyyMM") & "', '" & Format(CDate(Data2), "yyyyMM") & "', " & nperiodo & _
                                       ", " & Tipo & ", " & sc_SisCalc.g_chiamata.p_IDUtente, rs, GlobEro.CreateCommand)
                    ' A reader with no rows leaves BaseOccMedia at 0, and that is what gets
                    ' returned.
                    bExec = Not rs Is Nothing

                    If bExec Then
                        If rs.Read Then
                            BaseOccMedia = APWUtility.Utilità.Nz(rs.Item("baseoccmedia"), 0, True)
                        End If
                        rs.Close()
                        baseOcc = BaseOccMedia
                    Else
                        baseOcc = -3
                    End If
                Else
                    baseOcc = -2
                End If
            Else
                baseOcc = -1
            End If
        Catch ex As Exception
            Utilità.RegistraErrore("CalcolaSoggettoFSR - Erogante:" & Erogante & " - Periodo:" & Periodo, "UtilDatabaseGen")
        End Try

        ' After a caught exception baseOcc was never assigned, so the function returns 0 and not a
        ' negative sentinel.
        Return baseOcc
    End Function
#End Region

End Module
