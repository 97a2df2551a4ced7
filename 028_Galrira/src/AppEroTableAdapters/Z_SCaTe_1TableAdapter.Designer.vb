Namespace AppEroTableAdapters

    Public Class Z_SCaTe_1TableAdapter

    End Class

End Namespace
