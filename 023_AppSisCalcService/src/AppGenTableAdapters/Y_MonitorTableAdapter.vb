' Declares an empty Y_MonitorTableAdapter class in the AppGenTableAdapters namespace, with no
' members of its own.
Namespace AppGenTableAdapters
Public Class Y_MonitorTableAdapter

End Class
End Namespace
