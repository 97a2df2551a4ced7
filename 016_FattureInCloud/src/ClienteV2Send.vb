' Defines a reduced client shape, plus the nested VAT and payment method types that ClienteV2 also
' uses. Compared with ClienteV2, it leaves out the credentials, the timestamps, the intent
' declaration and the payment method. Most of its text fields start as empty strings, so an unset
' field holds an empty value rather than Nothing.
Imports System.Collections.Generic

Public Class ClienteV2Send

    Property id As Integer
    Property code As String = String.Empty
    Property name As String = String.Empty
    ''' <summary>
    ''' Unlike most text fields here, type has no initial value and stays Nothing until set; the
    ''' same holds for default_payment_terms_type and default_vat.
    ''' </summary>
    Property type As String
    Property first_name As String = String.Empty
    Property last_name As String = String.Empty
    Property contact_person As String = String.Empty
    Property vat_number As String = String.Empty
    Property tax_code As String = String.Empty
    Property address_street As String = String.Empty
    Property address_postal_code As String = String.Empty
    Property address_city As String = String.Empty
    Property address_province As String = String.Empty
    Property address_extra As String = String.Empty
    Property country As String = String.Empty
    Property email As String = String.Empty
    Property certified_email As String = String.Empty
    Property phone As String = String.Empty
    Property fax As String = String.Empty
    Property notes As String = String.Empty
    Property default_payment_terms As Integer
    Property default_payment_terms_type As String
    Property bank_name As String = String.Empty
    Property bank_iban As String = String.Empty
    Property bank_swift_code As String = String.Empty
    Property shipping_address As String = String.Empty
    Property e_invoice As Boolean = False
    Property ei_code As String = String.Empty
    Property default_vat As DefaultVatClass

End Class


''' <summary>
''' Every member starts at zero, empty or False, so a new instance carries no VAT rate until it is
''' filled in.
''' </summary>
Public Class DefaultVatClass

    Property id As Integer = 0
    Property value As Integer = 0
    Property description As String = String.Empty
    Property is_disabled As Boolean = False

End Class

Public Class DefaultPaymentMethodClass

    Property id As Integer
    Property name As String
    Property type As String
    Property is_default As Boolean
    Property default_payment_account As DefaultPaymentAccountClass
    Property details As List(Of DetailsClass)
    Property bank_iban As String
    Property bank_name As String
    Property bank_beneficiary As String
    Property ei_payment_method As String

End Class

Public Class DefaultPaymentAccountClass
End Class

Public Class DetailsClass
End Class
