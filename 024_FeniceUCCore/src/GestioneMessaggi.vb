Public Module GestioneMessaggi
#Region "Gestione Messaggi"

    '---------------------------------------
    '' 	GESTIONE MESSAGGI DI ERRORE
    '---------------------------------------
    ''' <summary>
    ''' GESTISCI ERRORE
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <param name="NomeFunzione"></param>
    ''' <remarks></remarks>
    Sub GestisciErrore(ByVal ex As Exception, ByVal NomeFunzione As String)

        ' The text shown is the exception message plus the routine name, e.g. Timeout in Salva.
        ' The user's answer is discarded.
        FinestraMessaggio(ex.Message & " in " & NomeFunzione, MsgBoxStyle.Exclamation)

    End Sub

    ''' <summary>
    ''' Carries both the pressed button and the apply-to-all choice, since a single return value
    ''' could not hold both.
    ''' </summary>
    Public Class MsgBoxRisultato

        ''' <summary>
        ''' VALORE DELLA RISPOSTA SELEZIONATA DALL'UTENTE
        ''' </summary>
        ''' <remarks></remarks> 
        Public TastoPremuto As MsgBoxResult

        ''' <summary>
        ''' VINCOLO DI RISPOSTA PER APPLICARE LA STESSA AD UNA LISTA DI ATTIVITÀ
        ''' </summary>
        ''' <remarks></remarks>
        Public ApplicaATutti As Boolean
    End Class

    ''' <summary>
    ''' FINESTRA MESSAGGI
    ''' </summary>
    ''' <param name="messaggio"></param>
    ''' <param name="button"></param>
    ''' <param name="titolo"></param>
    ''' <param name="AbilitaTimer">N.RITARDO IN SECONDI</param>
    ''' <param name="FontSize"></param>
    ''' <param name="KeyPrev"></param>
    ''' <param name="MostraApplicaTutti"></param>
    ''' <param name="TestoBtn1"></param>
    ''' <param name="TestoBtn2"></param>
    ''' <param name="TestoBtn3"></param>
    ''' <param name="TestoBtn4"></param>
    ''' <param name="TestoBtn5"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FinestraMessaggio(ByVal messaggio As String,
                                      Optional ByVal button As MsgBoxStyle = MsgBoxStyle.Information,
                                      Optional ByVal titolo As String = "",
                                      Optional ByVal AbilitaTimer As Integer = 0,
                                      Optional ByVal FontSize As Single = 14,
                                      Optional ByVal KeyPrev As Boolean = True,
                                      Optional ByVal MostraApplicaTutti As Boolean = False,
                                      Optional ByVal TestoBtn1 As String = "",
                                      Optional ByVal TestoBtn2 As String = "",
                                      Optional ByVal TestoBtn3 As String = "",
                                      Optional ByVal TestoBtn4 As String = "",
                                      Optional ByVal TestoBtn5 As String = "") As MsgBoxRisultato

        'Istanzia la finestra del MSGBOX
        Dim finestra As New frmMsgBox
        ' A new frmMsgBox is created on every call, so no state carries over between messages.
        ' Every optional argument goes to Init unchanged, so empty titles and button texts reach
        ' the form as empty strings.
        Dim risultato As New MsgBoxRisultato

        'Inizializza le proprietà
        risultato.TastoPremuto = finestra.Init(messaggio,
                                           button,
                                           titolo,
                                           AbilitaTimer,
                                           FontSize,
                                           KeyPrev,
                                           MostraApplicaTutti,
                                           TestoBtn1,
                                           TestoBtn2,
                                           TestoBtn3,
                                           TestoBtn4,
                                           TestoBtn5)
        ' ApplicaATutti is read only after Init returns, so it reflects the state that call left.
        ' CBool turns whatever the form exposes into a Boolean.
        risultato.ApplicaATutti = CBool(finestra.ApplicaATutti)

        Return risultato

    End Function
#End Region
End Module
