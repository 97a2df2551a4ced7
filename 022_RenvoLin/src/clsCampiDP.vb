Imports System
Imports System.Data

Public Class clsCampiDP
    Private dtC As DataSet1.Z_CampiDPDataTable
    Public Property CampiDP() As DataTable
        Get
            Return dtC
        End Get
        Set(ByVal Value As DataTable)
            dtC = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads Z_CampiDP rows for the erogante and IDDP through the typed adapter using the given
    ''' connection string; IDDP defaults to 0 and is passed unchanged. On failure, a message box is
    ''' shown and CampiDP keeps its previous value, which is Nothing on a new instance.
    ''' </summary>
    Public Sub InitTipi(ByVal connectionString As String, ByVal Erogante As Integer, Optional IDDP As Integer = 0)
        Dim tap As DataSet1TableAdapters.Z_CampiDPTableAdapter
        Try
            tap = New DataSet1TableAdapters.Z_CampiDPTableAdapter
            tap.Connection.ConnectionString = connectionString
            dtC = tap.GetData(Erogante, IDDP)
            tap = Nothing
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "InitTipi - Erogante:" & Erogante & " - IDDP:" & IDDP & " in " & "clsCampiDP")
        End Try
    End Sub

End Class
