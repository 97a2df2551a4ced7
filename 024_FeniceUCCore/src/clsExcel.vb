Imports System.Data.OleDb

Public Class clsExcel
  ''' <summary>
  ''' Reads only the first sheet in the schema list. With HDR=Yes, the first row supplies the column
  ''' names. On any failure a message is shown and Nothing is returned.
  ''' </summary>
  Public Function ApriExcel(fileName As String, Optional IntestazioniRiga As Boolean = True) As DataSet
    Dim ds As DataSet = Nothing
    Try
      ' Create connection string to Excel work book
      Dim xlsConnSTR As String = "provider=Microsoft.ACE.OLEDB.12.0;data source=" & fileName & ";Extended Properties='Excel 12.0;HDR=" & IIf(IntestazioniRiga, "Yes", "No") & "';"
      ' Creat connection to Excel work book
      Dim xlsConn As OleDb.OleDbConnection = New OleDb.OleDbConnection(xlsConnSTR)
      xlsConn.Open()
      Dim schematable As DataTable = xlsConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
      ' A workbook with no tables makes Rows(0) throw, which lands in the handler below.
      Dim sheet1 As String = schematable.Rows(0)("TABLE_NAME").ToString()
      ' Create DataSet, it can hold more than one table, using the WorkBook as DataSet                   
      ds = New DataSet()
      ' Execute SQL against the WorkSheet and Fill it into DataSet
      Dim xlsDataAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from [" & sheet1 & "]", xlsConn)
      xlsDataAdapter.Fill(ds)
      xlsConn.Close()
    Catch ex As Exception
      MsgBox(ex.Message & vbCrLf & "in ApriExcel", MsgBoxStyle.Exclamation)
    End Try
    Return ds
  End Function
End Class
