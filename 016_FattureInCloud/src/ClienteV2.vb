''' <summary>
''' Holds one client record as read back from the invoicing service, together with the api_uid and
''' api_key credentials carried alongside it. The three date fields are nullable, so a missing date
''' stays Nothing rather than falling back to a default date. The default_vat and
''' default_payment_method properties start as fresh empty objects, so code can read or set their
''' members without first checking for Nothing.
''' </summary>
Public Class ClienteV2

    Property api_uid As String
    Property api_key As String
    Property id As Integer
    Property code As String
    Property name As String
    Property type As String
    Property first_name As String
    Property last_name As String
    Property contact_person As String
    Property vat_number As String
    Property tax_code As String
    Property address_street As String
    Property address_postal_code As String
    Property address_city As String
    Property address_province As String
    Property address_extra As String
    Property country As String
    Property email As String
    Property certified_email As String
    Property phone As String
    Property fax As String
    Property notes As String
    Property created_at As Date?
    Property updated_at As Date?
    Property default_payment_terms As Integer
    Property default_payment_terms_type As String
    Property bank_name As String
    Property bank_iban As String
    Property bank_swift_code As String
    Property shipping_address As String
    Property e_invoice As Boolean
    Property ei_code As String
    Property discount_highlight As Boolean
    Property default_discount As Integer
    Property has_intent_declaration As Boolean
    Property intent_declaration_protocol_number As String
    Property intent_declaration_protocol_date As Date?
    Property default_vat As DefaultVatClass = New DefaultVatClass
    Property default_payment_method As DefaultPaymentMethodClass = New DefaultPaymentMethodClass

End Class
