''' <summary>
''' Identifies a document's payment method by numeric id alone; zero until set.
''' </summary>
Public Class PaymentMethodClass
    Public Property id As Integer
End Class
