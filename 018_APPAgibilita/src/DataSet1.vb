Partial Public Class DataSet1
    Partial Class G_AnaErogDataTable


    End Class

End Class
