Imports System.Data.OleDb
Public Class clsExcel
    Public Function ApriExcel(ByVal fileName As String) As DataSet
        Dim ds As DataSet = Nothing
        frmMain.Cursor = Cursors.WaitCursor

        Try
            Dim oconn As OleDbConnection = New OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;data source=" & fileName & ";Extended Properties=Excel 12.0;")
            oconn.Open()

            Dim nometable As String = oconn.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, Nothing).Rows(0)("TABLE_NAME").ToString
            ds = New DataSet
            Dim oda As OleDbDataAdapter = New OleDbDataAdapter("select * from [" & nometable & "]", oconn)
            oda.Fill(ds)
            oconn.Close()

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in ApriExcel", vbExclamation)
        End Try
        frmMain.Cursor = Cursors.Default
        Return ds
    End Function
End Class
