' Runs as a single-copy console worker. It reads a user number, a server and a database from a
' comma-separated command line and builds SQL Server connection strings from them. It then
' repeatedly takes the oldest pending request for that user from Y_ChiamateServer, marks it 1000,
' sends it by its Attivita code to a calculation, history, restore, index, UniEMENS or sync
' routine, and writes the returned status back. Helpers split the fixed-width code lists into
' 3-character erogante codes and 5-character percipient numbers. The ComponiMonitor overloads
' rebuild a session's Y_Monitor rows, and AggiornaMonitor later updates them; SplittaErogPerc and
' SplittaErogTab read sc_SisCalc.g_chiamata, so it must be set before they are called.
Imports System.Data.SqlClient
Imports AppSisCalc_Service.AppSisCalc_Service
Imports AppSisCalc_Service.AppSisCalc_Service.AppGenTableAdapters
Module mdlMain
    Public Const nomeProgrammaAPP As String = "ZalberixPagPLUS"
    Public Const CFSoftwarehouse As String = "12345678901"
    ''' <summary>
    ''' Recreated on GlobGen and reloaded for every request that ProcessaDati picks up.
    ''' </summary>
    Public abilitaz As RenvoLin.Abilitazioni
    ''' <summary>
    ''' A single shared instance whose CaricaDati runs again before each request is dispatched.
    ''' </summary>
    Public cTCampiDP As New clsTCampiDP
    Public aTimer As Timers.Timer
    Public elementiInCoda As Integer
    Public tentativiDiConnessione As Integer
    ' Define a structure to hold the stack of information to be processed
    Public Structure TErogPerc
        Dim Erogante As Integer
        Dim ListaPercipienti As List(Of Integer)
    End Structure
    Public Sub Main()
        Dim Uscita As Boolean
        Dim macroUtente As Integer = 0
        Dim procName As String = IO.Path.GetFileNameWithoutExtension(Process.GetCurrentProcess.MainModule.ModuleName)
        Dim progLanciati As Process() = Process.GetProcessesByName(procName)
        ' GetProcessesByName includes this process, so a count above one means another copy with
        ' the same executable name is already running, and this one ends.
        If progLanciati.Length > 1 Then End

        Dim elencoParametri(2) As String
        ' Command holds the raw argument text in the form user,server[,database]; for example
        ' "5,SRV01,GENDB" gives macroUtente 5, GlobSVR SRV01 and DBGen GENDB.
        elencoParametri = Command.Split(",")
        If elencoParametri.Count > 0 Then
            ' A non-numeric first value leaves macroUtente at 0, so requests stored with IDUtente
            ' 0 are the ones served.
            If IsNumeric(elencoParametri(0)) Then macroUtente = CInt(elencoParametri(0))
            If elencoParametri.Count > 1 AndAlso elencoParametri(1) <> "" Then
                ' Connection objects are created here only when a non-blank server value is given;
                ' without a third value DBGen keeps its prior value.
                GlobSVR = elencoParametri(1)
                If elencoParametri.Count > 2 Then
                    sc_SisCalc.DBGen = elencoParametri(2)
                End If
                GlobConnStringGen = "Data Source=" & GlobSVR &
                                ";Initial Catalog=" & sc_SisCalc.DBGen & ";User ID=" &
                                GlobUID & ";Password=" & GlobPWD
                ' The history connection uses the same server and credentials with the fixed
                ' catalog APWSTORICO.
                scLocSto = "Data Source=" & GlobSVR &
                                ";Initial Catalog=APWSTORICO;User ID=" &
                                GlobUID & ";Password=" & GlobPWD
                GlobGen = New SqlConnection(GlobConnStringGen)
                LocSTO = New SqlConnection(scLocSto)
            End If
        Else
            End
        End If
        Uscita = ProcessaDati(macroUtente)
    End Sub
    ''' <summary>
    ''' Drains the queue for one user, one request per pass, until the SELECT returns no row. It
    ''' returns True once the queue is drained and False if GlobGen cannot be opened; an exception
    ''' is shown in a message box.
    ''' </summary>
    Public Function ProcessaDati(idUtente As Integer) As Boolean
        Dim scChiamata As String
        Dim chiamataObj As Chiamata
        Dim fine As Boolean
        Dim adt As SqlDataAdapter
        fine = True
        Dim DataInizio As DateTime = Now

        Try
            Dim stato As Integer = 0
            If isConnectionOpen(GlobGen) = ConnectionState.Open Then
                Do
                    scChiamata = "SELECT TOP 1 * FROM Y_ChiamateServer " &
                    "WHERE Stato = 0 "
                    scChiamata = scChiamata & $" AND IDUtente = {idUtente}"
                    scChiamata = scChiamata & " AND Attivita <= 11"
                    ' Sorting on DataInserimento first means Priorita only decides between rows
                    ' inserted at the same instant.
                    scChiamata = scChiamata & " ORDER BY DataInserimento, Priorita"
                    adt = New SqlDataAdapter(scChiamata, GlobGen)
                    Dim dt As New DataTable
                    adt.Fill(dt)
                    If dt.Rows.Count > 0 Then
                        abilitaz = New RenvoLin.Abilitazioni(GlobGen)
                        abilitaz.CaricaAbilitazioni(Proprietario, "", "")

                        Dim aux As DataRow = dt.Rows(0)
                        chiamataObj = New Chiamata(aux("CodiceSessione"),
                                         aux("IDUtente"),
                                         aux("Archivio"),
                                         aux("Attivita"),
                                         aux("Priorita"),
                                         aux("ElencoErog"),
                                         aux("ElencoPerc"),
                                         aux("Parametri"),
                                         aux("DataInserimento"),
                                         aux("Stato"))
                        ' Stato 1000 is set before the work starts so the next pass, which filters
                        ' on Stato = 0, does not pick the same row again.
                        chiamataObj.p_Stato = 1000
                        ' Editing the cell marks the DataTable row Modified, which is what makes
                        ' adt.Update run the UpdateCommand; the command sets 1000 from its own
                        ' text, not from the row.
                        dt.Rows(0).Item("Stato") = 1000
                        adt.UpdateCommand = GlobGen.CreateCommand()
                        adt.UpdateCommand.CommandText =
                            "UPDATE dbo.Y_ChiamateServer Set Stato= 1000 WHERE " &
                            "CodiceSessione=@CodiceSessione;"
                        adt.UpdateCommand.Parameters.AddWithValue("@CodiceSessione", chiamataObj.p_CodiceSessione.ToString)
                        adt.Update(dt)
                        Console.WriteLine("Elaborato chiamata: " & chiamataObj.p_CodiceSessione.ToString & vbCrLf &
                                          "Attività: " & chiamataObj.p_Attivita & vbCrLf &
                                          "Archivio: " & chiamataObj.p_Archivio & vbCrLf &
                                          "Utente: " & chiamataObj.p_IDUtente)
                        ' GlobEro is replaced for each request with a connection to the request's
                        ' Archivio database on the same server.
                        GLobDBA = chiamataObj.p_Archivio
                        scGlobEro = "Data Source=" & GlobSVR &
                                        ";Initial Catalog=" & GLobDBA & ";User ID=" &
                                        GlobUID & ";Password=" & GlobPWD
                        GlobEro = New SqlConnection(scGlobEro)
                        cTCampiDP.CaricaDati()
                        ' Attivita 1 and 4 both go to Calcolo.Calc. Codes 0, 2, 3 and 5 are stored
                        ' as 2000 with no work done, and any other value stores 0.
                        Select Case chiamataObj.p_Attivita
                            Case 0
                                stato = 2000
                            Case 1
                                stato = Calcolo.Calc(chiamataObj)
                            Case 4
                                stato = Calcolo.Calc(chiamataObj)
                            Case 6
                                stato = CopiaST.CopiaStorico(chiamataObj)
                            Case 7
                                stato = CopiaST.AzzeraDatiAnnoPrecedente(chiamataObj)
                            Case 8
                                stato = Ripristino.RipristinaStorico(chiamataObj)
                            Case 9
                                stato = IndiciStorico.indiciStorico(chiamataObj)
                            Case 10
                                stato = UniEMENS.CreaUniEMENS(chiamataObj)
                            Case 11
                                stato = SyncArch.SincronizzaArchi1()
                            Case 2, 3, 5
                                stato = 2000
                            Case Else
                                stato = 0
                        End Select

                        chiamataObj.p_Stato = stato
                        dt.Rows(0).Item("Stato") = chiamataObj.p_Stato
                        ' A job may leave a reader open on GlobGen: closed first, as the query helpers do.
                        GlobGen.Close()
                        ' A fresh command is needed because the previous one already carries
                        ' @CodiceSessione and the fixed 1000. The new status is concatenated into
                        ' the SQL text, and DataStato and AvvisaMonitor are stamped with it.
                        adt.UpdateCommand = GlobGen.CreateCommand()
                        adt.UpdateCommand.CommandText =
                            "UPDATE dbo.Y_ChiamateServer SET Stato= " & chiamataObj.p_Stato & ", DataStato=GETDATE(), AvvisaMonitor = 1 WHERE " &
                            "CodiceSessione=@CodiceSessione;"
                        adt.UpdateCommand.Parameters.AddWithValue("@CodiceSessione", chiamataObj.p_CodiceSessione.ToString)
                        ' The first Update accepted the row's changes, and the new Stato value
                        ' marks the row Modified again, so this Update runs the second command.
                        adt.Update(dt)
                        ' DataInizio is taken once before the loop, so for the second and later
                        ' requests these times include the earlier ones.
                        Console.WriteLine("in secondi: " & DateDiff(DateInterval.Second, DataInizio, Now) &
                                          vbCrLf & "in minuti: " & DateDiff(DateInterval.Minute, DataInizio, Now) & vbCrLf)
                        chiamataObj = Nothing
                        fine = False
                    Else
                        fine = True
                    End If
                Loop Until fine
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Cuts the string into 3-character pieces: "001002003" gives "001", "002", "003", and an empty
    ''' string gives an empty list. The Double bound rounds nothing up: a length of 7 gives 2.33, so
    ''' the loop runs for i = 1 and 2 and the last character is dropped.
    ''' </summary>
    Public Function SplittaErog(elencoErog As String) As List(Of String)
        Dim elencoSplittato As New List(Of String)
        Dim stringErog As String = ""
        Dim numErog As Double = Len(elencoErog) / 3
        For i As Double = 1 To numErog
            ' Mid is 1-based, so the start positions for i = 1, 2, 3 are 1, 4, 7.
            stringErog = Mid(elencoErog, ((i - 1) * 3) + 1, 3)
            elencoSplittato.Add(stringErog)
        Next
        Return elencoSplittato
    End Function
    ''' <summary>
    ''' For each 3-character code in g_chiamata.p_ElencoErog, gets a percipient string from
    ''' TestStringaPerc and splits it into 5-character numbers.
    ''' </summary>
    Public Function SplittaErogPerc(Optional chiusura As Boolean = False) As List(Of TErogPerc)
        Dim elencoSplittato As New List(Of TErogPerc)
        Dim eroganteItem As TErogPerc
        Dim stringPerc As String

        Dim codErogante As Integer
        Dim numErog As Double = Len(sc_SisCalc.g_chiamata.p_ElencoErog) / 3
        eroganteItem.ListaPercipienti = New List(Of Integer)
        For i As Double = 1 To numErog
            ' A new structure and a new list are made for each erogante. The structure is copied
            ' into the result, but its list is a reference, so reusing one list would make every
            ' entry share the same percipients.
            eroganteItem = New TErogPerc
            eroganteItem.ListaPercipienti = New List(Of Integer)
            ' The 3-character text is converted implicitly on assignment to Integer, so "007"
            ' becomes 7.
            codErogante = Mid(sc_SisCalc.g_chiamata.p_ElencoErog, ((i - 1) * 3) + 1, 3)
            ' The second TestStringaPerc argument is True when there is more than one erogante or
            ' chiusura is set, and False for a single erogante without chiusura.
            If numErog > 1 Or chiusura Then
                stringPerc = astOrdinamenti.TestStringaPerc(codErogante, True, True)
            Else
                stringPerc = astOrdinamenti.TestStringaPerc(codErogante, False, True)
            End If
            eroganteItem.Erogante = codErogante
            Dim numPerc As Double = Len(stringPerc) / 5
            For j As Double = 1 To numPerc
                ' Val reads the leading number, so "00042" becomes 42; a trailing fragment shorter
                ' than 5 characters is skipped, as in SplittaErog.
                eroganteItem.ListaPercipienti.Add(CInt(Val(Mid(stringPerc, ((j - 1) * 5) + 1, 5))))
            Next
            elencoSplittato.Add(eroganteItem)
            eroganteItem = New TErogPerc
        Next
        Return elencoSplittato
    End Function
    ''' <summary>
    ''' Pairs each 3-character erogante code in g_chiamata.p_ElencoErog with the same
    ''' p_Parametri.ElencoTab value.
    ''' </summary>
    Public Function SplittaErogTab() As List(Of TabPersonalizzati.TErogTab)
        Dim elencoSplittato As New List(Of TabPersonalizzati.TErogTab)
        Dim eroganteItem As TabPersonalizzati.TErogTab
        Dim codErogante As Integer
        Dim numErog As Double = Len(sc_SisCalc.g_chiamata.p_ElencoErog) / 3
        For i As Double = 1 To numErog
            eroganteItem = New TabPersonalizzati.TErogTab
            codErogante = Mid(sc_SisCalc.g_chiamata.p_ElencoErog, ((i - 1) * 3) + 1, 3)
            eroganteItem.Erogante = codErogante
            eroganteItem.Tabulato = sc_SisCalc.g_chiamata.p_Parametri.ElencoTab
            elencoSplittato.Add(eroganteItem)
            eroganteItem = New TabPersonalizzati.TErogTab
        Next
        Return elencoSplittato
    End Function
    ''' <summary>
    ''' Writes a status, a description and the current time to the session's Y_Monitor row for the
    ''' given erogante and percipient. An attività of 0 falls back to the request's own Attivita, so
    ''' callers can target rows inserted under another activity code.
    ''' </summary>
    Public Sub AggiornaMonitor(chiamataBuffer As Chiamata,
                               erogante As Integer,
                               percip As Integer,
                               stato As Integer,
                               Optional desc_stato As String = "",
                               Optional attività As Integer = 0)
        Dim adt As New AppGen2TableAdapters.Y_MonitorTableAdapter

        ' The adapter is pointed at GlobConnStringGen at run time, so it uses the database chosen
        ' on the command line.
        adt.Connection.ConnectionString = GlobConnStringGen
        With chiamataBuffer
            adt.UpdateQuery(stato, desc_stato, DateTime.Now, 0, .p_CodiceSessione, 0, .p_IDUtente, 0,
            IIf(attività = 0, .p_Attivita, attività), 0, erogante, 0, percip)
        End With
    End Sub
    ''' <summary>
    ''' Clears the session's monitor rows and inserts a single row with erogante and percipient 0,
    ''' the row that indiciStorico later updates with AggiornaMonitor(…, 0, 0, …).
    ''' </summary>
    Public Sub ComponiMonitor(chiamataBuffer As Chiamata)
        Dim adt As New AppGen2TableAdapters.Y_MonitorTableAdapter
        adt.Connection.ConnectionString = GlobConnStringGen
        With chiamataBuffer
            adt.DeleteQuery(0, .p_CodiceSessione)
            adt.InsertQuery(.p_CodiceSessione, .p_IDUtente, .p_Attivita, 0, 0, 0, "", DateTime.Now)
        End With
    End Sub
    ''' <summary>
    ''' Inserts one row per erogante and percipient pair; two eroganti with 3 and 2 percipients give
    ''' 5 rows after the delete.
    ''' </summary>
    Public Sub ComponiMonitor(chiamataBuffer As Chiamata, elencoErog_perc As List(Of mdlMain.TErogPerc))
        Dim adt As New AppGen2TableAdapters.Y_MonitorTableAdapter
        adt.Connection.ConnectionString = GlobConnStringGen
        With chiamataBuffer
            adt.DeleteQuery(0, .p_CodiceSessione)
            For i As Integer = 0 To elencoErog_perc.Count - 1
                For j As Integer = 0 To elencoErog_perc(i).ListaPercipienti.Count - 1
                    adt.InsertQuery(.p_CodiceSessione, .p_IDUtente, .p_Attivita, 0, elencoErog_perc(i).Erogante, elencoErog_perc(i).ListaPercipienti(j), "", DateTime.Now)
                Next
            Next
        End With
    End Sub
    ''' <summary>
    ''' Inserts one row per erogante, with Tabulato in the position that the other overloads use for
    ''' the percipient.
    ''' </summary>
    Public Sub ComponiMonitor(chiamataBuffer As Chiamata, elencoErog_perc As List(Of TabPersonalizzati.TErogTab))
        Dim adt As New AppGen2TableAdapters.Y_MonitorTableAdapter
        adt.Connection.ConnectionString = GlobConnStringGen
        With chiamataBuffer
            adt.DeleteQuery(0, .p_CodiceSessione)
            For i As Integer = 0 To elencoErog_perc.Count - 1
                adt.InsertQuery(.p_CodiceSessione, .p_IDUtente, .p_Attivita, 0, elencoErog_perc(i).Erogante, elencoErog_perc(i).Tabulato, "", DateTime.Now)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Inserts one row per erogante code, with each string code converted on the call. For Attivita
    ''' 6 with Azzera set, a second row under activity 7 is added for each code, so updates that
    ''' pass attività 7 have a matching row.
    ''' </summary>
    Public Sub ComponiMonitor(chiamataBuffer As Chiamata, elencoErog As List(Of String))
        Dim adt As New AppGen2TableAdapters.Y_MonitorTableAdapter
        adt.Connection.ConnectionString = GlobConnStringGen
        With chiamataBuffer
            adt.DeleteQuery(0, .p_CodiceSessione)
            For i As Integer = 0 To elencoErog.Count - 1
                adt.InsertQuery(.p_CodiceSessione, .p_IDUtente, .p_Attivita, 0, elencoErog(i), 0, "", DateTime.Now)
                If .p_Attivita = 6 And .p_Parametri.Azzera = True Then
                    adt.InsertQuery(.p_CodiceSessione, .p_IDUtente, 7, 0, elencoErog(i), 0, "", DateTime.Now)
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Looks for a file named folder\ + Erogante formatted with FormatErog + Tabulato + Estensione
    ''' and, if it exists, stores its bytes in FileArch of the Y_Monitor row with that session,
    ''' CodErogante and CodDipendente. It returns 0 when the file is stored or absent, and 500 after
    ''' an error.
    ''' </summary>
    Public Function APPSalvaDocumento(ConnectionString As String, CodiceSessione As String, FiledaArchiviare As String, Erogante As Integer, Tabulato As Integer, Estensione As String) As Integer
        Dim Scriptsql As String = ""
        Dim ConnString As New SqlClient.SqlConnection(ConnectionString)
        Dim filedaavicolare() As Byte
        Dim NE As Integer = 0
        Try

            If System.IO.File.Exists(FiledaArchiviare & "\" & Format(Erogante, FormatErog) & Tabulato & Estensione) = True Then
                filedaavicolare = System.IO.File.ReadAllBytes(FiledaArchiviare & "\" & Format(Erogante, FormatErog) & Tabulato & Estensione)
                Scriptsql = "Update Y_Monitor SET FileArch = @file "
                Scriptsql = Scriptsql & "WHERE CodiceSessione = @CodiceSessione "
                Scriptsql = Scriptsql & "AND CodErogante = " & Erogante & " "
                Scriptsql = Scriptsql & "AND CodDipendente = " & Tabulato & " "

                Dim cmdSql As New SqlClient.SqlCommand(Scriptsql, ConnString)

                cmdSql.Parameters.Add("@file", SqlDbType.Binary).Value = filedaavicolare
                ' If() turns a Nothing session code into an empty string, so the parameter always
                ' carries a value.
                cmdSql.Parameters.AddWithValue("@CodiceSessione", If(CodiceSessione, ""))
                ConnString.Open()
                cmdSql.ExecuteNonQuery()
                ConnString.Close()
            End If
        Catch ex As Exception
            ' The connection may already be open when the failure happens, so it is closed here as
            ' well.
            ConnString.Close()
            NE = 500
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try
        Return NE
    End Function
    ''' <summary>
    ''' Deletes the file built with the same naming rule as APPSalvaDocumento, and returns 0 when it
    ''' is deleted or absent and 501 on an error.
    ''' </summary>
    Public Function APPCancellaDocumento(Destinazione As String, Erogante As Integer, Tabulato As Integer, Estensione As String) As Integer
        Dim NE As Integer = 0
        Try
            If System.IO.File.Exists(Destinazione & "\" & Format(Erogante, FormatErog) & Tabulato & Estensione) = True Then
                My.Computer.FileSystem.DeleteFile(Destinazione & "\" & Format(Erogante, FormatErog) & Tabulato & Estensione)
            End If
        Catch ex As Exception
            NE = 501
        End Try
        Return NE
    End Function
End Module

Module IndiciStorico
    ''' <summary>
    ''' Runs the index stored procedure on APWSTORICO and records the outcome in the session's
    ''' single monitor row. It returns 2000 on success, -2 if the connection does not open, the
    ''' procedure's non-zero result otherwise, and -1 on an exception, when the monitor row gets
    ''' status 420.
    ''' </summary>
    Public Function indiciStorico(chiamata As Chiamata) As Integer
        Dim result As Integer = 0
        ' The shared request is set first, so the monitor helpers and other code that read
        ' g_chiamata see this call.
        sc_SisCalc.g_chiamata = chiamata
        Dim scGlobSto As String = ""
        Dim txtStorico As String = ""
        Dim txtDesc As String = ""
        Dim GlobSto As SqlConnection = Nothing
        ' The Rebuild parameter chooses between rebuilding and reorganizing the indexes, and the
        ' description written to the monitor changes to match.
        If sc_SisCalc.g_chiamata.p_Parametri.Rebuild Then
            txtStorico = "EXECUTE MA_RebuildIndex"
            txtDesc = "Ricostruzione indici"
        Else
            txtStorico = "EXECUTE MA_ReorganizeIndex"
            txtDesc = "Riorganizzazione indici"
        End If
        ComponiMonitor(sc_SisCalc.g_chiamata)
        Try
            scGlobSto = "Data Source=" & GlobSvr &
                                ";Initial Catalog=APWSTORICO;User ID=" &
                                GlobUID & ";Password=" & GlobPWD
            GlobSto = New SqlConnection(scGlobSto)
            If isConnectionOpen(GlobSto) = ConnectionState.Open Then
                result = ValoreSQLRS(txtStorico, "Errore", 0, GlobSto.CreateCommand, True)
            Else
                result = -2
            End If
            ' A zero result from ValoreSQLRS becomes 2000; any other value, including -2, is
            ' written to the monitor row and returned as it is.
            If result = 0 Then
                AggiornaMonitor(sc_SisCalc.g_chiamata, 0, 0, 2000, txtDesc, 0)
                result = 2000
            Else
                AggiornaMonitor(sc_SisCalc.g_chiamata, 0, 0, result, txtDesc, 0)
            End If
        Catch ex As Exception
            result = -1
            mdlMain.AggiornaMonitor(sc_SisCalc.g_chiamata, 0, 0, 420, ex.Message & vbCrLf & "indiciStorico", 0)
        Finally
            ' The history connection is made per call and disposed here on every path, including
            ' after an exception.
            If GlobSto IsNot Nothing Then GlobSto.Dispose()
        End Try
        Return result
    End Function

End Module
