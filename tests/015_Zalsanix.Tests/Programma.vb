Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports TestSupport
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests' side: the SQL Server stand-in (catalogs from db/), the program's modules (Friend, reached by
''' reflection), the user and connections that Main sets, and the answers to the program's dialogs.
''' </summary>
Friend Module Programma

    Friend ReadOnly Property CsGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Friend ReadOnly Property Cs As String = SqlStandIn.Shared.ConnectionString("APWZalsaNix")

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

    Function Leggi(ByVal cs As String, ByVal sql As String) As DataTable
        Using da As New SqlDataAdapter(sql, cs)
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function

    ''' <summary>A module of the program (mdlMain, mdlUtility, VarGlob...).</summary>
    Function Modulo(ByVal nome As String) As Type
        Return GetType(Zalsanix.frmMain).Assembly.GetType("Zalsanix." & nome, True)
    End Function

    Function Chiama(ByVal modulo As String, ByVal metodo As String, ByVal ParamArray argomenti() As Object) As Object
        Return Programma.Modulo(modulo).GetMethod(metodo, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, argomenti)
    End Function

    ''' <summary>A handler or member of a form, public or not.</summary>
    Function ChiamaForm(ByVal f As Object, ByVal metodo As String, ByVal ParamArray argomenti() As Object) As Object
        Return f.GetType().GetMethod(metodo, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, argomenti)
    End Function

    ''' <summary>
    ''' What Main sets before it opens frmMain, past the licence check: the server, the connections (the
    ''' program's own CaricaGlobConnString*), the user and the views of Script\CreaVW.sql.
    ''' </summary>
    Sub Prepara()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Dim vg As Type = Modulo("VarGlob")
        vg.GetField("GlobSVR").SetValue(Nothing, SqlStandIn.Shared.Server)
        Chiama("VarGlob", "CaricaGlobConnString")
        Chiama("VarGlob", "CaricaGlobConnStringGen")
        Chiama("VarGlob", "CaricaGlobConnStringAPP")
        Dim u As APWUtility.Strutture.T_Utente = CType(vg.GetField("GlobUtente").GetValue(Nothing), APWUtility.Strutture.T_Utente)
        u.IDUtente = 1
        u.name = "prova"
        u.svr = SqlStandIn.Shared.Server
        u.DBGen = "APWGEN"
        u.DBLav = "APWZalsaNix"
        vg.GetField("GlobUtente").SetValue(Nothing, u)
        ' AggiornaStrutture runs Script\CreaVW.sql from the exe's folder; under the test host that is this folder.
        Using cn As New SqlConnection(u.ConStr)
            cn.Open()
            Chiama("mdlUtility", "EseguiScript", Path.Combine(CartellaProgramma(), "Script", "CreaVW.sql"), "APWZalsaNix", cn)
        End Using
    End Sub

    Function NuovaCartella() As String
        Dim c As String = Path.Combine(Path.GetTempPath(), "zals" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(c)
        Return c
    End Function

    Function CartellaProgramma() As String
        Return Path.GetDirectoryName(New Uri(GetType(Programma).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>Runs the program's start (Avvio) as a child process; returns what it wrote once it ended.</summary>
    Function Lancia() As String
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(CartellaProgramma(), "015_Zalsanix.Tests.exe") & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = CartellaProgramma()}
        Dim casa As String = NuovaCartella()
        psi.EnvironmentVariables("HOME") = casa
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("ZALS_SERVER") = SqlStandIn.Shared.Server
        Using p As Process = Process.Start(psi)
            Dim uscita = p.StandardOutput.ReadToEndAsync()
            Dim errori = p.StandardError.ReadToEndAsync()
            Dim finito As Boolean = p.WaitForExit(120000)
            If Not finito Then p.Kill()
            p.WaitForExit()
            Directory.Delete(casa, True)
            Assert.True(finito, "the program did not end: " & uscita.Result & errori.Result)
            Return uscita.Result
        End Using
    End Function

End Module

''' <summary>
''' Answers the program's modal dialogs: a timer on the UI thread hands each one's text on, lets the test fill
''' and confirm it (Risposta answers True), or else closes it, with Yes where it asks (the user confirms).
''' </summary>
Friend Module Dialoghi

    Private WithEvents Timer As System.Windows.Forms.Timer
    Private Registra As Action(Of String)
    Private Risposta As Func(Of Form, Boolean)

    Sub Avvia(ByVal registra As Action(Of String), Optional ByVal risposta As Func(Of Form, Boolean) = Nothing)
        Dialoghi.Registra = registra
        Dialoghi.Risposta = risposta
        Timer = New System.Windows.Forms.Timer With {.Interval = 100}
        Timer.Start()
    End Sub

    Sub Ferma()
        Timer.Stop()
        Timer.Dispose()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Registra?.Invoke(TestoDi(f))
                If Risposta IsNot Nothing AndAlso Risposta(f) Then Continue For
                ' (Mono's message box gives its Yes button no DialogResult: found by its text there)
                Dim si As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse b.Text = "Yes")
                If si IsNot Nothing Then si.PerformClick() Else f.Close()
            End If
        Next
    End Sub

    ' The message of a message box, or the text of the dialog's controls.
    Private Function TestoDi(ByVal f As Form) As String
        Dim campo As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If campo IsNot Nothing Then Return CStr(campo.GetValue(f))
        Return f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
    End Function

End Module
