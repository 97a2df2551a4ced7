' Keeps a table of numbered processing messages and writes errors for a calling user and session
' into W_MsgElaborazione, keeping a running count of reported errors. The constructor fills the
' message table before anything else, and VerificaErrore uses the default property `Me(errore)` to
' fetch the text for each error code. The error code decides which columns are written and whether
' a note from Z_ScaRi is looked up first. CalcData separately turns two dd/mm/yyyy-style strings
' into a years.months difference.
Imports APWUtility.Utilità
Imports APWTipiComuni.mdlCostanti
Imports System.Data.SqlClient

Public Class clsElaborazione

#Region "Variabili dichiarate per il passaggio di parametri"

    ''' <summary>
    ''' Message table indexed by error code, with slots 0 to 100. Slots that CreaMsgEL never assigns
    ''' stay Nothing.
    ''' </summary>
    Private m_MsgEL(100) As String
    ''' <summary>
    ''' Raised by one on every VerificaErrore call, so callers can check it after a run; callers may
    ''' also reset it through the property.
    ''' </summary>
    Private m_NumeroErrori As Integer
    Private m_EscludiControlloDittaBase As Boolean
    ''' <summary>
    ''' Written into the IDUtente column of every message row inserted by VerificaErrore.
    ''' </summary>
    Private m_IDutente As Integer

#End Region

#Region "Messaggi per la parte di elaborazione"

    'Messaggi aventi numerosità inferiore a 100
    Const Msg14 As String = "Nessun Erogante Selezionato!"
    Const Msg15 As String = "Nessun Percipiente Selezionato!"

#End Region

    'All'istanziazione della classe viene eseguita la funzione di creazione dell'array dei messaggi
    Public Sub New(ByVal ConnectionString As String, ByVal IDutente As Integer)
        m_IDutente = IDutente
        ' The messages must be loaded here because VerificaErrore reads them through the default
        ' property and never loads them itself.
        CreaMsgEL()
        mdlUtilDatabase.GetSQLcn(True, ConnectionString, Nothing)
    End Sub

    'Funzione che carica gli elementi dell'array dei messaggi
    Private Sub CreaMsgEL()

        'Messaggi di elaborazione aventi numero fissato
        m_MsgEL(1) = "Chiusura mensile non effettuata!"
        m_MsgEL(2) = "Copia storico annuale non effettuata!"
        m_MsgEL(3) = "Azzeramento dati anno precedente non effettuata!"
        m_MsgEL(4) = "Dati ausiliaria mese non inseriti!"
        m_MsgEL(5) = "Dati tabella categoria non inseriti!"
        m_MsgEL(6) = "Errore nel caricamento AUSILIARIA MESE!"
        m_MsgEL(7) = "Errore nel caricamento TABELLA SERVIZIO!"
        m_MsgEL(8) = "Errore nel caricamento TABELLA IRE!"
        m_MsgEL(9) = "Errore nel caricamento TABELLA REGIONI!"
        m_MsgEL(30) = "Errore nel caricamento TABELLA IRE-TFR!"
        m_MsgEL(31) = "Errore nel caricamento TABELLA DATE!"
        m_MsgEL(32) = "Erogante bloccato da altro operatore!"
        m_MsgEL(33) = "Errore nel caricamento SISTEMA DI CALCOLO!"
        m_MsgEL(34) = "ELABORAZIONE INTERROTTA!" & vbCrLf & "Duplicazione automatica non eseguita!"
        m_MsgEL(35) = "ATTENZIONE! Duplicazione automatica non eseguita!"
        m_MsgEL(36) = "Elaborazione interrotta dall'utente!"
        ' Builds on message 33, so 33 must be assigned before 37 and 38.
        m_MsgEL(37) = m_MsgEL(33) & vbCrLf & "Nessuna voce valida per la chiusura mensile (voci " & MaxVoceElaborazione + 1 & ".." & MaxVoci & ")!"
        m_MsgEL(38) = m_MsgEL(33) & vbCrLf & "Incongruità estensione codifica voci!"
        m_MsgEL(39) = "ELABORAZIONE INTERROTTA!"
        m_MsgEL(40) = "Erogante non presente in archivio!"
        m_MsgEL(41) = "Chiusura mensile già effettuata!"
        m_MsgEL(42) = "Stampa ufficiale del libro unico (presenze) non eseguita!"
        m_MsgEL(43) = "Copia storico mensile non effettuata!"
        m_MsgEL(44) = "Percipiente non elaborato!"

        'I messaggi elencati di seguito possono avere numerosità anche superiori a 100
        m_MsgEL(10) = "Percipiente non presente in archivio!"
        m_MsgEL(11) = "Percipiente cessato definitivamente!"
        m_MsgEL(12) = "Età del percipiente errata!"
        m_MsgEL(13) = "Anzianità percipiente errata!"
        m_MsgEL(14) = "Dati tabella CATEGORIA non presenti " & CR & "per questo percipiente!"
        m_MsgEL(15) = "Errore nel caricamento CODICI!"
        m_MsgEL(16) = "Errore nel caricamento DATE!"
        m_MsgEL(17) = "Errore nel caricamento NUMERI!"
        m_MsgEL(18) = "Data di nascita errata o non presente!"
        m_MsgEL(19) = "Data di assunzione errata o non presente!"
        m_MsgEL(20) = "Errore nel caricamento VARIANTI MENSILI!"
        m_MsgEL(21) = "Percipiente non valido per mancanza dati anagrafici!"
        m_MsgEL(22) = "Errore nella copia dati Permanente -> Elaborato!"
        m_MsgEL(23) = "Errore nella copia Storico Annuale O1/M!"

        'Nuovo codice  per l'addizionale comunale
        m_MsgEL(51) = "Errore: Addizionale comunale non calcolabile!" & CR
        m_MsgEL(52) = "Errore determinazione Tabella Aliquote Comunali!"
        m_MsgEL(53) = "Errore: Addizionale comunale - Incongrenza codice comune!" & CR
        m_MsgEL(54) = "Errore: Addizionale comunale - Mancanza codice comune!" & CR
        m_MsgEL(55) = "Errore: Addizionale comunale - Residente all'estero!" & CR
        m_MsgEL(56) = "Errore: Assenza Tabella Aliquote Comunali!" & CR
        m_MsgEL(57) = "Errore: Addizionale comunale - Mancanza aliquota - Verificare tabella comuni!" & CR

        'Messaggi di elaborazione aventi numero superiore a 100 ad incremento progressivo
        m_MsgEL(24) = ""
        m_MsgEL(25) = "Elaborazione terminata."
        ' Codes 26 and 27 reuse the Msg14 and Msg15 constant texts.
        m_MsgEL(26) = Msg14
        m_MsgEL(27) = Msg15
        m_MsgEL(28) = "Si sono verificati degli errori." & CR & "Si desidera stampare l'elenco?"
        m_MsgEL(29) = "Errore nel caricamento SISTEMA DI CALCOLO!" & CR
        m_MsgEL(45) = "La chiusura non può essere eseguita in quanto l'erogante è bloccato da altro operatore."
        m_MsgEL(46) = "Impossibile eseguire la copia di riserva dell'archivio permanente!" & CR & "Ripetere l'operazione di chiusura."
        m_MsgEL(47) = "Impossibile rinominare l'archivio permanente!" & CR & "Ripetere l'operazione di chiusura."
        m_MsgEL(48) = "Impossibile rinominare l'archivio di appoggio!" & CR & "Ripristinare l'erogante e ripetere le operazioni mensili."
        m_MsgEL(49) = "Impossibile eliminare il file risultato elaborazioni!" & CR & "Si consiglia di eseguire l'eliminazione manualmente." & CR & "(Vedi Operazioni Archivi)"
    End Sub

    'Funzioni che definiscono le proprietà pubbliche
    Default Public Property msgEL(ByVal Numero As Integer) As String
        Get
            ' Numero must lie between 0 and 100, or the array access throws. An unassigned code
            ' returns Nothing.
            Return m_MsgEL(Numero)
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property NumeroErrori() As Integer
        Get
            Return m_NumeroErrori
        End Get
        Set(ByVal value As Integer)
            m_NumeroErrori = value
        End Set
    End Property

    Public Property EscludiControlloDittaBase() As Boolean
        Get
            Return m_EscludiControlloDittaBase
        End Get
        Set(ByVal value As Boolean)
            m_EscludiControlloDittaBase = value
        End Set
    End Property

    'Routine di verifica error in elaborazione buste e redazione CUD
    Public Sub VerificaErrore(ByVal CodErogante As Integer, ByVal errore As Integer, ByVal Vis0 As String, ByVal Vis1 As String,
                               ByVal Covo As Integer, ByVal Rivo As Integer, ByVal SCNota As String, ByVal Caption As String, Optional ByVal DeVo As String = "")

        'Variabili locali
        Dim strSQL As String = ""
        Dim strScaRi As String = ""
        Dim RRori As SqlDataReader = Nothing

        Try
            strSQL = ""
            ' The count rises before the code is checked, so codes that match no case and insert
            ' no row are still counted.
            m_NumeroErrori += 1
            Select Case errore
                ' Erogante-level errors store only the erogante text from Vis0 and the message.
                ' Each text value passes through MyInstr with the quote character before it is
                ' placed between quotes.
                Case 1 To 7, 9, 30 To 33, 36 To 38, 40 To 43, 52, 56
                    strSQL = "INSERT INTO W_MsgElaborazione (IDUtente, Erogante, Errore, Messaggio, CodiceSessione) VALUES (" & _
                              m_IDutente & ",'" & MyInstr(Vis0, "'") & "', " & errore & ", '" & MyInstr(Me(errore), "'") & "', '" & g_chiamata.p_CodiceSessione.ToString & "')"
                ' For codes 34 and 35, SCNota is appended directly to the message with no
                ' separator.
                Case 34, 35
                    strSQL = "INSERT INTO W_MsgElaborazione (IDUtente, Erogante, Errore, Messaggio, CodiceSessione) VALUES (" & _
                              m_IDutente & ",'" & MyInstr(Vis0, "'") & "', " & errore & ", '" & MyInstr(Me(errore), "'") & MyInstr(SCNota, "'") & "', '" & g_chiamata.p_CodiceSessione.ToString & "')"
                ' Percipiente-level errors also store Vis1 in the Percipiente column. SCNota is
                ' added after " -> " only when it is non-empty.
                Case 8, 10, 12 To 23, 44
                    strSQL = "INSERT INTO W_MsgElaborazione (IDUtente, Erogante, Percipiente, Errore, Messaggio, CodiceSessione) "
                    strSQL = strSQL & "VALUES (" & m_IDutente & ",'" & MyInstr(Vis0, "'") & "', '" & MyInstr(Vis1, "'") & "', "
                    strSQL = strSQL & errore & ", '" & MyInstr(Me(errore), "'")
                    If SCNota <> "" Then strSQL = strSQL & " -> " & MyInstr(SCNota, "'")
                    strSQL = strSQL & "', '" & g_chiamata.p_CodiceSessione.ToString & "')"
                ' Code 11 inserts a line break and "Data cessazione:" followed by DeVo between the
                ' message and the optional note.
                Case 11
                    'Inserimento messaggio nel dettaglio
                    strSQL = "INSERT INTO W_MsgElaborazione (IDUtente, Erogante, Percipiente, Errore, Messaggio, CodiceSessione) "
                    strSQL = strSQL & "VALUES (" & m_IDutente & ",'" & MyInstr(Vis0, "'") & "', '" & MyInstr(Vis1, "'") & "', "
                    strSQL = strSQL & errore & ", '" & MyInstr(Me(errore), "'") & vbCrLf & "Data cessazione:" & MyInstr(DeVo, "'")
                    If SCNota <> "" Then strSQL = strSQL & " -> " & MyInstr(SCNota, "'")
                    strSQL = strSQL & "', '" & g_chiamata.p_CodiceSessione.ToString & "')"
                Case 24, 29, 39, 51, 53 To 55, 57
                    ' For voce-level codes, the note of row Rivo of voce Covo for this erogante is
                    ' read from Z_ScaRi through a GlobEro command. The insert later uses a GlobGen
                    ' command instead.
                    EseguiSQLRS("SELECT Nota FROM Z_ScaRi WHERE CodErogante = " & CodErogante & " AND CoVo = " & Covo & " AND NuRi = " & Rivo, RRori, GlobEro.CreateCommand())
                    If RRori.Read Then
                        ' Only the first matching row is used. If no row is found, only the
                        ' message and a trailing space are stored.
                        strScaRi = Nz(RRori("Nota"), "", True)
                    End If
                    RRori.Close()
                    ' These rows also carry Voce, Riga and DeVo, so a listing can point at the
                    ' exact item that failed.
                    strSQL = "INSERT INTO W_MsgElaborazione (IDUtente, Erogante, Percipiente, Errore, Messaggio, Voce, Riga, DeVo, CodiceSessione) "
                    strSQL = strSQL & "VALUES (" & m_IDutente & ",'" & MyInstr(Vis0, "'") & "', '" & MyInstr(Vis1, "'") & "', " & MyInstr(errore, "'") & ", "
                    strSQL = strSQL & "'" & MyInstr(Me(errore), "'") & " " & MyInstr(strScaRi, "'") & "' "
                    strSQL = strSQL & ", " & Covo & ", " & Rivo & ", '" & MyInstr(DeVo, "'") & "', '" & g_chiamata.p_CodiceSessione.ToString & "')"
            End Select
            ' Codes outside every case, such as 25 to 28 or 45 to 50, leave strSQL empty and write
            ' nothing.
            If strSQL <> "" Then
                EseguiSQL(strSQL, GlobGen.CreateCommand, False)
            End If

        Catch ex As Exception
            ' Failures are only logged with the erogante and code, not rethrown, so the caller
            ' goes on. The error count has already been raised.
            RegistraErrore("VerificaErrore - CodErogante:" & CodErogante & " - errore:" & errore, GetType(clsElaborazione).Name)
        End Try

    End Sub

    'Routine per il Calcolo delle date giorno mese anno
    Public Function CalcData(ByVal Data1 As String, ByVal Data2 As String) As Decimal

        'Variabili locali
        Dim Temp As Decimal
        Dim Giorno As Integer
        Dim mese As Integer
        Dim CalcData_Renamed As Decimal

        CalcData_Renamed = 0
        Try
            Temp = 0
            ' Right(…, 4) takes the last four characters, the year of a dd/mm/yyyy string. Despite
            ' its name, Giorno therefore holds the year difference, and the day part is never
            ' read.
            Giorno = Val(Right(Data1, 4)) - Val(Right(Data2, 4))
            ' Characters 4 and 5 are the month, so mese ranges from -11 to 11 for valid months.
            mese = Val(Mid(Data1, 4, 2)) - Val(Mid(Data2, 4, 2))
            ' The result encodes whole years in the integer part and months as hundredths. For
            ' example, 3 years and 6 months becomes 3.06.
            Select Case mese
                Case 0
                    Temp = Giorno
                Case 1 To 11
                    ' Example: years 10 and 7 with months 8 and 2 give mese 6, so Temp = 3 + 6/100
                    ' = 3.06.
                    Temp = Giorno + mese / 100
                Case 12
                    Temp = Giorno + 1
                Case Is < 0
                    ' A negative month difference borrows a year. Example: years 10 and 7 with
                    ' months 3 and 9 give Temp = 3 - 1 + (12 - 9 + 3)/100 = 2.06.
                    Temp = Giorno - 1 + (12 - Val(Mid(Data2, 4, 2)) + Val(Mid(Data1, 4, 2))) / 100
            End Select
            ' A Data1 earlier than Data2 yields a negative Temp, which is clamped to 0.
            CalcData_Renamed = System.Math.Max(Temp, 0)
        Catch
            ' On any exception the difference is logged with both inputs, and the function returns
            ' 0 because CalcData_Renamed is set only after a successful calculation.
            Utilità.RegistraErrore("CalcData - Data1:" & Data1 & " - Data2:" & Data2, GetType(clsElaborazione).Name)
        End Try

        Return CalcData_Renamed

    End Function

End Class
