Imports System.Reflection

''' <summary>
''' Presses a toolbar button as the mouse does: the toolbars answer MouseUp.
''' </summary>
Friend Module Tasti
    Sub Premi(ByVal Tasto As Control)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Tasto, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub
End Module
