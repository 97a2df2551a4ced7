Imports System.Data

Public Class clsAnagraficaPercipienti
    Private dtAna As DataTable
    Public Property AnagraficaDP() As DataTable
        Get
            Return dtAna
        End Get
        Set(ByVal Value As DataTable)
            dtAna = Value
        End Set
    End Property


    ''' <summary>
    ''' Picks one of four adapter queries. Percipiente 0 loads every percipiente of the erogante,
    ''' and any other value loads only that one; Ordinamento 1 selects the _Ord_Cogd variant and 0
    ''' the plain one. An Ordinamento outside 0 and 1 matches no case and leaves dtAna as it was.
    ''' </summary>
    Public Sub Init(ByVal connectionString As String, ByVal Erogante As Integer, Optional ByVal Percipiente As Integer = 0, Optional ByVal Ordinamento As Integer = 0, Optional ByVal Parametri As String = "", Optional ByVal nrec As Integer = 0)
        Dim TappoErogante As String = ""
        Dim m_ta As DataSet1TableAdapters.Z_AnaDPTableAdapter
        m_ta = New DataSet1TableAdapters.Z_AnaDPTableAdapter
        m_ta.Connection.ConnectionString = connectionString
        Try
            Select Case Percipiente
                Case 0
                    Select Case Ordinamento
                        Case 0
                            dtAna = m_ta.GetData(Erogante)
                        Case 1
                            dtAna = m_ta.GetData_Ord_Cogd(Erogante)
                    End Select
                Case Else

                    Select Case Ordinamento
                        Case 0
                            dtAna = m_ta.GetDataByErogPerc(Erogante, Percipiente)
                        Case 1
                            dtAna = m_ta.GetDataByErogPerc_Ord_Cogd(Erogante, Percipiente)
                    End Select
            End Select
            ' Parametri is a DataTable.Select expression applied in memory to the loaded rows.
            ' With no match, dtAna becomes an empty clone with the same columns, because
            ' CopyToDataTable throws on an empty sequence.
            If Parametri <> "" Then
                Dim righe As DataRow() = dtAna.Select(Parametri)
                If righe.Length > 0 Then dtAna = righe.CopyToDataTable Else dtAna = dtAna.Clone
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "Init - Erogante:" & Erogante & " - Percipiente:" & Percipiente & " - Ordinamento:" & Ordinamento & " in " & "clsAnagraficaPercipienti")
        End Try

    End Sub
End Class
