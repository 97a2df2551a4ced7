Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

' The forms run on one thread, one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: SQL on the stand-in, a toolbar button pressed as the mouse does (the toolbars answer
''' MouseUp), a control found on a form.
''' </summary>
Friend Module Supporto

    Sub Esegui(ByVal cs As String, ByVal sql As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Sub Premi(ByVal Tasto As Control)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Tasto, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Function Trova(Of T As Control)(ByVal Contenitore As Control, ByVal Nome As String) As T
        Return DirectCast(Contenitore.Controls.Find(Nome, True)(0), T)
    End Function

    ''' <summary>
    ''' The first control of type T on the form (the input boxes pass their Name on to the box inside them).
    ''' </summary>
    Function Primo(Of T As Control)(ByVal Contenitore As Control) As T
        For Each c As Control In Contenitore.Controls
            If TypeOf c Is T Then Return DirectCast(c, T)
            Dim Interno = Primo(Of T)(c)
            If Interno IsNot Nothing Then Return Interno
        Next
        Return Nothing
    End Function

End Module
