''' <summary>
''' Holds one payment method: an id, a name, DescrizioneFenice text and a default flag.
''' </summary>
Public Class MetodiPagamento
    Public Property id As Integer
    Public Property name As String
    Public Property DescrizioneFenice As String
    Public Property is_default As Boolean
End Class
