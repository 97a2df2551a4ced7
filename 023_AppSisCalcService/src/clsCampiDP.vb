Imports System.Data.SqlClient
Imports QUARETROUtility.Utilità

Public Class clsCampiDP

    ''' <summary>
    ''' Only InitTipi fills a table here, and it fills dtC alone. CampiAN returns only what a caller
    ''' has assigned to it.
    ''' </summary>
    Dim dtC As AppEro.Z_CampiDPDataTable
    Dim dtA As AppEro.Z_CampiDPDataTable
    Dim rsC As SqlDataReader
    Dim rsA As SqlDataReader

    Property CampiDP() As DataTable
        Get
            CampiDP = dtC
        End Get
        Set(value As DataTable)
            dtC = value
        End Set
    End Property
    Property CampiAN() As DataTable
        Get
            CampiAN = dtA
        End Get
        Set(value As DataTable)
            dtA = value
        End Set
    End Property

    Sub InitTipi(ByVal Erogante As Integer, Optional ByVal IDDP As Integer = 0)
        Dim rs As New AppEroTableAdapters.Z_CampiDPTableAdapter
        rs.Connection.ConnectionString = scGlobEro

        Try
            ' Erogante and IDDP are passed to the adapter unchanged. On error the exception is
            ' logged and dtC keeps its previous table.
            dtC = rs.GetData(Erogante, IDDP)

            rsA = Nothing

        Catch ex As Exception
            RegistraErrore("InitTipi - Erogante:" & Erogante & " - IDDP:" & IDDP, "clsCampiDP")
        End Try
    End Sub

    Private Sub Class_Terminate()
    End Sub
End Class
