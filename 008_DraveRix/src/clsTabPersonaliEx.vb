' Maintains the ZTabPersonaliExes rows that describe one custom schema per CodErogante and table
' id. EliminaSchema removes a whole schema in a single SaveChanges, while SalvaDati inserts one
' row per call from a grid row. Both open a fresh APWCORRENTEContext on the stored connection
' string.
Imports SyriVio
Imports SyriVio.Models
Imports FeniceUCCore.Utilità

Public Class ClsTabPersonaliEx
    Private GlobConnString As String

    Public Sub New(ConnString As String)
        GlobConnString = ConnString
    End Sub

    Public Function EliminaSchema(CodErogante As Integer, IDTab As Integer) As Boolean
        Dim bReturn = False

        Try
            Using ctx As New APWCORRENTEContext(GlobConnString)
                ' Ora effettuo le cancellazioni.
                ctx.ZTabPersonaliExes.RemoveRange(ctx.ZTabPersonaliExes.Where(Function(z) z.CodErogante = CodErogante AndAlso z.Idtab = IDTab))
                ctx.SaveChanges()
                bReturn = True
            End Using
        Catch ex As Exception
            StampaErr(0, $"{ex.Message}{vbCrLf}in EliminaSchema of clsTabPersonaliEx")
        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Reads the "Numero", "ChiaveXLS" and "DP" columns of r. A failed cast or insert is shown in a
    ''' message box instead of going to StampaErr, and the caller gets no result back.
    ''' </summary>
    Public Sub SalvaDati(r As C1.Win.FlexGrid.Row, CodErogante As Integer, CodiceSchema As Integer, NomeSchema As String)
        Try
            Using ctx As New APWCORRENTEContext(GlobConnString)
                Dim TPE As New ZTabPersonaliEx With {
                    .CodErogante = CodErogante,
                    .Idtab = CodiceSchema,
                    .Riga = CInt(r("Numero")),
                    .Tito = MyInstr(NomeSchema),
                    .Descri = MyInstr(CStr(r("ChiaveXLS"))),
                    .Dp = DirectCast(r("DP"), Integer?)
                }
                ctx.ZTabPersonaliExes.Add(TPE)
                ctx.SaveChanges()
            End Using
        Catch ex As Exception
            MsgBox($"{ex.Message}{vbCrLf}in SalvaDati of clsTabPersonaliEx", vbExclamation)
        End Try
    End Sub
End Class
