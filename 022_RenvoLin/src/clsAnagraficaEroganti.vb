''' <summary>
''' Loads the G_AnaErog rows of one erogante through the typed table adapter when constructed, with
''' the adapter pointed at the given connection string, and exposes them as dataTable. On failure, a
''' message box is shown and dataTable stays Nothing. A table assigned through the setter must be a
''' G_AnaErogDataTable.
''' </summary>
Public Class clsAnagraficaEroganti
    Private dtAE As DataSet1.G_AnaErogDataTable
    Public Property dataTable() As DataTable
        Get
            Return dtAE
        End Get
        Set(ByVal Value As DataTable)
            dtAE = Value
        End Set
    End Property
    Public Sub New(ByVal connectionString As String, ByVal Erogante As Integer)
        Dim TappoErogante As String = ""
        Dim NomeErogante As String = ""
        Try
            Dim m_ta As DataSet1TableAdapters.G_AnaErogTableAdapter
            m_ta = New DataSet1TableAdapters.G_AnaErogTableAdapter
            m_ta.Connection.ConnectionString = connectionString
            dtAE = m_ta.GetDataByErog(Erogante)
            m_ta = Nothing
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "New - Erogante:" & Erogante & " in " & "clsAnagraficaEroganti")
        End Try
    End Sub
End Class
