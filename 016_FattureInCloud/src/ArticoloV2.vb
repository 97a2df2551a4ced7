''' <summary>
''' Carries one item record as settable properties with no logic of its own, with its rate data in a
''' nested VatClass.
''' </summary>
Public Class ArticoloV2
    Public Property product_id As Integer
    ''' <summary>
    ''' Unlike the other record classes, the string properties here start as String.Empty, so unset
    ''' values read as empty rather than Nothing.
    ''' </summary>
    Public Property code As String = String.Empty
    Public Property name As String = String.Empty
    Public Property measure As String = String.Empty
    Public Property net_price As Decimal
    Public Property category As String = String.Empty
    Public Property id As Integer
    Public Property gross_price As Decimal
    Public Property apply_withholding_taxes As Boolean
    Public Property discount As Integer
    Public Property discount_highlight As Boolean
    Public Property in_dn As Boolean
    Public Property qty As Decimal
    ''' <summary>
    ''' Each instance gets its own VatClass at construction, so vat.id and vat.value are usable
    ''' without a Nothing check.
    ''' </summary>
    Public Property vat As VatClass = New VatClass
    Public Property stock As Boolean
    Public Property description As String = String.Empty
    Public Property not_taxable As Boolean
End Class

Public Class VatClass
    Public Property id As Integer
    Public Property value As Decimal
End Class
