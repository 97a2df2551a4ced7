' Loads the status-check record for one CodErogante from the working database, through an Entity
' Framework context built from the connection string given to the constructor. Any error goes to
' GestisciErrore instead of reaching the caller.
Imports SyriVio.Models
Imports FeniceUCCore.GestioneMessaggi
Public Class clsControlloStato
    Private GlobConnStringLav As String

    Sub New(ConnStringLav As String)
        GlobConnStringLav = ConnStringLav
    End Sub

    ''' <summary>
    ''' Carica il record di controllo stato per il CodErogante indicato
    ''' </summary>
    Public Function GetStato(CodErogante As Integer) As ZControlloStato
        Dim Stato As New ZControlloStato
        Try
            Using Entities As New SyriVio.APWCORRENTEContext(GlobConnStringLav)
                ' With no matching row, FirstOrDefault gives Nothing, which replaces the empty
                ' instance; the caller gets that empty instance only when an exception occurs
                ' first.
                Stato = Entities.ZControlloStatos.FirstOrDefault(Function(x) x.CodErogante = CodErogante)
            End Using
        Catch ex As Exception
            GestisciErrore(ex, "clsControlloStato.Init")
        End Try
        Return Stato
    End Function
End Class
