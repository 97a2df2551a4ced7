' Serves Z_TabMansioni rows for one Erogante code. Init reads the lowest and highest IDMans for
' that code into MinMans/MaxMans, then caches either one row or all rows in dtMansioni.
' TrovaMansione searches that cache in memory, while GetMansione and Delete query the database
' directly through EseguiSQLRS/EseguiSQL on commands from GlobEro. The constructor calls Init, so
' the cache is ready before TrovaMansione or dtTabMansioni are used; Init accepts Parametri but
' does not read it.
Imports APWUtility.Utilità

Public Class clsMansioni
    Private dtMansioni As AppEro.Z_TabMansioniDataTable
    Public Property dtTabMansioni As DataTable
        Get
            Return dtMansioni
        End Get
        Set(value As DataTable)

        End Set
    End Property
    ''' <summary>
    ''' Both stay 0 when the reader returns no row; Nz also maps a null aggregate to 0.
    ''' </summary>
    Private m_min As Integer
    Private m_max As Integer
    Public Property MinMans As Integer
        Get
            Return m_min
        End Get
        Set(value As Integer)
            m_min = value
        End Set
    End Property
    Public Property MaxMans As Integer
        Get
            Return m_max
        End Get
        Set(value As Integer)
            m_max = value
        End Set
    End Property

    Public Sub New(ByVal Erogante As Integer, Optional ByVal IDMans As Integer = 0, Optional ByVal Parametri As String = "")
        Init(Erogante, IDMans, Parametri)

    End Sub
    Public Sub Init(ByVal Erogante As Integer, Optional ByVal IDMans As Integer = 0, Optional ByVal Parametri As String = "")
        Dim tAd As New AppEroTableAdapters.Z_TabMansioniTableAdapter
        tAd.Connection.ConnectionString = scGlobEro

        Dim rs As SqlClient.SqlDataReader = Nothing

        Try
            ' MIN/MAX return a single row even when the Erogante has no rows, with nulls in both
            ' columns, which Nz turns into 0.
            EseguiSQLRS("SELECT min(idmans) as minimo, max(idmans) as massimo FROM z_TabMansioni WHERE CodErogante = " & Erogante, rs, GlobEro.CreateCommand)
            If rs.Read = True Then
                m_min = Nz(rs.Item("minimo"), 0)
                m_max = Nz(rs.Item("massimo"), 0)
            End If
            rs.Close()

            ' An IDMans of 0 means load every row for the Erogante.
            If IDMans <> 0 Then
                dtMansioni = tAd.GetDataByErogIDmans(Erogante, IDMans)
            Else
                dtMansioni = tAd.GetData(Erogante)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function TrovaMansione(ByVal Mansione As Long) As String

        Dim i As Integer = 0
        Dim strRet As String = ""
        Try

            If dtMansioni.Rows.Count > 0 Then
                For i = 0 To dtMansioni.Rows.Count - 1
                    ' Setting i to Count ends the loop after the first match, so the first
                    ' matching row wins. Example: with 5 rows and a match at i=2, i becomes 5,
                    ' Next makes it 6, and the loop exits.
                    If dtMansioni.Rows(i).Item("IDMans") = Mansione Then
                        strRet = dtMansioni.Rows(i).Item("dema")
                        i = dtMansioni.Rows.Count
                    End If
                Next
            Else
                strRet = ""
            End If
        Catch ex As Exception
        End Try
        Return strRet
    End Function
    Public Function GetMansione(ByVal CodErogante As Long, ByVal IDMansione As Long) As String
        Dim strRet As String = ""

        Dim rs As SqlClient.SqlDataReader = Nothing

        Try
            ' A missing row and a null DeMa both give ""; errors are swallowed and also return "".
            EseguiSQLRS("SELECT DeMa FROM Z_TabMansioni WHERE CodErogante = " & CodErogante & " AND IDMans = " & IDMansione, rs, GlobEro.CreateCommand)
            If rs.Read = True Then
                strRet = Nz(rs.Item("dema"), "")
            Else
                strRet = ""
            End If
            rs.Close()
        Catch ex As Exception
        End Try

        Return strRet
    End Function

    Public Sub Delete(ByVal Erogante As Long, ByVal Parametri As String)
        ' "all" in any letter case deletes every row of the Erogante.
        If UCase(Parametri) = "ALL" Then
            EseguiSQL("DELETE FROM z_TabMansioni WHERE CodErogante =" & Erogante, GlobEro.CreateCommand)
        Else
            Dim lista As String = ""
            ' Non-numeric parts are dropped and each kept part is rewritten through CLng. Example:
            ' "3,x, 7" keeps "3" and " 7" and builds "3,7".
            For Each parte As String In Split(Parametri, ",")
                If IsNumeric(parte) Then
                    If lista <> "" Then lista &= ","
                    lista &= CLng(parte)
                End If
            Next
            ' If no part was numeric, no DELETE is issued.
            If lista <> "" Then EseguiSQL("DELETE FROM z_TabMansioni WHERE CodErogante =" & Erogante & " AND IDMans IN(" & lista & ")", GlobEro.CreateCommand)
        End If
    End Sub

End Class
