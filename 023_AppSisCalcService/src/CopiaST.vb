Imports APWUtility.Utilità

''' <summary>
''' Activities 6 and 7: copies the processing data of each Erogante of a call to history
''' (UP_Storicizza) and resets the previous year (UP_AzzeraAnnoPrecedente_2025), reporting each outcome
''' to the monitor and the event log. The same steps as the desktop's copy to history (clsCopiaST),
''' here on the call's archive.
''' </summary>
Module CopiaST

    'Copia storico delle elaborazioni (attività 6); con il parametro Azzera, a fine anno azzera anche l'anno precedente
    Public Function CopiaStorico(ByVal chiamata As Chiamata) As Integer
        Dim Errore As Integer = 0
        Try
            g_chiamata = chiamata
            Dim tErog As List(Of String) = SplittaErog(g_chiamata.p_ElencoErog)
            ComponiMonitor(g_chiamata, tErog)
            For i = 0 To tErog.Count - 1
                AggiornaMonitor(g_chiamata, tErog(i), 0, 1000, "", 0)
                Errore = Storicizza(CInt(tErog(i)), g_chiamata.p_Parametri.Periodo, g_chiamata.p_Parametri.Azzera)
            Next
            ' A final 0 becomes 2000, so callers treat 2000 as success.
            If Errore = 0 Then Errore = 2000
        Catch ex As Exception
            AggiornaMonitor(g_chiamata, 0, 0, 400, ex.Message & vbCrLf & "CopiaStorico", 0)
            Errore = 400
        End Try
        Return Errore
    End Function

    'Azzeramento dei dati dell'anno precedente (attività 7)
    Public Function AzzeraDatiAnnoPrecedente(ByVal chiamata As Chiamata) As Integer
        Dim Errore As Integer = 0
        Try
            g_chiamata = chiamata
            Dim tErog As List(Of String) = SplittaErog(g_chiamata.p_ElencoErog)
            ComponiMonitor(g_chiamata, tErog)
            For i = 0 To tErog.Count - 1
                AggiornaMonitor(g_chiamata, tErog(i), 0, 1000, "", 0)
                Errore = AzzeraDatiAP(CInt(tErog(i)))
                AggiornaMonitor(g_chiamata, tErog(i), 0, IIf(Errore = 0, 2000, Errore), "", 0)
            Next
            If Errore = 0 Then Errore = 2000
        Catch ex As Exception
            AggiornaMonitor(g_chiamata, 0, 0, 400, ex.Message & vbCrLf & "AzzeraDatiAnnoPrecedente", 0)
            Errore = 400
        End Try
        Return Errore
    End Function

    Private Function Storicizza(ByVal CodErogante As Integer, ByVal Periodo As String, ByVal Azzera As Boolean) As Integer
        Dim Errore As Integer = 0
        Dim MsgErr As String = String.Empty
        Dim ErroreProc As Integer = 0

        Try
            ' Periodo is compared as text, so only periods sorting before "201620", plus exactly
            ' "201630" and "201640", run UP_Storicizza.
            If Periodo < "201620" Or Periodo = "201630" Or Periodo = "201640" Then
                ErroreProc = EseguiProcedura("UP_Storicizza", CodErogante, Periodo)
            End If

            If ErroreProc <> 0 Then
                MsgErr = "Errore procedura database " & vbCrLf & "Storicizza"
                Select Case ErroreProc
                    Case -100
                        MsgErr &= vbCrLf & "Errore incongruità ausiliaria mese."
                    Case -1
                        MsgErr &= vbCrLf & "Errore sulla verifica dei campi."
                    Case Else
                        MsgErr &= vbCrLf & "Errore di copia della tabella: " & ErroreProc
                End Select
                MsgErr &= vbCrLf & "Copia storico non effettuata"
                ' 401 means the procedure reported an error, and the annual reset is not attempted.
                Errore = 401
            Else
                'Verifica copia storico annuale per chiusura AP
                If Periodo.Substring(4) = "20" And Azzera Then
                    AggiornaMonitor(g_chiamata, CodErogante, 0, 1000, "", 7)
                    Dim ErroreAP As Integer = AzzeraDatiAP(CodErogante)
                    AggiornaMonitor(g_chiamata, CodErogante, 0, IIf(ErroreAP = 0, 2000, ErroreAP), "", 7)
                End If
            End If

            RegistraEvento(E_Eventi.Reg_Storicizza, CodErogante, -1, "", IIf(Errore = 0, "Periodo: " & Periodo, MsgErr), Errore <> 0)
        Catch ex As Exception
            ListaErrori.Add(ex.Message)
            MsgErr = ex.Message
            ' 400 marks an exception.
            Errore = 400
        End Try
        AggiornaMonitor(g_chiamata, CodErogante, 0, IIf(Errore = 0, 2000, Errore), MsgErr, 0)

        Return Errore
    End Function

    Private Function AzzeraDatiAP(ByVal CodErogante As Integer) As Integer
        Dim Errore As Integer = 0
        Dim MsgErr As String = String.Empty

        Try
            'verifica che sia stata già effettuata la copia dati storici e non ancora l'azzeramento dei dati dell'anno precedente
            Dim cs As New clsControlloStato
            cs.Init(CodErogante)
            If Not IsNothing(cs.Stato) AndAlso cs.Stato.Rows.Count > 0 Then
                ' The reset runs only when the first control row has F8 true and F10 false.
                Dim r As DataRow = cs.Stato.Rows(0)
                If Nz(r("F8"), False) = True And Nz(r("F10"), False) = False Then
                    If EseguiProcedura("UP_AzzeraAnnoPrecedente_2025", CodErogante) <> 0 Then
                        MsgErr = "Errore in procedura " & vbCrLf & "AzzeraDatiAnnoPrecedente"
                        Errore = 403
                    End If
                Else
                    MsgErr = "Azzeramento Dati Anno Precedente già effettuato" & vbCrLf &
                        "oppure Copia Storico Annuale non effettuata" & vbCrLf &
                        "per l'erogante " & CodErogante
                    Errore = 403
                End If
            Else
                ' 402 means the Erogante has no row in Z_ControlloStato.
                MsgErr = "Errore nell'Azzeramento Dati Anno Precedente" & vbCrLf &
                        "per l'erogante " & CodErogante
                Errore = 402
            End If
            RegistraEvento(E_Eventi.Reg_AzzeraDatiAP, CodErogante, -1, "", MsgErr, Errore <> 0)
        Catch ex As Exception
            ListaErrori.Add(ex.Message)
            Errore = 400
        End Try
        Return Errore
    End Function

    'Esegue una procedura di storicizzazione sull'archivio della chiamata e ne restituisce il codice @Errore
    Private Function EseguiProcedura(ByVal Nome As String, ByVal CodErogante As Integer, Optional ByVal AnnoMese As String = Nothing) As Integer
        Dim cmd As SqlClient.SqlCommand = GlobEro.CreateCommand
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = Nome
        cmd.Parameters.AddWithValue("@Erogante", CodErogante)
        If AnnoMese IsNot Nothing Then cmd.Parameters.AddWithValue("@AnnoMese", AnnoMese)
        Dim parErrore As SqlClient.SqlParameter = cmd.Parameters.Add("@Errore", SqlDbType.Int)
        parErrore.Direction = ParameterDirection.Output
        If isConnectionOpen(GlobEro) <> ConnectionState.Open Then Throw New Exception("Connessione non disponibile: " & GLobDBA)
        cmd.ExecuteNonQuery()
        Return CInt(Nz(parErrore.Value, 0))
    End Function

End Module
