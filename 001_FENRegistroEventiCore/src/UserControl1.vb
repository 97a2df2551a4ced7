''' <summary>
''' Declares an empty user control class that has no members or behavior.
''' </summary>
Public Class UserControl1

End Class
