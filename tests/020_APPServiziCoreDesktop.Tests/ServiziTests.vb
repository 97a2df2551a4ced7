Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports PdfSharpCore.Pdf
Imports PdfSharpCore.Pdf.IO
Imports TestSupport
Imports Xunit

' APPServiziCoreDesktop as the README starts it: mono APPServiziCoreDesktop.exe SRV=... FUNZ=n ..., against the SQL
' Server stand-in. Each run gets its own working folder, where the program writes its Serilog log (Logs\).
' A run that shows a message box does not end by itself: it is stopped after the time given.
Public Class ServiziTests

    ''' <summary>
    ''' One shared SqlStandIn serves every test in the class: it names the server for the programs
    ''' started and builds every connection used for setup and checks.
    ''' </summary>
    Private Shared ReadOnly sql As SqlStandIn = SqlStandIn.Shared

    ''' <summary>
    ''' Walks up from the test binaries to the folder holding Enterprise.sln and returns the path of
    ''' the program's Debug build. The same path is started under mono by Avvia and loaded into this
    ''' process by AvviaInterno.
    ''' </summary>
    Private Shared Function Exe() As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(d.FullName, "Enterprise.sln"))
            d = d.Parent
        Loop
        Return Path.Combine(d.FullName, "020_APPServiziCoreDesktop", "src", "bin", "Debug", "net48", "APPServiziCoreDesktop.exe")
    End Function

    Private Shared Function NuovaCartella(ByVal nome As String) As String
        ' A fresh GUID in each folder name keeps the files of different runs and tests apart, so
        ' outputs and logs from earlier runs are not picked up.
        Dim c As String = Path.Combine(Path.GetTempPath(), nome & "-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(c)
        Return c
    End Function

    ''' <summary>Runs the program with the connection arguments plus those given; returns its log. True in
    ''' Finito when it ended by itself within the time.</summary>
    Private Shared Function Avvia(ByVal argomenti As String, ByRef Finito As Boolean, Optional ByVal secondi As Integer = 120) As String
        ' Each run gets a new working folder, so the log text gathered at the end belongs to this
        ' run alone.
        Dim lavoro As String = NuovaCartella("srv020")
        ' Only the exe path is quoted. The other arguments are passed as they are written, so a
        ' value containing a space would split into two arguments.
        Dim psi As New ProcessStartInfo("mono", """" & Exe() & """ SRV=" & sql.Server & " DBGEN=APWGEN DBLAV=APWCORRENTE DBSTO=APWSTORICO UID=sa PWD=x " & argomenti) With {
            .UseShellExecute = False, .WorkingDirectory = lavoro}
        ' MONO_IOMAP=all has mono resolve paths regardless of letter case and backslashes.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(psi)
            ' WaitForExit takes milliseconds, so 120 seconds becomes 120000. A process still
            ' running after that is killed, and Finito stays False.
            Finito = p.WaitForExit(secondi * 1000)
            If Not Finito Then p.Kill()
        End Using
        Dim testo As String = ""
        ' Every .txt file under the working folder, including subfolders, is appended into one
        ' text. If there is no log file the result is an empty string.
        For Each f As String In Directory.GetFiles(lavoro, "*.txt", SearchOption.AllDirectories)
            ' FileShare.ReadWrite lets the file be opened even while some other handle still has
            ' it open for writing.
            Using r As New StreamReader(New FileStream(f, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                testo &= r.ReadToEnd()
            End Using
        Next
        Return testo
    End Function

    Private Shared Sub Esegui(ByVal catalogo As String, ByVal testo As String, ParamArray valori() As Object)
        Using cn As New SqlConnection(sql.ConnectionString(catalogo))
            cn.Open()
            Using cmd As New SqlCommand(testo, cn)
                For i As Integer = 0 To valori.Length - 1
                    ' AddWithValue takes the SQL type from the value itself; a Guid, for example,
                    ' is sent as a uniqueidentifier.
                    cmd.Parameters.AddWithValue("@p" & i, valori(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when there is no row. CStr keeps
    ''' Nothing, and CInt and CDbl make it 0.
    ''' </summary>
    Private Shared Function Leggi(ByVal catalogo As String, ByVal testo As String) As Object
        Using cn As New SqlConnection(sql.ConnectionString(catalogo))
            cn.Open()
            Using cmd As New SqlCommand(testo, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' "?" shows the help (a message box listing the parameters) and runs nothing.
    <Fact>
    Public Sub PuntoInterrogativo_MostraLAiuto()
        ' aiuto is written on the worker thread and read only after Join, so by the time the
        ' asserts run it already holds the help text.
        Dim aiuto As String = Nothing
        Dim t As New Thread(Sub()
                                ' Main blocks inside the message box, and the timer's ticks come
                                ' through that box's own message loop.
                                Dim timer As New Windows.Forms.Timer With {.Interval = 200}
                                AddHandler timer.Tick, Sub()
                                                           For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                                               ' Mono's message box draws its text: it is read from the form's field.
                                                               Dim campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                                               ' Only a form that has the private text field is
                                                               ' taken for the message box; every other open form
                                                               ' is skipped.
                                                               If campo IsNot Nothing Then
                                                                   ' The caption and the body are joined with a line
                                                                   ' feed, so the text starts with the caption, checked
                                                                   ' as HELP, and the parameter list follows.
                                                                   aiuto = f.Text & vbLf & CStr(campo.GetValue(f))
                                                                   f.Close()
                                                                   Exit For
                                                               End If
                                                           Next
                                                       End Sub
                                timer.Start()
                                Dim main = Reflection.Assembly.LoadFrom(Exe()).GetType("APPServiziCoreDesktop.mdlMain").GetMethod("Main")
                                ' Only "?" is passed: there is no server or user, so nothing
                                ' touches a database.
                                main.Invoke(Nothing, New Object() {New String() {"?"}})
                                timer.Stop()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ' If no box appears and is closed within one minute, Main never returns and this assert
        ' fails.
        Assert.True(t.Join(TimeSpan.FromMinutes(1)))
        Assert.StartsWith("HELP", aiuto)
        ' The run of spaces inside the expected line must match the help text character for
        ' character.
        Assert.Contains("FUNZ              Funzione da eseguire", aiuto)
    End Sub

    ' Without the user or the server the program refuses to run.
    <Fact>
    Public Sub ParametriMancanti_Rifiutati()
        Dim finito As Boolean
        ' FUNZ=15 is given with no server and no user. The run gets 30 seconds, and whether it
        ' ended by itself is not checked, since only the log is.
        Dim log As String = Avvia("FUNZ=15", finito, 30)
        Assert.Contains("Parametri insufficienti!", log)
        ' The export's opening log line is absent, which shows that FUNZ=15 never started.
        Assert.DoesNotContain("Inizio esportazione archivi generali", log)
    End Sub

    ' FUNZ=3 copies employer 4 to 004ARC99.jdt, FUNZ=4 restores it: the rows changed in between come back.
    <Fact>
    Public Sub Funz3_Poi4_CopiaERipristinaLErogante()
        ' The ZipFiles folder, two levels above the folder of the exe, is created before the copy
        ' so that it exists when the run starts.
        Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(Exe()), "..", "..", "ZipFiles"))
        Dim cartella As String = NuovaCartella("jdt020")
        ' A version row of type COR is put into the working catalog before the copy is taken.
        Esegui("APWCORRENTE", "INSERT INTO A_Versione (Tipo, Versione) VALUES ('COR', '24.1')")
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (4, 'ROSSI SRL')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd) VALUES (4, 1, 'VERDI')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd) VALUES (4, 2, 'NERI')")
        Dim finito As Boolean

        ' FUNZ=3 has to end by itself and leave 004ARC99.jdt: the employer code 4 padded to three
        ' digits.
        Avvia("IDU=20 FUNZ=3 EROG=4 PERCORSO=" & cartella, finito)
        Assert.True(finito)
        Assert.True(File.Exists(Path.Combine(cartella, "004ARC99.jdt")))

        ' Two kinds of change are made between the copy and the restore, a deleted row and an
        ' updated field, and the asserts check that both are undone.
        Esegui("APWCORRENTE", "DELETE FROM Z_AnaDP WHERE CodErogante = 4 AND CodDipendente = 2")
        Esegui("APWCORRENTE", "UPDATE G_AnaErog SET Rags = 'ALTRA' WHERE CodErogante = 4")
        ' The same EROG and PERCORSO as the copy, so FUNZ=4 reads the file FUNZ=3 wrote.
        Dim log As String = Avvia("IDU=20 FUNZ=4 EROG=4 PERCORSO=" & cartella, finito)

        Assert.True(finito)
        Assert.Contains("Fine ripristino transitoria", log)
        Assert.Equal("ROSSI SRL", CStr(Leggi("APWCORRENTE", "SELECT Rags FROM G_AnaErog WHERE CodErogante = 4")))
        ' The count of 2 shows the deleted employee row came back, not only the employer row.
        Assert.Equal(2, CInt(Leggi("APWCORRENTE", "SELECT COUNT(*) FROM Z_AnaDP WHERE CodErogante = 4")))
    End Sub

    ' FUNZ=15 writes the general tables to ArchiviGen.jag, FUNZ=17 puts every group back from it.
    <Fact>
    Public Sub Funz15_Poi17_EsportaEReimportaLeTabelleGenerali()
        Dim cartella As String = NuovaCartella("jag020")
        ' A version row is put into the general catalog before the export.
        Esegui("APWGEN", "INSERT INTO W_Versione (Versione, VersioneImp) VALUES (24.1, 326110)")
        Esegui("APWGEN", "INSERT INTO T_AbiCab (ABI, CAB, BANCA) VALUES ('01005', '03200', 'BANCA DI PROVA')")
        Esegui("APWGEN", "INSERT INTO CO_Regioni (IDReg, DERE) VALUES (7, 'LIGURIA')")
        Dim finito As Boolean

        ' FUNZ=15 has to end by itself and leave ArchiviGen.jag in the folder given.
        Avvia("IDU=20 FUNZ=15 PERCORSO=" & cartella, finito)
        Assert.True(finito)
        Assert.True(File.Exists(Path.Combine(cartella, "ArchiviGen.jag")))

        ' Both tables are emptied completely, so the rows found after FUNZ=17 can only have come
        ' from the file.
        Esegui("APWGEN", "DELETE FROM T_AbiCab")
        Esegui("APWGEN", "DELETE FROM CO_Regioni")
        Avvia("IDU=20 FUNZ=17 PERCORSO=" & cartella, finito)

        Assert.True(finito)
        Assert.Equal("BANCA DI PROVA", CStr(Leggi("APWGEN", "SELECT BANCA FROM T_AbiCab WHERE ABI = '01005'")))
        Assert.Equal("LIGURIA", CStr(Leggi("APWGEN", "SELECT DERE FROM CO_Regioni WHERE IDReg = 7")))
    End Sub

    ' FUNZ=21 TIPO=3 extracts two archived CU documents of one tax code and year by ID, under the name
    ' CU_<tax code>_<year>.pdf: the second is merged into the first.
    <Fact>
    Public Sub Funz21_Tipo3_EstraeEUnisceIDocumenti()
        Dim condivisione As String = NuovaCartella("arch020")
        ' ArchPath points the program at this test's own folder. The row is not removed
        ' afterwards, and the merge-failure test below reuses the folder it names.
        Esegui("APWGEN", "INSERT INTO A_TBConf (Chiave, Valore, IDUtente) VALUES ('ArchPath', @p0, 0)", condivisione)
        ' Documents are kept under share, then PiCf, then tax code, then year-month; each file is
        ' named by its GUID with no extension.
        Dim cartellaDoc As String = Path.Combine(condivisione, "01234567890", "BNZFDG28J04Y768S", "202312")
        Directory.CreateDirectory(cartellaDoc)
        For i As Integer = 1 To 2
            Dim g As Guid = Guid.NewGuid()
            Dim doc As New PdfDocument()
            doc.AddPage()
            ' Each archived document is a one-page PDF, so a merge of both gives two pages.
            doc.Save(Path.Combine(cartellaDoc, g.ToString()))
            ' The two rows differ only in GuidFile. IDS=1,2 below assumes they get IDs 1 and 2 in
            ' a table that is empty beforehand.
            Esegui("APWARCH1", "INSERT INTO D_Archiviazione (CodErogante, PiCf, CodDipendente, Cofi, AnnoMese, TipoDoc, NomeFile, GuidFile) " &
                   "VALUES (8, '01234567890', 1, 'BNZFDG28J04Y768S', '202312', 'CUD', 'cu.pdf', @p0)", g)
        Next
        Dim uscita As String = NuovaCartella("cu020")
        Dim finito As Boolean

        ' The output name is built from the tax code and the first four characters of AnnoMese:
        ' 202312 gives 2023.
        Avvia("IDU=20 FUNZ=21 TIPO=3 IDS=1,2 PERCORSO=" & uscita, finito)

        Assert.True(finito)
        ' Two pages means the second document was merged into the first file.
        Assert.Equal(2, PdfReader.Open(Path.Combine(uscita, "CU_BNZFDG28J04Y768S_2023.pdf"), PdfDocumentOpenMode.Import).PageCount)
    End Sub

    ' FUNZ=21 TIPO=3 with a CU already extracted under its name and an archived copy that cannot be read: the
    ' merge fails (its message is closed) and the file already extracted stays where it was, with its page.
    <Fact>
    Public Sub Funz21_Tipo3_UnioneFallita_LasciaIlFileGiaEstratto()
        ' The share of another test (rows are read with no order) is used when there is one; a new one is removed after.
        Dim condivisione As String = TryCast(Leggi("APWGEN", "SELECT MIN(Valore) FROM A_TBConf WHERE Chiave = 'ArchPath'"), String)
        ' MIN picks a single share when several ArchPath rows exist. When there are none,
        ' condivisione is Nothing and this test makes its own share, whose row is removed in
        ' Finally.
        Dim nuova As Boolean = condivisione Is Nothing
        If nuova Then
            condivisione = NuovaCartella("arch020")
            Esegui("APWGEN", "INSERT INTO A_TBConf (Chiave, Valore, IDUtente) VALUES ('ArchPath', @p0, 0)", condivisione)
        End If
        Dim cartellaDoc As String = Path.Combine(condivisione, "01234567890", "VRNAJG51M74D854Z", "202312")
        Directory.CreateDirectory(cartellaDoc)
        Dim g As Guid = Guid.NewGuid()
        ' Text that is not a PDF is saved under the GUID name, so the archived copy cannot be
        ' opened.
        File.WriteAllText(Path.Combine(cartellaDoc, g.ToString()), "non un pdf")
        Esegui("APWARCH1", "INSERT INTO D_Archiviazione (CodErogante, PiCf, CodDipendente, Cofi, AnnoMese, TipoDoc, NomeFile, GuidFile) " &
               "VALUES (8, '01234567890', 2, 'VRNAJG51M74D854Z', '202312', 'CUD', 'cu.pdf', @p0)", g)
        ' The row just inserted is taken to be the one with the highest ID.
        Dim id As Integer = CInt(Leggi("APWARCH1", "SELECT MAX(ID) FROM D_Archiviazione"))
        Dim uscita As String = NuovaCartella("cu020")
        Dim estratto As String = Path.Combine(uscita, "CU_VRNAJG51M74D854Z_2023.pdf")
        Dim doc As New PdfDocument()
        doc.AddPage()
        ' The file that is already extracted: a one-page PDF under the name the run will try to
        ' write.
        doc.Save(estratto)

        Try
            ' Every modal form is closed as soon as it is seen, including the message reporting
            ' the failed merge.
            AvviaInterno("FUNZ=21 TIPO=3 IDS=" & id & " PERCORSO=" & uscita, Sub(f)
                                                                                If f.Modal Then f.Close()
                                                                            End Sub)
        Finally
            ' Finally removes the ArchPath row only if this test added it, and does so even when
            ' the Join assert inside AvviaInterno throws.
            If nuova Then Esegui("APWGEN", "DELETE FROM A_TBConf WHERE Chiave = 'ArchPath' AND Valore = @p0", condivisione)
        End Try

        ' Still one page: the failed merge neither replaced the file nor removed it.
        Assert.Equal(1, PdfReader.Open(estratto, PdfDocumentOpenMode.Import).PageCount)
    End Sub

    ' FUNZ=12 opens the vertical Excel import: with a sheet of two employees of a new employer (code, employee,
    ' DP, value), Importa creates the employer (006 IN_Erogante) and the two employees with their values.
    ' The form is driven from inside the run: its file box is filled and its own buttons' handler is called.
    <Fact>
    Public Sub Funz12_ImportaDueDipendentiDaExcel()
        ' DP 1 and DP 2 are mapped to the Cogd and Nomd fields as type C. DP 301 has no row here,
        ' yet its value is expected in Z_NumDP_Per.
        Esegui("APWGEN", "INSERT INTO T_CampiDP (IDDP, Deco, Campo, Tipo) VALUES (1, 'Cognome', 'Cogd', 'C')")
        Esegui("APWGEN", "INSERT INTO T_CampiDP (IDDP, Deco, Campo, Tipo) VALUES (2, 'Nome', 'Nomd', 'C')")
        Dim foglio As String = Path.Combine(NuovaCartella("xls020"), "dipendenti.xlsx")
        Using wb As New ClosedXML.Excel.XLWorkbook()
            Dim ws = wb.Worksheets.Add("Foglio1")
            ' The first row is the header. Every row after it holds employer, employee, DP and
            ' value; employee 1 has three values and employee 2 has two.
            Dim righe As Object()() = {
                New Object() {"Erogante", "Dipendente", "DP", "Valore"},
                New Object() {9, 1, 1, "ROSSI"}, New Object() {9, 1, 2, "MARIO"}, New Object() {9, 1, 301, "1500"},
                New Object() {9, 2, 1, "BIANCHI"}, New Object() {9, 2, 2, "ANNA"}}
            For r As Integer = 0 To righe.Length - 1
                For c As Integer = 0 To 3
                    ' FromObject keeps numbers as numbers and strings as text, so the value 1500
                    ' is stored in the cell as text.
                    ws.Cell(r + 1, c + 1).Value = ClosedXML.Excel.XLCellValue.FromObject(righe(r)(c))
                Next
            Next
            wb.SaveAs(foglio)
        End Using

        Dim t As New Thread(Sub()
                                Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
                                ' Two timers share this thread: avvio drives the import form once
                                ' it is visible, and chiusura closes any other modal form,
                                ' checking every 500 and every 300 ms.
                                Dim avvio As New Windows.Forms.Timer With {.Interval = 500}
                                Dim chiusura As New Windows.Forms.Timer With {.Interval = 300}
                                AddHandler avvio.Tick, Sub()
                                                           For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                                               If f.GetType.Name = "frmXLSVerticale" AndAlso f.Visible Then
                                                                   ' avvio stops at once, so later ticks do not drive
                                                                   ' the form a second time.
                                                                   avvio.Stop()
                                                                   ' The form's controls are read as properties through
                                                                   ' the binding flags, which also reach non-public
                                                                   ' members.
                                                                   CType(f.GetType.GetProperty("txtPercorso", flags).GetValue(f), Windows.Forms.Control).Text = foglio
                                                                   ' Employer 9 is new: it is created only with "Creazione automatica Eroganti" ticked.
                                                                   CType(f.GetType.GetProperty("chkCreaEroganti", flags).GetValue(f), Windows.Forms.CheckBox).Checked = True
                                                                   ' The sheet is loaded into the form's list before
                                                                   ' buttons 1 and 2 of its button bar are pressed, in
                                                                   ' that order.
                                                                   f.GetType.GetMethod("CaricaExcelInLista", flags).Invoke(f, Nothing)
                                                                   f.GetType.GetMethod("Pulsantiera_TastoPremuto", flags).Invoke(f, New Object() {1})
                                                                   f.GetType.GetMethod("Pulsantiera_TastoPremuto", flags).Invoke(f, New Object() {2})
                                                                   Exit For
                                                               End If
                                                           Next
                                                       End Sub
                                ' The closing message ("Importazione avvenuta con successo!") is a modal box: it is closed.
                                AddHandler chiusura.Tick, Sub()
                                                              For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                                                  ' Every modal form other than the import form is
                                                                  ' closed, one per tick.
                                                                  If f.Modal AndAlso f.GetType.Name <> "frmXLSVerticale" Then
                                                                      f.Close()
                                                                      Exit For
                                                                  End If
                                                              Next
                                                          End Sub
                                avvio.Start()
                                chiusura.Start()
                                ' The module is loaded from the path Exe returns, the same file
                                ' that the child-process tests start.
                                Dim modulo = Reflection.Assembly.LoadFrom(Exe()).GetType("APPServiziCoreDesktop.mdlMain")
                                ' The module keeps the parameters of an earlier run in this process ("?"): they are dropped.
                                CType(modulo.GetField("Parametri").GetValue(Nothing), IList).Clear()
                                ' A run of its own starts with no errors: those of an earlier run in this process are dropped.
                                DraveRix.Variabili.ListaErrori.Clear()
                                ' Unlike the other runs, this one passes no DBSTO.
                                modulo.GetMethod("Main").Invoke(Nothing, New Object() {("SRV=" & sql.Server & " DBGEN=APWGEN DBLAV=APWCORRENTE UID=sa PWD=x IDU=20 FUNZ=12").Split(" "c)})
                                ' Both timers are stopped after Main returns, since their ticks
                                ' would otherwise keep coming.
                                avvio.Stop()
                                chiusura.Stop()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Assert.True(t.Join(TimeSpan.FromMinutes(2)))

        ' Employer 9 exists only once afterwards, which shows the import created it.
        Assert.Equal(1, CInt(Leggi("APWCORRENTE", "SELECT COUNT(*) FROM G_AnaErog WHERE CodErogante = 9")))
        Assert.Equal("ROSSI", CStr(Leggi("APWCORRENTE", "SELECT Cogd FROM Z_AnaDP WHERE CodErogante = 9 AND CodDipendente = 1")))
        Assert.Equal("ANNA", CStr(Leggi("APWCORRENTE", "SELECT Nomd FROM Z_AnaDP WHERE CodErogante = 9 AND CodDipendente = 2")))
        ' The text 1500 from the sheet ends up as 1500.0 in ValoreDP for DP 301.
        Assert.Equal(1500.0, CDbl(Leggi("APWCORRENTE", "SELECT ValoreDP FROM Z_NumDP_Per WHERE CodErogante = 9 AND CodDipendente = 1 AND CodDP = 301")))
    End Sub

    ''' <summary>
    ''' The binding flags the helpers below use to reach the forms' members, whether public or not.
    ''' </summary>
    Private Shared ReadOnly flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>Runs Main inside the test with the server arguments plus those given, so that its windows can be
    ''' driven: every 300 ms each open form is handed to Gestisci (also while a modal box waits).</summary>
    Private Shared Sub AvviaInterno(ByVal argomenti As String, ByVal Gestisci As Action(Of Windows.Forms.Form))
        ' A single thread runs Main; every test that drives forms through Gestisci goes through
        ' this method.
        Dim t As New Thread(Sub()
                                ' The program reads and writes dates as Italian text (LANG=it_IT in the README).
                                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
                                ' Gestisci is handed each open form every 300 ms, so the handlers
                                ' protect themselves with flags such as fatto or voci against
                                ' being run twice.
                                Dim timer As New Windows.Forms.Timer With {.Interval = 300}
                                AddHandler timer.Tick, Sub()
                                                           ' ToList copies the open forms first, because a
                                                           ' handler may close one and change the collection.
                                                           For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).ToList
                                                               ' Posted, not called: a modal box it opens must not hold up the next ticks.
                                                               Dim form As Windows.Forms.Form = f
                                                               f.BeginInvoke(New Action(Sub() Gestisci(form)))
                                                           Next
                                                       End Sub
                                timer.Start()
                                Dim modulo = Reflection.Assembly.LoadFrom(Exe()).GetType("APPServiziCoreDesktop.mdlMain")
                                ' Parametri is cleared before every run, so arguments left by an
                                ' earlier run in this process are not seen again.
                                CType(modulo.GetField("Parametri").GetValue(Nothing), IList).Clear()
                                ' A run of its own starts with no errors: those of an earlier run in this process are dropped.
                                DraveRix.Variabili.ListaErrori.Clear()
                                ' The IDU and database arguments are fixed, and argomenti is
                                ' appended after them. The whole string is split on single spaces,
                                ' so no value may contain a space.
                                modulo.GetMethod("Main").Invoke(Nothing, New Object() {("SRV=" & sql.Server & " DBGEN=APWGEN DBLAV=APWCORRENTE DBSTO=APWSTORICO UID=sa PWD=x IDU=20 " & argomenti).Split(" "c)})
                                timer.Stop()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ' If Main does not return within two minutes this assert fails; the thread is a background
        ' one, so it does not keep the process alive.
        Assert.True(t.Join(TimeSpan.FromMinutes(2)))
    End Sub

    ''' <summary>Calls the handler of the form's own buttons (Pulsantiera) with the button's number.</summary>
    Private Shared Sub Premi(ByVal f As Windows.Forms.Form, ByVal tasto As Integer)
        ' The button's number is passed straight to the form's own handler, just as a click on
        ' that button would. A form without the method makes Invoke throw.
        f.GetType.GetMethod("Pulsantiera_TastoPremuto", flags).Invoke(f, New Object() {tasto})
    End Sub

    Private Shared Function Controllo(ByVal f As Windows.Forms.Form, ByVal nome As String) As Object
        ' The controls are reached through GetProperty, not GetField. A name the form does not
        ' have makes GetValue throw.
        Return f.GetType.GetProperty(nome, flags).GetValue(f)
    End Function

    ''' <summary>
    ''' Writes the rows from cell A1 into a new workbook in a fresh folder. Rows may have different
    ''' lengths, and a Nothing cell becomes a blank cell.
    ''' </summary>
    Private Shared Function Foglio(ByVal nome As String, ByVal righe As Object()()) As String
        Dim file As String = Path.Combine(NuovaCartella("xls020"), nome)
        Using wb As New ClosedXML.Excel.XLWorkbook()
            Dim ws = wb.Worksheets.Add("Foglio1")
            For r As Integer = 0 To righe.Length - 1
                For c As Integer = 0 To righe(r).Length - 1
                    ws.Cell(r + 1, c + 1).Value = ClosedXML.Excel.XLCellValue.FromObject(righe(r)(c))
                Next
            Next
            wb.SaveAs(file)
        End Using
        Return file
    End Function

    ' FUNZ=13 imports the CU fields of a new employer's payee from a vertical sheet (employer, tax code, module,
    ' section, field, value): the fields, the payee's headers of module 1 and of the section DB.
    <Fact>
    Public Sub Funz13_ImportaLaCUVerticale()
        ' The field number is joined to the section as a code of six digits: DA with 2003 gives
        ' DA002003, and DB with 1001 gives DB001001.
        Dim file As String = Foglio("cu.xlsx", {
            New Object() {"Erogante", "CodFisc", "Modulo", "Sezione", "Campo", "Valore"},
            New Object() {13, "RSSMRA80A01H501U", 1, "DA", 2002, "ROSSI"}, New Object() {13, "RSSMRA80A01H501U", 1, "DA", 2003, "MARIO"},
            New Object() {13, "RSSMRA80A01H501U", 1, "DB", 1001, "25000"}})
        Dim fatto As Boolean = False
        ' ANNO=2024 is the year under which the asserts look up the MOD_CU rows.
        AvviaInterno("FUNZ=13 ANNO=2024", Sub(f)
                                               ' fatto makes sure the form is driven only on its
                                               ' first visible pass, because the same form is
                                               ' handed in again every 300 ms.
                                               If Not fatto AndAlso f.GetType.Name = "frmXLSCUVerticale" AndAlso f.Visible Then
                                                   fatto = True
                                                   CType(Controllo(f, "txtPercorso"), Windows.Forms.Control).Text = file
                                                   f.GetType.GetMethod("CaricaExcelInLista", flags).Invoke(f, Nothing)
                                                   Premi(f, 1)
                                                   Premi(f, 2)
                                               ElseIf f.Modal AndAlso f.GetType.Name <> "frmXLSCUVerticale" Then
                                                   f.Close()
                                               End If
                                           End Sub)

        Assert.Equal("MARIO", CStr(Leggi("APWCORRENTE", "SELECT Valore FROM MOD_CU WHERE Anno = 2024 AND CodErogante = 13 AND Campo = 'DA002003'")))
        Assert.Equal("25000", CStr(Leggi("APWCORRENTE", "SELECT Valore FROM MOD_CU WHERE Anno = 2024 AND CodErogante = 13 AND Campo = 'DB001001'")))
        ' The payee's header row DB000000 holds the surname and name from fields 2002 and 2003,
        ' joined by a single space.
        Assert.Equal("ROSSI MARIO", CStr(Leggi("APWCORRENTE", "SELECT Valore FROM MOD_CU WHERE Anno = 2024 AND CodErogante = 13 AND Campo = 'DB000000'")))
    End Sub

    ' FUNZ=20 reads the absences of one month from a sheet laid out as G_AnaErog2 says (columns, header rows): a new
    ' row per reason with its days, and the days' hours taken off the employee's ordinary hours (reason N37).
    <Fact>
    Public Sub Funz20_ImportaLeAssenzeDelMese()
        ' The layout of employer 20 maps the configured positions to sheet columns A to D, with
        ' the header on row 1.
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog2 (CodErogante, AssenzeCol2, AssenzeCol3, AssenzeCol4, AssenzeCol6, AssenzeRigaIntestazione) VALUES (20, 'A', 'B', 'C', 'D', 1)")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, N37) VALUES (20, 1, 'ROSSI', 1)")
        ' Two reasons, codes 1 and 2; neither has Vmgg set and neither counts in sixtieths.
        Esegui("APWCORRENTE", "INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Vmgg, Ope, Sessantesimi) VALUES (20, 1, 'Ordinarie', 0, '', 0), (20, 2, 'Ferie', 0, '', 0)")
        ' The employee's ordinary-hours row for the month already holds 8 hours on days 3 and 4,
        ' in g03 and g04.
        Esegui("APWCORRENTE", "INSERT INTO P_GesPresenzeLU (CodErogante, Peri, CodDipendente, Codi, g03, g04) VALUES (20, '02/2025', 1, 1, '8', '8')")
        Dim file As String = Foglio("assenze.xlsx", {New Object() {"Dip", "Data", "Causale", "Ore"},
            New Object() {"1", "03/02/2025", "Ferie", "8"}, New Object() {"1", "04/02/2025", "Ferie", "3"}})
        Dim finito As Boolean

        ' 60 seconds is the limit for this run.
        Avvia("IDU=20 FUNZ=20 EROG=20 PERIODO=202502 PERCORSO=" & file, finito, 60)

        Assert.True(finito)
        ' The reason total is 8 + 3 = 11 hours. The 3 hours on day 4 come off that day's ordinary
        ' 8, leaving 5, stored as the text "5".
        Assert.Equal(11.0, CDbl(Leggi("APWCORRENTE", "SELECT tVmor FROM P_GesPresenzeLU WHERE CodErogante = 20 AND Codi = 2")))
        Assert.Equal("5", CStr(Leggi("APWCORRENTE", "SELECT g04 FROM P_GesPresenzeLU WHERE CodErogante = 20 AND Codi = 1")))
    End Sub

    ' FUNZ=20 with a reason in sixtieths that counts days (Ope X): its total (tVmgg) is the number of days, 3, not
    ' 3 minutes (0.03).
    <Fact>
    Public Sub Funz20_CausaleAGiorniInSessantesimi()
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog2 (CodErogante, AssenzeCol2, AssenzeCol3, AssenzeCol4, AssenzeCol6, AssenzeRigaIntestazione) VALUES (27, 'A', 'B', 'C', 'D', 1)")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, N37) VALUES (27, 1, 'BIANCHI', 1)")
        ' Reason 3 has Vmgg 1, Ope X and Sessantesimi 1, and the ordinary reason also counts in
        ' sixtieths.
        Esegui("APWCORRENTE", "INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Vmgg, Ope, Cagg, Sessantesimi) VALUES (27, 1, 'Ordinarie', 0, '', '', 1), (27, 3, 'Malattia', 1, 'X', 'M', 1)")
        Dim file As String = Foglio("giorni.xlsx", {New Object() {"Dip", "Data", "Causale", "Ore"},
            New Object() {"1", "03/02/2025", "Malattia", "1"}, New Object() {"1", "04/02/2025", "Malattia", "1"}, New Object() {"1", "05/02/2025", "Malattia", "1"}})
        Dim finito As Boolean

        Avvia("IDU=20 FUNZ=20 EROG=27 PERIODO=202502 PERCORSO=" & file, finito, 60)

        Assert.True(finito)
        ' The total is the 3 days, not 3 sixtieths read as 0.03.
        Assert.Equal(3.0, CDbl(Leggi("APWCORRENTE", "SELECT tVmgg FROM P_GesPresenzeLU WHERE CodErogante = 27 AND Codi = 3")))
    End Sub

    ' FUNZ=20 with empty cells in a row (the name and the hours of a day of a reason that counts days): the row is
    ' read with no hours and its day is counted, with the other rows of the file.
    <Fact>
    Public Sub Funz20_RigaConCelleVuote()
        ' This layout also maps AssenzeCol1 and shifts the other columns one place to the right (B
        ' to E), matching the extra first column of this sheet.
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog2 (CodErogante, AssenzeCol1, AssenzeCol2, AssenzeCol3, AssenzeCol4, AssenzeCol6, AssenzeRigaIntestazione) VALUES (28, 'A', 'B', 'C', 'D', 'E', 1)")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, N37) VALUES (28, 1, 'NERI', 1)")
        Esegui("APWCORRENTE", "INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Vmgg, Ope, Cagg, Sessantesimi) VALUES (28, 1, 'Ordinarie', 0, '', '', 0), (28, 3, 'Malattia', 1, 'X', 'M', 0)")
        Dim file As String = Foglio("vuote.xlsx", {New Object() {"Nome", "Dip", "Data", "Causale", "Ore"},
            New Object() {"NERI ANNA", "1", "03/02/2025", "Malattia", "1"}, New Object() {Nothing, "1", "04/02/2025", "Malattia", Nothing}})
        Dim finito As Boolean

        Avvia("IDU=20 FUNZ=20 EROG=28 PERIODO=202502 PERCORSO=" & file, finito, 60)

        Assert.True(finito)
        ' Two days are counted: the row with blank cells is read as well as the full one.
        Assert.Equal(2.0, CDbl(Leggi("APWCORRENTE", "SELECT tVmgg FROM P_GesPresenzeLU WHERE CodErogante = 28 AND Codi = 3")))
    End Sub

    ' FUNZ=5 restores the base company (employer 1) from 001ARC99.jdt when the user accepts the newer version it
    ' carries (G_AnaErog.Atfr) and then deletes the file.
    <Fact>
    Public Sub Funz5_RipristinaLaDittaBase()
        ' ZipFiles beside the build and aggiornamenti above the test binaries are both created so
        ' that they exist before the run.
        Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(Exe()), "..", "..", "ZipFiles"))
        Directory.CreateDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "aggiornamenti"))
        Dim cartella As String = NuovaCartella("base020")
        ' A version row is added only when none exists, since another test may already have put
        ' one in.
        If CInt(Leggi("APWCORRENTE", "SELECT COUNT(*) FROM A_Versione")) = 0 Then Esegui("APWCORRENTE", "INSERT INTO A_Versione (Tipo, Versione) VALUES ('COR', '24.1')")
        ' The copy carries Atfr 5. After the update the catalog holds 4, so the file brings a
        ' higher value than the one in the catalog.
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog (CodErogante, Rags, Atfr) VALUES (1, 'DITTA BASE', '5')")
        Dim finito As Boolean
        ' FUNZ=3 writes 001ARC99.jdt here, and FUNZ=5 below restores from it.
        Avvia("IDU=20 FUNZ=3 EROG=1 PERCORSO=" & cartella, finito)
        Esegui("APWCORRENTE", "UPDATE G_AnaErog SET Rags = 'ALTRA', Atfr = '4' WHERE CodErogante = 1")

        AvviaInterno("FUNZ=5 PERCORSO=" & cartella, Sub(f)
                                                          ' Button 1 of frmMsgBox is pressed whenever that
                                                          ' form is visible; this is how the restore is
                                                          ' accepted.
                                                          If f.GetType.Name = "frmMsgBox" AndAlso f.Visible Then Premi(f, 1)
                                                      End Sub)

        Assert.Equal("DITTA BASE", CStr(Leggi("APWCORRENTE", "SELECT Rags FROM G_AnaErog WHERE CodErogante = 1")))
        ' The file is gone after the restore.
        Assert.False(File.Exists(Path.Combine(cartella, "001ARC99.jdt")))
    End Sub

    ' FUNZ=8 writes the agibilità XML of a production: the employer, the place given on the form and, per period of
    ' the user's placements, the workers with their qualification and pay.
    <Fact>
    Public Sub Funz8_EsportaLAgibilita()
        ' Municipality Z802 sits in the general catalog, so ImpostaComune can select it by code.
        Esegui("APWGEN", "INSERT INTO CO_Anagrafica (Codice, Comune, Comune1, Comune2, Provincia, CAP) VALUES ('Z802', 'BORGO OTTO', '', '', 'RM', '00188')")
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Main) VALUES (8, 'SPETTACOLI SRL', '01234567890', '1234567890')")
        Esegui("APWCORRENTE", "INSERT INTO P_TabCollocTesta (CodErogante, CodProduzione, Produzione) VALUES (8, 3, 'TOURNEE ESTIVA')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi) VALUES (8, 1, 'VERDI', 'LUCA', 'VRNAJG51M74D854Z')")
        ' One placement for user 20, the IDU every run passes, with category 7 and amount 1500 for
        ' employee 1 of production 3.
        Esegui("APWCORRENTE", "INSERT INTO P_TabCollocamento (CodErogante, Matr, CodProduzione, CodDipendente, Utente, Inizio, Fine, CodCat, Importo) " &
               "VALUES (8, 1, 3, 1, 20, '2025-06-01', '2025-06-30', 7, 1500)")
        Dim cartella As String = NuovaCartella("agib020")
        Dim fatto As Boolean = False

        AvviaInterno("FUNZ=8 EROG=8 PRODUZIONE=3 PERCORSO=" & cartella, Sub(f)
                                                                             If Not fatto AndAlso f.GetType.Name = "frmAgibilita" AndAlso f.Visible Then
                                                                                 fatto = True
                                                                                 CType(Controllo(f, "txtIndirizzo"), Windows.Forms.Control).Text = "VIA ROMA 1"
                                                                                 ' The municipality is set through the list control
                                                                                 ' by its code, not by its displayed name.
                                                                                 CType(Controllo(f, "ListaComuni"), DraveRix.ucListaComuni).ImpostaComune("Z802")
                                                                                 Premi(f, 1)
                                                                                 Premi(f, 2)
                                                                             ElseIf f.Modal AndAlso f.GetType.Name <> "frmAgibilita" Then
                                                                                                                  f.Close()
                                                                             End If
                                                                         End Sub)

        Dim doc As New Xml.XmlDocument()
        ' The file name is AGIB, then the employer padded to three digits, then the production
        ' padded to four: 8 and 3 give AGIB0080003_. Single throws if there is no match or more
        ' than one.
        doc.Load(Directory.GetFiles(cartella, "AGIB0080003_*.xml").Single())
        Assert.Equal("01234567890", doc.SelectSingleNode("//Agibilita/CodiceFiscaleAzienda").InnerText)
        Assert.Equal("Z802", doc.SelectSingleNode("//Agibilita/CodiceComune").InnerText)
        Assert.Equal("2025-06-01", doc.SelectSingleNode("//Occupazione/Periodi/Periodo/DataDal").InnerText)
        Assert.Equal("VRNAJG51M74D854Z", doc.SelectSingleNode("//Lavoratore/CodiceFiscale").InnerText)
        ' Category 7 is written as three digits.
        Assert.Equal("007", doc.SelectSingleNode("//Lavoratore/CodiceQualifica").InnerText)
    End Sub

    ' FUNZ=8 with a branch chosen in the INPS list (entries "<Main> - <code>"; none for a branch without Main): the
    ' XML's Matricola is the branch's whole Main.
    <Fact>
    Public Sub Funz8_MatricolaDellaFilialeScelta()
        Esegui("APWGEN", "INSERT INTO CO_Anagrafica (Codice, Comune, Comune1, Comune2, Provincia, CAP) VALUES ('Z881', 'BORGO OTTANTUNO', '', '', 'RM', '00181')")
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Main) VALUES (81, 'TEATRO SRL', '01234567891', '1111111111')")
        ' Branch 2 has a Main and branch 3 has NULL.
        Esegui("APWCORRENTE", "INSERT INTO Z_TabFiliali (CodErogante, Codice, Main) VALUES (81, 2, '2222222222'), (81, 3, NULL)")
        Esegui("APWCORRENTE", "INSERT INTO P_TabCollocTesta (CodErogante, CodProduzione, Produzione) VALUES (81, 4, 'PROSA')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi) VALUES (81, 1, 'GIALLI', 'ELSA', 'GLLLSE80A41H501Y')")
        Esegui("APWCORRENTE", "INSERT INTO P_TabCollocamento (CodErogante, Matr, CodProduzione, CodDipendente, Utente, Inizio, Fine, CodCat, Importo) " &
               "VALUES (81, 1, 4, 1, 20, '2025-07-01', '2025-07-31', 7, 1000)")
        Dim cartella As String = NuovaCartella("agib81")
        Dim voci As Integer = 0

        AvviaInterno("FUNZ=8 EROG=81 PRODUZIONE=4 PERCORSO=" & cartella, Sub(f)
                                                                             ' voci serves as the guard: once the list has been
                                                                             ' counted the form is not driven again, as long as
                                                                             ' the count is not zero.
                                                                             If voci = 0 AndAlso f.GetType.Name = "frmAgibilita" AndAlso f.Visible Then
                                                                                 Dim inps = CType(Controllo(f, "cmbINPS"), Windows.Forms.ComboBox)
                                                                                 voci = inps.Items.Count
                                                                                 CType(Controllo(f, "txtIndirizzo"), Windows.Forms.Control).Text = "VIA VERDI 2"
                                                                                 CType(Controllo(f, "ListaComuni"), DraveRix.ucListaComuni).ImpostaComune("Z881")
                                                                                 ' The last entry of the list is the one chosen.
                                                                                 inps.SelectedIndex = voci - 1
                                                                                 Premi(f, 1)
                                                                                 Premi(f, 2)
                                                                             ElseIf f.Modal AndAlso f.GetType.Name <> "frmAgibilita" Then
                                                                                 f.Close()
                                                                             End If
                                                                         End Sub)

        Dim doc As New Xml.XmlDocument()
        doc.Load(Directory.GetFiles(cartella, "AGIB0810004_*.xml").Single())
        ' voci was read before the choice was made: two entries, with branch 3 left out.
        Assert.Equal(2, voci)
        ' The Matricola is branch 2's Main in full, not the employer's own.
        Assert.Equal("2222222222", doc.SelectSingleNode("//Agibilita/Matricola").InnerText)
    End Sub

    ' FUNZ=8 for a production whose INPS entry is stored (P_TabCollocTesta.Inps, as the list shows it): the form
    ' opens with that entry chosen.
    <Fact>
    Public Sub Funz8_ApreConLaFilialeMemorizzata()
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Main) VALUES (82, 'CIRCO SRL', '01234567892', '1111111111')")
        Esegui("APWCORRENTE", "INSERT INTO Z_TabFiliali (CodErogante, Codice, Main) VALUES (82, 2, '2222222222')")
        ' The stored entry is Main, a spaced dash, and the branch code padded to three digits: 2
        ' becomes 002.
        Esegui("APWCORRENTE", "INSERT INTO P_TabCollocTesta (CodErogante, CodProduzione, Produzione, Inps) VALUES (82, 5, 'CIRCO', '2222222222 - 002')")
        Dim scelta As Object = Nothing

        AvviaInterno("FUNZ=8 EROG=82 PRODUZIONE=5 PERCORSO=" & NuovaCartella("agib82"), Sub(f)
                                                                                            If f.GetType.Name = "frmAgibilita" AndAlso f.Visible Then
                                                                                                ' The selected item is read as soon as the form is
                                                                                                ' visible, and the form is closed without pressing
                                                                                                ' anything.
                                                                                                scelta = CType(Controllo(f, "cmbINPS"), Windows.Forms.ComboBox).SelectedItem
                                                                                                f.Close()
                                                                                            ElseIf f.Modal Then
                                                                                                f.Close()
                                                                                            End If
                                                                                        End Sub)

        Assert.Equal("2222222222 - 002", scelta)
    End Sub

    ' FUNZ=9 writes the TPL Salute XML of the employees chosen (permanent archive): their data (birth date, DP 266, as
    ' yyyy-MM-dd), the address and the working time (DP 407: 100 % gives FT).
    <Fact>
    Public Sub Funz9_EsportaTPLSalute()
        Esegui("APWCORRENTE", "INSERT INTO G_AnaErog (CodErogante, Rags, Main) VALUES (91, 'SALUTE SRL', '1234567890')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi) VALUES (91, 1, 'NERI', 'ANNA', 'NRENNA80A41H501X')")
        ' DP 407 holds 100, which the asserts expect to come out as FT.
        Esegui("APWCORRENTE", "INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (91, 1, 407, 100)")
        ' DP 266 is stored as day/month/year text and is expected back in the XML as
        ' year-month-day.
        Esegui("APWCORRENTE", "INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (91, 1, 266, '15/04/1980')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Coco) VALUES (91, 1, '2020-01-01', 'VIA VERDI 2', 'H501')")
        Dim cartella As String = NuovaCartella("tpl020")
        Dim fatto As Boolean = False

        AvviaInterno("FUNZ=9 EROG=91", Sub(f)
                                            If Not fatto AndAlso f.GetType.Name = "frmXMLExport" AndAlso f.Visible Then
                                                fatto = True
                                                ' CSelezione is a public field, so GetField needs no
                                                ' flags. Its lists are set directly instead of being
                                                ' clicked: the employer as three digits, the
                                                ' employee as five.
                                                Dim selezione As FeniceUC.cnt_Selezione = CType(f.GetType.GetField("CSelezione").GetValue(f), FeniceUC.cnt_Selezione)
                                                selezione.ElencoErog = "091"
                                                selezione.ElencoPerc = "00001"
                                                selezione.TipoArch = 0
                                                CType(Controllo(f, "txtPercorso"), Windows.Forms.Control).Text = cartella
                                                Premi(f, 1)
                                                Premi(f, 2)
                                            ElseIf f.Modal AndAlso f.GetType.Name <> "frmXMLExport" Then
                                                f.Close()
                                            End If
                                        End Sub)

        Dim doc As New Xml.XmlDocument()
        ' The file name carries the employer as three digits: 91 becomes 091.
        doc.Load(Directory.GetFiles(cartella, "TPLSalute_091_*.xml").Single())
        Assert.Equal("NRENNA80A41H501X", doc.SelectSingleNode("//Dipendente/CodiceFiscale").InnerText)
        Assert.Equal("1980-04-15", doc.SelectSingleNode("//Dipendente/DataNascita").InnerText)
        Assert.Equal("VIA VERDI 2", doc.SelectSingleNode("//Dipendente/ResidenzaIndirizzo").InnerText)
        ' Working time 100 from DP 407 is written as FT.
        Assert.Equal("FT", doc.SelectSingleNode("//Dipendente/RegimeOrario").InnerText)
    End Sub

    ' FUNZ=10 (first choice, ticket licenziamento) writes per employee the ticket amount (DP 2900) and the end date
    ' (DP 268) as yyyy-MM-dd.
    <Fact>
    Public Sub Funz10_EsportaIlTicketLicenziamento()
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Cofi) VALUES (92, 1, 'NERI', 'NREMRA80A01H501X')")
        Esegui("APWCORRENTE", "INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (92, 1, 2900, 512.5)")
        ' DP 268 is day/month/year text, and the XML is expected to hold it as year-month-day.
        Esegui("APWCORRENTE", "INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (92, 1, 268, '15/03/2025')")
        Dim cartella As String = NuovaCartella("tck020")
        Dim fatto As Boolean = False

        AvviaInterno("FUNZ=10 EROG=92", Sub(f)
                                             If Not fatto AndAlso f.GetType.Name = "frmXMLExport" AndAlso f.Visible Then
                                                 fatto = True
                                                 Dim selezione As FeniceUC.cnt_Selezione = CType(f.GetType.GetField("CSelezione").GetValue(f), FeniceUC.cnt_Selezione)
                                                 ' The same direct setting of the selection as in the
                                                 ' FUNZ=9 test, with employer 92 and employee 1.
                                                 selezione.ElencoErog = "092"
                                                 selezione.ElencoPerc = "00001"
                                                 selezione.TipoArch = 0
                                                 CType(Controllo(f, "txtPercorso"), Windows.Forms.Control).Text = cartella
                                                 Premi(f, 1)
                                                 Premi(f, 2)
                                             ElseIf f.Modal AndAlso f.GetType.Name <> "frmXMLExport" Then
                                                 f.Close()
                                             End If
                                         End Sub)

        Dim doc As New Xml.XmlDocument()
        doc.Load(Directory.GetFiles(cartella, "TICKETLICENZIAMENTO_092_*.xml").Single())
        Assert.Equal("NREMRA80A01H501X", doc.SelectSingleNode("//Lavoratore/CodiceFiscale").InnerText)
        ' The amount is parsed with Italian culture, so the file has to hold it with a decimal
        ' comma for 512.5 to come back.
        Assert.Equal(512.5, Double.Parse(doc.SelectSingleNode("//Lavoratore/ImportoTicket").InnerText, Globalization.CultureInfo.GetCultureInfo("it-IT")))
        Assert.Equal("2025-03-15", doc.SelectSingleNode("//Lavoratore/DataCessazione").InnerText)
    End Sub

    ' FUNZ=11 reads a sheet through a saved schema (sheet column -> employer -2, employee -1 or DP) and writes the
    ' statements it makes for each row to the log named after the sheet (beside the program), as the code does.
    <Fact>
    Public Sub Funz11_ScriveNelLogLeIstruzioniDelloSchema()
        Esegui("APWGEN", "INSERT INTO T_CampiDP (IDDP, Deco, Campo, Tipo, Lung) VALUES (11, 'Codice fiscale', 'Cofi', 'CF', 16)")
        ' Schema 7 of employer 11 maps the sheet columns to employer (-2), employee (-1) and DP
        ' 11.
        Esegui("APWCORRENTE", "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Descri, DP) VALUES (11, 7, 1, 'Ditta', -2), (11, 7, 2, 'Matricola', -1), (11, 7, 3, 'CF', 11)")
        ' The sheet row names employer 93, a different employer from EROG 11 whose schema is used.
        Dim file As String = Foglio("schema11.xlsx", {New Object() {"Ditta", "Matricola", "CF"}, New Object() {93, 1, "RSSMRA80A01H501U"}})
        Dim fatto As Boolean = False

        AvviaInterno("FUNZ=11 EROG=11", Sub(f)
                                             If Not fatto AndAlso f.GetType.Name = "frmXLSEsegui" AndAlso f.Visible Then
                                                 fatto = True
                                                 CType(Controllo(f, "txtPercorso"), Windows.Forms.Control).Text = file
                                                 CType(Controllo(f, "txtCodiceSchema"), Windows.Forms.Control).Text = "7"
                                                 ' The extended log is ticked before the buttons are
                                                 ' pressed.
                                                 CType(Controllo(f, "chkLogEsteso"), Windows.Forms.CheckBox).Checked = True
                                                 ' Button 4 is pressed before buttons 1 and 2.
                                                 Premi(f, 4)
                                                 Premi(f, 1)
                                                 Premi(f, 2)
                                             ElseIf f.Modal AndAlso f.GetType.Name <> "frmXLSEsegui" Then
                                                 f.Close()
                                             End If
                                         End Sub)

        ' Main runs inside this process, so StartupPath is this process's own folder. The log is
        ' named after the sheet: schema11.xlsx gives schema11.log.
        Dim log As String = System.IO.File.ReadAllText(Path.Combine(Windows.Forms.Application.StartupPath, "schema11.log"))
        Assert.Contains("CREAZIONE EROGANTE 93", log)
        ' The statement is matched exactly, including its double spaces.
        Assert.Contains("UPDATE Z_AnaDP  SET Cofi = 'RSSMRA80A01H501U'  WHERE CodErogante = 93 AND CodDipendente = 1", log)
        Assert.Contains("EXEC UP_IndirizziMigraDipendente 93, 1, ", log)
    End Sub

    ' FUNZ=11 runs the statements it makes for a row of a new employer and employee: both are created, the
    ' mapped DP 13 (tax code) updates the employee and DP 150 gets its text value.
    <Fact>
    Public Sub Funz11_EsegueLeIstruzioniDelloSchema()
        Esegui("APWGEN", "INSERT INTO T_CampiDP (IDDP, Deco, Campo, Tipo, Lung) VALUES (13, 'Codice fiscale', 'Cofi', 'CF', 16)")
        ' DP 150 receives text and DP 1500 a number; DP 13 is mapped to Cofi through T_CampiDP.
        Esegui("APWCORRENTE", "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Descri, DP) VALUES (13, 9, 1, 'Ditta', -2), (13, 9, 2, 'Matricola', -1), (13, 9, 3, 'CF', 13), (13, 9, 4, 'Note', 150), (13, 9, 5, 'Ore', 1500)")
        ' 12.5 goes into the cell as a number, and the text values as text.
        Dim file As String = Foglio("esegui11.xlsx", {New Object() {"Ditta", "Matricola", "CF", "Note", "Ore"}, New Object() {95, 1, "BNCLRA85B41F205X", "PART TIME", 12.5}})
        Dim fatto As Boolean = False

        AvviaInterno("FUNZ=11 EROG=13", Sub(f)
                                             If Not fatto AndAlso f.GetType.Name = "frmXLSEsegui" AndAlso f.Visible Then
                                                 fatto = True
                                                 CType(Controllo(f, "txtPercorso"), Windows.Forms.Control).Text = file
                                                 CType(Controllo(f, "txtCodiceSchema"), Windows.Forms.Control).Text = "9"
                                                 Premi(f, 4)
                                                 Premi(f, 1)
                                                 Premi(f, 2)
                                             ElseIf f.Modal AndAlso f.GetType.Name <> "frmXLSEsegui" Then
                                                 f.Close()
                                             End If
                                         End Sub)

        ' Employer 95, named only in the sheet, exists after the run.
        Assert.Equal(1, CInt(Leggi("APWCORRENTE", "SELECT COUNT(*) FROM G_AnaErog WHERE CodErogante = 95")))
        Assert.Equal("BNCLRA85B41F205X", CStr(Leggi("APWCORRENTE", "SELECT Cofi FROM Z_AnaDP WHERE CodErogante = 95 AND CodDipendente = 1")))
        Assert.Equal("PART TIME", CStr(Leggi("APWCORRENTE", "SELECT ValoreDP FROM Z_TestiDP_Per WHERE CodErogante = 95 AND CodDipendente = 1 AND CodDP = 150")))
        ' The number 12.5 from the sheet ends up in Z_NumDP_Per.
        Assert.Equal(12.5, CDbl(Leggi("APWCORRENTE", "SELECT ValoreDP FROM Z_NumDP_Per WHERE CodErogante = 95 AND CodDipendente = 1 AND CodDP = 1500")))
    End Sub

    ' FUNZ=11: the schema's code and name are typed into their boxes and Salva schema saves the sheet's columns
    ' mapped on the grid under them (Z_TabPersonaliEx).
    <Fact>
    Public Sub Funz11_SalvaLoSchemaConCodiceENomeScritti()
        Esegui("APWGEN", "INSERT INTO T_CampiDP (IDDP, Deco, Campo, Tipo) VALUES (12, 'Sesso', 'Sess', 'C')")
        Dim file As String = Foglio("salva11.xlsx", {New Object() {"Ditta", "Matricola"}, New Object() {94, 1}})
        Dim fatto As Boolean = False

        AvviaInterno("FUNZ=11 EROG=12", Sub(f)
                                             If Not fatto AndAlso f.GetType.Name = "frmXLSEsegui" AndAlso f.Visible Then
                                                 fatto = True
                                                 CType(Controllo(f, "txtPercorso"), Windows.Forms.Control).Text = file
                                                 ' CaricaStrutturaExcel is public, so GetMethod finds
                                                 ' it without flags. It fills the grid from the
                                                 ' sheet's columns.
                                                 f.GetType.GetMethod("CaricaStrutturaExcel").Invoke(f, Nothing)
                                                 Dim griglia = CType(Controllo(f, "Grid1"), C1.Win.FlexGrid.C1FlexGrid)
                                                 ' Typed in the grid's DP cells (text), and into the boxes, which a user reaches only when they take the cursor.
                                                 griglia(1, "DP") = "-2"
                                                 griglia(2, "DP") = "-1"
                                                 For Each campo In {"txtCodiceSchema", "txtNomeSchema"}
                                                     Dim casella = CType(Controllo(f, campo), Windows.Forms.Control)
                                                     ' Focus returns False when the box cannot take the
                                                     ' cursor; in that case nothing is typed and the
                                                     ' asserts below fail.
                                                     If casella.Focus() Then casella.Text = If(campo = "txtCodiceSchema", "8", "ANAGRAFICA")
                                                 Next
                                                 ' Button 3, Salva schema, is pressed before button
                                                 ' 2.
                                                 Premi(f, 3)
                                                 Premi(f, 2)
                                             ElseIf f.Modal AndAlso f.GetType.Name <> "frmXLSEsegui" Then
                                                 f.Close()
                                             End If
                                         End Sub)

        ' Both sheet columns are saved under schema 8 together with the name typed.
        Assert.Equal(2, CInt(Leggi("APWCORRENTE", "SELECT COUNT(*) FROM Z_TabPersonaliEx WHERE CodErogante = 12 AND IDTab = 8 AND Tito = 'ANAGRAFICA'")))
        Assert.Equal(-1, CInt(Leggi("APWCORRENTE", "SELECT DP FROM Z_TabPersonaliEx WHERE CodErogante = 12 AND IDTab = 8 AND Descri = 'Matricola'")))
    End Sub

    ' FUNZ=6 opens the event log of the program (application 100) for a user of level 1 or 2: its events are listed.
    <Fact>
    Public Sub Funz6_MostraIlRegistroEventi()
        ' One event for user 20 in application 100, which the log of this run is expected to list.
        Esegui("APWGEN", "INSERT INTO E_RegistroEventi (IDUtente, IDEvento, Descrizione, IDApplicazione, Errore, DB) VALUES (20, 23, 'Evento di prova 6', 100, 0, 1)")
        Dim righe As Integer = -1

        AvviaInterno("FUNZ=6", Sub(f)
                                    ' righe starts at -1, so only the first visible pass counts
                                    ' the rows and closes the form.
                                    If f.GetType.Name = "frmRegistroEventi" AndAlso f.Visible AndAlso righe < 0 Then
                                        ' The grid's first row is left out of the count; one event
                                        ' row is expected.
                                        righe = CType(Controllo(f, "Grid"), C1.Win.FlexGrid.C1FlexGrid).Rows.Count - 1
                                        f.Close()
                                    End If
                                End Sub)

        Assert.Equal(1, righe)
    End Sub

    ' FUNZ=16 imports from ArchiviGen.jag only the groups that W_Versione.VersioneImp still lacks (below 326110: the
    ' tables, not the bank codes) and raises VersioneImp to VERPROG.
    <Fact>
    Public Sub Funz16_ImportaLeTabelleCheMancanoAllaVersione()
        Dim cartella As String = NuovaCartella("jag16")
        ' W_Versione is emptied, so the single row inserted is the one the program reads and
        ' raises.
        Esegui("APWGEN", "DELETE FROM W_Versione")
        ' VersioneImp 326100 lies below the 326110 level.
        Esegui("APWGEN", "INSERT INTO W_Versione (Versione, VersioneImp) VALUES (24.1, 326100)")
        Esegui("APWGEN", "INSERT INTO T_AbiCab (ABI, CAB, BANCA) VALUES ('01016', '01600', 'BANCA SEDICI')")
        Esegui("APWGEN", "INSERT INTO T_TabEmensCodAtt (Codice, Descri) VALUES ('16', 'ATTIVITA SEDICI')")
        Dim finito As Boolean
        ' FUNZ=15 exports both groups, so the file holds the activity code and the bank code
        ' alike.
        Avvia("IDU=20 FUNZ=15 PERCORSO=" & cartella, finito)
        Esegui("APWGEN", "DELETE FROM T_AbiCab WHERE ABI = '01016'")
        Esegui("APWGEN", "DELETE FROM T_TabEmensCodAtt WHERE Codice = '16'")

        ' VERPROG=326200 is the value VersioneImp is expected to take.
        Avvia("IDU=20 FUNZ=16 VERPROG=326200 PERCORSO=" & cartella, finito)

        ' VersioneImp is read before the cleanup below deletes the row.
        Dim versioneImp As Integer = CInt(Leggi("APWGEN", "SELECT VersioneImp FROM W_Versione"))
        ' The other tests put in their own version row.
        Esegui("APWGEN", "DELETE FROM W_Versione")
        Assert.True(finito)
        Assert.Equal("ATTIVITA SEDICI", CStr(Leggi("APWGEN", "SELECT Descri FROM T_TabEmensCodAtt WHERE Codice = '16'")))
        ' The bank code stays deleted: that group was not imported again.
        Assert.Equal(0, CInt(Leggi("APWGEN", "SELECT COUNT(*) FROM T_AbiCab WHERE ABI = '01016'")))
        Assert.Equal(326200, versioneImp)
    End Sub

    ' FUNZ=18 with ANNO puts back from ArchiviGen.jag the municipal rates of that year as FUNZ=15 with the same ANNO
    ' writes them (Versione from <year>000 on).
    <Fact>
    Public Sub Funz15_Poi18_ReimportaLeAliquoteDellAnno()
        Dim cartella As String = NuovaCartella("jag18")
        Esegui("APWGEN", "DELETE FROM W_Versione")
        Esegui("APWGEN", "INSERT INTO W_Versione (Versione, VersioneImp) VALUES (24.1, 326110)")
        ' Version 2024001 lies at or above 2024000 for ANNO=2024.
        Esegui("APWGEN", "INSERT INTO CO_Aliquote (Codice, Versione) VALUES ('H501', '2024001')")
        Dim finito As Boolean
        Avvia("IDU=20 FUNZ=15 ANNO=2024 PERCORSO=" & cartella, finito)
        Esegui("APWGEN", "DELETE FROM CO_Aliquote WHERE Codice = 'H501'")

        Avvia("IDU=20 FUNZ=18 ANNO=2024 PERCORSO=" & cartella, finito)

        ' The version row is deleted before the asserts, so a failing assert does not leave it
        ' behind.
        Esegui("APWGEN", "DELETE FROM W_Versione")
        Assert.True(finito)
        Assert.Equal(1, CInt(Leggi("APWGEN", "SELECT COUNT(*) FROM CO_Aliquote WHERE Codice = 'H501' AND Versione = '2024001'")))
    End Sub

    ' FUNZ=19 copies the employers of ELENCOEROG to the history catalog under PERIODO (UP_Storicizza) and, for the
    ' annual copy (YYYY20) with AZZERA, resets the previous year (UP_AzzeraAnnoPrecedente_2025); both are logged.
    <Fact>
    Public Sub Funz19_CopiaLoStoricoEAzzeraLAnnoPrecedente()
        ' The month row of employer 19.
        Esegui("APWCORRENTE", "INSERT INTO Z_AusMeseTab (CodErogante, Dat1) VALUES (19, '01/12/2024')")
        Esegui("APWCORRENTE", "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Cofi) VALUES (19, 1, 'VERDI', 'VRDGNN80A01H501X')")
        ' F8 and F10 start at 0, and F10 is expected to be set after the reset.
        Esegui("APWCORRENTE", "INSERT INTO Z_ControlloStato (CodErogante, F8, F10) VALUES (19, 0, 0)")
        Dim finito As Boolean

        ' ELENCOEROG takes employer codes as three digits. PERIODO 201520 has 20 in place of the
        ' month, the annual form, so with AZZERA=1 the reset runs as well.
        Avvia("IDU=20 FUNZ=19 ELENCOEROG=019 PERIODO=201520 AZZERA=1", finito, 60)

        Assert.True(finito)
        ' The employee row appears in the history catalog under AnnoMese 201520.
        Assert.Equal("VRDGNN80A01H501X", CStr(Leggi("APWSTORICO", "SELECT Cofi FROM Z_AnaDP WHERE AnnoMese = '201520' AND CodErogante = 19")))
        Assert.True(CBool(Leggi("APWCORRENTE", "SELECT F10 FROM Z_ControlloStato WHERE CodErogante = 19")))
        ' One event of ID 229 is logged for employer 19 with no error.
        Assert.Equal(1, CInt(Leggi("APWGEN", "SELECT COUNT(*) FROM E_RegistroEventi WHERE IDEvento = 229 AND C1 = 19 AND Errore = 0")))
    End Sub

End Class
