' The controls' shared module: Nz and the background colours of the pickers' boxes.
Public Module Utilita

    ''' <summary>The field colour of the search box (code or name to look up).</summary>
    Public ReadOnly txtBackColor1 As Color = Color.FromArgb(255, 255, 192)
    ''' <summary>The colour of the read-only description shown beside it.</summary>
    Public ReadOnly txtBackColor2 As Color = Color.FromArgb(192, 255, 192)
    ''' <summary>The colour of an editable description.</summary>
    Public ReadOnly txtBackColor3 As Color = Color.White

    ''' <summary>b when a is Nothing or DBNull, else a: Nz(DBNull.Value, 0) gives 0.</summary>
    Public Function Nz(ByVal a As Object, Optional ByVal b As Object = "") As Object
        If IsNothing(a) OrElse a Is DBNull.Value Then
            Return b
        End If
        Return a
    End Function

End Module
