' The commands and queries of the AMDataSet TableAdapters that the program calls and that no designer piece holds,
' written from the calls and the SQL of the program.
Option Strict Off
Option Explicit On

Namespace AMDataSetTableAdapters

    Partial Public Class Z_AusMeseTabTableAdapter

        ''' <summary>
        ''' Builds the two SQL commands that the Z_AusMeseTab queries run, both bound to the
        ''' adapter's shared Connection. Slot 0 reads every Z_AusMeseTab row, and slot 1 reads only
        ''' the rows whose CodErogante equals an Int parameter that GetDataByCodErogante sets before
        ''' each fill. The array is declared with (1), which in VB means two slots.
        ''' </summary>
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_AusMeseTab"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_AusMeseTab WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Runs command slot 1 with the given code and returns a new table of the matching rows. No
        ''' match gives an empty table, not Nothing. Adapter.SelectCommand stays set to slot 1 after
        ''' the call.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodErogante(ByVal CodErogante As Integer) As AMDataSet.Z_AusMeseTabDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AMDataSet.Z_AusMeseTabDataTable = New AMDataSet.Z_AusMeseTabDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
