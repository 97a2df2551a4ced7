Imports System.Reflection

''' <summary>
''' Runs APPAgibilita in this process as its own start does: Main reads this process's command line and the
''' server from the setting ALAPAGPLUS\Settings\Server (written here from AGIB_SERVER when given). Every dialog
''' that opens (message boxes, the import log) is written to the output and closed, so a run needs no hand at
''' the keyboard (AGIB_SI: the question answered Si; AGIB_FILE: the file a file dialog opens); AGIB_SCENA
''' ("Class.Method") names a Shared Sub(Form) of this assembly that works the program's window once it shows,
''' then the window is closed. The tests start this as a child process, since
''' the program ends its process (End) and reads its files beside its exe (Modelli, logs).
''' </summary>
Public Module Avvio

    <STAThread>
    Sub Main()
        Dim server As String = Environment.GetEnvironmentVariable("AGIB_SERVER")
        If Not String.IsNullOrEmpty(server) Then SaveSetting("ALAPAGPLUS", "Settings", "Server", server)
        Dialoghi.Avvia(Sub(testo) Console.WriteLine("DIALOGO: " & testo))
        Dim scena As String = Environment.GetEnvironmentVariable("AGIB_SCENA")
        If Not String.IsNullOrEmpty(scena) Then Scene.Avvia(scena)
        ModuloProgramma.GetMethod("Main", BindingFlags.Public Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>The program's mdlMain (a Friend module).</summary>
    Friend ReadOnly Property ModuloProgramma As Type
        Get
            Return GetType(APPAgibilita.frmMain).Assembly.GetType("APPAgibilita.mdlMain", True)
        End Get
    End Property

    ''' <summary>A value that Main read from the command line (a field of mdlMain).</summary>
    Friend Function Globale(ByVal nome As String) As Object
        Return ModuloProgramma.GetField(nome).GetValue(Nothing)
    End Function

End Module

''' <summary>
''' Answers the program's modal dialogs: a timer on the UI thread closes each one (a message box answers
''' Cancel, so "No" to its questions, but Si to the one that holds AGIB_SI; a file dialog opens AGIB_FILE, typed
''' in its name box) and hands its text on.
''' </summary>
Friend Module Dialoghi

    Private WithEvents Timer As Timer
    Private Registra As Action(Of String)

    Sub Avvia(ByVal registra As Action(Of String))
        Dialoghi.Registra = registra
        Timer = New Timer With {.Interval = 100}
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Registra?.Invoke(f.Text & " | " & TestoDi(f))
                Dim si As String = Environment.GetEnvironmentVariable("AGIB_SI"), foglio As String = Environment.GetEnvironmentVariable("AGIB_FILE")
                If TypeOf f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f) Is FileDialog AndAlso foglio <> "" Then
                    f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = foglio
                    CType(f.AcceptButton, Button).PerformClick()
                ElseIf si <> "" AndAlso TestoDi(f).Contains(si) Then
                    f.DialogResult = DialogResult.Yes
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    ' The text a dialog shows: the message of a message box, or the text of its controls.
    Private Function TestoDi(ByVal f As Form) As String
        Dim campo As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If campo IsNot Nothing Then Return CStr(campo.GetValue(f))
        Return String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
    End Function

End Module

''' <summary>Works the program's main window once with the named Sub, then closes it.</summary>
Friend Module Scene

    Private WithEvents Timer As Timer
    Private Azione As MethodInfo

    Sub Avvia(ByVal nome As String)
        Dim punto As Integer = nome.LastIndexOf("."c)
        Azione = GetType(Scene).Assembly.GetType("APPAgibilita.Tests." & nome.Substring(0, punto), True).GetMethod(nome.Substring(punto + 1))
        Timer = New Timer With {.Interval = 200}
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso Not x.Modal)
        If f Is Nothing Then Return
        Timer.Stop()
        Try
            Azione.Invoke(Nothing, {f})
        Catch ex As TargetInvocationException
            Console.WriteLine("SCENA: " & ex.InnerException.ToString())
        End Try
        f.Close()
    End Sub

End Module
