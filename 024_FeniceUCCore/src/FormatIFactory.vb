''' <summary>
''' Display formats of the numeric input boxes.
''' </summary>
Public Module FormatIFactory
    ''' <summary>
    ''' Whole number with thousands separators, e.g. 1234567 gives 1.234.567.
    ''' </summary>
    Public Function IF2(ByVal Valore As Double) As String
        Return Format(Valore, "#,##0")
    End Function
End Module
