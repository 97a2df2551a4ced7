''' <summary>
''' Carries an account's default rates and settings as plain settable properties with no logic:
''' company type and subtype, profession and regime, a rivalsa and two cassa entries with names,
''' default rates and taxable shares, withholding-tax defaults, an enasarco flag and type, a
''' contributions percentage and a med flag.
''' </summary>
Public Class PaymentAccount
    Public Property company_type As String
    Public Property company_subtype As String
    Public Property profession As String
    Public Property regime As String
    Public Property rivalsa_name As String
    Public Property default_rivalsa As Decimal
    Public Property cassa_name As String
    Public Property default_cassa As Decimal
    Public Property default_cassa_taxable As Decimal
    Public Property cassa2_name As String
    Public Property default_cassa2 As Decimal
    Public Property default_cassa2_taxable As Decimal
    Public Property default_withholding_tax As Decimal
    Public Property default_withholding_tax_taxable As Decimal
    Public Property default_other_withholding_tax As Decimal
    Public Property enasarco As Boolean
    Public Property enasarco_type As String
    Public Property contributions_percentage As Decimal
    Public Property med As Boolean
End Class
