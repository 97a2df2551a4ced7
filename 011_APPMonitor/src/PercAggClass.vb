' An entry of frmFicFatture's surcharge list (cmbPerc): a percentage of the price lists and its label.
Public Class PercAggClass
    Public Property id As Integer
    Public Property value As Double
    Public Property description As String
End Class
