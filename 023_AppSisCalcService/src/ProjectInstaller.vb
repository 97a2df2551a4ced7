' Registers the program as a Windows service. The constructor runs the designer setup, which
' creates a process installer under the LocalService account and a service installer with
' automatic start. It then writes the target host name into the service description.
Imports System.ComponentModel
Imports System.Configuration.Install

<RunInstaller(True)> _
Public Class ProjectInstaller
    Inherits Installer

    ' Richiesto da Progettazione componenti
    Private components As System.ComponentModel.IContainer

    'Installer esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ServiceProcessInstaller1 = New System.ServiceProcess.ServiceProcessInstaller()
        Me.ServiceInstaller1 = New System.ServiceProcess.ServiceInstaller()
        '
        'ServiceProcessInstaller1
        '
        Me.ServiceProcessInstaller1.Account = System.ServiceProcess.ServiceAccount.LocalService
        Me.ServiceProcessInstaller1.Password = Nothing
        Me.ServiceProcessInstaller1.Username = Nothing
        '
        'ServiceInstaller1
        '
        Me.ServiceInstaller1.ServiceName = "ZalberixPagPlus_S"
        Me.ServiceInstaller1.StartType = System.ServiceProcess.ServiceStartMode.Automatic
        '
        'ProjectInstaller
        '
        Me.Installers.AddRange(New System.Configuration.Install.Installer() {Me.ServiceProcessInstaller1, Me.ServiceInstaller1})

    End Sub

    Friend WithEvents ServiceProcessInstaller1 As System.ServiceProcess.ServiceProcessInstaller
    Friend WithEvents ServiceInstaller1 As System.ServiceProcess.ServiceInstaller

    Public Sub New()
        MyBase.New()

        'La chiamata è richiesta da Progettazione.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
        Dim NomeHost As String

        ' An empty NomeServer setting falls back to the machine's own name. IIf evaluates both
        ' arguments, so the setting is read twice whichever branch wins.
        NomeHost = IIf(Settings1.Default.Item("NomeServer") = "", System.Environment.MachineName, Settings1.Default.Item("NomeServer"))
        ServiceInstaller1.Description = "In lavoro su: " & NomeHost
    End Sub

End Class
