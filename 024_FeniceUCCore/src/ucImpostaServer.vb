''' <summary>
''' A user control for choosing a server for a named product: it saves the choice in the per-user
''' settings and tells its host through events. Init must run first, since it records the product
''' name, sets up the two buttons and preloads the list with the saved server. Button 1 saves and
''' raises OK; button 2 raises Chiudi without saving.
''' </summary>
Public Class ucImpostaServer

    Public Event OK()

    Public Event Chiudi()

    Private m_NomeProdotto As String

    Public Sub Init(ByVal nomeProdotto As String, ByVal ExePath As String)
        Dim NomeServer As String
        Dim lstButtonPulsantiera As List(Of clsButtonProperty)

        m_NomeProdotto = nomeProdotto
        ' Impostazione pulsantiera
        lstButtonPulsantiera = New List(Of clsButtonProperty) From {
            New clsButtonProperty(1, String.Empty, 5, My.Resources.OK24, "OK", "Imposta il server selezionato"),
            New clsButtonProperty(2, String.Empty, 5, My.Resources.Cancel24, "ANNULLA", "Annulla l'operazione")
        }
        Pulsantiera.Configura(lstButtonPulsantiera, 91, 0, 51)
        ' Reads the "Server" value from the product's "Settings" section; if nothing was saved, it
        ' falls back to an empty string.
        NomeServer = GetSetting(m_NomeProdotto, "Settings", "Server", "")
        cntServer.CaricaListaServer(ExePath, NomeServer)
    End Sub


    Private Sub SetGetSetupServer()
        ' Relies on m_NomeProdotto, which Init sets.
        SaveSetting(m_NomeProdotto, "Settings", "Server", cntServer.NomeServer)
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                SetGetSetupServer()
                RaiseEvent OK()
            Case 2
                RaiseEvent Chiudi()
        End Select

    End Sub

End Class
