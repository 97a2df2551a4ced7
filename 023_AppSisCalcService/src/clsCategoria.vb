Imports System.Data.SqlClient
Imports QUARETROUtility.Utilità

Public Class clsCategoria
    ''' <summary>
    ''' These readers stay open between calls. Init opens them, and callers read them through
    ''' GetQualifiche and GetTrascodifica, forward only and once.
    ''' </summary>
    Private rsTQualifiche As SqlDataReader
    Private rsTTrascodifica As SqlDataReader
    Private m_minCat As Integer
    Private m_maxCat As Integer
    Private m_minQual As Integer
    Private m_maxQual As Integer

    Property MinCat() As Integer
        Get
            MinCat = m_minCat
        End Get
        Set(value As Integer)
            m_minCat = value
        End Set
    End Property
    Property MaxCat() As Integer
        Get
            MaxCat = m_maxCat
        End Get
        Set(value As Integer)
            m_maxCat = value
        End Set
    End Property
    Property MinQual() As Integer
        Get
            MinQual = m_minQual
        End Get
        Set(value As Integer)
            m_minQual = value
        End Set
    End Property
    Property MaxQual() As Integer
        Get
            MaxQual = m_maxQual
        End Get
        Set(value As Integer)
            m_maxQual = value
        End Set
    End Property

    ''' <summary>
    ''' The first query sets MinQual and MaxQual. When the Erogante has no rows, min and max return
    ''' NULL and become 0. The second query leaves rsTQualifiche open over every qualification row.
    ''' </summary>
    Private Sub CaricaQualifiche(Erogante As Integer)
        Try
            Dim rs As SqlDataReader = Nothing

            EseguiSQLRS("SELECT min(codice) as minimo, max(codice) as massimo FROM z_TabQualifiche WHERE CodErogante = " & Erogante, rs, GlobEro.CreateCommand)
            If rs.Read Then
                m_minQual = Nz(rs.Item("minimo"), 0, True)
                m_maxQual = Nz(rs.Item("massimo"), 0, True)
            End If
            ' The reader is closed before the next query on the GlobEro connection, since a
            ' connection allows only one open reader unless MARS is enabled.
            rs.Close()

            EseguiSQLRS("SELECT * FROM z_TabQualifiche WHERE CodErogante = " & Erogante, rsTQualifiche, GlobEro.CreateCommand)
        Catch ex As Exception
            RegistraErrore("CaricaQualifiche - Erogante:" & Erogante, "clsCategoria")
        End Try
    End Sub
    ''' <summary>
    ''' Runs one query per call. It returns the Descrizione of the first matching row, or an empty
    ''' string when there is no match or an error occurs.
    ''' </summary>
    Private Function CaricaQualifica(Erogante As Integer, Codice As String) As String
        Dim rs As SqlDataReader = Nothing
        Dim Qualifica As String = ""
        Try
            EseguiSQLRS("SELECT * FROM z_TabQualifiche WHERE CodErogante = " & Erogante & " AND Codice = '" & Replace(Codice, "'", "''") & "'", rs, GlobEro.CreateCommand)
            If rs.Read Then
                Qualifica = Nz(rs.Item("Descrizione"), "", True)
            End If
            rs.Close()
        Catch ex As Exception
            RegistraErrore("CaricaQualifica - Erogante:" & Erogante & " - Codice:" & Codice, "clsCategoria")
        End Try
        Return Qualifica
    End Function
    Private Sub CaricaCategorie(Erogante As Integer)
        Dim rs As SqlDataReader = Nothing

        Try
            ' The reader is opened on a new connection built from scGlobEro rather than on
            ' GlobEro, so it does not occupy the connection used by the other queries.
            EseguiSQLRS("SELECT * FROM z_TabTrascodifica WHERE CodErogante = " & Erogante, rsTTrascodifica, New SqlConnection(scGlobEro).CreateCommand)
        Catch ex As Exception
            RegistraErrore("CaricaCategorie - Erogante:" & Erogante, "clsCategoria")
        End Try
    End Sub
    ''' <summary>
    ''' Looks up by IDli and returns Deli, or an empty string when no row matches or an error
    ''' occurs.
    ''' </summary>
    Private Function CaricaCategoria(Erogante As Integer, Codice As String) As String
        Dim rs As SqlDataReader = Nothing
        Dim Qualifica As String = ""
        Try
            EseguiSQLRS("SELECT * FROM z_TabTrascodifica WHERE CodErogante = " & Erogante & " AND IDli = '" & Replace(Codice, "'", "''") & "'", rs, GlobEro.CreateCommand)
            If rs.Read Then
                Qualifica = Nz(rs.Item("Deli"), "", True)
            End If
            rs.Close()
        Catch ex As Exception
            RegistraErrore("CaricaCategoria - Erogante:" & Erogante & " - Codice:" & Codice, "clsCategoria")
        End Try
        Return Qualifica
    End Function
    ''' <summary>
    ''' As the default property, obj(3, "A1") calls CaricaQualifica and runs a fresh query on every
    ''' read. Assignments are ignored.
    ''' </summary>
    Default Property GetQualifica(ByVal Erogante As Integer, ByVal Codice As String) As String
        Get
            Return CaricaQualifica(Erogante, Codice)
        End Get
        Set(value As String)
        End Set
    End Property
    ''' <summary>
    ''' Not a default property, so it must be called by name. Each read queries z_TabTrascodifica.
    ''' </summary>
    Property GetCategoria(ByVal Erogante As Integer, ByVal Codice As String) As String
        Get
            Return CaricaCategoria(Erogante, Codice)
        End Get
        Set(value As String)
        End Set
    End Property
    ''' <summary>
    ''' Returns the live reader itself. Whatever one caller reads is gone for the next.
    ''' </summary>
    Property GetQualifiche As SqlDataReader
        Get
            Return rsTQualifiche
        End Get
        Set(value As SqlDataReader)
            rsTQualifiche = value
        End Set
    End Property
    Property GetTrascodifica As SqlDataReader
        Get
            Return rsTTrascodifica
        End Get
        Set(value As SqlDataReader)
            rsTTrascodifica = value
        End Set
    End Property
    ''' <summary>
    ''' Must be called before the readers or the Min and Max properties hold anything. Before that
    ''' they are Nothing and 0.
    ''' </summary>
    Public Sub Init(Erogante As Integer)
        CaricaCategorie(Erogante)
        CaricaQualifiche(Erogante)
    End Sub

End Class
