' Completes the typed DataSet ZScaTe: the members that its designer pieces and the program call and that no piece
' holds (no .xsd exists), in the shape of the generated code, from the columns the pieces, adapters and SQL name.
Option Strict Off
Option Explicit On

Partial Public Class ZScaTe

    Partial Public Class Z_SCaTeRow

        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.CodEroganteColumn)
        End Function

        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_SCaTe.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Class
