Partial Public Class ZScaTe
End Class
