Imports System.Reflection

''' <summary>
''' Runs Zalsanix in this process as its own start does: Main reads the server from the setting
''' RalviLorPLUS\Settings\Server (written here from ZALS_SERVER). Every modal dialog that opens is written to the
''' output ("DIALOGO: text") and closed. The tests start this as a child process, since the program ends its
''' process (End).
''' </summary>
Public Module Avvio

    <STAThread>
    Sub Main()
        SaveSetting("RalviLorPLUS", "Settings", "Server", Environment.GetEnvironmentVariable("ZALS_SERVER"))
        Dialoghi.Avvia(Sub(testo) Console.WriteLine("DIALOGO: " & testo))
        Programma.Modulo("mdlMain").GetMethod("Main").Invoke(Nothing, Nothing)
    End Sub

End Module
