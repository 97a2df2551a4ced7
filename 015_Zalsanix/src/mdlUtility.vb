' Shared helpers for a WinForms SQL Server application: walking tree nodes, launching external
' programs, changing the schema, running scripts, and computing Output rows from song sales bands.
' Most database helpers open their own connection from GlobUtente.ConStr, or from ConStrGen for
' A_Abilitazioni. They build SQL text by concatenation, run it through EseguiSQL or EseguiSQLRS,
' and show a MsgBox instead of rethrowing, so callers get a default value on failure.
' GeneraOutputMensile and GeneraOutputPeriodico clear the target period with PulisciOutput first.
' They then map quantities to a band with DeterminaFascia, subtract the amounts of the band
' already reached, and insert the difference with a code from DeterminaCodiceFascia.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports RenvoLin
Imports APWUtility
Imports FeniceUC
Imports System.IO

Module mdlUtility
    ''' <summary>
    ''' Column kinds accepted by SQL_AggiungiCampo; adDouble, adSingle and adFloat all become the
    ''' SQL Server float type there.
    ''' </summary>
    Enum DataTypeEnum
        adVarWChar = 1
        adInteger = 2
        adDouble = 3
        adSingle = 4
        adBoolean = 5
        adLongVarWChar = 6
        adDate = 7
        adImage = 8
        adReal = 9
        adFloat = 10
    End Enum
    ''' <summary>
    ''' Only Tipo 0 shows a message; the return value is the MsgBox result. Any other Tipo shows
    ''' nothing and returns 0.
    ''' </summary>
    Public Function StampaErr(ByVal Tipo As Long, Optional s As String = "", Optional nameFunction As String = "") As Long
        Dim sCommento As String
        sCommento = Nz(s, "")
        Select Case Tipo
            Case 0
                ' The caption is nameFunction when one is given, otherwise the application's
                ' product name.
                StampaErr = MsgBox(sCommento & vbCr, vbCritical, IIf(nameFunction <> "", nameFunction, Application.ProductName))
        End Select
    End Function
    Public Const LocName As String = "_$$_TEMP.pdf"
    Public DestinazioneStampa As Integer
    ''' <summary>
    ''' Blocks the calling thread until the started program ends, so calling it from the UI thread
    ''' freezes the form for that time.
    ''' </summary>
    Public Sub WaitForProcess(processo As String, parametri As String)
        Dim attendi As Process
        attendi = New Process
        attendi.StartInfo.Arguments = parametri ' set start info
        attendi.StartInfo.WindowStyle = ProcessWindowStyle.Hidden ' make it hidden so user does not see it
        attendi.StartInfo.FileName = processo 'set file to start
        attendi.Start() ' start the process (the bat file)
        attendi.WaitForExit() ' wait for process to exit
    End Sub
    ''' <summary>
    ''' Returns the Text of every descendant of parentNode, but not of parentNode itself. Order is
    ''' depth first: a root with children A (child A1) and B gives A, A1, B.
    ''' </summary>
    Public Function GetChildren(ByVal parentNode As TreeNode) As List(Of String)
        Dim nodes = New List(Of String)
        GetAllChildren(parentNode, nodes)
        Return nodes
    End Function

    ''' <summary>
    ''' Appends to the caller's list rather than returning a new one, so every recursion level fills
    ''' the same list.
    ''' </summary>
    Public Sub GetAllChildren(ByVal parentNode As TreeNode, ByVal nodes As List(Of String))
        For Each node As TreeNode In parentNode.Nodes
            nodes.Add(node.Text)
            GetAllChildren(node, nodes)
        Next
    End Sub
    ''' <summary>
    ''' Sets Checked on every descendant but leaves parentNode unchanged. In a TreeView each
    ''' assignment raises the check events, so handlers that call this again must guard against
    ''' recursion.
    ''' </summary>
    Public Sub SelectAllChildren(ByVal parentNode As TreeNode, Checked As Boolean)
        For Each node As TreeNode In parentNode.Nodes
            node.Checked = Checked
            SelectAllChildren(node, Checked)
        Next
    End Sub
    ''' <summary>
    ''' Makes sure a song copy has its first-reading row in StoricoBrani: a row whose PeriodoDal
    ''' equals PeriodoAl. If DataRegistrazione is not a date, nothing is read or written.
    ''' </summary>
    Public Sub InserisciPrimaRilevazione(CodLabelCopy As String, DataRegistrazione As String)
        Dim Sql As String
        Dim RsSave As SqlDataReader = Nothing
        Dim CnSave As SqlConnection
        Dim TrovatoPrimaRil As Boolean = False
        Try
            If IsDate(DataRegistrazione) Then
                CnSave = New SqlConnection(GlobUtente.ConStr)
                CnSave.Open()
                Dim cmd As SqlCommand = CnSave.CreateCommand
                ' Single quotes are doubled so the code stays inside the string literal.
                Sql = "SELECT * FROM StoricoBrani WHERE CodLabelCopy = '" & Replace(CodLabelCopy, "'", "''") & "' AND PeriodoDal = PeriodoAL"
                EseguiSQLRS(Sql, RsSave, cmd)
                RsSave.Read()
                ' HasRows reports whether the result has any row at all; one row is enough to skip
                ' the insert, so repeated calls add nothing.
                If RsSave.HasRows Then
                    TrovatoPrimaRil = True
                End If
                RsSave.Close()

                If Not TrovatoPrimaRil Then
                    Sql = "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('"
                    ' The new row has Quantita 0 and both period ends on the registration day.
                    ' Dates are written as invariant yyyyMMdd text, a form SQL Server reads the
                    ' same way under any language setting.
                    Sql = Sql & Replace(CodLabelCopy, "'", "''") & "', '" & Now.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', 0,'" & CDate(DataRegistrazione).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', '" & CDate(DataRegistrazione).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "')"
                    EseguiSQL(Sql, CnSave, True)
                End If

                CnSave.Close()
                CnSave = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message & " in procedure InserisciPrimaRilevazione of Modulo mdl_Utility", vbExclamation)
            If CnSave IsNot Nothing Then CnSave.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reads Nominativo for a fixed IDProg from A_Abilitazioni on the general database. Returns an
    ''' empty string when there is no row or the query fails.
    ''' </summary>
    Public Function AbilitazioniNomeUtente() As String
        Dim Rs As SqlDataReader = Nothing
        Dim Nome As String = ""
        Dim Cn As New SqlConnection(GlobUtente.ConStrGen)

        Cn.Open()
        Dim cmd As SqlCommand = Cn.CreateCommand

        Try
            EseguiSQLRS("SELECT Nominativo FROM A_Abilitazioni WHERE IDProg = " & 109, Rs, cmd)
            Rs.Read()
            If Rs.HasRows Then
                Nome = Nz(Rs!Nominativo, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure AbilitazioniNomeUtente of Modulo mdl_Utility", vbExclamation)
        End Try

        Return Nome
    End Function
    ''' <summary>
    ''' Reads the same A_Abilitazioni row as AbilitazioniNomeUtente but returns Chiave, and also
    ''' sets Proprietario as a side effect.
    ''' </summary>
    Public Function AbilitazioniChiave() As String
        Dim sNomeUtente As String = String.Empty
        Dim Rs As SqlDataReader = Nothing
        Dim sKey As String = String.Empty
        Dim Cn As New SqlConnection(GlobUtente.ConStrGen)
        Cn.Open()
        Dim cmd As SqlCommand = Cn.CreateCommand
        Try
            EseguiSQLRS("SELECT Nominativo, Chiave FROM A_Abilitazioni WHERE IDProg = " & 109, Rs, cmd)
            Rs.Read()
            If Rs.HasRows Then
                ' Proprietario is cleared when the row is missing, but on an exception it keeps
                ' its previous value.
                Proprietario = Nz(Rs!Nominativo, "")
                sKey = Nz(Rs!Chiave, "")
            Else
                Proprietario = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure AbilitazioniChiave of Modulo mdl_Utility", vbExclamation)
        End Try

        Return sKey
    End Function

    ''' <summary>
    ''' Adds the column, or changes its type if it already exists, using the SQL type chosen from
    ''' ColumnType.
    ''' </summary>
    Public Sub SQL_AggiungiCampo(ByVal TableName As String, ByVal FieldName As String, ByVal ColumnType As DataTypeEnum, _
                                    Optional ByVal FieldSize As Long = 0, _
                                    Optional ByVal DefaultValue As String = "", _
                                    Optional ByVal AllowZeroLength As Boolean = False, _
                                    Optional ByVal Nullable As Boolean = True)
        Dim Sql As String
        Dim SqlNew As String = ""
        Try
            Select Case ColumnType
                Case DataTypeEnum.adVarWChar
                    ' FieldSize is used only for nvarchar; the other types ignore it.
                    SqlNew = "nvarchar(" & FieldSize & ")"
                Case DataTypeEnum.adInteger
                    SqlNew = "int"
                Case DataTypeEnum.adDouble, DataTypeEnum.adSingle, DataTypeEnum.adFloat
                    SqlNew = "float"
                Case DataTypeEnum.adBoolean
                    SqlNew = "bit"
                Case DataTypeEnum.adDate
                    SqlNew = "datetime"
                Case DataTypeEnum.adLongVarWChar
                    SqlNew = "ntext"
                Case DataTypeEnum.adImage
                    SqlNew = "image"
                Case DataTypeEnum.adReal
                    SqlNew = "real"
            End Select
            ' Names go into string literals with quotes doubled and into bracketed identifiers
            ' with ] doubled; for example, a table named a]b becomes [a]]b].
            Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & Replace(TableName, "'", "''") & "'"
            Sql = Sql & " AND COLUMN_NAME = '" & Replace(FieldName, "'", "''") & "')"
            Sql = Sql & " ALTER TABLE [" & Replace(TableName, "]", "]]") & "] ADD [" & Replace(FieldName, "]", "]]") & "] " & SqlNew
            ' Because of the ELSE branch, an existing column is retyped to SqlNew, so a call meant
            ' only to add a column can also change one that already exists.
            Sql = Sql & " ELSE ALTER TABLE [" & Replace(TableName, "]", "]]") & "] ALTER COLUMN [" & Replace(FieldName, "]", "]]") & "] " & SqlNew

            Dim cnApp As SqlConnection = New SqlConnection(GlobUtente.ConStr)
            cnApp.Open()
            EseguiSQL(Sql, cnApp, True)
            cnApp.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure SQL_AggiungiCampo of Modulo mdl_UtilDatabase", vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when INFORMATION_SCHEMA.COLUMNS lists at least one column for TableName. Any
    ''' error shows a message and returns False.
    ''' </summary>
    Public Function SQL_TableExists(TableName As String) As Boolean
        Dim RsF As SqlDataReader = Nothing
        Dim bRes As Boolean = False
        Dim Sql As String
        Dim cn As SqlConnection
        Try
            cn = New SqlConnection(GlobUtente.ConStr)
            cn.Open()
            Dim cmd As SqlCommand = cn.CreateCommand
            Sql = "SELECT count(*) as q FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & Replace(TableName, "'", "''") & "'"
            EseguiSQLRS(Sql, RsF, cmd)
            RsF.Read()
            If RsF.HasRows Then
                ' The alias is q in the query; column lookup on the reader ignores case, so "Q"
                ' finds it.
                bRes = Nz(RsF.Item("Q"), 0) > 0
            End If
            RsF.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure SQL_TableExists of Modulo mdl_UtilDatabase", vbExclamation)
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
        Return bRes
    End Function
    ''' <summary>
    ''' Runs a SQL script file on cn batch by batch. It returns True only when the file exists and
    ''' every batch ran; a missing file or any exception gives False.
    ''' </summary>
    Public Function EseguiScript(sPath As String, Database As String, cn As SqlConnection) As Boolean
        Dim bRes As Boolean
        Try
            bRes = False
            Dim Query As String = "", NuovaRiga As String
            Dim Pos As Long
            If File.Exists(sPath) Then
                Using SR As StreamReader = New StreamReader(sPath)
                While SR.Peek >= 0
                    NuovaRiga = SR.ReadLine()
                    ' Replaces every <DATABASE> token, which is 10 characters long. For example,
                    ' with Database "X", "USE <DATABASE>" has Pos 5 and becomes "USE " & "X" & "".
                    Pos = InStr(NuovaRiga, "<DATABASE>")
                    Do Until Pos = 0
                        NuovaRiga = Left(NuovaRiga, Pos - 1) & Database & Mid(NuovaRiga, Pos + 10)
                        Pos = InStr(NuovaRiga, "<DATABASE>")
                    Loop
                    ' A line that is just GO, in any case and with surrounding spaces, sends the
                    ' batch collected so far. Batches end only at a GO line, so the script needs a
                    ' final GO for its last batch to run.
                    Select Case Trim(UCase(NuovaRiga))
                        Case "GO"
                            Query = Query & vbCrLf
                            EseguiSQL(Query, cn, True)
                            Query = ""
                        Case ""
                            ' Blank lines are kept as line breaks so the batch keeps the file's
                            ' line layout.
                            Query = Query & vbCrLf & " "
                        Case Else
                            Query = Query & NuovaRiga & " " & vbCrLf
                    End Select

                End While
                End Using
                bRes = True
            End If
        Catch ex As Exception
            bRes = False
            MsgBox(ex.Message & " in EseguiScript", vbExclamation)
        End Try
        Return bRes
    End Function
    ''' <summary>
    ''' True when at least one Output row has a non-null, non-zero Pagato; False on no rows or on
    ''' error.
    ''' </summary>
    Public Function PresenzaVersamenti() As Boolean
        Dim Rs As SqlDataReader = Nothing
        Dim bRes As Boolean = False
        Try
            Using Cn As New SqlConnection(GlobUtente.ConStr)
            Cn.Open()
            Dim cmd As SqlCommand = Cn.CreateCommand

            EseguiSQLRS("SELECT count(*) as q FROM Output WHERE ISNULL(Pagato, 0) <> 0", Rs, cmd)
            Rs.Read()
            If Rs.HasRows Then
                bRes = CBool(Nz(Rs!Q, 0) > 0)
            End If
            Rs.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message & " in PresenzaVersamenti", vbExclamation)
        End Try
        Return bRes
    End Function
    ''' <summary>
    ''' Deletes the Output rows of one period with the given Periodico flag. A null Periodico counts
    ''' as 0, so a monthly cleanup leaves periodic rows alone and the other way round.
    ''' </summary>
    Public Sub PulisciOutput(Periodo As String, Optional Periodico As Boolean = False)
        Dim Sql As String
        Dim cn As SqlConnection
        Try
            Sql = "DELETE FROM Output" & _
                    " WHERE ISNULL(Periodico,0) = " & IIf(Periodico, 1, 0)
            Sql = Sql & " AND Periodo = '" & Replace(Periodo, "'", "''") & "'"
            cn = New SqlConnection(GlobUtente.ConStr)
            cn.Open()
            EseguiSQL(Sql, cn, True)
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " in PulisciOutput", vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the monthly Output rows for the month of Periodo. Periodo must parse as a date with
    ''' a two-character day and separator in front: "dd/MM/yyyy" gives the stored period
    ''' "00/MM/yyyy" and a range from the first of that month up to, but not including, the first of
    ''' the next.
    ''' </summary>
    Public Sub GeneraOutputMensile(Periodo As String, Optional msg As Boolean = True)
        Dim Sql As String
        Dim Rs, Rs2 As SqlDataReader
        Dim RsC As SqlDataReader = Nothing
        Dim cn As SqlConnection = Nothing
        Dim cn2 As SqlConnection = Nothing, cn3 As SqlConnection = Nothing, cn4 As SqlConnection = Nothing
        Try
            Rs = Nothing : Rs2 = Nothing : RsC = Nothing
            If IsDate(Periodo) Then
                ' Clearing first lets a rerun replace the month's rows instead of adding
                ' duplicates. The INSERT below does not write Periodico, so these rows match the
                ' Periodico = 0 cleanup.
                PulisciOutput("00/" & Mid(Periodo, 4), False)
                Dim DataInizio As String = "01/" & Mid(Periodo, 4)
                Dim DataFine As String = DateAdd(DateInterval.Month, 1, CDate(DataInizio))
                ' Rs stays open on cn2 for the whole loop, so each other query in the loop uses
                ' its own connection; a connection with an open reader cannot run another command.
                cn2 = New SqlConnection(GlobUtente.ConStr)
                cn2.Open()
                Dim cmd As SqlCommand = cn2.CreateCommand
                Sql = "SELECT * FROM VW_BraniCantanti "
                Sql = Sql & " WHERE Data >= '" & CDate(DataInizio).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' AND Data < '" & CDate(DataFine).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                EseguiSQLRS(Sql, Rs, cmd)
                Dim ISRC As String
                Dim Imponibile As Double, Contributo As Double, Fascia As Integer
                Dim Q As Integer, CodiceFascia As Integer
                While Rs.Read
                    ISRC = Rs!ISRC
                    cn = New SqlConnection(GlobUtente.ConStr)
                    cn.Open()
                    Dim cmd2 As SqlCommand = cn.CreateCommand
                    ' Adds up the first-reading quantities of this ISRC whose single-day period
                    ' falls in the chosen month and year.
                    Sql = "SELECT SUM(Quantita) as Q FROM VW_StoricoBrani "
                    Sql = Sql & " WHERE ISRC = '" & Replace(ISRC, "'", "''") & "'"
                    Sql = Sql & " AND PeriodoDal = PeriodoAl "
                    Sql = Sql & " AND (MONTH(PeriodoDal) = '" & Month(CDate(DataInizio)) & _
                                           "') AND (YEAR(PeriodoDal) = '" & Year(CDate(DataInizio)) & "')"
                    EseguiSQLRS(Sql, Rs2, cmd2)

                    If Rs2.Read Then
                        Q = Nz(Rs2!Q, 0)
                        ' The quantity gives a band, and the band gives the full taxable amount
                        ' and contribution for that band.
                        Fascia = DeterminaFascia(Q)
                        Imponibile = DeterminaImponibile(Fascia)
                        Contributo = DeterminaContributo(Fascia)
                        cn3 = New SqlConnection(GlobUtente.ConStr)
                        cn3.Open()
                        Dim cmd4 As SqlCommand = cn3.CreateCommand
                        ' Sums what OutputConsolidato already holds for this ISRC, plus the
                        ' highest band reached there.
                        Sql = "SELECT SUM(ImponibileConvenzionale) as Imponibile, SUM(ContributoSalaIncisione) as Contributo, MAX(Fascia) as Fascia FROM OutputConsolidato"
                        Sql = Sql & " WHERE ISRC = '" & Replace(ISRC, "'", "''") & "'"
                        EseguiSQLRS(Sql, RsC, cmd4)
                        Dim cPi As Double = 0, cCo As Double = 0, cFa As Integer = Fascia
                        If RsC.Read() Then
                            cPi = Nz(RsC!Imponibile, 0)
                            cCo = Nz(RsC!Contributo, 0)
                            ' With no consolidated band, cFa stays at the current band, so the
                            ' code pairs the band with itself.
                            cFa = Nz(RsC!Fascia, Fascia)
                        End If
                        RsC.Close() : RsC = Nothing
                        cn3.Close()
                        ' Only the part not yet consolidated is kept. For example, a band
                        ' contribution of 100 with 60 consolidated leaves 40 to insert; with 100
                        ' consolidated it leaves 0 and no row is written.
                        Imponibile -= cPi
                        Contributo -= cCo

                        ' cFa is the starting band and Fascia the band reached;
                        ' DeterminaCodiceFascia returns 0 for pairs it does not list.
                        CodiceFascia = DeterminaCodiceFascia(cFa, Fascia)
                        If Contributo > 0 Then
                            Sql = "INSERT INTO Output (ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Data, Fascia, Periodo, DataInserimento, PiCf, CoFi)"
                            Sql = Sql & " VALUES ('"
                            Sql = Sql & Replace(ISRC, "'", "''") & "', "
                            Sql = Sql & CodiceFascia & ", "
                            Sql = Sql & TrasDouble(Imponibile, True) & ", "
                            Sql = Sql & TrasDouble(Contributo, True) & ", '"
                            Sql = Sql & CDate(Rs!Data).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', "
                            Sql = Sql & Fascia & ", '"
                            Sql = Sql & "00/" & Mid(Periodo, 4) & "', '"
                            Sql = Sql & Now.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', '"
                            Sql = Sql & Replace(DeterminaCFErogante(ISRC), "'", "''") & "', '"
                            ' Concatenating "" turns a null CoFi into an empty string before the
                            ' quotes are doubled.
                            Sql = Sql & Replace(Rs!CoFi & "", "'", "''") & "')"
                            cn4 = New SqlConnection(GlobUtente.ConStr)
                            cn4.Open()
                            EseguiSQL(Sql, cn4, True)
                            cn4.Close()
                            cn4 = Nothing
                        End If
                    End If
                    Rs2.Close()
                    Rs2 = Nothing
                    cn.Close()
                    cn = Nothing
                End While
                Rs.Close()
                ' The success message can be turned off with msg when this runs as part of a
                ' larger job.
                If msg Then MsgBox("Ricalcolo terminato con successo!", vbInformation)
            Else
                MsgBox("Periodo non valido!", vbExclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " in GeneraOutput", vbExclamation)
        Finally
            If cn4 IsNot Nothing Then cn4.Close()
            If cn3 IsNot Nothing Then cn3.Close()
            If cn IsNot Nothing Then cn.Close()
            If cn2 IsNot Nothing Then cn2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes periodic Output rows, marked as periodic, into the month of PeriodoDestinazione for
    ''' every song row returned for the range that starts 24 months before PeriodoDal and ends at
    ''' PeriodoAl. A row is added only when the sales band has risen above the highest band already
    ''' recorded.
    ''' </summary>
    Public Sub GeneraOutputPeriodico(PeriodoDal As String, PeriodoAl As String, PeriodoDestinazione As String)
        Dim adpOutput As Zalsanix.DataSet1TableAdapters.OutputTableAdapter = New Zalsanix.DataSet1TableAdapters.OutputTableAdapter
        Dim tvbc As Zalsanix.DataSet2TableAdapters.VW_BraniCantantiTableAdapter = New Zalsanix.DataSet2TableAdapters.VW_BraniCantantiTableAdapter
        Dim tvsb As Zalsanix.DataSet2TableAdapters.VW_StoricoBraniTableAdapter = New Zalsanix.DataSet2TableAdapters.VW_StoricoBraniTableAdapter
        Dim taOC As Zalsanix.DataSet2TableAdapters.OutputConsolidatoTableAdapter = New Zalsanix.DataSet2TableAdapters.OutputConsolidatoTableAdapter
        Dim taPF As Zalsanix.DataSet2TableAdapters.DTFasciaTableAdapter = New Zalsanix.DataSet2TableAdapters.DTFasciaTableAdapter
        Dim dtBC As DataSet2.VW_BraniCantantiDataTable = New DataSet2.VW_BraniCantantiDataTable
        Dim dtSB As DataSet2.VW_StoricoBraniDataTable = New DataSet2.VW_StoricoBraniDataTable
        ' Each table adapter gets the user's connection string before any query runs.
        adpOutput.Connection.ConnectionString = GlobUtente.ConStr
        tvbc.Connection.ConnectionString = GlobUtente.ConStr
        tvsb.Connection.ConnectionString = GlobUtente.ConStr
        taOC.Connection.ConnectionString = GlobUtente.ConStr
        taPF.Connection.ConnectionString = GlobUtente.ConStr
        Try
            If IsDate(PeriodoDal) And IsDate(PeriodoAl) Then
                Dim ISRC As String
                Dim PeriodoSoglia As Date
                Dim Q As Integer, Fascia As Integer, CodiceFascia As Integer
                Dim TotImponibile As Decimal, TotContributo As Decimal, Imponibile As Decimal, Contributo As Decimal
                Dim Data As Date
                Dim Avanzamento As frmAvanzamento
                Avanzamento = New frmAvanzamento
                ' Clearing with Periodico True removes only the earlier periodic rows of the
                ' destination month, so reruns do not duplicate them.
                PulisciOutput("00/" & Mid(PeriodoDestinazione, 4), True)
                PeriodoSoglia = DateAdd(DateInterval.Month, -24, CDate(PeriodoDal))
                dtBC = tvbc.GetDataByPeriodo(PeriodoSoglia, PeriodoAl)
                ' The progress bar gets one step per song row, matching IncBar in the loop.
                Avanzamento.Init(My.Resources.splash_mirrored, My.Resources.logo245x67_ombra, dtBC.Count, 5, 0, "Generazione rilevazioni periodiche", "", Color.White, Nothing)
                For i As Integer = 0 To dtBC.Count - 1
                    Avanzamento.IncBar("P", 1)
                    ISRC = dtBC.Rows(i).Item("ISRC")
                    Data = dtBC.Rows(i).Item("Data")
                    ' Each song is followed for 24 months from its own Data; the sales total uses
                    ' Min of that mark and PeriodoAl as its limit.
                    Data = DateAdd(DateInterval.Month, 24, Data)
                    ' Q holds a band here, not a quantity: total sales are turned into a band
                    ' straight away.
                    Q = DeterminaFascia(Nz(tvsb.TotVendite(ISRC, Min(Data, CDate(PeriodoAl))), 0))
                    ' With no band recorded yet for the ISRC, band 1 is assumed.
                    Fascia = Nz(taPF.MaxFascia(ISRC), 1)
                    If Q > Fascia Then
                        ' The row carries the amounts of the new band minus those of the old one.
                        ' For example, going from band 2 to band 4 gives the band-4 values minus
                        ' the band-2 values, with code 8.
                        TotImponibile = DeterminaImponibile(Q)
                        TotContributo = DeterminaContributo(Q)
                        Imponibile = DeterminaImponibile(Fascia)
                        Contributo = DeterminaContributo(Fascia)
                        TotImponibile -= Imponibile
                        TotContributo -= Contributo
                        CodiceFascia = DeterminaCodiceFascia(Fascia, Q)
                        If TotContributo > 0 Then
                            adpOutput.InsertQuery(ISRC, CodiceFascia, TotImponibile, TotContributo, dtBC.Rows(i).Item("Data"), Q, "00/" & Mid(PeriodoDestinazione, 4), Now(), DeterminaCFErogante(ISRC), dtBC.Rows(i).Item("CoFi"), False, True)
                        End If
                    End If
                Next
                Avanzamento.Visible = False
                Avanzamento.Dispose()
                Avanzamento = Nothing
                MsgBox("Ricalcolo terminato con successo!", vbInformation)
            Else
                MsgBox("Periodo non valido!", vbExclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " in GeneraOutputPeriodico", vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the band for a quantity from ParametriRetribuzione, or 0 when there is none or the
    ''' lookup fails. Each call creates a new adapter, so calls inside loops each pay for a new
    ''' lookup.
    ''' </summary>
    Public Function DeterminaFascia(Quantita As Integer) As Integer
        Dim tvPF As Zalsanix.DataSet2TableAdapters.ParametriRetribuzioneTableAdapter = New Zalsanix.DataSet2TableAdapters.ParametriRetribuzioneTableAdapter
        tvPF.Connection.ConnectionString = GlobUtente.ConStr
        Dim Fascia As Integer = 0
        Try
            Fascia = Nz(tvPF.Fascia(Quantita), 0)
        Catch ex As Exception
            MsgBox(ex.Message & " in DeterminaFascia", vbExclamation)
        End Try
        Return Fascia
    End Function
    ''' <summary>
    ''' Returns the taxable amount set for a band, or 0 when it is missing or the lookup fails.
    ''' </summary>
    Public Function DeterminaImponibile(Fascia As Integer) As Double
        Dim tvPF As Zalsanix.DataSet2TableAdapters.ParametriRetribuzioneTableAdapter = New Zalsanix.DataSet2TableAdapters.ParametriRetribuzioneTableAdapter
        tvPF.Connection.ConnectionString = GlobUtente.ConStr
        Dim Imponibile As Double = 0
        Try
            Imponibile = Nz(tvPF.Imponibile(Fascia), 0)
        Catch ex As Exception
            MsgBox(ex.Message & " in DeterminaImponibile", vbExclamation)
        End Try
        Return Imponibile
    End Function
    ''' <summary>
    ''' Returns the contribution set for a band, or 0 when it is missing or the lookup fails. The
    ''' callers compare this value with zero to decide whether to write a row.
    ''' </summary>
    Public Function DeterminaContributo(Fascia As Integer) As Double
        Dim tvPF As Zalsanix.DataSet2TableAdapters.ParametriRetribuzioneTableAdapter = New Zalsanix.DataSet2TableAdapters.ParametriRetribuzioneTableAdapter
        tvPF.Connection.ConnectionString = GlobUtente.ConStr
        Dim Contributo As Double = 0
        Try
            Contributo = Nz(tvPF.Contributo(Fascia), 0)
        Catch ex As Exception
            MsgBox(ex.Message & " in DeterminaContributo", vbExclamation)
        End Try
        Return Contributo
    End Function
    ''' <summary>
    ''' Numbers each pair of starting band Fascia1 and reached band Fascia2 (1 to 5, with Fascia2
    ''' not below Fascia1) row by row from 1 to 15. Rows 1 to 5 hold 5, 4, 3, 2 and 1 codes, so
    ''' (3,5) gives 5 + 4 + 3 = 12. Any other pair gives 0.
    ''' </summary>
    Public Function DeterminaCodiceFascia(Fascia1 As Integer, Fascia2 As Integer) As Integer
        Dim codiceFascia As Integer = 0
        Select Case Fascia1
            Case 1
                Select Case Fascia2
                    Case 1
                        codiceFascia = 1
                    Case 2
                        codiceFascia = 2
                    Case 3
                        codiceFascia = 3
                    Case 4
                        codiceFascia = 4
                    Case 5
                        codiceFascia = 5
                End Select
            Case 2
                Select Case Fascia2
                    Case 2
                        codiceFascia = 6
                    Case 3
                        codiceFascia = 7
                    Case 4
                        codiceFascia = 8
                    Case 5
                        codiceFascia = 9
                End Select
            Case 3
                Select Case Fascia2
                    Case 3
                        codiceFascia = 10
                    Case 4
                        codiceFascia = 11
                    Case 5
                        codiceFascia = 12
                End Select
            Case 4
                Select Case Fascia2
                    Case 4
                        codiceFascia = 13
                    Case 5
                        codiceFascia = 14
                End Select
            Case 5
                Select Case Fascia2
                    Case 5
                        codiceFascia = 15
                End Select
        End Select
        Return codiceFascia
    End Function
    ''' <summary>
    ''' Looks up the tax code of the provider from the first five characters of the ISRC; it returns
    ''' an empty string when nothing is found or on error.
    ''' </summary>
    Public Function DeterminaCFErogante(ISRC As String) As String
        Dim tvE As Zalsanix.DataSet1TableAdapters.ErogantiTableAdapter = New Zalsanix.DataSet1TableAdapters.ErogantiTableAdapter
        tvE.Connection.ConnectionString = GlobUtente.ConStr
        Dim CFerogante As String = ""
        Try
            CFerogante = Nz(tvE.CFerogante(Left(ISRC, 5)), "")
        Catch ex As Exception
            MsgBox(ex.Message & " in DeterminaCFErogante", vbExclamation)
        End Try
        Return CFerogante
    End Function

    ''' <summary>
    ''' Starts the external services program with its settings as space-separated KEY=value
    ''' arguments, without waiting for it. Returns True when the program file exists and starting it
    ''' did not throw; otherwise it returns False and shows no message.
    ''' </summary>
    Public Function AvviaAPPServiziCore(Optional CodiceSessione As String = "",
                      Optional TipoFunzione As Integer = 0, Optional CodErogante As Long = 0,
                      Optional CodDipendente As Long = 0, Optional DBLav As String = "",
                      Optional Periodo As String = "", Optional MascheraFileF24 As String = "",
                      Optional Percorso As String = "", Optional Produzione As Long = 0,
                      Optional DBGen As String = "", Optional Anno As Long = 0, Optional VerProg As Long = 0,
                      Optional UsaCodEsternoPercip As Boolean = False, Optional IDs As String = "",
                      Optional Tipo As Integer = -1, Optional ElencoErog As String = "", Optional ElencoPerc As String = "",
                  Optional IncludiDMU As Boolean = False)
        Dim sQuery As String
        Dim ok As Boolean
        Try
            ok = False
            If File.Exists(APPServiziCoreDesktop) Then

                ' FUNZ, IDU, SRV, DBGEN, DBLAV and INCLUDIDMU are always sent; the other keys
                ' appear only when their argument differs from its default.
                sQuery = "FUNZ=" & TipoFunzione
                sQuery = sQuery & " IDU=" & GlobUtente.IDUtente & " SRV=" & GlobSVR
                If CodiceSessione <> "" Then
                    sQuery = sQuery & " CSESS=" & CodiceSessione
                End If

                If CodErogante <> 0 Then
                    sQuery = sQuery & " EROG=" & CodErogante
                End If
                If CodDipendente <> 0 Then
                    sQuery = sQuery & " PERC=" & CodDipendente
                End If
                If DBGen <> "" Then
                    sQuery = sQuery & " DBGEN=" & DBGen
                Else
                    sQuery = sQuery & " DBGEN=" & GlobUtente.DBGen
                End If
                If DBLav <> "" Then
                    sQuery = sQuery & " DBLAV=" & DBLav
                Else
                    sQuery = sQuery & " DBLAV=" & GlobUtente.DBLav
                End If
                If Periodo <> "" Then
                    sQuery = sQuery & " Periodo=" & Periodo
                End If
                If MascheraFileF24 <> "" Then
                    sQuery = sQuery & " MascheraFile=" & MascheraFileF24
                End If
                If Percorso <> "" Then
                    ' Spaces in the path become § so the path stays a single space-separated
                    ' token.
                    sQuery = sQuery & " PERCORSO=" & Replace(Percorso, " ", "§")
                End If
                If Produzione <> 0 Then
                    sQuery = sQuery & " PRODUZIONE=" & Produzione
                End If
                If Anno <> 0 Then
                    sQuery = sQuery & " ANNO=" & Anno
                End If
                If VerProg <> 0 Then
                    sQuery = sQuery & " VERPROG=" & VerProg
                End If
                If UsaCodEsternoPercip Then
                    sQuery = sQuery & " USACODESTERNOPERCIP"
                End If

                ' Tipo uses -1 as "not given", so TIPO=0 can still be sent.
                If Tipo > -1 Then
                    sQuery = sQuery & " TIPO=" & Tipo
                End If

                If IDs <> "" Then
                    sQuery = sQuery & " IDS=" & IDs
                End If

                If ElencoErog <> "" Then
                    sQuery = sQuery & " ELENCOEROG=" & ElencoErog
                End If

                If ElencoPerc <> "" Then
                    sQuery = sQuery & " ELENCOPERC=" & ElencoPerc
                End If


                ' The flag is sent as 1 or 0 rather than as True or False.
                sQuery = sQuery & " INCLUDIDMU=" & IIf(IncludiDMU, 1, 0)
                Process.Start(APPServiziCoreDesktop, sQuery)

                ok = True
            End If
        Catch ex As Exception
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Mono's EndEdit does not pull the bound controls' values into the row as .NET's does: the cards write them
    ''' before it, but for a control still empty on an empty field (.NET pulls only the changed ones), and none once
    ''' the card is deleted.
    ''' </summary>
    Friend Sub ScriviValoriLegati(ByVal bs As BindingSource)
        ' With no current row, for example an empty source, nothing is written.
        If bs.Current Is Nothing Then Exit Sub
        For Each b As Binding In bs.CurrencyManager.Bindings
            ' CallByName reads the bound property by name through late binding, and concatenating
            ' "" turns Nothing into an empty string. A null field with an empty control therefore
            ' keeps its null instead of receiving "".
            If Not (IsDBNull(bs.Current(b.BindingMemberInfo.BindingField)) AndAlso "" & CallByName(b.Control, b.PropertyName, CallType.Get) = "") Then b.WriteValue()
        Next
    End Sub

End Module
