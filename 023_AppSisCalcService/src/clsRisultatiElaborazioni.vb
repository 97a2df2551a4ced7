Imports QUARETROUtility

Public Class clsRisultatiElaborazioni

    ''' <summary>
    ''' Typed results table. After the constructor it holds only the rows that match Parametri.
    ''' </summary>
    Private dtRis As AppEro.Z_TabRisultatiDataTable
    Private m_Field As Object

    Public Property DataTable() As DataTable
        Get
            Return dtRis
        End Get
        Set(ByVal value As DataTable)
            dtRis = value
        End Set
    End Property

    Public Sub New(Erogante As Int32, Optional Percipiente As Int32 = 0, Optional Parametri As String = "")
        Try
            Dim taRis As New AppEroTableAdapters.Z_TabRisultatiTableAdapter, newdtRis As DataTable

            taRis.Connection.ConnectionString = scGlobEro

            ' A Percipiente of 0 loads every result of the erogante. Any other value loads only
            ' that percipiente's rows.
            Select Case Percipiente
                Case 0
                    dtRis = taRis.GetDataByCodErog(Erogante)
                Case Else
                    dtRis = taRis.GetDataByCodErogPerc(Erogante, Percipiente)
            End Select

            If dtRis.Count > 0 Then
                ' Parametri is a DataTable.Select filter expression. The matching rows are copied
                ' out before Clear, then merged back, so dtRis keeps its typed schema with only
                ' the filtered rows. With no match, dtRis ends empty.
                Dim righe As DataRow() = dtRis.Select(Parametri)
                If righe.Length > 0 Then newdtRis = righe.CopyToDataTable Else newdtRis = Nothing
                dtRis.Clear()
                If newdtRis IsNot Nothing Then dtRis.Merge(newdtRis)
            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown, so dtRis may afterwards be Nothing or still
            ' unfiltered.
            RegistraErrore("clsRisultatiElaborazioni NEW - Erogante:" & Erogante & " - Percipiente:" & Percipiente & " - Parametri:" & Parametri, "clsRisultatiElaborazioni")
        End Try
    End Sub

    Public Sub Delete(Erogante As Int32, Percipiente As Int32)
        Try
            ' Calls the de_TabRisultati procedure with 0, then the erogante and percipiente. A
            ' failure is only logged.
            EseguiSQL("EXEC de_TabRisultati 0, " & Erogante & ", " & Percipiente, GlobEro.CreateCommand, False)
        Catch ex As Exception
            RegistraErrore("Delete - Erogante:" & Erogante & " - Percipiente:" & Percipiente, "clsRisultatiElaborazioni")
        End Try
    End Sub

    Private Sub Class_Terminate()
    End Sub
End Class
