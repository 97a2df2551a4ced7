' What the hand-written table adapters of DataSet1, DataSet2 and DataSetIndirizzi share: the connection
' (the control sets its ConnectionString from the host's parameters before each Fill), ClearBeforeFill,
' and a Fill of a typed table from SQL with parameters.
Imports System.Data.SqlClient

<Global.System.ComponentModel.DesignerCategoryAttribute("code")>
Public Class TableAdapterBase
    Inherits System.ComponentModel.Component

    Public Property ClearBeforeFill As Boolean = True
    Public ReadOnly Property Connection As New SqlConnection(My.MySettings.Default.APWCORRENTEConnectionString)

    Protected Function Riempi(ByVal dataTable As DataTable, ByVal sql As String, ParamArray parametri() As SqlParameter) As Integer
        Dim cmd As New SqlCommand(sql, Connection)
        cmd.Parameters.AddRange(parametri)
        If ClearBeforeFill Then dataTable.Clear()
        Using da As New SqlDataAdapter(cmd)
            Return da.Fill(dataTable)
        End Using
    End Function
End Class
