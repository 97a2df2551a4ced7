Imports System
Imports SyriVio
Imports SyriVio.Models
Imports System.Collections.Generic
Imports System.Linq
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
''' <summary>
''' Holds only the connection string; each call opens and disposes its own context.
''' </summary>
Public Class clsTabSerDati
    '------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' La classe che nasconde le interazioni con il database che contiene la tabella serie dati
    ''' </summary>
    ''' <remarks></remarks>
    '------------------------------------------------------------------------------------------------------------
    Dim m_ConnString As String

    '------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Costruttore con stringhe di connessione
    ''' </summary>
    ''' <remarks></remarks>
    '------------------------------------------------------------------------------------------------------------
    Sub New(ConnString As String)
        m_ConnString = ConnString
    End Sub

    '------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Carica della tabella serie dati
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '------------------------------------------------------------------------------------------------------------
    Public Function CaricaTabSerDati(CodErogante As Integer) As List(Of ZTabSerDati)
        Dim lst As New List(Of ZTabSerDati)
        Try
            Using db As New APWCORRENTEContext(m_ConnString)
                ' The whole matching set is materialised before the context is disposed. A
                ' provider code with no rows yields an empty list.
                lst = db.ZTabSerDatis.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList()
            End Using
        Catch ex As Exception
            Utilita.GestisciErrore(ex, "clsTabSerDati.CaricaTabSerDati")
        End Try
        ' On failure the error is passed to GestisciErrore and the empty list is returned, so
        ' callers cannot tell a failed read from a provider code with no rows.
        Return lst
    End Function

End Class
