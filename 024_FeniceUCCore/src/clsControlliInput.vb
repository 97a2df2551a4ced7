''' <summary>
''' Background colours shared by the input controls (original, changed by the user, required and
''' empty) and the warning that goes with the error colour.
''' </summary>
Public Class clsControlliInput
    Public Shared GlobBackColorOriginal As Color = SystemColors.Window
    Public Shared GlobBackColorModified As Color = Color.LightYellow
    Public Shared GlobBackColorError As Color = Color.LightCoral

    ''' <summary>
    ''' With VisMsgBoxStop set, a field coloured as error shows a message naming the field.
    ''' </summary>
    Public Sub VisMsgBox(ByVal Colore As Color, ByVal NomeCampo As String, ByVal VisMsgBoxStop As Boolean)
        If VisMsgBoxStop AndAlso Colore = GlobBackColorError Then
            GestioneMessaggi.FinestraMessaggio("Il campo " & NomeCampo & " è obbligatorio", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
