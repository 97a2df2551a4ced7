' Loads the header rows (Z_ScaTe) and detail rows (z_ScaRi) for one erogante into typed DataTables
' or open SqlDataReaders. It can narrow the load to one Covo. It also maps data codes to
' one-letter natures, reads a category code for a mansione, and computes the municipal surcharge
' from a CO_Comuni row. The loaded data lives in private fields that the Init methods and TipoVoce
' overwrite, and the read-only properties hand that data back. InitRiga and TipoVoce also drop the
' references to the other readers. Every method catches its own exceptions and logs them through
' RegistraErrore, so a failure shows up to callers as a default or partial return value rather
' than an exception.
Imports APWUtility.Utilità
Imports db = AppSisCalc_Service.UtilDatabaseGen
Imports utilDB = AppSisCalc_Service.mdlUtilDatabase
Imports sc = AppSisCalc_Service.sc_SisCalc

''' <summary>
''' Each Init/IniRigheVoce/TipoVoce call replaces whatever an earlier call left in the fields below,
''' so the properties always reflect the most recent load.
''' </summary>
Public Class clsSistemaCalcolo

    Public Const sc_er_FSSG As String = "FS_SG"
    Public Const sc_er_FSMO As String = "FS_MO"
    Public Const sc_er_FSFO As String = "FS_FO"

    ''' <summary>
    ''' A_CS has no explicit value, so the language gives it 3 (FSMO + 1), which keeps the numbering
    ''' contiguous from 1 to 5.
    ''' </summary>
    Public Enum SC_Eroganti
        FSSG = 1
        FSMO = 2
        A_CS
        FSFO = 4
        FSCO = 5
    End Enum
    Public Const c_DPEsenzioneA As Integer = 1892
    Public Const c_DPEsenzioneS As Integer = 1891
    ''' <summary>
    ''' Holds three alternative municipality sets: base (Coco/Comune/Prov), "31"
    ''' (Coco31/Comune31/Prov31) and "AS" (CocoAS/ComuneAS/ProvAS). CalcolaAddizionaleComunale picks
    ''' one set from its Para argument. CocoBL and Coco31BL, when True, make that method accept the
    ''' code without comparing the municipality name and province.
    ''' </summary>
    Public Structure T_DatiPercipiente
        Dim Cod As Integer
        Dim CoNo As String
        Dim Coco As String
        Dim CocoBL As Boolean
        Dim Coco31 As String
        Dim Coco31BL As Boolean
        Dim Comune As String
        Dim Prov As String
        Dim Comune31 As String
        Dim Prov31 As String
        Dim ComuneAS As String
        Dim ProvAS As String
        Dim CocoAS As String
        Dim flst As Boolean
    End Structure

    ''' <summary>
    ''' Filled by InitTestata_elab or InitTestata_chiu and exposed through Testata.
    ''' </summary>
    Private dtTE As ZScaTe.Z_SCaTeDataTable
    ''' <summary>
    ''' Filled by initRigaReadable_elab and exposed through Righe.
    ''' </summary>
    Private dtRi As AppEro.Z_SCaRiDataTable

    Private adTe As SqlClient.SqlDataAdapter = Nothing
    Private adRi As SqlClient.SqlDataReader = Nothing
    Private adVo As SqlClient.SqlDataAdapter = Nothing

    ''' <summary>
    ''' rsTe is opened by TipoVoce, rsRi by InitRiga and rsVo by IniRigheVoce; they stay open after
    ''' those calls so callers can keep reading them.
    ''' </summary>
    Private rsTe As SqlClient.SqlDataReader = Nothing
    Private rsRi As SqlClient.SqlDataReader = Nothing
    Private rsVo As SqlClient.SqlDataReader = Nothing
    '   ==================================================================================================
    Public Property Testata_Adapter() As SqlClient.SqlDataAdapter
        Get
            Return adTe
        End Get
        Set(value As SqlClient.SqlDataAdapter)
        End Set
    End Property
    '   ==================================================================================================
    Public Property Testata() As DataTable
        Get
            ' Returns Nothing until InitTestata_elab or InitTestata_chiu has assigned dtTE.
            Return dtTE
        End Get
        Set(value As DataTable)
        End Set
    End Property
    '   ==================================================================================================
    Public Property Righe() As DataTable
        Get
            ' Returns Nothing until initRigaReadable_elab has assigned dtRi.
            Return dtRi
        End Get
        Set(value As DataTable)
        End Set
    End Property
    '   ==================================================================================================
    Public Property RigheVoce_Adapter() As SqlClient.SqlDataAdapter
        Get
            Return adVo
        End Get
        Set(value As SqlClient.SqlDataAdapter)
        End Set
    End Property
    '   ==================================================================================================
    Public Property RigheVoce() As SqlClient.SqlDataReader
        Get
            ' When IniRigheVoce returned True, this reader is already positioned on its first row,
            ' so a consumer must use the current row before calling Read again or it will skip
            ' that row.
            Return rsVo
        End Get
        Set(value As SqlClient.SqlDataReader)
        End Set
    End Property
    '   ==================================================================================================
    Public Function NaturaDatiErogante(ByVal Para As String) As String

        ' Para is a String compared against numeric cases, so it is converted to a number first:
        ' "2" gives "N", while "1" and any other number give "A". A non-numeric string raises an
        ' error here, which NaturaDati catches.
        Select Case Para
            Case 1
                NaturaDatiErogante = "A"
            Case 2
                NaturaDatiErogante = "N"
            Case Else
                NaturaDatiErogante = "A"
        End Select
    End Function
    '   ==================================================================================================
    Public Function NaturaDati(ByVal dato As Object, ByVal ind As Object, ByVal CampiDP() As db.T_GenDP, ByVal Operatore As String) As String
        ' Holds the position of the dot in the TA index.
        Dim rC As Integer

        ' This empty default is what callers receive when an exception is caught, because the
        ' Catch block assigns nothing.
        NaturaDati = ""
        Try
            ' A recognised Operatore decides the result on its own; dato and ind are consulted
            ' only when Operatore matches none of these codes.
            Select Case Operatore
                Case "GC", "GF", "DD"
                    NaturaDati = "G"
                Case "NS"
                    NaturaDati = "G"
                Case "IC", "IG", "CM", "II"
                    NaturaDati = "N"
                Case "RE"
                    NaturaDati = "A"
                Case Else
                    Select Case dato
                        Case "KD", "DA", "TD"
                            NaturaDati = "D"
                        Case "TC"
                            ' ind is read with Val, so "12" and 12 behave alike: 1–39 gives "N",
                            ' 40 gives "D", and anything else (0, 41) leaves the empty default.
                            If Val(ind) >= 1 And Val(ind) <= 39 Then NaturaDati = "N"
                            If Val(ind) = 40 Then NaturaDati = "D"
                        Case "CE", "TM"
                            NaturaDati = "A"
                        Case "AM"
                            ' 2–5 gives "D" and 6–40 gives "N"; 1 or values above 40 leave the
                            ' result empty.
                            If Val(ind) >= 2 And Val(ind) <= 5 Then NaturaDati = "D"
                            If Val(ind) >= 6 And Val(ind) <= 40 Then NaturaDati = "N"
                        Case "DP"
                            ' Here ind is an index into CampiDP: a field of type "C" is reported
                            ' as "A", and any other Tipo letter is passed through unchanged. An
                            ' index outside the array raises and ends in the empty default.
                            Select Case CampiDP(ind).Tipo
                                Case "C"
                                    NaturaDati = "A"
                                Case Else
                                    NaturaDati = CampiDP(ind).Tipo
                            End Select
                        Case "ER"
                            ' For ER the index itself is the erogante selector handed to
                            ' NaturaDatiErogante.
                            NaturaDati = NaturaDatiErogante(ind)
                        Case "VM", "CN", "VP", "TS", "KK", "AR", "RV", "CC", "CD", "RI", "CO"
                            NaturaDati = "N"
                        Case "ST"
                            ' Only column 5 of ST is alphanumeric; every other index is numeric.
                            If ind = 5 Then
                                NaturaDati = "A"
                            Else
                                NaturaDati = "N"
                            End If
                        Case "CA", "KA"
                            NaturaDati = "A"
                        Case "AZ"
                            NaturaDati = "F"
                        Case "RR"
                            NaturaDati = "R"
                        Case "RS", "RC"
                            NaturaDati = "S"
                        Case "TA"
                            ' ind is expected as "prefix.n", and only the number after the first
                            ' dot matters. For "3.9", InStr gives 2, Mid from 3 yields "9", and
                            ' the result is "D". Without a dot, InStr gives 0, so Mid takes the
                            ' whole string: "12" becomes 12 and falls to the space. Text that CLng
                            ' cannot parse raises and ends in the empty default.
                            rC = InStr(ind, ".")
                            Select Case CLng(Mid(ind, rC + 1))
                                Case 1, 2, 3, 11
                                    NaturaDati = "A"
                                Case 5, 6, 7, 8
                                    NaturaDati = "N"
                                Case 4, 9, 10
                                    NaturaDati = "D"
                                Case Else
                                    ' A single space, unlike the empty string returned on errors,
                                    ' marks a recognised code with an unmapped subfield.
                                    NaturaDati = " "
                            End Select
                        Case Else
                            ' usato per non dare errore in sedaprev e anaprev
                            NaturaDati = " "
                    End Select
            End Select
        Catch ex As Exception
            ' After logging, the function returns the empty default set at the start.
            RegistraErrore("NaturaDati - dato:" & dato & " - ind:" & ind & " - Operatore:" & Operatore, "clsSistemaCalcolo")
        End Try
    End Function
    '   ==================================================================================================
    Public Function IniRigheVoce(ByVal Erogante As Integer, ByVal Covo As Integer) As Boolean
        Try
            ' Rows come ordered by Covo then Nuri. Read moves rsVo onto the first row, so the
            ' Boolean answers "does this voce have any detail rows" and leaves the reader
            ' positioned there.
            EseguiSQLRS("SELECT * FROM z_ScaRi WHERE CodErogante =" & Erogante & " AND Covo = " & Covo & " ORDER BY Covo, Nuri", rsVo, GlobEro.CreateCommand)

            If rsVo.Read() Then
                IniRigheVoce = True
            Else
                IniRigheVoce = False
            End If
        Catch ex As Exception
            ' On failure the function returns False, the default value of its Boolean result.
            RegistraErrore("IniRigheVoce - Erogante:" & Erogante & " - Covo:" & Covo, "clsSistemaCalcolo")
        End Try
    End Function
    '   ==================================================================================================
    Public Function initRigaReadable_elab(ByVal Erogante As Integer, Optional ByVal Covo As Integer = 0) As Boolean

        Dim cmdGenEro As SqlClient.SqlCommand = GlobEro.CreateCommand

        ' Creo l'adapter in modo da poterlo gestire
        Dim ta As New AppEroTableAdapters.Z_SCaRiTableAdapter
        ' The adapter's connection is redirected to scGlobEro before querying, so data comes from
        ' the same database that GlobEro commands use.
        ta.Connection.ConnectionString = scGlobEro
        Try
            ' With Covo 0 (the default), GetData is called with sc.MaxVoceElaborazione as its
            ' second argument. Any other Covo goes through GetDataByErogCovo, which filters by
            ' erogante and that Covo.
            Select Case Covo
                Case 0
                    dtRi = ta.GetData(Erogante, sc.MaxVoceElaborazione)
                Case Else
                    dtRi = ta.GetDataByErogCovo(Erogante, Covo)
            End Select


            ' True only when at least one row was loaded. On an exception the function returns
            ' False, and dtRi keeps whatever it held before if the query never completed.
            If dtRi.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            RegistraErrore("initRigaReadable_elab - Erogante:" & Erogante & " - Covo:" & Covo, "clsSistemaCalcolo")
        End Try
    End Function
    '   ==================================================================================================
    Public Sub InitTestata_elab(ByVal Erogante As Integer, Optional ByVal Covo As Integer = 0)
        Dim cmdGenEro As SqlClient.SqlCommand = GlobEro.CreateCommand

        ' Creo l'adapter in modo da poterlo gestire
        Dim ta As New ZScaTeTableAdapters.Z_SCaTeTableAdapter
        ta.Connection.ConnectionString = scGlobEro
        Try
            ' Same selection as initRigaReadable_elab, but nothing is returned, so callers must
            ' inspect Testata to know whether rows were found.
            Select Case Covo
                Case 0
                    dtTE = ta.GetDataByCodErogante(Erogante, sc.MaxVoceElaborazione)
                Case Else
                    dtTE = ta.GetDataByErogCovo(Erogante, Covo)
            End Select

        Catch ex As Exception
            RegistraErrore("InitTestata_elab - Erogante:" & Erogante & " - Covo:" & Covo, "clsSistemaCalcolo")
        End Try

    End Sub
    '   ==================================================================================================
    Public Sub InitTestata_chiu(ByVal Erogante As Integer)
        Dim cmdGenEro As SqlClient.SqlCommand = GlobEro.CreateCommand

        ' Creo l'adapter in modo da poterlo gestire
        Dim ta As New ZScaTeTableAdapters.Z_SCaTeTableAdapter
        ta.Connection.ConnectionString = scGlobEro
        Try
            ' The closing variant passes both sc.MaxVoceElaborazione and sc.MaxVoci to the query.
            dtTE = ta.GetDataByChiu(Erogante, sc.MaxVoceElaborazione, sc.MaxVoci)
        Catch ex As Exception
            RegistraErrore("InitTestata_chiu - Erogante:" & Erogante, "clsSistemaCalcolo")
        End Try
    End Sub
    '   ==================================================================================================
    Public Sub InitRiga(ByVal Erogante As Integer, Optional ByVal Covo As Integer = 0, Optional ByVal Parametri As String = "")
        ' The WHERE clause is assembled as text. Because the Select below always writes a WHERE,
        ' Parametri is joined with AND. For example, Erogante 7, Covo 2 and Parametri "Nuri > 3"
        ' produce "WHERE CodErogante =7 AND Covo = 2 AND Nuri > 3".
        Dim Cmd As String = ""
        Try
            Select Case Covo
                Case 0
                    Cmd = Cmd & " WHERE CodErogante =" & Erogante
                Case Else
                    Cmd = Cmd & " WHERE CodErogante =" & Erogante & " AND Covo = " & Covo
            End Select
            ' Parametri is inserted verbatim as a SQL condition, so it must already be valid SQL
            ' for z_ScaRi columns.
            If Parametri <> "" Then
                If Cmd <> "" Then
                    Cmd = Cmd & " AND " & Parametri
                Else
                    Cmd = " WHERE " & Parametri
                End If
            End If

            EseguiSQLRS("SELECT * FROM z_ScaRi " & Cmd & " ORDER BY Covo, Nuri", rsRi, GlobEro.CreateCommand)

            ' Only the references to the header and voce readers are dropped here; they are not
            ' closed by this method.
            rsTe = Nothing
            rsVo = Nothing
        Catch ex As Exception
            RegistraErrore("InitRiga - Erogante:" & Erogante & " - Covo:" & Covo & " - Parametri:" & Parametri, "clsSistemaCalcolo")
        End Try
    End Sub
    '   ==================================================================================================
    Public Function TipoVoce(ByVal Erogante As Integer, ByVal Covo As Integer) As String
        ' Returns the Tipo column of the header row for this erogante and voce, or "" when there
        ' is no such row.
        TipoVoce = ""
        Try
            EseguiSQLRS("SELECT Tipo FROM Z_ScaTe" & " WHERE CodErogante =" & Erogante & " AND Covo = " & Covo, rsTe, GlobEro.CreateCommand)

            ' As in InitRiga, opening one reader drops the references to the other two.
            rsRi = Nothing
            rsVo = Nothing
            If rsTe.Read() Then
                TipoVoce = Nz(rsTe("Tipo"), "", True)
            Else
                TipoVoce = ""
            End If
        Catch ex As Exception
            RegistraErrore("TipoVoce - Erogante:" & Erogante & " - Covo:" & Covo, "clsSistemaCalcolo")
        End Try
    End Function
    '   ==================================================================================================
    Public Function CaricaCodiceCategoria(ByVal CodErogante As Integer, ByVal IDMans As Integer)
        ' No return type is declared, so the result is an Object holding the Integer CodCat. It is
        ' 0 when no mansione row matches or an error occurs.
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim CodCat As Integer
        Try
            EseguiSQLRS("SELECT CodENPALS FROM Z_TabMansioni WHERE CodErogante = " & CodErogante & " AND IDMans = " & IDMans, rs, GlobEro.CreateCommand)
            If rs.Read Then
                ' Val turns the stored value into a number, so non-numeric content yields 0 rather
                ' than an error.
                CodCat = Val(Nz(rs("CodEnpals"), 0, True))
            End If
            rs.Close()
        Catch ex As Exception
            RegistraErrore("CaricaCodiceCategoria - CodErogante:" & CodErogante & " - IDMans:" & IDMans, "clsSistemaCalcolo")
        End Try
        CaricaCodiceCategoria = CodCat
    End Function
    '   ==================================================================================================
    Public Function CalcolaAddizionaleComunale(ByVal VersioneAliquote As String, ByVal perc As T_DatiPercipiente, ByVal valore As Decimal, ByVal Para As String, ByRef DPEsenzione As Decimal) As Decimal
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim ValoreFine As Decimal = 0
        Dim imp As Decimal
        Dim Comune As String = ""
        Dim Provin As String = ""
        Dim wcoco As String = ""
        Dim wblco As Boolean
        Dim wres As Boolean
        ' Result codes: the surcharge amount when it can be computed, 0 when valore is 0, -4 for
        ' province "EE", -3 when no municipality code is available, -5 when the code is not found,
        ' -2 when the name or province does not match, and -1 when the row is flagged
        ' Non_Calcolabile. DPEsenzione is reset here and set to 1 when an exemption applies.
        Try
            DPEsenzione = 0
            If valore <> 0 Then
                ' "&" uses the base set. "£" prefers the AS set when CocoAS is filled and
                ' otherwise the "31" set, and in both cases it takes Coco31BL as the bypass flag.
                ' Any other Para leaves everything blank, which ends in -3.
                Select Case Para
                    Case "&"
                        wcoco = perc.Coco
                        wblco = perc.CocoBL
                        Comune = perc.Comune
                        Provin = perc.Prov
                    Case "£"
                        If perc.CocoAS <> "" Then
                            wcoco = perc.CocoAS
                            wblco = perc.Coco31BL
                            Comune = perc.ComuneAS
                            Provin = perc.ProvAS
                        Else
                            wcoco = perc.Coco31
                            wblco = perc.Coco31BL
                            Comune = perc.Comune31
                            Provin = perc.Prov31
                        End If
                End Select
                If Provin <> "EE" Then
                    If wcoco <> "" Then
                        ' Single quotes are doubled so that version and code values are embedded
                        ' as SQL string literals.
                        EseguiSQLRS("SELECT * FROM CO_Comuni WHERE Versione = '" & Replace(VersioneAliquote, "'", "''") & "' AND Codice = '" & Replace(wcoco, "'", "''") & "'", rs, GlobGen.CreateCommand)
                        If rs.Read Then
                            If wblco Then
                                wres = True
                            Else
                                ' The name may match any of the three name columns, and the
                                ' province must match as well for the row to be accepted.
                                wres = Nz(rs("Comune"), "", True) = Comune Or Nz(rs("Comune1"), "", True) = Comune Or Nz(rs("Comune2"), "", True) = Comune
                                If wres Then
                                    If Nz(rs("Provincia"), "", True) = Provin Then
                                        wres = True
                                    Else
                                        wres = False
                                    End If
                                End If
                            End If
                            If wres Then
                                ' A missing Multialiq counts as "NO". Values other than NO or SI
                                ' leave ValoreFine at 0.
                                Select Case UCase(Nz(rs("Multialiq"), "NO", True))
                                    Case "NO"
                                        ' Flat rate: valore 20000 with Aliquota 0.8 gives 20000 ×
                                        ' 0.8 / 100 = 160.
                                        If Nz(rs("Aliquota"), "0", True) <> 0 Then
                                            ValoreFine = (valore * rs("Aliquota")) / 100
                                        Else
                                            ValoreFine = 0
                                        End If
                                    Case "SI"
                                        If Nz(rs("Non_Calcolabile"), False, True) Then
                                            ValoreFine = -1
                                        Else
                                            ' Without Scaglioni, the whole valore is taxed at the
                                            ' rate of the first band whose threshold it does not
                                            ' exceed. With Soglia 15000 at 0 and Soglia_2 28000 at
                                            ' 0.5, a valore of 20000 gives 100, while 10000 gives
                                            ' 0 and marks the exemption. A missing higher
                                            ' threshold defaults to valore, so that band always
                                            ' matches; a valore above every threshold leaves 0.
                                            If Nz(rs("Scaglioni"), 0, True) = 0 Then
                                                If valore <= Nz(rs("Soglia"), 0, True) Then
                                                    ValoreFine = (valore * rs("Aliquota")) / 100
                                                    If rs("Aliquota") = 0 Then
                                                        DPEsenzione = 1
                                                    End If
                                                ElseIf valore <= Nz(rs("Soglia_2"), valore, True) Then
                                                    ValoreFine = (valore * rs("Aliquota_2")) / 100
                                                ElseIf valore <= Nz(rs("Soglia_3"), valore, True) Then
                                                    ValoreFine = (valore * rs("Aliquota_3")) / 100
                                                ElseIf valore <= Nz(rs("Soglia_4"), valore, True) Then
                                                    ValoreFine = (valore * rs("Aliquota_4")) / 100
                                                ElseIf valore <= Nz(rs("Soglia_5"), valore, True) Then
                                                    ValoreFine = (valore * rs("Aliquota_5")) / 100
                                                ElseIf valore <= Nz(rs("Soglia_6"), valore, True) Then
                                                    ValoreFine = (valore * Nz(rs("Aliquota_6"), 0, True)) / 100
                                                End If
                                            Else
                                                ' With Scaglioni, each band taxes only its own
                                                ' slice. With LimiteEsenzione 8000, Soglia 15000 at
                                                ' 0.5 and Soglia_2 28000 at 0.7, a valore of 20000
                                                ' gives 15000 × 0.5 / 100 = 75 plus 5000 × 0.7 / 100
                                                ' = 35, for 110. A missing threshold defaults to
                                                ' valore, which stops the later bands.
                                                imp = 0
                                                If valore > Nz(rs("LimiteEsenzione"), 0, True) Then
                                                    imp = (Min(valore, Nz(rs("Soglia"), 0, True)) * rs("Aliquota")) / 100
                                                    If valore > Nz(rs("Soglia"), valore, True) Then
                                                        imp = imp + ((Min(valore, Nz(rs("Soglia_2"), valore, True)) - Nz(rs("Soglia"), 0, True)) * rs("Aliquota_2")) / 100
                                                    End If
                                                    If valore > Nz(rs("Soglia_2"), valore, True) Then
                                                        imp = imp + ((Min(valore, Nz(rs("Soglia_3"), valore, True)) - Nz(rs("Soglia_2"), 0, True)) * rs("Aliquota_3")) / 100
                                                    End If
                                                    If valore > Nz(rs("Soglia_3"), valore, True) Then
                                                        imp = imp + ((Min(valore, Nz(rs("Soglia_4"), valore, True)) - Nz(rs("Soglia_3"), 0, True)) * rs("Aliquota_4")) / 100
                                                    End If
                                                    If valore > Nz(rs("Soglia_4"), valore, True) Then
                                                        imp = imp + ((Min(valore, Nz(rs("Soglia_5"), valore, True)) - Nz(rs("Soglia_4"), 0, True)) * rs("Aliquota_5")) / 100
                                                    End If
                                                    If valore > Nz(rs("Soglia_5"), valore, True) Then
                                                        imp = imp + ((Min(valore, Nz(rs("Soglia_6"), valore, True)) - Nz(rs("Soglia_5"), 0, True)) * rs("Aliquota_6")) / 100
                                                    End If
                                                Else
                                                    ' A valore at or below LimiteEsenzione pays nothing
                                                    ' and is flagged as exempt.
                                                    DPEsenzione = 1
                                                End If
                                                ValoreFine = imp
                                            End If
                                        End If
                                End Select
                            Else
                                ValoreFine = -2
                            End If
                        Else
                            ValoreFine = -5
                        End If
                        ' The reader is closed on every path that opened it before the result is
                        ' returned.
                        rs.Close()
                    Else
                        ValoreFine = -3
                    End If
                Else
                    ValoreFine = -4
                End If
            Else
                ValoreFine = 0
            End If
        Catch ex As Exception
            ' On an error, the reader is closed if still open and the error is logged. The
            ' function then returns ValoreFine as it stood, normally 0, while DPEsenzione may
            ' already be 1.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            RegistraErrore("CalcolaAddizionaleComunale - VersioneAliquote:" & VersioneAliquote & " - valore:" & valore & " - Para:" & Para, "clsSistemaCalcolo")
        End Try
        Return ValoreFine
    End Function

End Class
