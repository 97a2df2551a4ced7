''' <summary>
''' Opening of the hours-per-cost-centre form (020 Funzione 1, and the employee form's button): the
''' employer, the employee and the connection strings that the form reads as GlobParametri.
''' </summary>
Partial Class frmOreCentriCosto

    Private Class TConnStrings
        Public Lav As String
        Public Gen As String
    End Class

    Private Class TParametri
        Public CodErogante As Integer
        Public CodPercipiente As Integer
        Public ConnStrings As New TConnStrings
    End Class

    Private Shared GlobParametri As New TParametri

    Public Sub Init(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal ConnStringLav As String, ByVal ConnStringGen As String)
        GlobParametri = New TParametri With {.CodErogante = CodErogante, .CodPercipiente = CodPercipiente}
        GlobParametri.ConnStrings.Lav = ConnStringLav
        GlobParametri.ConnStrings.Gen = ConnStringGen
        Me.ShowDialog()
    End Sub

End Class
