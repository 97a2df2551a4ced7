Imports System.Reflection

''' <summary>
''' Runs APPAgibilita in this process as its own start does: Main reads this process's command line. Every
''' dialog that opens (message boxes, the import log) is written to the output and closed, so a run needs no
''' hand at the keyboard. The tests start it as a child process, since the program may end the process (End).
''' </summary>
Public Module Avvio

    <STAThread>
    Sub Main()
        Dialoghi.Avvia(Sub(testo) Console.WriteLine("DIALOGO: " & testo))
        ModuloProgramma.GetMethod("Main", BindingFlags.Public Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>The program's mdlMain (a Friend module).</summary>
    Friend ReadOnly Property ModuloProgramma As Type
        Get
            Return GetType(APPAgibilita.frmMain).Assembly.GetType("APPAgibilita.mdlMain", True)
        End Get
    End Property

End Module

''' <summary>
''' Answers the program's modal dialogs: a timer on the UI thread closes each one (a message box answers
''' Cancel, so "No" to its questions) and hands its text on.
''' </summary>
Friend Module Dialoghi

    Private WithEvents Timer As Timer
    Private Registra As Action(Of String)

    ''' <summary>Starts answering on the calling (UI) thread.</summary>
    Sub Avvia(ByVal registra As Action(Of String))
        Dialoghi.Registra = registra
        If Timer IsNot Nothing Then Timer.Dispose()
        Timer = New Timer With {.Interval = 100}
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Registra?.Invoke(f.Text & " | " & TestoDi(f))
                f.Close()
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
