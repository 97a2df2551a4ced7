''' <summary>
''' Holds a reduced record of an Integer id plus seven string fields without defaults, so unset
''' strings stay Nothing.
''' </summary>
Public Class ClienteLimitatoV2
    Public Property id As Integer
    Public Property code As String
    Public Property name As String
    Public Property vat_number As String
    Public Property tax_code As String
    Public Property address_city As String
    Public Property address_province As String
    Public Property country As String
End Class
