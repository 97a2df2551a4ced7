Imports System.Data.OleDb
Public Class clsExcel
    Public Function ApriExcel(ByVal fileName As String) As DataSet
        Dim ds As DataSet = Nothing
        frmMain.Cursor = Cursors.WaitCursor

        Try
            ' The ACE OLE DB provider is not there under Mono: stubs/Excel reads the first sheet (as the
            ' provider lists them) into the same DataSet, the first row naming the columns.
            ds = Excel.ExcelReader.ReadFirstSheet(fileName)

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in ApriExcel", vbExclamation)
        End Try
        frmMain.Cursor = Cursors.Default
        Return ds
    End Function
End Class
