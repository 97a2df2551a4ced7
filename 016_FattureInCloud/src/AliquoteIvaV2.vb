''' <summary>
''' Holds one record as plain read-write auto-properties with no logic; until assigned, numbers are
''' zero, flags False and strings Nothing.
''' </summary>
Public Class AliquoteIvaV2
    Public Property id As Integer
    Public Property value As Decimal
    Public Property description As String
    Public Property notes As String
    Public Property e_invoice As String
    Public Property ei_type As Integer
    Public Property ei_description As String
    Public Property is_disabled As Boolean
    Public Property editable As Boolean
End Class
