'-------------------------------------------------------------------------------------
'   Funzioni di sistema
'-------------------------------------------------------------------------------------
Public Module Sistema

    ''' <summary>
    ''' True quando un altro processo dello stesso programma è già in esecuzione (IDProcesso, se
    ''' dato, è il processo che chiama e non conta). Con Attiva porta in primo piano l'altra istanza.
    ''' </summary>
    Public Function PrevInstance(ByVal NomeProcesso As String, Optional ByVal IDProcesso As Integer = 0, Optional ByVal Attiva As Boolean = False) As Boolean
        Dim Corrente As Integer = Process.GetCurrentProcess.Id
        Dim Altri As New List(Of Process)
        Dim Elenco As Process() = If(IO.Directory.Exists("/proc"), Process.GetProcesses, Process.GetProcessesByName(NomeProcesso))
        For Each p As Process In Elenco
            If p.Id <> IDProcesso AndAlso p.Id <> Corrente AndAlso StessoProgramma(p, NomeProcesso) Then Altri.Add(p)
        Next
        If Altri.Count > 0 AndAlso Attiva Then
            Try
                AppActivate(Altri(0).Id)
            Catch ex As Exception
                ' la finestra dell'altra istanza non è attivabile: resta dov'è
            End Try
        End If
        Return Altri.Count > 0
    End Function

    ''' <summary>
    ''' Dove i processi si leggono in /proc, un programma .NET gira sotto mono, che dà il nome al
    ''' processo: il programma si riconosce allora dalla riga di comando, "mono [opzioni]
    ''' NomeProcesso.exe ...". Altrove basta il nome del processo.
    ''' </summary>
    Private Function StessoProgramma(ByVal p As Process, ByVal NomeProcesso As String) As Boolean
        Dim Comando As String = "/proc/" & p.Id & "/cmdline"
        If Not IO.File.Exists(Comando) Then Return Not IO.Directory.Exists("/proc") ' senza /proc l'elenco è già per nome; con /proc il processo è terminato nel frattempo
        Try
            Dim Argomenti As String() = IO.File.ReadAllText(Comando).Split(New Char() {ChrW(0)}, StringSplitOptions.RemoveEmptyEntries)
            If Argomenti.Length = 0 Then Return False
            Dim Eseguibile As String = IO.Path.GetFileNameWithoutExtension(Argomenti(0))
            If Eseguibile.Equals(NomeProcesso, StringComparison.OrdinalIgnoreCase) Then Return True
            If Not Eseguibile.StartsWith("mono", StringComparison.OrdinalIgnoreCase) Then Return False
            Dim Programma As String = Argomenti.Skip(1).FirstOrDefault(Function(a) Not a.StartsWith("-"))
            Return Programma IsNot Nothing AndAlso IO.Path.GetFileNameWithoutExtension(Programma.Replace("\"c, "/"c)).Equals(NomeProcesso, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' processo già terminato o non leggibile
            Return False
        End Try
    End Function

End Module
