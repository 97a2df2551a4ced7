Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports TestSupport
Imports Xunit

' FUNZ=14 (F24 import from Entratel files) as the README starts it, with Main run inside the test so that its file
' dialog is answered as a user does: the file's name typed, Open pressed. Message boxes are read and closed.
Public Class F24ImportTests

    ''' <summary>
    ''' All connections of the class come from this one shared SqlStandIn, and so does the server
    ''' named in Main's arguments.
    ''' </summary>
    Private Shared ReadOnly sql As SqlStandIn = SqlStandIn.Shared

    ''' <summary>
    ''' Opens a fresh connection for each query and returns the first column of the first row, or
    ''' Nothing when there is no row. CDbl and CInt turn Nothing into 0, so a missing row fails the
    ''' asserts by value rather than by throwing.
    ''' </summary>
    Private Shared Function Leggi(ByVal testo As String) As Object
        Using cn As New SqlConnection(sql.ConnectionString("APWCORRENTE"))
            cn.Open()
            Using cmd As New SqlCommand(testo, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A record of the Entratel layout: 1898 characters, blank but for the fields given (position, text).</summary>
    Private Shared Function Record(ParamArray Campi() As (Pos As Integer, Testo As String)) As String
        ' The fields are copied over a record of 1898 blanks at zero-based positions. A field that
        ' runs past the end makes CopyTo throw, and where two fields overlap the later one wins.
        Dim r As Char() = New String(" "c, 1898).ToCharArray()
        For Each c In Campi
            c.Testo.CopyTo(0, r, c.Pos, c.Testo.Length)
        Next
        Return New String(r)
    End Function

    ''' <summary>Runs FUNZ=14 inside the test with the arguments given; the file dialog is answered with File.
    ''' Returns the texts of the message boxes, which are closed.</summary>
    Private Shared Function Importa(ByVal File As String, ByVal argomenti As String) As List(Of String)
        Dim Messaggi As New List(Of String)
        ' Main runs on a thread of its own in a single-threaded apartment, as Windows Forms
        ' dialogs require. The test thread only waits on Join.
        Dim t As New Thread(Sub()
                                ' Italian culture is set on this thread before Main, so the
                                ' program reads and writes numbers and dates as it would on an
                                ' Italian system.
                                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
                                ' A Windows Forms timer ticks through this thread's message loop.
                                ' That loop keeps running inside a modal dialog or message box, so
                                ' the handler can answer them while Main is blocked.
                                Dim timer As New Windows.Forms.Timer With {.Interval = 300}
                                AddHandler timer.Tick, Sub()
                                                           ' Only visible forms that carry no Tag are handled;
                                                           ' the Tag set below stops a form that was already
                                                           ' answered from being handled again 300 ms later.
                                                           ' ToList copies the collection first, because
                                                           ' closing a form changes it.
                                                           For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList
                                                               Dim d As Form = f
                                                               ' A form with a button reading Open, once its
                                                               ' ampersand access-key mark is removed, is treated
                                                               ' as the file dialog. Any other form is checked for
                                                               ' the message box type.
                                                               Dim Apri = d.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open")
                                                               If Apri IsNot Nothing Then
                                                                   d.Tag = "risposto"
                                                                   ' The file name goes into the dialog's focused
                                                                   ' control. The click is posted with BeginInvoke, so
                                                                   ' the tick handler returns before the dialog closes.
                                                                   d.ActiveControl.Text = File
                                                                   d.BeginInvoke(New Action(AddressOf Apri.PerformClick))
                                                               ElseIf d.GetType.Name = "MessageBoxForm" Then
                                                                   d.Tag = "risposto"
                                                                   ' What is collected is each message box's caption
                                                                   ' (its Text), not its body.
                                                                   Messaggi.Add(d.Text)
                                                                   d.BeginInvoke(New Action(AddressOf d.Close))
                                                               End If
                                                           Next
                                                       End Sub
                                timer.Start()
                                ' Walks up from the test binaries until it reaches the folder
                                ' holding Enterprise.sln. If there is no such folder, Parent
                                ' becomes Nothing and the loop throws.
                                Dim radice As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
                                Do Until IO.File.Exists(Path.Combine(radice.FullName, "Enterprise.sln"))
                                    radice = radice.Parent
                                Loop
                                ' The program's Debug build is loaded into this process. Its
                                ' shared fields therefore live on from one run to the next within
                                ' the same test process.
                                Dim modulo = Reflection.Assembly.LoadFrom(Path.Combine(radice.FullName, "020_APPServiziCoreDesktop", "src", "bin", "Debug", "net48", "APPServiziCoreDesktop.exe")).GetType("APPServiziCoreDesktop.mdlMain")
                                CType(modulo.GetField("Parametri").GetValue(Nothing), IList).Clear()
                                ' A run of its own starts with no errors: those of an earlier run in this process are dropped.
                                DraveRix.Variabili.ListaErrori.Clear()
                                ' The whole argument string is split on single spaces, so no value
                                ' may contain a space. FUNZ=14 is fixed here; argomenti adds the
                                ' employer and the period.
                                modulo.GetMethod("Main").Invoke(Nothing, New Object() {("SRV=" & sql.Server & " DBGEN=APWGEN DBLAV=APWCORRENTE DBSTO=APWSTORICO UID=sa PWD=x IDU=20 FUNZ=14 " & argomenti).Split(" "c)})
                                ' Main returns only when the program has finished, and only then
                                ' is the timer stopped.
                                timer.Stop()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ' Because the thread is a background one, a run still going after two minutes fails this
        ' assert without keeping the process alive.
        Assert.True(t.Join(TimeSpan.FromMinutes(2)))
        ' Messaggi is filled on the worker thread and read only after Join has returned.
        Return Messaggi
    End Function

    ' The sheet total (Sald, M record) and the tax row (V record) are amounts in cents.
    <Fact>
    Public Sub Funz14_ImportaIlFoglioConGliImportiInEuro()
        Using cn As New SqlConnection(sql.ConnectionString("APWCORRENTE"))
            cn.Open()
            ' Employer 14 gets the same PiCf that the M record carries below, which is what makes
            ' the sheet its own.
            Call New SqlCommand("INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (14, 'ENTRATEL SRL', '01234567890')", cn).ExecuteNonQuery()
        End Using
        Dim Zeri As String = New String("0"c, 15)
        ' Amounts are 15-digit texts in cents: 000000000474500 is 474500 cents, which is read back
        ' as 4745.0 euro. The remaining amount positions get 15 zeros rather than blanks.
        Dim Versamento As New List(Of (Integer, String)) From {(0, "V"), (104, "1001"), (124, "0003"), (128, "2025"), (132, "000000000474500"), (147, Zeri),
            (452, "000000000474500"), (467, Zeri), (483, "000000000474500"), (766, Zeri), (781, Zeri), (797, Zeri), (988, Zeri), (1003, Zeri), (1019, Zeri),
            (1324, Zeri), (1339, Zeri), (1355, Zeri), (1526, Zeri), (1541, Zeri), (1557, Zeri), (1696, Zeri), (1711, Zeri), (1727, Zeri)}
        ' Four 4-digit zero fields, 67 characters apart: at 498, 565, 632 and 699.
        For i As Integer = 0 To 3 : Versamento.Add((498 + i * 67, "0000")) : Next
        ' Three 5-digit zero fields, 52 characters apart: at 1370, 1422 and 1474.
        For i As Integer = 0 To 2 : Versamento.Add((1370 + i * 52, "00000")) : Next
        Dim File As String = Path.Combine(Path.GetTempPath(), "F24_" & Guid.NewGuid.ToString("N") & ".txt")
        ' Records are written in the order A, M, V, Z. A holds F24A0 at position 15; M holds the
        ' taxpayer code at position 1 and the sheet total, the same 474500 cents, at 1872.
        IO.File.WriteAllLines(File, {Record((0, "A"), (15, "F24A0")), Record((0, "M"), (1, "01234567890"), (1872, "000000000474500")), Record(Versamento.ToArray), Record((0, "Z"))})

        ' EROG picks the employer the sheet is matched against and PERIODO the month. The Peri key
        ' checked below is that period with day 01 appended.
        Dim Messaggi As List(Of String) = Importa(File, "EROG=14 PERIODO=202503")

        ' An empty list means that no message box appeared during the import.
        Assert.Empty(Messaggi)
        ' The sheet total and the tax row for code 1001 both come back as 474500 cents divided by
        ' 100.
        Assert.Equal(4745.0, CDbl(Leggi("SELECT Sald FROM F_F24Gen WHERE CodErogante = 14 AND Peri = '20250301'")))
        Assert.Equal(4745.0, CDbl(Leggi("SELECT ImDe FROM F_F24Erario WHERE CodErogante = 14 AND Peri = '20250301' AND CoTr = '1001'")))
    End Sub

    ' A sheet whose M record names another taxpayer is not the chosen employer's: its V record is skipped, not saved
    ' under the employer.
    <Fact>
    Public Sub Funz14_FoglioDiUnAltroContribuente_NonImportato()
        Using cn As New SqlConnection(sql.ConnectionString("APWCORRENTE"))
            cn.Open()
            ' Employer 15 has PiCf 01234567890, while the M record below names 09876543210, so the
            ' taxpayers do not match.
            Call New SqlCommand("INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (15, 'ENTRATEL DUE SRL', '01234567890')", cn).ExecuteNonQuery()
        End Using
        Dim Zeri As String = New String("0"c, 15)
        Dim Versamento As New List(Of (Integer, String)) From {(0, "V"), (104, "1001"), (124, "0003"), (128, "2025"), (132, "000000000010000"), (147, Zeri)}
        ' The same zero-filled amount positions as in the first test, this time listed one by one.
        For Each p As Integer In {452, 467, 483, 766, 781, 797, 988, 1003, 1019, 1324, 1339, 1355, 1526, 1541, 1557, 1696, 1711, 1727} : Versamento.Add((p, Zeri)) : Next
        For i As Integer = 0 To 3 : Versamento.Add((498 + i * 67, "0000")) : Next
        For i As Integer = 0 To 2 : Versamento.Add((1370 + i * 52, "00000")) : Next
        Dim File As String = Path.Combine(Path.GetTempPath(), "F24_" & Guid.NewGuid.ToString("N") & ".txt")
        ' This M record also has 00000002 at position 17 and a zero total.
        IO.File.WriteAllLines(File, {Record((0, "A"), (15, "F24A0")), Record((0, "M"), (1, "09876543210"), (17, "00000002"), (1872, Zeri)), Record(Versamento.ToArray), Record((0, "Z"))})

        ' The message boxes this run shows are not checked; only what ends up saved is.
        Importa(File, "EROG=15 PERIODO=202504")

        Assert.Equal(0, CInt(Leggi("SELECT COUNT(*) FROM F_F24Erario WHERE CodErogante = 15")))
        ' This check filters on the period alone, so it covers a sheet header of that month saved
        ' under any employer, not only 15.
        Assert.Equal(0, CInt(Leggi("SELECT COUNT(*) FROM F_F24Gen WHERE Peri LIKE '202504%'")))
    End Sub

End Class
