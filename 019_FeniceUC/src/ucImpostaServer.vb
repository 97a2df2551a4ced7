Option Strict Off
Option Explicit On

Public Class ucImpostaServer
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"
    ''' <summary>
    ''' Product name set by Init and used as the application name for the Settings/Server value in
    ''' both GetSetting and SaveSetting, so Init must run before any button press.
    ''' </summary>
    Private m_NomeProdotto As String
#End Region

#Region "Componenti grafici"

    Public Event OK()
    Public Event Chiudi()

#End Region

#Region "procedure pubbliche"

    Public Sub Init(ByVal nomeProdotto As String)

        m_NomeProdotto = nomeProdotto
        Dim serverName As String

        Call Me.Pulsantiera.Init({}, {4, 4}, {My.Resources.OK24, My.Resources.Cancel24}, {"Imposta il server selezionato", "Annulla l'operazione"}, {"OK", "Annulla"}, 91, 0, 51)

        ' Reads the server saved by SetGetSetupServer on an earlier OK; when none is saved, an
        ' empty string is passed on.
        serverName = GetSetting(m_NomeProdotto, "Settings", "Server", "")
        Call Me.cntServer.CaricaListaServer(serverName)

    End Sub

#End Region

#Region " procedure private "
    Private Sub SetGetSetupServer()
        SaveSetting(m_NomeProdotto, "Settings", "Server", Me.cntServer.NomeServer)
    End Sub

#End Region

#Region " gestione eventi controlli "

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                Call SetGetSetupServer()
                RaiseEvent OK()
            ' Closing leaves the stored server as it was.
            Case 2
                RaiseEvent Chiudi()
        End Select
    End Sub

#End Region

End Class
