Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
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

    ''' <summary>
    ''' A left click on a row of a list as the X server hands it to the window (the pointer there, motion, press,
    ''' release), with the Ctrl key held down around it when asked.
    ''' </summary>
    Sub Clicca(ByVal lista As ListBox, ByVal riga As Integer, Optional ByVal ctrl As Boolean = False)
        Dim r As Rectangle = lista.GetItemRectangle(riga), p As New Point(r.X + 10, r.Y + r.Height \ 2)
        Cursor.Position = lista.PointToScreen(p)
        Dim stato As UInteger = If(ctrl, 4UI, 0UI), tastoCtrl As UInteger = XKeysymToKeycode(Schermo, New IntPtr(&HFFE3))
        If ctrl Then InviaX(lista, 2, p, tastoCtrl, 0)
        ' Motion, press and release go out together, nothing handled between (a crossing event from another window,
        ' handled with the button down, would drag the selection).
        InviaX(lista, 6, p, 0, stato, False)
        InviaX(lista, 4, p, 1, stato, False)
        InviaX(lista, 5, p, 1, stato Or 256UI)
        If ctrl Then InviaX(lista, 3, p, tastoCtrl, 4)
    End Sub

    <StructLayout(LayoutKind.Sequential, Size:=192)>
    Private Structure XEvento
        Public type As Integer, serial As IntPtr, send_event As Integer, display As IntPtr, window As IntPtr, root As IntPtr, subwindow As IntPtr, time As IntPtr
        Public x As Integer, y As Integer, x_root As Integer, y_root As Integer, state As UInteger, detail As UInteger, same_screen As Integer
    End Structure
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal nome As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal d As IntPtr) As IntPtr
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (ByVal d As IntPtr, ByVal keysym As IntPtr) As Byte
    Private Declare Function XSendEvent Lib "libX11.so.6" (ByVal d As IntPtr, ByVal w As IntPtr, ByVal propaga As Boolean, ByVal maschera As IntPtr, ByRef e As XEvento) As Integer
    Private Declare Function XSync Lib "libX11.so.6" (ByVal d As IntPtr, ByVal scarta As Boolean) As Integer
    Private ReadOnly Schermo As IntPtr = XOpenDisplay(IntPtr.Zero)

    ' An event (2 KeyPress, 3 KeyRelease, 4 ButtonPress, 5 ButtonRelease, 6 MotionNotify; detail: the keycode or
    ' the button) sent to the control's window, then handled unless asked not to.
    Private Sub InviaX(ByVal c As Control, ByVal tipo As Integer, ByVal p As Point, ByVal dettaglio As UInteger, ByVal stato As UInteger, Optional ByVal gestisci As Boolean = True)
        Dim s As Point = c.PointToScreen(p)
        Dim e As New XEvento With {.type = tipo, .send_event = 1, .display = Schermo, .window = c.Handle, .root = XDefaultRootWindow(Schermo),
            .x = p.X, .y = p.Y, .x_root = s.X, .y_root = s.Y, .state = stato, .detail = dettaglio, .same_screen = 1}
        XSendEvent(Schermo, c.Handle, False, New IntPtr(If(tipo = 6, 64, 1 << (tipo - 2))), e)
        XSync(Schermo, False)
        If Not gestisci Then Return
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

End Module
