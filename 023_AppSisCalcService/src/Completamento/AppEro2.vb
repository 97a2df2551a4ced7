' Completes the typed DataSet AppEro2: the members that its designer pieces and the program call and that no piece
' holds (no .xsd exists), in the shape of the generated code, from the columns the pieces, adapters and SQL name.
Option Strict Off
Option Explicit On

Partial Public Class AppEro2

    Partial Public Class Z_TabINAILRow

        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.CodEroganteColumn)
        End Function

        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabINAIL.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    Partial Public Class Z_TabPersonaliExRow

        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabPersonaliEx.CodEroganteColumn)
        End Function

        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabPersonaliEx.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Class
