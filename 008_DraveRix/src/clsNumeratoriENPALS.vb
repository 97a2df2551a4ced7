''' <summary>
''' Groups CodFilialeENPALS, Matricola, Sede and a five-element Importo array, all starting zero or
''' empty.
''' </summary>
Public Class clsNumeratoriENPALS
    Public CodFilialeENPALS As Integer
    Public Matricola As String
    Public Sede As String
    Public Importo() As Double
    Public Sub New()
        CodFilialeENPALS = 0
        Matricola = String.Empty
        Sede = String.Empty
        ReDim Importo(4)
    End Sub
End Class
