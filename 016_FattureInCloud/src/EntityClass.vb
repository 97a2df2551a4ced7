''' <summary>
''' Holds the counterparty data attached to an issued document through its entity property: an id
''' plus name, tax identifiers, address parts, country and contact fields, each text field starting
''' as an empty string rather than Nothing.
''' </summary>
Public Class EntityClass
    Public Property id As Integer
    Public Property name As String = String.Empty
    Public Property vat_number As String = String.Empty
    Public Property tax_code As String = String.Empty
    Public Property address_street As String = String.Empty
    Public Property address_postal_code As String = String.Empty
    Public Property address_city As String = String.Empty
    Public Property address_province As String = String.Empty
    Public Property address_extra As String = String.Empty
    Public Property country As String = String.Empty
    Public Property certified_email As String = String.Empty
    Public Property ei_code As String = String.Empty
End Class
