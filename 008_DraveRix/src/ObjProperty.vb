''' <summary>
''' Size that a control asks of its host (ucSelezione.Dimensioni): height and width in pixels.
''' </summary>
Public Class ObjProperty
    Public Altezza As Integer
    Public Larghezza As Integer
End Class
