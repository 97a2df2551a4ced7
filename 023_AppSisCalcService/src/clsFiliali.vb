' Caches the branch table of one erogante, loaded in the constructor together with its lowest and
' highest branch code, and maps a branch code to its Main value. Code 0 is not looked up in the
' branch table; it is answered from the first row of the clsAnagraficaEroganti data table built
' for the same erogante.
Imports System.Data.SqlClient
Imports APWUtility
Public Class clsFiliali

    Private dtFiliali As AppEro.Z_TabFilialiDataTable
    Private m_minFiliali As Integer
    Private m_maxFiliali As Integer
    Private m_Erogante As Integer

    Public Property MinFiliali() As Integer
        Set(ByVal value As Integer)
            m_minFiliali = value
        End Set
        Get
            Return m_minFiliali
        End Get
    End Property

    Public Property MaxFiliali() As Integer
        Set(ByVal value As Integer)
            m_maxFiliali = value
        End Set
        Get
            Return m_maxFiliali
        End Get
    End Property

    Public Property Filiali() As DataTable
        Get
            Return dtFiliali
        End Get
        Set(ByVal value As DataTable)

        End Set
    End Property

    Public Function FilialeINPS(ByVal Codice As Integer) As String
        FilialeINPS = ""
        Try
            If Codice = 0 Then
                Dim objAnagEroganti As New clsAnagraficaEroganti(m_Erogante, 0, "", "")
                ' Only the first row is read, and the result stays empty when that table has no
                ' rows.
                If objAnagEroganti.dataTable.Rows.Count() > 0 Then FilialeINPS = Trim(Nz(objAnagEroganti.dataTable.Rows(0).Item("Main"), "", True))
                objAnagEroganti = Nothing
            Else
                For f As Integer = 0 To dtFiliali.Rows.Count - 1
                    ' The loop does not stop at a match, so when several rows share a code the
                    ' last one wins; no match leaves the empty string.
                    If dtFiliali.Rows(f).Item("Codice") = Codice Then FilialeINPS = Trim(Nz(dtFiliali.Rows(f).Item("Main"), "", True))
                Next
            End If

        Catch ex As Exception
            RegistraErrore("FilialeINPS - Codice:" & Codice, "clsFiliali")
        End Try
    End Function

    Public Sub New(ByVal Erogante As Integer, Optional ByVal Ordinamento As String = "")
        Try
            Dim da As New AppEroTableAdapters.Z_TabFilialiTableAdapter
            da.Connection.ConnectionString = scGlobEro
            Dim rs As SqlDataReader = Nothing

            m_Erogante = Erogante
            ' The aggregate query returns one row even when the erogante has no branches. In that
            ' case both values come back NULL and pass through Nz with 0 as the fallback.
            EseguiSQLRS("SELECT min(codice) as minimo, max(codice) as massimo FROM z_TabFiliali WHERE CodErogante = " & Erogante, rs, GlobEro.CreateCommand)
            If rs.Read Then
                m_minFiliali = Nz(rs.Item("minimo"), 0, True)
                m_maxFiliali = Nz(rs.Item("massimo"), 0, True)
            End If
            rs.Close()
            ' Loaded after the min/max read. An exception there skips this line and leaves
            ' dtFiliali as Nothing, so FilialeINPS would then fail for non-zero codes and log the
            ' error.
            dtFiliali = da.GetData(Erogante)
        Catch ex As Exception
            ' Ordinamento is used only in this log message, not in either query.
            RegistraErrore("clsFiliali NEW - Erogante:" & Erogante & " - Ordinamento:" & Ordinamento, "clsFiliali")
        End Try
    End Sub

End Class
