Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.Sql
Imports APWUtility.Utilità
''' <summary>
''' Holds, for one erogante, the code range of z_TabQualifiche and readers over its z_TabQualifiche
''' and z_TabTrascodifica rows, plus single-row lookups that open their own connection on every
''' call. GetQualifiche, GetTrascodifica, MinQual and MaxQual only carry loaded data after Init
''' runs.
''' </summary>
Public Class clsCategoria

    ''' <summary>
    ''' rsTQualifiche and rsTTrascodifica are assigned by CaricaQualifiche and CaricaCategorie, and
    ''' stay Nothing until Init or their setters assign them.
    ''' </summary>
    Private rsTQualifiche As SqlDataReader
    Private rsTTrascodifica As SqlDataReader
    ''' <summary>
    ''' No loading method writes m_minCat or m_maxCat, so both stay 0 unless a caller sets MinCat or
    ''' MaxCat.
    ''' </summary>
    Private m_minCat As Integer
    Private m_maxCat As Integer
    Private m_minQual As Integer
    Private m_maxQual As Integer

    Public Property MinCat() As Integer
        Get
            MinCat = m_minCat
        End Get
        Set(ByVal Value As Integer)
            m_minCat = Value
        End Set
    End Property
    Public Property MaxCat() As Integer
        Get
            MaxCat = m_maxCat
        End Get
        Set(ByVal Value As Integer)
            m_maxCat = Value
        End Set
    End Property
    Public Property MinQual() As Integer
        Get
            MinQual = m_minQual
        End Get
        Set(ByVal Value As Integer)
            m_minQual = Value
        End Set
    End Property
    Public Property MaxQual() As Integer
        Get
            MaxQual = m_maxQual
        End Get
        Set(ByVal Value As Integer)
            m_maxQual = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs two queries on one connection: first the MIN/MAX aggregate for the code range, then
    ''' every row of the erogante into rsTQualifiche. Erogante is an Integer, so concatenating it
    ''' puts only digits and a sign into the SQL text.
    ''' </summary>
    Private Sub CaricaQualifiche(ByVal connectionString As String, ByVal Erogante As Integer)
        Dim m_cn As SqlConnection
        'Crea l'oggetto connessione...
        m_cn = New SqlConnection(connectionString)
        Try
            Dim rs As SqlDataReader
            Dim sql As String
            m_cn.Open()
            sql = "SELECT min(codice) as minimo, max(codice) as massimo FROM z_TabQualifiche WHERE CodErogante = " & Erogante
            EseguiSQLRS(sql, rs, m_cn)
            ' An aggregate without GROUP BY returns exactly one row, so Read succeeds even for an
            ' erogante with no qualifiche. MIN and MAX are then NULL, and Nz gets fallback 0.
            ' Codes 3, 7 and 12 give MinQual 3 and MaxQual 12.
            If rs.Read Then
                m_minQual = Nz(rs("minimo"), 0, True)
                m_maxQual = Nz(rs("massimo"), 0, True)
            End If
            ' The reader is closed before the next query because the same connection carries the
            ' second reader.
            rs.Close()
            sql = "SELECT * FROM z_TabQualifiche WHERE CodErogante = " & Erogante
            EseguiSQLRS(sql, rsTQualifiche, m_cn)
            m_cn.Close()
        Catch ex As Exception
            ' Failures are shown in a message box with the erogante and then swallowed, so the
            ' fields keep whatever was assigned before the failure.
            m_cn.Close()
            MsgBox(ex.Message & vbCrLf & "CaricaQualifiche - Erogante:" & Erogante & " of " & "clsCategoria")
        End Try
        m_cn = Nothing
    End Sub
    ''' <summary>
    ''' Returns Descrizione of the first z_TabQualifiche row that matches the erogante and Codice,
    ''' passed through Nz with an empty fallback. No match, or a failed query, returns an empty
    ''' string.
    ''' </summary>
    Private Function CaricaQualifica(ByVal connectionString As String, ByVal Erogante As Integer, ByVal Codice As String) As String
        Dim rs As SqlDataReader = Nothing
        Dim sql As String
        CaricaQualifica = ""
        Dim m_cn As SqlConnection
        'Crea l'oggetto connessione...
        m_cn = New SqlConnection(connectionString)
        Try
            m_cn.Open()
            ' Single quotes in Codice are doubled so the value stays inside the quoted literal;
            ' for example, A'1 is sent as 'A''1'.
            sql = "SELECT * FROM z_TabQualifiche WHERE CodErogante = " & Erogante & " AND Codice = '" & Replace(Codice, "'", "''") & "'"
            EseguiSQLRS(sql, rs, m_cn)
            If rs.Read Then
                CaricaQualifica = Nz(rs("Descrizione"), "", True)
            End If
            rs.Close()
            m_cn.Close()
        Catch ex As Exception
            m_cn.Close()
            MsgBox(ex.Message & vbCrLf & "CaricaQualifica - Erogante:" & Erogante & " - Codice:" & Codice & " of " & "clsCategoria")
        End Try
        m_cn = Nothing
    End Function
    ''' <summary>
    ''' Loads every z_TabTrascodifica row of the erogante into rsTTrascodifica. Unlike
    ''' CaricaQualifiche, it computes no range.
    ''' </summary>
    Private Sub CaricaCategorie(ByVal connectionString As String, ByVal Erogante As Integer)
        Dim rs As SqlDataReader = Nothing
        Dim sql As String
        Dim m_cn As SqlConnection
        'Crea l'oggetto connessione...
        m_cn = New SqlConnection(connectionString)
        Try
            m_cn.Open()
            sql = "SELECT * FROM z_TabTrascodifica WHERE CodErogante = " & Erogante
            EseguiSQLRS(sql, rsTTrascodifica, m_cn)
            m_cn.Close()
        Catch ex As Exception
            m_cn.Close()
            MsgBox(ex.Message & vbCrLf & "CaricaCategorie - Erogante:" & Erogante & " of " & "clsCategoria")
        End Try

        m_cn = Nothing
    End Sub
    ''' <summary>
    ''' Follows the same lookup pattern as CaricaQualifica, but on z_TabTrascodifica: Codice is
    ''' matched against IDli and Deli is returned. It returns an empty string when nothing matches
    ''' or the query fails.
    ''' </summary>
    Private Function CaricaCategoria(ByVal connectionString As String, ByVal Erogante As Integer, ByVal Codice As String) As String
        Dim rs As SqlDataReader = Nothing
        Dim sql As String
        CaricaCategoria = ""
        Dim m_cn As SqlConnection
        'Crea l'oggetto connessione...
        m_cn = New SqlConnection(connectionString)
        Try
            m_cn.Open()
            sql = "SELECT * FROM z_TabTrascodifica WHERE CodErogante = " & Erogante & " AND IDli = '" & Replace(Codice, "'", "''") & "'"
            EseguiSQLRS(sql, rs, m_cn)
            If rs.Read Then
                CaricaCategoria = Nz(rs("Deli"), "", True)
            End If
            rs.Close()
            m_cn.Close()
        Catch ex As Exception
            m_cn.Close()
            MsgBox(ex.Message & vbCrLf & "CaricaCategoria - Erogante:" & Erogante & " - Codice:" & Codice & " of " & "clsCategoria")
        End Try
        m_cn = Nothing
    End Function
    ''' <summary>
    ''' This is the default property, so an instance can be indexed directly as cat(cs, erogante,
    ''' codice). Each read runs a fresh query and ignores the readers loaded by Init.
    ''' </summary>
    Default Public ReadOnly Property GetQualifica(ByVal connectionString As String, ByVal Erogante As Integer, ByVal Codice As String) As String
        Get
            GetQualifica = CaricaQualifica(connectionString, Erogante, Codice)
        End Get
    End Property
    Public ReadOnly Property GetCategoria(ByVal connectionString As String, ByVal Erogante As Integer, ByVal Codice As String) As String
        Get
            GetCategoria = CaricaCategoria(connectionString, Erogante, Codice)
        End Get
    End Property

    Public Property GetQualifiche() As SqlDataReader
        Get
            GetQualifiche = rsTQualifiche
        End Get
        Set(ByVal Value As SqlDataReader)
            rsTQualifiche = Value
        End Set
    End Property
    Public Property GetTrascodifica() As SqlDataReader
        Get
            GetTrascodifica = rsTTrascodifica
        End Get
        Set(Value As SqlDataReader)
            rsTTrascodifica = Value
        End Set
    End Property
    ''' <summary>
    ''' Loads the trascodifica reader first, then the qualifiche reader and range. Each step reports
    ''' and swallows its own errors, so a failure in the first step does not stop the second.
    ''' </summary>
    Public Sub Init(ByVal connectionString As String, ByVal Erogante As Integer)
        CaricaCategorie(connectionString, Erogante)
        CaricaQualifiche(connectionString, Erogante)
    End Sub

End Class
