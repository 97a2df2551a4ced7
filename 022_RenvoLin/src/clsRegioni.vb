Imports System.Data

Public Class clsRegioni
    Private dtRegione As DataSet1.CO_RegioniDataTable
    Public Property Regioni() As DataTable
        Get
            Return dtRegione
        End Get
        Set(ByVal Value As DataTable)
            dtRegione = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads every CO_Regioni row through the typed adapter using the given connection string. On
    ''' failure, a message box is shown and Regioni becomes an empty typed table, so callers get
    ''' zero rows instead of Nothing.
    ''' </summary>
    Public Sub InitRegioni(ByVal connectionString As String)
        Dim m_ta As DataSet1TableAdapters.CO_RegioniTableAdapter
        m_ta = New DataSet1TableAdapters.CO_RegioniTableAdapter
        m_ta.Connection.ConnectionString = connectionString

        Try
            dtRegione = m_ta.GetData
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "InitRegioni of " & "clsRegioni")
            dtRegione = New DataSet1.CO_RegioniDataTable
        End Try

    End Sub
End Class
