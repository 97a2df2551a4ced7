' The Z_SCaTe2 adapter that GestioneFormule calls to read a voce's header with its instructions stored as one
' block (A_TBConf compressioneIst); the Z_SCaTe2DataTable of AppEro is its table. Written from the call.
Imports System.Data.SqlClient

Namespace AppEroTableAdapters

    Public Class Z_SCaTe2TableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As SqlConnection

        Friend Property Connection() As SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New SqlConnection(My.MySettings.Default.AppEroConnectionS)
                End If
                Return Me._connection
            End Get
            Set(value As SqlConnection)
                Me._connection = value
            End Set
        End Property

        Public Overridable Function GetDataBy1(ByVal CodErogante As Integer, ByVal Covo As Short) As AppEro.Z_SCaTe2DataTable
            Dim cmd As New SqlCommand("SELECT * FROM Z_SCaTe WHERE CodErogante = @CodErogante AND Covo = @Covo", Me.Connection)
            cmd.Parameters.Add("@CodErogante", SqlDbType.Int).Value = CodErogante
            cmd.Parameters.Add("@Covo", SqlDbType.SmallInt).Value = Covo
            Dim dataTable As New AppEro.Z_SCaTe2DataTable()
            Using adapter As New SqlDataAdapter(cmd)
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class

End Namespace
