' Loads every ZTabSerDatis row for one CodErogante into a list, opening a new context per call on
' the connection string kept from the constructor.
Imports SyriVio
Imports SyriVio.Models

Public Class clsTabSerDati

    Private m_ConnString As String

    Public Sub New(ConnString As String)
        m_ConnString = ConnString
    End Sub

    Public Function CaricaTabSerDati(CodErogante As Integer) As List(Of ZTabSerDati)
        Dim TNuovi As New List(Of ZTabSerDati)

        Try

            Using ctx As New APWCORRENTEContext(m_ConnString)
                TNuovi = ctx.ZTabSerDatis.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList
            End Using
        Catch ex As Exception
            ' The error is handed to GestisciErrore, and the method still returns the empty list
            ' created above.
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "clsTabSerDati.CaricaTabSerDati")
        End Try
        Return TNuovi
    End Function

End Class
