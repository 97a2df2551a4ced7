''' <summary>
''' Loads, for one erogante number, a category data table, a description table and the lowest and
''' highest description IDs through typed table adapters when constructed, then exposes them through
''' properties. All reading happens in the constructor; the properties only return or replace what
''' it stored.
''' </summary>
Public Class clsTabellaCategoria
    Private dtTCDati As AppEro.Z_TabCatDatiDataTable
    Private dtTCDesc As AppEro.Z_TabCatDesDataTable
    Private m_min, m_max As Integer

    ''' <summary>
    ''' The assigned value must actually be a Z_TabCatDatiDataTable, since it is converted to the
    ''' typed field on set, or the assignment throws.
    ''' </summary>
    Public Property TCDati_p() As DataTable
        Get
            Return dtTCDati
        End Get
        Set(ByVal value As DataTable)
            dtTCDati = value
        End Set
    End Property

    Public Property TCDesc_p() As DataTable
        Get
            Return dtTCDesc
        End Get
        Set(ByVal value As DataTable)
            dtTCDesc = value
        End Set
    End Property

    '------------------------------------------------------------------------------------------
    Default Public Property TCDatiField(ByVal Campo As String) As Object
        Get
            ' Campo is converted to a row position, so "2" returns the third row, and a position
            ' outside the table returns Nothing. Assignments are discarded.
            Return TCDati_p.AsEnumerable.ElementAtOrDefault(Campo)
        End Get
        Set(value As Object)

        End Set
    End Property

    Public Property TCDescField(ByVal Campo As String) As Object
        Get
            Return TCDesc_p.AsEnumerable.ElementAtOrDefault(Campo)
        End Get
        Set(value As Object)

        End Set
    End Property

    ''' <summary>
    ''' Campo is ignored: MinDesc and MaxDesc each return the single value loaded by the
    ''' constructor, and a set converts the value to Integer.
    ''' </summary>
    Public Property MinDesc(ByVal Campo As String) As Object
        Get
            Return m_min
        End Get
        Set(value As Object)
            m_min = value
        End Set
    End Property

    Public Property MaxDesc(ByVal Campo As String) As Object
        Get
            Return m_max
        End Get
        Set(value As Object)
            m_max = value
        End Set
    End Property

    '------------------------------------------------------------------------------------------

    '------------------------------------------------------------------------------------------
    Public Sub New(ByVal Erogante As Integer)

        Dim z_tcdatiTA As New AppEroTableAdapters.Z_TabCatDatiTableAdapter
        Dim z_tcdescTA As New AppEroTableAdapters.Z_TabCatDesTableAdapter

        ' Both adapters get the connection string before any query, since each reads through its
        ' own connection.
        z_tcdatiTA.Connection.ConnectionString = scGlobEro
        z_tcdescTA.Connection.ConnectionString = scGlobEro
        ' Any failure is logged with its detail. Values read before the failure stay set and the
        ' rest stay Nothing.
        Try
            m_min = z_tcdescTA.MinimoIDDeco(Erogante)
            m_max = z_tcdescTA.MassimoIDDeco(Erogante)

            dtTCDati = z_tcdatiTA.GetDatabyErogante(Erogante)

            dtTCDesc = z_tcdescTA.GetDatabyErogante(Erogante)
        Catch ex As Exception
            RegistraErrore("clsTabellaCategoria NEW - Erogante:" & Erogante & " - " & ex.ToString(), "clsTabellaCategoria")

        End Try

    End Sub
    '------------------------------------------------------------------------------------------

End Class
