Imports System.IO
Imports RenvoLin
Imports APWUtility

Module mdlUtilita

    Dim f As frmMonitor = Nothing

    ''' <summary>
    ''' Reads the server name from the application's saved settings, ends the process at once if
    ''' another instance is running, and only then builds the connections. It loads the enablement
    ''' flags before the monitor form starts, because those flags are read from the same database.
    ''' </summary>
    Public Sub main()


        ' GetSetting returns the "" default when the key has never been saved, which sends control
        ' to the error message below instead of opening the form.
        globSVR = GetSetting("ZalberixPagPLUS", "Settings", "Server", "")

        'Verifica che un'altra struttura non sia già in esecuzione
        If Sistema.PrevInstance(Process.GetCurrentProcess.ProcessName, Process.GetCurrentProcess.Id, True) Then
            End
            Exit Sub
        End If

        If globSVR <> "" Then
            ' Both connection strings use the same server and credentials and differ only in the
            ' database name. GlobGen wraps the first one, and CaricaAbilitazioni reads through
            ' connectionString, so these assignments must come before it.
            connectionString = UtilDatabase.CreaConnectionString(globSVR, "APWGEN", "Alapagwin", "<db_password>")
            connectionStringEro = UtilDatabase.CreaConnectionString(globSVR, "APWCORRENTE", "Alapagwin", "<db_password>")
            GlobGen = New SqlClient.SqlConnection(connectionString)
            CaricaAbilitazioni()
            ' Application.Run blocks until the monitor form closes, and End then stops the whole
            ' process.
            Application.Run(New frmMonitor)
            frmMonitor = Nothing
            End
        Else
            ' With no server configured, the Sub just returns after the message, so the program
            ' exits without showing any form.
            MsgBox("Attenzione! Il server di riferimento non è stato trovato, l'applicazione verrà terminata.", MsgBoxStyle.Critical, "Errore Critico")
        End If

    End Sub

    ''' <summary>
    ''' Sets the global enablement flags from the configuration table. An exception from these reads
    ''' is not caught here, so it reaches main before the form is opened.
    ''' </summary>
    Public Sub CaricaAbilitazioni()
        Dim DB As New clsTbConf(connectionString)
        Dim abilitazioni As New Abilitazioni(connectionString)
        Dim RedirezioneEspressa As String = ""
        Dim RedirezioneProforma As String = ""
        Dim Targato As String = ""
        abilitazioni.CaricaAbilitazioni(RedirezioneEspressa, RedirezioneProforma, Targato)
        ' Invoicing guidance counts as enabled only when the value is both non-null and non-empty.
        ' Only in that case are the token and company id loaded into ficParametri.
        If Not IsNothing(abilitazioni.Get_GuidaAllaFattura) And abilitazioni.Get_GuidaAllaFattura <> "" Then
            abilitazioneGuidaAllaFattura = True
            ficParametri.Token = DB.GetValore("fic_Token")
            ficParametri.CompanyID = DB.GetValore("fic_CompanyID")
        End If
        ' The monitor is enabled when the Servizio value converts to a positive number, so "1"
        ' gives True and "0" gives False. Non-numeric text makes CDbl throw.
        abilitazioneMonitor = CDbl(DB.GetValore("Servizio", 0, 0)) > 0
        DB = Nothing
    End Sub

    ''' <summary>
    ''' Writes every archived file stored for session codS into a folder and then opens each one.
    ''' param is an "&amp;"-separated list of key=value pairs, such as
    ''' "TIPOFILE=1&amp;DESTINAZIONE=C:\Out". A non-empty Destination takes the place of the
    ''' DESTINAZIONE value.
    ''' </summary>
    Public Sub SalvataggioFile(ByVal codS As Guid, ByVal param As String, Optional ByVal Destination As String = "")
        Try


            Dim DestinazioneFile As String = Destination

            If Destination = "" Then
                DestinazioneFile = GetParam(param, "DESTINAZIONE")
            End If
            ' GetParam returns "" when TIPOFILE is missing or invalid, and the implicit conversion
            ' of "" to Integer throws, which is caught by the message at the end.
            Dim TipoFile As Integer = GetParam(param, "TIPOFILE")
            Dim estensione As String = ""

            ' Only file type 1 is mapped, to ".xlsx". Any other value leaves the extension empty,
            ' and the method then does nothing.
            If TipoFile = 1 Then
                estensione = ".xlsx"
            End If

            If estensione <> "" Then
                Dim Y_MonitorTA As New APWGENDataSetTableAdapters.Y_MonitorTableAdapter
                Y_MonitorTA.Connection.ConnectionString = connectionString
                Dim dt As New APWGENDataSet.Y_MonitorDataTable
                ' Loads the Y_Monitor rows for the session, and this result replaces the empty
                ' table created on the line above.
                dt = Y_MonitorTA.GetDataByCS(codS)
                For i = 0 To dt.Rows.Count - 1
                    ' Rows without stored bytes are skipped. The file name joins CodErogante,
                    ' CodDipendente and the extension, so "E01", "D17" and ".xlsx" give
                    ' "E01D17.xlsx". Two rows with the same pair write to the same file.
                    If Not IsDBNull(dt.Rows(i).Item("FileArch")) And Not IsNothing(dt.Rows(i).Item("FileArch")) Then
                        APPEstraiFile(connectionString, codS.ToString, DestinazioneFile, dt.Rows(i).Item("CodErogante") & dt.Rows(i).Item("CodDipendente") & estensione, dt.Rows(i).Item("FileArch"))
                        ' Mono's Process.Start(file) throws here instead of handing the file on: xdg-open (Debian's xdg-utils) by name.
                        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", """" & (DestinazioneFile & "\" & dt.Rows(i).Item("CodErogante") & dt.Rows(i).Item("CodDipendente") & estensione).Replace("\", "/") & """") Else Process.Start(DestinazioneFile & "\" & dt.Rows(i).Item("CodErogante") & dt.Rows(i).Item("CodDipendente") & estensione)
                    End If

                Next
            End If
        Catch ex As Exception
            ' Any exception stops the loop, so rows after the failing one are neither written nor
            ' opened.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Returns the value of the last pair whose key equals p exactly. Only TIPOFILE and
    ''' DESTINAZIONE are recognised, so any other key yields "". Text after a second "=" is dropped,
    ''' so "DESTINAZIONE=a=b" gives "a".
    ''' </summary>
    Private Function GetParam(ByVal param As String, ByVal p As String) As String
        Dim ris As String = ""
        Dim Par As String
        Try
            Dim Parameters() As String = param.Split("&")
            For Each p1 In Parameters
                Par = p1.Split("=")(0)


                If Par = p Then
                    If Par = "TIPOFILE" Then
                        ' CInt rejects a non-numeric type. Like a matching pair with no "=", this
                        ' throws and resets the result to "", even if an earlier pair had matched.
                        ris = CInt(p1.Split("=")(1))
                    ElseIf Par = "DESTINAZIONE" Then
                        ris = p1.Split("=")(1)

                    End If
                End If
            Next
        Catch ex As Exception
            ris = ""
        End Try


        Return ris
    End Function

    Public Sub APPEstraiFile(ByVal ConnectionString As String, ByVal CodiceSessione As String, ByVal DestinazioneFile As String, ByVal NomeFile As String, ByVal filearch() As Byte)
        Dim cn As System.Data.SqlClient.SqlConnection
        cn = New System.Data.SqlClient.SqlConnection(ConnectionString)
        cn.Open()


        ' Removes one trailing backslash so the join below does not double it: "C:\Out\" becomes
        ' "C:\Out\E01D17.xlsx". An empty folder makes Substring throw before the Try, and the
        ' caller's handler catches it.
        If DestinazioneFile.Substring(DestinazioneFile.Length - 1, 1) = "\" Then
            DestinazioneFile = DestinazioneFile.Substring(0, DestinazioneFile.Length - 1)
        End If
        Dim fs As FileStream = Nothing
        Try

            ' FileMode.Create truncates any existing file with the same name.
            fs = New FileStream(DestinazioneFile & "\" & NomeFile, FileMode.Create, FileAccess.ReadWrite)
            Dim binarywriter As BinaryWriter = New BinaryWriter(fs)

            binarywriter.Write(filearch)

            binarywriter.Close()

        Catch ex As Exception
            ' The error is only shown, not rethrown, so SalvataggioFile still goes on to open the
            ' path afterwards.
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Finally
            ' Closes the stream even when the writer failed before reaching its own Close.
            If fs IsNot Nothing Then fs.Close()
            cn.Close()
        End Try

    End Sub

    Public Sub SetTopMost(ByVal F As Form, ByVal TopMost As Boolean)
        F.TopMost = TopMost
    End Sub

    Public Sub EliminaEventiVecchi()
        Dim DB As New clsTbConf(connectionString)
        Try
            ' MonitorGG is the retention period in days. The IsNumeric check stops non-numeric
            ' text from being put into the DELETE statement.
            Dim valoreMonitorGG = DB.GetValore("MonitorGG", 0, 30)
            If IsNumeric(valoreMonitorGG) Then
                'elimino vecchie chiamate server
                UtilDatabase.EseguiSQL("DELETE FROM Y_ChiamateServer WHERE DataInserimento < dateadd(DAY,-" & valoreMonitorGG & ",GETDATE())", connectionString)
                'elimino vecchi dati nella Y_monitor
                UtilDatabase.EseguiSQL("DELETE FROM Y_Monitor WHERE CodiceSessione NOT IN (SELECT CodiceSessione FROM Y_ChiamateServer)", connectionString)
            End If
        Catch ex As Exception

        End Try
        ' Any error in either delete is ignored. The second delete depends on the first having
        ' run, because it removes Y_Monitor rows whose session no longer has a server call.
        DB = Nothing
    End Sub

    ''' <summary>
    ''' Builds the SQL for report "1" (per-provider grouping with detail rows) or "2" (totals per
    ''' activity and period), then shows the report or exports it. Any other NReport leaves the
    ''' report name, file and queries empty, but the viewer form is still created.
    ''' </summary>
    Sub VisualizzaReport(ByVal NReport As String, ByVal elencoerog As String, ByVal fatturato As Integer, ByVal periodoDa As String, ByVal periodoA As String, ByVal IVA As String, ByVal F As Form, ByVal percAggiuntiva As Decimal, Optional ByVal Esporta As Boolean = False, Optional ByVal NomeFilePDF As String = "", Optional ByVal IDs As String = "")
        Dim appPath As String = Application.StartupPath
        Dim dd As Date = Nothing
        Dim Sql(2) As String
        Dim SqlWhere As String
        Dim NRpt As String = ""
        Dim FileRpt As String = ""
        Dim TitoloRpt As String = ""

        Select Case NReport
            Case 1 'Attività
                NRpt = "rptAttivita"
                FileRpt = appPath & "\Reports\M_attivitaPerPeriodo.flxr"
                TitoloRpt = "REPORT ATTIVITÀ"
                SqlWhere = " WHERE 1=1 "

                ' Fatturato 0 or 1 filters on that value, and any other value keeps both.
                If (fatturato = 0 Or fatturato = 1) Then
                    SqlWhere = SqlWhere & " And vw_GF_AttivitaSvolte.Fatturato = " & fatturato
                End If
                ' A row's Periodo is either a date or a month with isPeriodo = 1. Month rows count
                ' from the first of periodoDa's month, so a start in month 3 of year Y admits
                ' month rows from '01/3/Y'.
                If IsDate(periodoDa) Then SqlWhere = SqlWhere & " And (CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) >= CONVERT(smalldatetime, '" & CDate(periodoDa) & "') OR (vw_GF_AttivitaSvolte.isPeriodo = 1 AND CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) >= CONVERT(smalldatetime, '01/" & CDate(periodoDa).Month & "/" & CDate(periodoDa).Year & "')))"
                If IsDate(periodoA) Then
                    ' Month rows must fall before the first day of the following month, which
                    ' keeps the whole month of periodoA. AddMonths rolls December over into
                    ' January of the next year.
                    dd = CDate(periodoA).AddMonths(1)
                    SqlWhere = SqlWhere & " AND (CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) <= CONVERT(smalldatetime, '" & CDate(periodoA) & "') OR (vw_GF_AttivitaSvolte.isPeriodo = 1 AND CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) < CONVERT(smalldatetime, '01/" & dd.Month & "/" & dd.Year & "')))"
                End If
                ' elencoerog is inserted as it is, so it must already be a comma list valid inside
                ' IN.
                If elencoerog.Length > 0 Then SqlWhere = SqlWhere & " AND vw_GF_AttivitaSvolte.CodErogante IN (" & elencoerog & ")"
                If IDs <> "" Then SqlWhere = SqlWhere & " AND vw_GF_AttivitaSvolte.ID IN (" & IDs & ")"

                'Sub-report erogante -> attività
                ' ---------------------------------
                Sql(0) = "SELECT vw_GF_AttivitaSvolte.Erogante, vw_GF_AttivitaSvolte.CodErogante FROM vw_GF_AttivitaSvolte"
                Sql(0) = Sql(0) & SqlWhere
                Sql(0) = Sql(0) & " GROUP BY vw_GF_AttivitaSvolte.Erogante, vw_GF_AttivitaSvolte.CodErogante"

                'Sub-report attività
                ' -------------------------
                Sql(1) = "Select vw_GF_AttivitaSvolte.Attivita, vw_GF_AttivitaSvolte.Periodo, vw_GF_AttivitaSvolte.Quantità, vw_GF_AttivitaSvolte.Fatturato, vw_GF_AttivitaSvolte.Prezzo_Applicato, vw_GF_AttivitaSvolte.CodErogante, "
                Sql(1) = Sql(1) & "vw_GF_AttivitaSvolte.[N° Fattura] as F, "
                Sql(1) = Sql(1) & "vw_GF_AttivitaSvolte.Nota, "
                ' For month rows, SUBSTRING(Periodo, 4, 7) drops the leading "dd/" and keeps
                ' "mm/yyyy".
                Sql(1) = Sql(1) & "CASE vw_GF_AttivitaSvolte.IsPeriodo WHEN 1 THEN SUBSTRING(Periodo, 4, 7) WHEN 0 THEN Periodo END as SPeriodo, "
                Sql(1) = Sql(1) & IVA & " as IVA"
                Sql(1) = Sql(1) & " FROM  vw_GF_AttivitaSvolte " & SqlWhere
                ' Adds one extra row per provider with quantity 1 and price equal to the sum of
                ' quantity times price, multiplied by the percentage and divided by 100. For
                ' example, rows 2×50 and 1×100 at 10% give 200×10/100 = 20. InvariantCulture
                ' writes 2.5 rather than "2,5", which would break the SQL.
                If percAggiuntiva <> 0 Then
                    Sql(1) = Sql(1) & " UNION ALL "
                    Sql(1) = Sql(1) & " SELECT dbo.PercentualeDescrizione() AS Attivita, '' AS Periodo, 1 AS Quantità, 0 as Fatturato, "
                    Sql(1) = Sql(1) & String.Format(System.Globalization.CultureInfo.InvariantCulture, " SUM(Quantità * Prezzo_Applicato * {0}/100) AS Prezzo_Applicato, CodErogante, '' as F, '' as Nota, '' as sPeriodo, ", percAggiuntiva)
                    Sql(1) = Sql(1) & IVA & " as IVA FROM vw_GF_AttivitaSvolte "
                    Sql(1) = Sql(1) & SqlWhere
                    Sql(1) = Sql(1) & " GROUP BY vw_GF_AttivitaSvolte.CodErogante"
                End If

            ' This report ignores IDs and uses no second query.
            Case 2
                NRpt = "rptAttivitaElenco"
                FileRpt = appPath & "\Reports\M_AttivitaElenco.flxr"
                TitoloRpt = "REPORT ATTIVITÀ"

                SqlWhere = " WHERE 1=1 "


                If (fatturato = 0 Or fatturato = 1) Then
                    SqlWhere = SqlWhere & " And vw_GF_AttivitaSvolte.Fatturato = " & fatturato
                End If
                If IsDate(periodoDa) Then SqlWhere = SqlWhere & " And (CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) >= CONVERT(smalldatetime, '" & CDate(periodoDa) & "') OR (vw_GF_AttivitaSvolte.isPeriodo = 1 AND CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) >= CONVERT(smalldatetime, '01/" & CDate(periodoDa).Month & "/" & CDate(periodoDa).Year & "')))"
                If IsDate(periodoA) Then
                    dd = CDate(periodoA).AddMonths(1)

                    SqlWhere = SqlWhere & " AND (CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) <= CONVERT(smalldatetime, '" & CDate(periodoA) & "') OR (vw_GF_AttivitaSvolte.isPeriodo = 1 AND CONVERT(smalldatetime, vw_GF_AttivitaSvolte.Periodo) < CONVERT(smalldatetime, '01/" & dd.Month & "/" & dd.Year & "')))"
                End If
                If elencoerog.Length > 0 Then SqlWhere = SqlWhere & " AND vw_GF_AttivitaSvolte.CodErogante IN (" & elencoerog & ")"

                Sql(0) = "Select vw_GF_AttivitaSvolte.Attivita, vw_GF_AttivitaSvolte.Periodo, SUM(vw_GF_AttivitaSvolte.Quantità) AS Quantità, SUM(vw_GF_AttivitaSvolte.Prezzo_Applicato) AS Prezzo_Applicato,"
                Sql(0) = Sql(0) & " SUM(vw_GF_AttivitaSvolte.Quantità*vw_GF_AttivitaSvolte.Prezzo_Applicato) as Prezzo_Totale"

                ' Fatturato is added to the SELECT and to the GROUP BY under the same condition,
                ' so the query stays valid.
                If (fatturato = 0 Or fatturato = 1) Then Sql(0) = Sql(0) & ", Fatturato"

                Sql(0) = Sql(0) & " FROM  vw_GF_AttivitaSvolte"
                Sql(0) = Sql(0) & SqlWhere
                Sql(0) = Sql(0) & " GROUP BY Attivita, Periodo"

                If (fatturato = 0 Or fatturato = 1) Then Sql(0) = Sql(0) & ", Fatturato"


        End Select
        ' The query slots that were not filled stay Nothing when passed to the viewer.
        Dim f1 As New frmVisualizzaReport(NRpt, FileRpt, Sql, periodoDa, periodoA, "")
        f1.cambiaNome(TitoloRpt)

        If Esporta Then
            f1.EsportaPDF(NomeFilePDF)
        Else
            ' The calling form gives up TopMost while the modal viewer is open, so it cannot cover
            ' the viewer, and gets it back afterwards.
            SetTopMost(F, False)
            f1.ShowDialog()
            SetTopMost(F, True)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here on
        ' both paths.
        f1.Dispose()
    End Sub

End Module
