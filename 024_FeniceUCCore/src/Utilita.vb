''' <summary>
''' Message helpers called as Utilita.X; a class, so that its names do not clash with the same
''' members of GestioneMessaggi when callers write them unqualified.
''' </summary>
Public NotInheritable Class Utilita
    ''' <summary>
    ''' Builds the text as the exception message, " in ", then the caller name, so "Overflow" with
    ''' "Calcola" shows "Overflow in Calcola" as an exclamation box; the returned result is ignored.
    ''' </summary>
    Public Shared Sub GestisciErrore(ByVal ex As Exception, ByVal NomeFunzione As String)
        FinestraMessaggio(ex.Message + " in " + NomeFunzione, MsgBoxStyle.Exclamation, , , , , , , , , , )
    End Sub

    ''' <summary>
    ''' Carries the dialog's MsgBoxResult together with its apply-to-all flag, so one call returns
    ''' both.
    ''' </summary>
    Public Class MsgBoxRisultato
        Public TastoPremuto As MsgBoxResult
        Public ApplicaATutti As Boolean
    End Class
    Public Shared Function FinestraMessaggio(ByVal messaggio As String, Optional ByVal button As MsgBoxStyle = vbInformation, Optional ByVal titolo As String = "", Optional ByVal AbilitaTimer As Integer = 0,
                                      Optional ByVal FontSize As Single = 14.0!, Optional ByVal KeyPrev As Boolean = True, Optional ByVal MostraApplicaTutti As Boolean = False, Optional ByVal TestoBtn1 As String = "",
                                      Optional ByVal TestoBtn2 As String = "", Optional ByVal TestoBtn3 As String = "", Optional ByVal TestoBtn4 As String = "", Optional ByVal TestoBtn5 As String = "") As MsgBoxRisultato
        ' A new dialog is created on each call, so no state is carried between messages.
        Dim Dlg As New frmMsgBox
        Dim Risultato As New MsgBoxRisultato
        Risultato.TastoPremuto = Dlg.Init(messaggio, button, titolo, AbilitaTimer, FontSize, KeyPrev, MostraApplicaTutti, TestoBtn1, TestoBtn2, TestoBtn3, TestoBtn4, TestoBtn5)
        ' Read from the same instance only after Init has returned its MsgBoxResult.
        Risultato.ApplicaATutti = Dlg.ApplicaATutti
        Return Risultato
    End Function


End Class
