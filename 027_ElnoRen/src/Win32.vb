' The window messages that the controls' WndProc looks for.
Friend NotInheritable Class Win32
    Friend Const WM_DESTROY As Integer = &H2
    Friend Const WM_SETFOCUS As Integer = &H7
    Friend Const WM_PARENTNOTIFY As Integer = &H210
    Friend Const WM_LBUTTONDOWN As Integer = &H201
    Friend Const WM_RBUTTONDOWN As Integer = &H204
End Class
