' Completes the typed DataSet AppEro4: the members that its designer pieces and the program call and that no piece
' holds (no .xsd exists), in the shape of the generated code, from the columns the pieces, adapters and SQL name.
Option Strict Off
Option Explicit On

Partial Public Class AppEro4

    Partial Public Class G_AnaErogRow

        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CodEroganteColumn)
        End Function

        Public Sub SetCodEroganteNull()
            Me(Me.tableG_AnaErog.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Class
