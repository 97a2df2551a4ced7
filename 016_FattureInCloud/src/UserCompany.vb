''' <summary>
''' Wraps a list of company ids, created empty so items can be added without a null check.
''' </summary>
Public Class UserCompany
    Public Property companies As New List(Of CompaniesClass)

End Class

Public Class CompaniesClass
    Public Property id As Integer
End Class
