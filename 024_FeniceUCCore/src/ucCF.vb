''' <summary>
''' Codice fiscale / partita IVA box: a ucTextBox whose text, when not empty, must be at least
''' MinLength characters long and pass the CF/P.IVA congruity check. A failed check paints the
''' error colour and, unless Avviso is niente, tells the user.
''' </summary>
Public Class ucCF
    Inherits ucTextBox

    ''' <summary>
    ''' How a failed check is reported; niente paints the error colour only.
    ''' </summary>
    Public Enum EAvviso
        niente = 0
        Minimo
        NonValidato
        Val
        Information
        AvvisoLungFallita
        VerificaSingolarmente
        ConIcona
        Congruenza
        Messaggio
        Warning
        sceltaingresso
    End Enum

    Public Property MinLength As Integer = 0
    Public Property Avviso As EAvviso = EAvviso.niente

    Private Sub C1TX_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles C1TX.Validating
        Dim Codice As String = Me.Testo
        If Codice = String.Empty Then Exit Sub
        If Codice.Length < MinLength OrElse Not CodFisPIVA.ZalberixTestCfPIVA(Codice) Then
            C1TX.BackColor = clsControlliInput.GlobBackColorError
            If Avviso <> EAvviso.niente Then
                GestioneMessaggi.FinestraMessaggio("Codice fiscale / partita IVA non congruo: " & Codice, MsgBoxStyle.Exclamation, Me.TooltipIntestazione)
            End If
        End If
    End Sub
End Class
