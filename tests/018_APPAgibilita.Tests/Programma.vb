Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports TestSupport
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests' side: the SQL Server stand-in (catalogs from db/), and a run of the program as its own process
''' (this assembly's Avvio) with a command line, the stand-in as its server and a scene that works its window.
''' </summary>
Friend Module Programma

    Friend ReadOnly Property CsGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Friend ReadOnly Property CsLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    Sub Esegui(ByVal cs As String, ByVal ParamArray comandi() As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each sql As String In comandi
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A user whose working database is APWCORRENTE.</summary>
    Sub CreaUtente(ByVal idUtente As Integer)
        Esegui(CsGen, "DELETE FROM A_Utenti WHERE IDUtente = " & idUtente,
               "INSERT INTO A_Utenti (IDUtente, UserName, Livello, Inibito, DBLavoro) VALUES (" & idUtente & ", 'prova" & idUtente & "', 903, 0, 'APWCORRENTE')")
    End Sub

    Function NuovaCartella() As String
        Dim c As String = Path.Combine(Path.GetTempPath(), "agib" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(c)
        Return c
    End Function

    ''' <summary>The folder of this assembly, the program's exe folder in a run.</summary>
    Function CartellaProgramma() As String
        Return Path.GetDirectoryName(New Uri(GetType(Programma).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>
    ''' Runs the program with the command line and, when given, the stand-in as its server and a scene; returns
    ''' what the run wrote (the dialogs it answered) once the program has ended by itself. With si the question
    ''' that holds it is answered Si and xdg-open writes "XDG-OPEN: its argument"; foglio is what a file dialog opens.
    ''' </summary>
    Function Lancia(ByVal comando As String, Optional ByVal scena As String = "", Optional ByVal si As String = "", Optional ByVal foglio As String = "") As String
        Dim exe As String = Path.Combine(CartellaProgramma(), "018_APPAgibilita.Tests.exe")
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ """ & comando & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = CartellaProgramma()}
        ' the program's settings go to a home of its own
        Dim casa As String = NuovaCartella()
        psi.EnvironmentVariables("HOME") = casa
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("AGIB_SI") = si
        psi.EnvironmentVariables("AGIB_FILE") = foglio
        If si <> "" Then
            File.WriteAllText(Path.Combine(casa, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""XDG-OPEN: $1""" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(casa, "xdg-open") & """").WaitForExit()
            psi.EnvironmentVariables("PATH") = casa & ":" & Environment.GetEnvironmentVariable("PATH")
        End If
        If scena <> "" Then
            psi.EnvironmentVariables("AGIB_SERVER") = SqlStandIn.Shared.Server
            psi.EnvironmentVariables("AGIB_SCENA") = scena
        End If
        Using p As Process = Process.Start(psi)
            Dim uscita = p.StandardOutput.ReadToEndAsync()
            Dim errori = p.StandardError.ReadToEndAsync()
            Dim finito As Boolean = p.WaitForExit(120000)
            If Not finito Then p.Kill()
            p.WaitForExit()
            Directory.Delete(casa, True)
            Assert.True(finito, "the program did not end: " & uscita.Result & errori.Result)
            Assert.DoesNotContain("SCENA: ", uscita.Result)
            Return uscita.Result
        End Using
    End Function

    ' ---- for the scenes, inside the run ----

    ''' <summary>A control of the window by name.</summary>
    <Extension>
    Function Trova(Of T As Control)(ByVal f As Control, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>Presses a toolbar button as the mouse does: the toolbar answers MouseUp.</summary>
    Sub Premi(ByVal tasto As Control)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tasto, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

End Module
