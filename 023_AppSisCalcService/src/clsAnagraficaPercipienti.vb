Imports QUARETROUtility.Utilità

Public Class clsAnagraficaPercipienti

    ''' <summary>
    ''' Holds the result of the most recent Init. It is Nothing until Init has succeeded once.
    ''' </summary>
    Dim dtAna As DataTable
    Dim m_field As String
    '_______________________ Anagrafica Dipendenti con Parametri
    Property AnagraficaDP() As DataTable
        Get
            AnagraficaDP = dtAna
        End Get
        Set(value As DataTable)
            dtAna = value
        End Set
    End Property

    ''' <summary>
    ''' A Percipiente of 0 means all percipienti of the Erogante, and an Ordinamento of 1 selects
    ''' the ordered query. Any other Ordinamento runs no query, so dtAna keeps its previous
    ''' contents.
    ''' </summary>
    Sub Init(ByVal Erogante As Integer, Optional ByVal Percipiente As Integer = 0, Optional ByVal Ordinamento As Integer = 0, Optional ByVal Parametri As String = "", Optional ByVal nrec As Integer = 0)
        Dim rs As New AppEroTableAdapters.Z_AnaDPTableAdapter
        rs.Connection.ConnectionString = scGlobEro

        Try
            Select Case Percipiente
                Case 0

                    Select Case Ordinamento
                        Case 0
                            dtAna = rs.GetData(Erogante)
                        Case 1
                            dtAna = rs.GetData_Ord_Cogd(Erogante)
                    End Select
                Case Else
                    Select Case Ordinamento
                        Case 0
                            dtAna = rs.GetDataByErogPerc(Erogante, Percipiente)
                        Case 1
                            dtAna = rs.GetDataByErogPerc_Ord(Erogante, Percipiente)
                    End Select
            End Select
            ' Parametri is an in-memory DataTable.Select filter expression, not SQL.
            ' CopyToDataTable throws on an empty row set, so when nothing matches, Clone supplies
            ' an empty table with the same columns.
            If Parametri <> "" Then
                Dim righe() As DataRow = dtAna.Select(Parametri)
                If righe.Length > 0 Then
                    dtAna = righe.CopyToDataTable
                Else
                    dtAna = dtAna.Clone
                End If
            End If

        Catch ex As Exception
            ' Errors are only logged, so on failure dtAna keeps its previous contents.
            RegistraErrore("Init - Erogante:" & Erogante & " - Percipiente:" & Percipiente & " - Ordinamento:" & Ordinamento, "clsAnagraficaPercipienti")
        End Try
    End Sub

End Class
