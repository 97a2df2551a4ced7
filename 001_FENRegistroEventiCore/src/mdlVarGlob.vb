''' <summary>
''' Holds fixed database names plus shared credential and connection-string fields; CaricaDati opens
''' connections with GlobConnString.
''' </summary>
Public Module mdlVarGlob
    Public Const GlobDBACOR As String = "APWCORRENTE"
    Public Const GlobDBATMP As String = "APWTMP"
    Public Const GlobDBACU As String = "APWCUD"
    Public Const GlobDBAGEN As String = "APWGEN"
    Public GlobUID As String
    Public GlobPWD As String
    Public GlobConnString As String
End Module
