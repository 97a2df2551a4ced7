' Deletes and adds rows in the ZTabPersonaliExes table for one erogante and one table id. Each
' call opens its own context on the connection string kept by the constructor. EliminaSchema
' reports errors through StampaErr and returns False. SalvaDati shows errors in a message box.
Imports SyriVio.Models
Imports SyriVio
Imports APWUtilityCore
Public Class ClsTabPersonaliEx
  Dim GlobConnString As String
  Public Sub New(ConnString As String)
    GlobConnString = ConnString
  End Sub
  Public Function EliminaSchema(CodErogante As Integer, IDTab As Integer) As Boolean
    EliminaSchema = False
    Try
      Using ctx As New APWCORRENTEContext(GlobConnString)
        Dim ZTabPers As Microsoft.EntityFrameworkCore.DbSet(Of ZTabPersonaliEx) = ctx.ZTabPersonaliExes
        ' The query does not run here: RemoveRange enumerates it, so every row for this erogante
        ' and table is loaded and marked deleted before SaveChanges.
        Dim DatiSchema = From z In ZTabPers Where z.CodErogante = CodErogante AndAlso z.Idtab = IDTab
        ctx.ZTabPersonaliExes.RemoveRange(DatiSchema)
        ctx.SaveChanges()
        EliminaSchema = True
      End Using
    Catch ex As Exception
      StampaErr(Descrizione:=ex.Message & vbCrLf & "in EliminaSchema of clsTabPersonaliEx")
    End Try
  End Function
  Public Sub SalvaDati(r As C1.Win.FlexGrid.Row, CodErogante As Integer, CodiceSchema As Integer, NomeSchema As String)
    Try
      Using ctx As New APWCORRENTEContext(GlobConnString)
        ' Riga, Descri and Dp come from the grid row's "Numero", "ChiaveXLS" and "DP" cells, and
        ' each call saves one row right away.
        Dim schema As New ZTabPersonaliEx With {.CodErogante = CodErogante, .Idtab = CodiceSchema, .Riga = r("Numero"),
          .Tito = MyInstr(NomeSchema), .Descri = MyInstr(r("ChiaveXLS")), .Dp = CInt(r("DP"))}
        ctx.ZTabPersonaliExes.Add(schema)
        ctx.SaveChanges()
      End Using
    Catch ex As Exception
      MsgBox(ex.Message & vbCrLf & "in SalvaDati of clsTabPersonaliEx", MsgBoxStyle.Exclamation)
    End Try
  End Sub
End Class
