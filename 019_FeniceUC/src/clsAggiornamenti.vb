Public Class clsAggiornamenti

    ''' <summary>
    ''' Set by the short form of VerificaAggiornamenti: True when the user chose to download the
    ''' update and the program must close.
    ''' </summary>
    Public TerminaSubito As Boolean
    ''' <summary>
    ''' Set by the short form of VerificaAggiornamenti: True when a newer version is available.
    ''' </summary>
    Public InUpdate As Boolean

    ''' <summary>
    ''' Short form: the outcome is left in TerminaSubito and InUpdate.
    ''' </summary>
    Public Function VerificaAggiornamenti(ByVal UID As String, ByVal PWD As String, ByVal IDApplicazione As Integer, ByVal VersioneProgramma As String, ByVal PercorsoAggiornamento As String, ByRef NonRicordareAggiornamento As Boolean) As Boolean
        Dim StatoAggiornamenti As Integer
        TerminaSubito = False
        InUpdate = False
        Return VerificaAggiornamenti(UID, PWD, IDApplicazione, VersioneProgramma, PercorsoAggiornamento, NonRicordareAggiornamento, StatoAggiornamenti, InUpdate, TerminaSubito)
    End Function

    ''' <summary>
    ''' Funzione per verificare la presenza di aggiornamenti disponobili
    ''' </summary>
    ''' <param name="UID">Deve corrispondere alla MAC Address della macchina</param>
    ''' <param name="PWD">Non utilizzata</param>
    ''' <param name="VersioneProgramma">Attuale versione del programma in uso</param>
    ''' <param name="NonRicordareAggiornamento">False se l'utente ha scelto Si o No, True se l'utente ha scelto Annulla</param>
    ''' <param name="StatoAggiornamenti">0=Nessun aggiornamento/ricontrollo agg N.R. disabilitato | 1=Aggiornamento disponibile | 2=Aggiornamento NON disponibile</param>
    ''' <param name="AggiornamentiDisponibili">Si = True</param>
    ''' <param name="ChiudiProgrammaPerAggiornare">Si = True</param>
    Public Function VerificaAggiornamenti(ByVal UID As String, ByVal PWD As String, ByVal IDApplicazione As Integer, ByVal VersioneProgramma As String, ByVal PercorsoAggiornamento As String, ByRef NonRicordareAggiornamento As Boolean, ByRef StatoAggiornamenti As Integer, ByRef AggiornamentiDisponibili As Boolean, ByRef ChiudiProgrammaPerAggiornare As Boolean) As Boolean
        Dim CatchRichiesto As Integer
        Try
            Dim Versione As String
            Dim File As String
            Dim DataRevisione As String
            UID = "?LGN=" & UID
            PWD = "&PWD=" & PWD
            Dim a As String
            Dim b As String
            a = UID & PWD

            a = a & "&IDAPP=" & IDApplicazione & "&VER=" & VersioneProgramma

            a = APWUtility.Login.CreaStrCriptata(a)
            b = "?STR=" & a


            ChiudiProgrammaPerAggiornare = False

            StatoAggiornamenti = 0
            Revisioni(a)

            'Chiarisco il valore restituito
            If SRevisioni(9) = "ALAPAGPLUSSERVICE" Then

                If SRevisioni(10) Then
                    Versione = SRevisioni(0)
                    File = SRevisioni(1)
                    DataRevisione = SRevisioni(2)
                    Dim Rows As String = SRevisioni(4)

                    If Not NonRicordareAggiornamento Then
                        If Val(VersioneProgramma) < Val(Versione) Then
                            StatoAggiornamenti = 1
                            AggiornamentiDisponibili = True
                            Select Case MsgBox("E' disponibile un aggiornamento dell'applicazione corrente." & vbCr &
                                               "Versione: " & Versione & vbCr &
                                               "File da scaricare: " & File & vbCr &
                                               "Si desidera scaricarlo ora?" & vbCr & vbCr &
                                               "L'applicazione verrà terminata.", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
                                Case MsgBoxResult.Yes
                                    System.Diagnostics.Process.Start(PercorsoAggiornamento & LCase(File))
                                    ChiudiProgrammaPerAggiornare = True
                                    NonRicordareAggiornamento = False
                                Case MsgBoxResult.No
                                    NonRicordareAggiornamento = False
                                Case Else
                                    NonRicordareAggiornamento = True
                            End Select
                        Else
                            AggiornamentiDisponibili = False
                            StatoAggiornamenti = 2
                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            CatchRichiesto += 1

        End Try
        If CatchRichiesto Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Funzione per verificare la presenza di aggiornamenti disponobili
    ''' </summary>
    ''' <param name="UID">Deve corrispondere alla MAC Address della macchina</param>
    ''' <param name="PWD">Non utilizzata</param>
    ''' <param name="VersioneProgramma">Attuale versione del programma in uso</param>
    ''' <param name="NonRicordareAggiornamento">False se l'utente ha scelto Si o No, True se l'utente ha scelto Annulla</param>
    ''' <param name="StatoAggiornamenti">0=Nessun aggiornamento/ricontrollo agg N.R. disabilitato | 1=Aggiornamento disponibile | 2=Aggiornamento NON disponibile</param>
    ''' <param name="AggiornamentiDisponibili">Si = True</param>
    ''' <param name="ChiudiProgrammaPerAggiornare">Si = True</param>
    Public Function VerificaAggiornamenti(ByVal UID As String, ByVal PWD As String, ByVal IDApplicazione As Integer, ByVal VersioneProgramma As String, ByVal PercorsoAggiornamento As String, ByVal PercorsoManuale As String, ByRef NonRicordareAggiornamento As Boolean, ByRef StatoAggiornamenti As Integer, ByRef AggiornamentiDisponibili As Boolean, ByRef ChiudiProgrammaPerAggiornare As Boolean) As Boolean
        Dim CatchRichiesto As Integer
        Try
            Dim Versione As String
            Dim File As String
            Dim DataRevisione As String
            UID = "?LGN=" & UID
            PWD = "&PWD=" & PWD
            Dim a As String
            Dim b As String
            a = UID & PWD

            a = a & "&IDAPP=" & IDApplicazione & "&VER=" & VersioneProgramma
            a = a & "&NPC=" & SystemInformation.ComputerName


            a = APWUtility.Login.CreaStrCriptata(a)
            b = "?STR=" & a


            ChiudiProgrammaPerAggiornare = False

            StatoAggiornamenti = 0
            Revisioni(a)

            'Chiarisco il valore restituito
            If SRevisioni(9) = "ALAPAGPLUSSERVICE" Then

                If SRevisioni(10) Then
                    Versione = SRevisioni(0)
                    File = SRevisioni(1)
                    DataRevisione = SRevisioni(2)
                    Dim Rows As String = SRevisioni(4)

                    If Not NonRicordareAggiornamento Then
                        If Val(VersioneProgramma) < Val(Versione) Then
                            StatoAggiornamenti = 1
                            AggiornamentiDisponibili = True
                            Select Case MsgBox("E' disponibile un aggiornamento dell'applicazione corrente." & vbCr &
                                               "Versione: " & Versione & vbCr &
                                               "File da scaricare: " & File & vbCr &
                                               "Si desidera scaricarlo ora?" & vbCr & vbCr &
                                               "L'applicazione verrà terminata.", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
                                Case MsgBoxResult.Yes
                                    System.Diagnostics.Process.Start(PercorsoAggiornamento & LCase(File))
                                    Dim fileNameOnly As String = System.IO.Path.GetFileNameWithoutExtension(File)
                                    System.Diagnostics.Process.Start(PercorsoManuale & "\" & fileNameOnly & ".htm")

                                    ChiudiProgrammaPerAggiornare = True
                                    NonRicordareAggiornamento = False
                                Case MsgBoxResult.No
                                    NonRicordareAggiornamento = False
                                Case Else
                                    NonRicordareAggiornamento = True
                            End Select
                        Else
                            AggiornamentiDisponibili = False
                            StatoAggiornamenti = 2
                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            CatchRichiesto += 1

        End Try
        If CatchRichiesto Then
            Return False
        Else
            Return True
        End If

    End Function

End Class
