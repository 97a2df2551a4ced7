Imports System.Net

''' <summary>
''' data is untyped, so callers must cast or convert it. last_page stays 0 when never set.
''' </summary>
Public Class CompleteResponseClass

    Property data As Object
    Property last_page As Integer = 0
End Class


Public Class Data_SuccessV2Class

    Property data As Object = New Object()
    Property status As HttpStatusCode

End Class
Public Class DataV2Class

    Property data As Object = New Object()

End Class

''' <summary>
''' Id and date of an issued document, as requested with fields=id,date (the date as the service writes it, year first).
''' </summary>
Public Class NumerazioneFattura
    Property id As Integer
    Property [date] As String
End Class
