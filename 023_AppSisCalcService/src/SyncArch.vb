' Runs the SincronizzaArchiviazione procedure in the APWARCH1 catalog on the global server and
' logs the outcome as event 241. SincronizzaArchi1 returns 2000 when the procedure returns 0. It
' returns 511 when the procedure returns nonzero or the connection cannot be opened, and 510 when
' an exception is caught.
Imports APWUtility.Utilità
Imports RenvoLin


Module SyncArch

    'Sincronizza l'archiviazione remota
    Public Function SincronizzaArchi1() As Integer
        SincronizzaArchi1 = 0
        Dim sSQL As String
        Dim stat As Integer
        Dim Esito As String = ""
        Dim Connessione As SqlClient.SqlConnection = Nothing

        Try
            sSQL = "EXEC SincronizzaArchiviazione"
            Dim connArch As String = "Data Source=" & GlobSVR & ";Initial Catalog=APWARCH1;User ID=" & GlobUID & ";Password=" & GlobPWD
            Connessione = New SqlClient.SqlConnection(connArch)
            If isConnectionOpen(Connessione) = ConnectionState.Open Then
                stat = ValoreSQLRS(sSQL, "Errore", -2, Connessione.CreateCommand, False)
            Else
                stat = -2
            End If

            If stat <> 0 Then
                Esito = "Errore procedura database "
                Esito += vbCrLf & "SincronizzaArchiviazione"
                SincronizzaArchi1 = 511
            End If

            If Esito = "" Then
                Esito = "Sincronizzazione Archiviazione Remota"
            End If

            If SincronizzaArchi1 = 0 Then
                ' On success the event carries no description and the error flag is False.
                RegistraEvento(241, -1, -1, "", "", False, Nothing)
            Else
                RegistraEvento(241, -1, -1, "", Esito, True, Nothing)
            End If

            If Not IsNothing(Connessione) Then Connessione.Close()

        Catch ex As Exception
            stat = Err.Number
            SincronizzaArchi1 = 510
            RegistraErrore("SincronizzaArchi1 - " & ex.Message, "SyncArch")
            If Not IsNothing(Connessione) Then Connessione.Close()
        End Try

        ' Runs after the Try block. Only a zero stat turns the result into 2000, while -2 or a
        ' procedure error keeps 511.
        If stat = 0 Then
            SincronizzaArchi1 = 2000
        End If
    End Function

End Module
