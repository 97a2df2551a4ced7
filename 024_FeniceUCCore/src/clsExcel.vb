Imports System.Data.OleDb

Public Class clsExcel
  ''' <summary>
  ''' Reads only the first sheet in the schema list. With HDR=Yes, the first row supplies the column
  ''' names. On any failure a message is shown and Nothing is returned.
  ''' </summary>
  Public Function ApriExcel(fileName As String, Optional IntestazioniRiga As Boolean = True) As DataSet
    Dim ds As DataSet = Nothing
    Try
      ' The ACE OLE DB provider is not there under Mono: stubs/Excel reads the first sheet into the
      ' same DataSet (HDR = IntestazioniRiga).
      ds = Excel.ExcelReader.ReadFirstSheet(fileName, IntestazioniRiga)
    Catch ex As Exception
      MsgBox(ex.Message & vbCrLf & "in ApriExcel", MsgBoxStyle.Exclamation)
    End Try
    Return ds
  End Function
End Class
