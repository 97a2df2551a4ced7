''' <summary>
''' The members of the utility library's module Utilità that this program calls as Utilità.X: its own
''' module Utilità hides the library's one, so they are handed on to APWUtility.Utilità here.
''' </summary>
Partial Module Utilità

    Public Function Nz(ByVal a As Object, Optional ByVal b As Object = "", Optional ByVal Trim As Boolean = True) As Object
        Return APWUtility.Utilità.Nz(a, b, Trim)
    End Function

    Public Function Min(ByVal a As Object, ByVal b As Object) As Object
        Return APWUtility.Utilità.Min(a, b)
    End Function

    Public Function CalcolaMesePrecedente(ByVal Valore As Object, Optional ByVal Tipo As String = "") As String
        Return APWUtility.Utilità.CalcolaMesePrecedente(Valore, Tipo)
    End Function

End Module
