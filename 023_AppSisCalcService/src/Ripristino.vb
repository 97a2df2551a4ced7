' Restores the stored processing history for each Erogante listed in a Chiamata and reports
' progress to the monitor and the event log. RipristinaStorico splits the list and calls
' RipristinaStoricoErogante once per Erogante. That call runs the restore procedure and, when
' copiaElab is False, also calls RisultatiElab. RisultatiElab is a Sub and hands its outcome back
' through the module field esitoRisultatiElab, so that field must be read right after each call.
' g_chiamata is set at the start of RipristinaStorico and is used by every later monitor update.
Imports APWUtility.Utilità
Imports RenvoLin


Module Ripristino

    Private cElab As clsElaborazione
    ''' <summary>
    ''' Holds 0, 411 or 410 from the most recent RisultatiElab call and is overwritten on each call.
    ''' </summary>
    Private esitoRisultatiElab As Integer

    'Procedura di copia delle elaborazioni
    Public Function RipristinaStorico(ByVal chiamata As Chiamata) As Integer
        RipristinaStorico = 0
        Dim EroganteOrig As String
        Dim Erogante As String

        Try
            g_chiamata = chiamata
            Dim tErog As List(Of String) = SplittaErog(g_chiamata.p_ElencoErog)
            IDUtente = g_chiamata.p_IDUtente
            Archivio = g_chiamata.p_Archivio

            'Inizio Scrittura Inizio Elaborazione per ogni Unita Organizzativa in elaborazione
            cElab = New clsElaborazione(GlobConnStringGen, IDUtente)
            ' Called once with the whole list before any per-Erogante update is written.
            ComponiMonitor(g_chiamata, tErog)

            ' for main
            For i = 0 To tErog.Count - 1
                ' Marks each Erogante with status 1000 before its work starts.
                ' RipristinaStoricoErogante later overwrites this with 2000 or an error code.
                AggiornaMonitor(g_chiamata, tErog(i), 0, 1000, "", 0)
                ' The first failing Erogante decides the return value. With an empty list it
                ' stays 0 and 2000 is returned.
                Dim esitoErog As Integer = RipristinaStoricoErogante(tErog(i), g_chiamata.p_Parametri.Periodo, g_chiamata.p_Parametri.copiaElab, g_chiamata.p_Parametri.ErogD, g_chiamata.p_Parametri.ArchivioD, g_chiamata.p_Parametri.ArchivioO)
                If RipristinaStorico = 0 Then RipristinaStorico = esitoErog
            Next
            ' The caller sees 2000 for success, not 0. Any nonzero code from an Erogante, such as
            ' 411 or 410, is returned unchanged.
            If RipristinaStorico = 0 Then
                Return 2000
            End If
            'Fine Scrittura Inizio Elaborazione per ogni Unita Organizzativa in elaborazione
        Catch ex As Exception
            ' Failures outside the per-Erogante handler, such as those from SplittaErog or the
            ' clsElaborazione constructor, are reported against Erogante 0 and stop the remaining
            ' Eroganti.
            Dim Descr As String = ex.Message & vbCrLf & "CopiaStorico"
            AggiornaMonitor(g_chiamata, 0, 0, 410, Descr, 0)
            Return 410
        End Try

    End Function

    'Racchiude un valore tra apici per l'uso in un comando SQL
    Private Function TestoSql(ByVal valore As String) As String
        ' Doubles embedded quotes, e.g. O'Neil becomes 'O''Neil', so the value stays a single SQL
        ' literal.
        Return "'" & Replace(valore, "'", "''") & "'"
    End Function

    'Ripristina lo storico elaborazioni per un dato Erogante
    Private Function RipristinaStoricoErogante(ByVal erogO As String, ByVal periodo As String, ByVal copiaElab As Boolean, ByVal erogD As String, ByVal archivioD As String, ByVal archivioO As String) As Integer
        ' Result is 0 on success, 411 when the procedure fails, 410 on an exception, or the
        ' nonzero code left by RisultatiElab.
        RipristinaStoricoErogante = 0
        Dim stat As Integer = 0
        Dim Esito As String = ""
        Dim Connessione As SqlClient.SqlConnection = Nothing

        Try
            Dim sSQL As String
            stat = 0

            ' An empty destination means the history is restored into the source Erogante itself.
            If erogD = "" Then erogD = erogO
            'Eventuale Sistemazione per Classico
            If (periodo < "201620") Or (periodo = "201630") Or (periodo = "201640") Then
                sSQL = "EXECUTE UP_RipristinaStorico " & TestoSql(periodo) & ", " & TestoSql(erogO) & ", " & TestoSql(erogD) & ", " & TestoSql(archivioO)
            Else
                sSQL = "EXECUTE UP_RipristinaStorico_2017 " & TestoSql(periodo) & ", " & TestoSql(erogO) & ", " & TestoSql(erogD) & ", " & TestoSql(archivioO)
            End If

            ' A destination archive other than GLobDBA gets its own connection to that catalog on
            ' the same server. Otherwise the shared GlobEro connection is used. A connection that
            ' cannot be opened yields -2, which counts as a failure below.
            If archivioD <> GLobDBA Then
                Dim connTopi As String = "Data Source=" & GlobSVR & ";Initial Catalog=" & archivioD & ";User ID=" & GlobUID & ";Password=" & GlobPWD
                Connessione = New SqlClient.SqlConnection(connTopi)
                If isConnectionOpen(Connessione) = ConnectionState.Open Then
                    stat = ValoreSQLRS(sSQL, "Errore", -2, Connessione.CreateCommand, False)
                Else
                    stat = -2
                End If
            Else
                stat = ValoreSQLRS(sSQL, "Errore", -2, GlobEro.CreateCommand, False)
            End If

            ' Any nonzero stat counts as a failure, including -2 for an unopened connection, and
            ' becomes 411.
            If stat Then
                Esito = "Errore procedura database "
                Esito += vbCrLf & "RipristinaStorico"
                RipristinaStoricoErogante = 411
            Else
                ' RisultatiElab runs only after the restore procedure succeeded, and only when
                ' copiaElab is False. Its nonzero code replaces the 0.
                If copiaElab = False Then
                    RisultatiElab(erogD, archivioD)
                    If esitoRisultatiElab <> 0 Then RipristinaStoricoErogante = esitoRisultatiElab
                End If

            End If

            ' Esito is still empty only on success, and in that case it is filled with a summary
            ' of the parameters used.
            If Esito = "" Then
                Dim periodoCE As String = "Periodo: " & periodo & " " & vbCrLf
                Dim copiaE As String = "CopiaElaborati: " & copiaElab & " " & vbCrLf
                Dim eroganteD As String = "Erogante di destinazione: " & erogD & " " & vbCrLf
                Dim db As String = "Database di destinazione: " & archivioD & " " & vbCrLf
                Esito = periodoCE & copiaE & eroganteD & db
            End If
            AggiornaMonitor(g_chiamata, erogO, 0, IIf(RipristinaStoricoErogante = 0, 2000, RipristinaStoricoErogante), Esito, 0)

            ' The value argument is empty on success and stat otherwise. The error flag follows
            ' stat alone, so a failure coming only from RisultatiElab is logged without it.
            RegistraEvento(226, erogO, -1, IIf(RipristinaStoricoErogante = 0, "", stat), Esito, IIf(stat <> 0, True, False), Nothing)

            ' Only a dedicated connection is closed. GlobEro is left open for later calls.
            If Not IsNothing(Connessione) Then Connessione.Close()

        Catch ex As Exception
            If Not IsNothing(Connessione) Then Connessione.Close()
            stat = Err.Number
            AggiornaMonitor(g_chiamata, erogO, 0, 410, ex.Message & vbCrLf & "RipristinaErogante", 0)
            RipristinaStoricoErogante = 410
        End Try
    End Function

    'Aggiorna tabella di elaborazione
    Private Sub RisultatiElab(ByVal erogD As String, ByVal archivioD As String)
        ' Runs DE_RisultatiElaborazione for the destination Erogante. It picks the connection by
        ' the same GLobDBA rule as RipristinaStoricoErogante and reports to the monitor under
        ' erogD, not under the source Erogante.
        Dim stat As Integer = 0
        Dim Esito As String = ""
        Dim sSQL As String
        Dim ret As String
        Dim Connessione As SqlClient.SqlConnection = Nothing


        Try

            ret = 0
            sSQL = "EXECUTE DE_RisultatiElaborazione " & TestoSql(erogD)
            If archivioD <> GLobDBA Then
                Dim connTopi As String = "Data Source=" & GlobSVR & ";Initial Catalog=" & archivioD & ";User ID=" & GlobUID & ";Password=" & GlobPWD
                Connessione = New SqlClient.SqlConnection(connTopi)
                If isConnectionOpen(Connessione) = ConnectionState.Open Then
                    ret = ValoreSQLRS(sSQL, "Errore", -2, Connessione.CreateCommand, False)
                Else
                    ret = -2
                End If
            Else
                ret = ValoreSQLRS(sSQL, "Errore", -2, GlobEro.CreateCommand, False)
            End If
            If ret <> 0 Then
                Esito = "Errore procedura database "
                Esito += vbCrLf & "RisultatiElaborazione"
                stat = 411
            End If


            If Esito = "" Then
                Dim copiaE As String = "Erogante di destinazione: " & erogD & " " & vbCrLf
                Dim db As String = "Database di destinazione: " & archivioD & " " & vbCrLf
                Esito += copiaE & db
            End If

            AggiornaMonitor(g_chiamata, erogD, 0, IIf(stat = 0, 2000, stat), Esito, 0)

            RegistraEvento(226, erogD, -1, "", Esito, IIf(ret <> 0, True, False), Nothing)

            If Not IsNothing(Connessione) Then Connessione.Close()

        Catch ex As Exception
            If Not IsNothing(Connessione) Then Connessione.Close()
            ret = Err.Description
            AggiornaMonitor(g_chiamata, erogD, 0, 410, ex.Message & vbCrLf & "RisultatiElaborazione", 0)
            stat = 410
        End Try
        ' Placed after the Try block, so the field also carries the 410 set in the Catch.
        esitoRisultatiElab = stat
    End Sub

End Module
