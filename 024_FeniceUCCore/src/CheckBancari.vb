''' <summary>
''' The bank-code checks (ABI, CAB, account, CIN/BBAN/IBAN) under the FeniceUCCore name that the
''' forms use: the APWUtility class.
''' </summary>
Public Class CheckBancari
    Inherits APWUtility.CheckBancari
End Class
