Imports System.Data.SqlClient
Imports APWUtility.Utilità
Imports sc_SisCalc

Module mdlUtilDatabase
    Public Enum c_Archiviazione
        ZalberixData = 2
        ZalberixPagPLUS = 4
    End Enum

    Public scGlobEro As String
    Public GlobGen As SqlClient.SqlConnection
    Public GlobEro As SqlClient.SqlConnection
    Public LocSTO As SqlClient.SqlConnection

    Public GLobDBA As String
    Public GlobSVR As String = ""
    Public GlobUID As Object = "app_user"
    Public GlobPWD As Object = "<password>"

    Public GlobConnStringGen As String = "" 'variabile per la stringa di connessione al db APWGen
    Public GlobConnString As String

    ''' <summary>
    ''' These can change at run time, while the STD constants below keep the standard limits.
    ''' </summary>
    Public MaxPercipienti As Integer = 99999
    Public Const MaxAM As Integer = 60
    Public Const DefaultVM As Double = 10000000000.0
    Public MaxEroganti As Integer = 999
    Public scLocSto As String = ""

    Public Const MaxErogantiSTD As Integer = 999
    Public Const MaxPercipientiSTD As Integer = 99999

    ''' <summary>
    ''' Esegue lo statement SQL passatogli. Restituisce il numero di
    ''' record interessati. Per incrementare e decrementare valori
    ''' all'interno della tabella utilizzare ExecuteNonQuery. I
    ''' parametri SQL Select, Delete, and Update devono essere passati
    ''' per riferimento nella proprietà text della comando ADO. 
    ''' </summary>
    ''' <param name="stsql">Stringa SQL che rappresenta la SELECT, UPDATE, INSERT or DELETE statement da eseguire</param>
    ''' <param name="command">Oggetto SqlClient.SqlCommand per riferimento nella proprietà Text della comando ADO</param>
    ''' <param name="Log">Eventuale impostazione del Logging</param>
    Public Function EseguiSQLn(ByVal stsql As String, ByVal command As SqlClient.SqlCommand, Optional ByVal Log As Boolean = False) As Integer
        Dim Ris As Integer
        Try
            ' This does not open the connection, so command.Connection must already be open.
            command.CommandText = stsql
            Ris = command.ExecuteNonQuery()
        Catch ex As Exception
            ' The error is added to ListaErrori only when Log is True. A failure returns 0, the
            ' same as a statement that touched no rows.
            If Log Then ListaErrori.Add(ex.Message + " in EseguiSQLn")
            Ris = 0
        End Try

        Return Ris
    End Function

    ''' <summary>
    ''' Funzione di esecuzione della query sql passatagli come parametro
    ''' (senza l'estrazione del recordset). Viene utilizzata per eseguire
    ''' le Query di inserimento, modifica e cancellazione dei dati.
    ''' </summary>
    ''' <param name="stSQL">StringaSQL da eseguire</param>
    ''' <param name="command">Oggetto SqlClient.SqlCommand per riferimento nella proprietà Text della comando ADO</param>
    Public Function EseguiSQL(ByVal stSQL As String, ByVal command As SqlClient.SqlCommand, Optional ByVal Log As Boolean = False) As Boolean

        EseguiSQL = False

        Try
            ' The connection is closed before isConnectionOpen reopens it, so the statement always
            ' runs on a freshly opened connection. Any reader still open on it is closed.
            command.Connection.Close()

            If isConnectionOpen(command.Connection) = ConnectionState.Open Then
                Try
                    command.CommandText = stSQL
                    ' A failing statement makes the result False. It is added to ListaErrori
                    ' only when Log is True; errors from closing or opening always are.
                    command.ExecuteNonQuery()

                    EseguiSQL = True
                Catch ex As Exception
                    ' gestire solo se deve scrivere LOG
                    If Log Then ListaErrori.Add(ex.Message + " in EseguiSQL")
                    EseguiSQL = False
                End Try
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message + " in EseguiSQL")
        End Try

    End Function

    ''' <summary>
    ''' Esegue l’istruzione SQL passata rendendo disponibile il recordset e ne 
    ''' verifica gli eventuali errori. 
    ''' </summary>
    ''' <param name="stSQL">Stringa sql che rappresenta l'istruzione SELECT</param>
    ''' <param name="rs">SqlClient.DataReader contenete il risultato della SELECT</param>
    ''' <param name="command">Oggetto SqlClient.SqlCommand per riferimento nella proprietà Text della comando ADO</param>

    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlClient.SqlDataReader, ByVal command As SqlClient.SqlCommand)

        ' Close is outside the Try, so an error there reaches the caller. If the open or the query
        ' fails, rs is left as passed in, which is Nothing for every caller in this module.
        command.Connection.Close()
        Try
            If isConnectionOpen(command.Connection) = ConnectionState.Open Then
                command.CommandText = stSQL
                rs = command.ExecuteReader()
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message + " in EseguiSQLRS")
        End Try

    End Sub

    ''' <summary>
    ''' Estrae dalla tabella individuata nella Select il valore del campo Field.
    ''' </summary>
    ''' <param name="stSQL">String Select sql </param>
    ''' <param name="Field">String Nome del campo da estrarre</param>
    ''' <param name="valDefault">Object Valore restituito qualora la Select non estragga dati o in caso di errore</param>
    ''' <param name="async">Bool puo' essere valorizzato indicando che l'interrogazione richiede tempi lunghi di esecuzione </param>
    ''' <param name="command">Oggetto SqlClient.SqlCommand per riferimento nella proprietà Text della comando ADO</param>
    ''' <returns>Return rsTemp.Fields(Field).Value</returns>
    Public Function ValoreSQLRS(ByVal stSQL As String, ByVal Field As String, ByVal valDefault As Object, ByVal command As SqlClient.SqlCommand, Optional ByVal async As Boolean = False) As Object
        'Restituisce il valore del campo Field selezionato con la query stSQL
        'Campo e' un campo gia' formattato
        Dim rsTemp As SqlDataReader

        ' Unlike the other helpers this opens the connection directly, outside the Try, with no
        ' retry. An open failure reaches the caller instead of giving valDefault.
        command.Connection.Close()
        command.Connection.Open()

        Try
            Dim AppGTA As New AppGen2TableAdapters.A_TBConfTableAdapter()
            AppGTA.Connection.ConnectionString = GlobConnStringGen
            ' CommandTimeout is in seconds, and 0 means ADO.NET waits with no limit.
            command.CommandTimeout = CInt(Nz(CInt(AppGTA.GetValore("TimerAsync")), 0))
            command.CommandText = stSQL

            ' With async the query is started but not awaited or read, and the result is always 0
            ' rather than valDefault.
            If async Then
                command.ExecuteReaderAsync()
                ValoreSQLRS = 0
            Else
                rsTemp = command.ExecuteReader()
                ' Only the first row is read; any further rows are ignored.
                If rsTemp.HasRows Then
                    rsTemp.Read()
                    ValoreSQLRS = Nz(rsTemp(Field), valDefault)
                Else
                    ValoreSQLRS = valDefault
                End If
                rsTemp.Close()
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message + " in ValoreSQLRS")
            ValoreSQLRS = valDefault
        End Try

    End Function

    Public Function GetSQLcn(ByVal ApriChiudi As Boolean, ByVal connectionString As String, Optional ByVal cn1 As SqlClient.SqlConnection = Nothing) As SqlClient.SqlConnection

        ' With ApriChiudi False the result is this new, unopened connection on GlobConnString, not
        ' Nothing. Setting cn1 to Nothing below changes only the local copy, because it is passed
        ' ByVal.
        Dim cn As New SqlClient.SqlConnection(GlobConnString)
        'Options .....: ApriChiudi = 0 Chiudi connessione,
        '              : ApriChiudi = 1 Apri Connessione
        ' cn............: deve essere passato solo quando ApriChiudi = 0

        Try
            Select Case ApriChiudi
                Case True
                    Try
                        cn = New SqlClient.SqlConnection(connectionString)
                        ' If Open fails, the error is logged and the connection is returned
                        ' unopened.
                        cn.Open()
                    Catch ex As Exception
                        ListaErrori.Add(ex.Message + " in GetSQLcn")
                    End Try
                Case Else
                    If cn1.State = ConnectionState.Open Then
                        cn1.Close()
                    End If
                    cn1 = Nothing
            End Select
        Catch ex As Exception
            ListaErrori.Add(ex.Message + " in GetSQLcn")
        End Try
        Return cn
    End Function

    ''' <summary>
    '''  dall'elenco numerico "cost".  Ad esempio chiamata ElencoPerEroV("010203050810",2)
    '''  restituisce la stringa "1, 2, 3, 5, 8, 10".
    ''' </summary>
    ''' <param name="Elenco">String</param>
    ''' <param name="passo">Integer</param>
    ''' <returns>ElencoPerEroV</returns>
    Public Function ElencoPerEroV(ByVal Elenco As String, ByVal passo As Integer) As String

        'ricava un elenco dal quale eliminare eventuali zeri iniziali, passando da una lista in formato
        ' numerico "cost".  Ad esempio chiamata ElencoPerEroV("010203050810",2)
        'restituisce la stringa "1, 2, 3, 5, 8, 10".
        Dim LenStrInizio As Integer
        Dim idx As Integer
        Dim stTemp As String

        stTemp = String.Empty
        LenStrInizio = Len(Elenco)

        ' Elenco is cut into pieces of passo characters, and Val drops the leading zeros.
        ' "010203050810" with 2 gives "1, 2, 3, 5, 8, 10". A shorter last piece is still taken, so
        ' "01023" gives "1, 2, 3". An empty Elenco gives "". passo must be positive.
        For idx = 1 To LenStrInizio Step passo
            If Not stTemp = String.Empty Then
                stTemp &= ", "
            End If
            stTemp &= Val(Mid(Elenco, idx, passo))
        Next

        Return stTemp
    End Function

    Public Function EstraiIndirizzo(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Tipo As Integer, Optional ByVal D As Date = #12:00:00 AM#) As T_Indirizzo
        'Restituisce tutti i campi dell'Indirizzo del percipiente alla data D.  La data D deve essere passata come un intero corrispondente
        'all'ultima data utile dell'anno in questione.  L'indirizzo verra' caricato in base a Tipo in questo modo:
        'Tipo = 0 Carica l'indirizzo "Corrente"
        'Tipo = 1 Carica l'indirizzo "Fine Anno"
        'Tipo = 2 Carica l'indirizzo "Anno Precedente"
        'Return T_Indirizzo oppure Nothing in caso di errore 
        Dim rsT As SqlDataReader = Nothing

        Dim Indirizzo As T_Indirizzo

        Indirizzo = Nothing
        Dim stDataRif As String = ""
        Try
            Select Case Tipo
                Case 0
                    If D = #12:00:00 AM# Then
                        stDataRif = Now.Date.ToShortDateString()
                    Else
                        stDataRif = D.Date.ToShortDateString()
                    End If
                Case Else
                    ' For every Tipo except 0 the passed D is replaced by the employer's reference
                    ' date. With a reference year Y: Tipo 1 gives 01/01/Y, 2 and 6 the date as
                    ' returned, 3 gives 01/01/Y-1, 4 gives 31/12/Y-1, 5 gives 01/01/Y+1. Any other
                    ' Tipo sends an empty date string.
                    D = DataRiferimento(CodErogante, Tipo)
                    Select Case Tipo
                        Case 1
                            ' These strings are day-first. Tipo 0 uses ToShortDateString, which
                            ' follows the current culture, so both forms match only under a
                            ' day-first culture.
                            stDataRif = "01/01/" & Year(D)
                        Case 2, 6 'Da qua possiamo introdurre diversi casi per definire le date che ci servono
                            stDataRif = D
                        Case 3
                            stDataRif = "01/01/" & (Year(D) - 1)
                        Case 4
                            stDataRif = "31/12/" & (Year(D) - 1)
                        Case 5 'Serve per periodi non a Year(D) ad esempio per Storico
                            stDataRif = "01/01/" & (Year(D) + 1)
                    End Select
            End Select

            ' The codes and the date are concatenated into the EXECUTE text, and the date is sent
            ' quoted.
            EseguiSQLRS("EXECUTE RS_IndirizzoCorrente " & CodErogante & ", " & CodDipendente & ", '" & stDataRif & "'", rsT, GlobEro.CreateCommand())
            If rsT.Read Then
                Indirizzo.CodErogante = rsT("CodErogante")
                Indirizzo.CodDipendente = rsT("CodDipendente")
                Indirizzo.Indirizzo = Nz(rsT("indd"), String.Empty)
                Indirizzo.CAP = Nz(rsT("capd"), String.Empty)
                Indirizzo.Comune = Nz(rsT("Comune"), String.Empty)
                Indirizzo.Coco = Trim(Nz(rsT("Coco"), String.Empty))
                Indirizzo.Prov = Nz(rsT("Provincia"), String.Empty)
                Indirizzo.RegioneID = Nz(rsT("IDreg"), 0)
                Indirizzo.RegioneNome = Nz(rsT("Regione"), String.Empty)
                Indirizzo.CodArea = Nz(rsT("CodArea"), String.Empty)
                Indirizzo.Blocco = Nz(rsT("Blocco"), False)
                ' A missing start or end date becomes the widest range, so the address counts as
                ' valid at any date.
                Indirizzo.DataInizio = Nz(rsT("DataInizio"), "1900-01-01")
                Indirizzo.DataFine = Nz(rsT("DataFine"), "2099-12-31")
            End If
            rsT.Close()

        Catch ex As Exception
            ' After an error the value built so far is returned.
            RegistraErrore("EstraiIndirizzo - CodErogante:" & CodErogante & " - CodDipendente:" & CodDipendente & " - Tipo:" & Tipo, "mdlUtilDatabase")
        End Try
        Return Indirizzo
    End Function

    Public Function DataRiferimento(ByVal CodErogante As Integer, Optional ByVal Tipo As Integer = 0) As String
        'Restituisce la data di riferimento per l'erogante passatogli come parametro. La data di
        'riferimento può essere impostata nella parte Variabile
        Dim Val As String
        Dim stDataRif As String = ""
        Dim P As New clsAusiliariaMese

        Try
            P.CaricaAusMeseVal(CodErogante)
            ' GetVal(3) is read as text with the month at characters 4–5 and the year in the last
            ' four. "15/03/2024" gives "01/03/2024", or with Tipo 6 the FineMese day followed by
            ' "/03/2024".
            Val = P.GetVal(3)
            P = Nothing
            If Val <> "" Then
                Select Case Tipo
                    'Uso la data di riferimento che si trova nella parte variabile per assegnarla ai record da inserire nelle Rate o nelle Competenze Indirettamente Colleg....
                    Case 6
                        stDataRif = FineMese(Mid(Val, 4, 2), Right(Val, 4)) & "/" & Mid(Val, 4, 2) & "/" & Right(Val, 4)
                    Case Else
                        stDataRif = "01/" & Mid(Val, 4, 2) & "/" & Right(Val, 4)
                End Select
            Else
                ' When no reference value is set, today's date is used, converted to text in the
                ' current culture. After an error the result is "".
                stDataRif = Today.Date
            End If
        Catch ex As Exception
            RegistraErrore("DataRiferimento - CodErogante:" & CodErogante & " - Tipo:" & Tipo, "mdlUtilDatabase")
        End Try
        Return stDataRif
    End Function

    Public Sub GetADOrsDP(ByVal Erogante As Integer, ByVal TipoArch As Integer, Optional ByRef dtTestiDP As DataTable = Nothing, Optional ByRef dtNumDP As DataTable = Nothing, Optional ByVal CodDipendente As Integer = 0)
        Dim AppTestiPerTA As New AppEroTableAdapters.Z_TestiDP_PerTableAdapter
        Dim AppNumPerTA As New AppEroTableAdapters.Z_NumDP_PerTableAdapter
        Dim AppTestiEla As New AppEroTableAdapters.Z_TestiDP_ElaTableAdapter
        Dim AppNumEla As New AppEroTableAdapters.Z_NumDP_ElaTableAdapter
        Dim AppDPVA As New AppEroTableAdapters.Z_VarDPTableAdapter

        AppTestiPerTA.Connection.ConnectionString = scGlobEro
        AppNumPerTA.Connection.ConnectionString = scGlobEro
        AppTestiEla.Connection.ConnectionString = scGlobEro
        AppNumEla.Connection.ConnectionString = scGlobEro
        AppDPVA.Connection.ConnectionString = scGlobEro

        ' A positive CodDipendente limits the rows to that employee; 0 or less loads the whole
        ' employer.
        If CodDipendente > 0 Then
            'Va utilizzata la tabella parziale del Percipiente 
            Select Case Math.Abs(TipoArch)
                Case 0
                    dtTestiDP = AppTestiPerTA.GetDataByErogPerc(Erogante, CodDipendente)
                    dtNumDP = AppNumPerTA.GetDataByErogPerc(Erogante, CodDipendente)
                Case 1
                    dtTestiDP = AppTestiEla.GetDataByErogPerc(Erogante, CodDipendente)
                    dtNumDP = AppNumEla.GetDataByErogPerc(Erogante, CodDipendente)
                Case 2 ' da verificare
                    dtNumDP = AppDPVA.GetDataByErogPerc(Erogante, CodDipendente)
            End Select
        Else
            Select Case Math.Abs(TipoArch)
                Case 0
                    dtTestiDP = AppTestiPerTA.GetData(Erogante)
                    dtNumDP = AppNumPerTA.GetData(Erogante)
                Case 1
                    dtTestiDP = AppTestiEla.GetData(Erogante)
                    dtNumDP = AppNumEla.GetData(Erogante)
                Case 2
                    dtNumDP = AppDPVA.GetData(Erogante)
            End Select
        End If
    End Sub

    Public Sub CloseADOrsDP(Optional ByRef rText As SqlClient.SqlDataReader = Nothing, _
                            Optional ByRef rNume As SqlClient.SqlDataReader = Nothing)
        Try
            ' Either reader may be Nothing or already closed; only open ones are closed.
            If IsNothing(rText) = False Then
                If rText.IsClosed = False Then
                    rText.Close()
                End If
            End If
            If IsNothing(rNume) = False Then
                If rNume.IsClosed = False Then
                    rNume.Close()
                End If
            End If
        Catch ex As Exception
            RegistraErrore("CloseADOrsDP", "mdlUtilDatabase")
        End Try
    End Sub

    Public Function CaricaVM(ByVal Erogante As Integer, ByVal VMDP() As T_NumDP, Optional ByVal Percipiente As Integer = 0) As Boolean
        'Carica le VariabiliMensili indicate in VMDP leggendo i dati dalla tabella DP_NumDP del business
        Dim Ric As Integer = 0
        Dim rsT As DataTable = Nothing

        CaricaVM = False
        Try
            'Setta tutti gli Arretrati a 0 che devo scrivere nel database.
            'Questo serve come bonifica in caso ci siano arretrati che sono stati
            'indicati ma non scritti in quanto l'ultimo mese dell'anno
            For Ric = LBound(VMDP) To UBound(VMDP)
                VMDP(Ric).valore = 0
            Next
            Call GetADOrsDP(Erogante, 2, , rsT, Percipiente)
            For Ric = 0 To rsT.Rows.Count - 1
                ' CodVM is used directly as the array index, so every code must lie within the
                ' bounds of VMDP. An out-of-range code ends the load with False, leaving the
                ' earlier rows set. A repeated code keeps the last row, and a null value stores
                ' DefaultVM.
                VMDP(rsT.Rows(Ric).Item("CodVM")).valore = Nz(rsT.Rows(Ric).Item("ValoreVM"), DefaultVM)
            Next

            CaricaVM = True
        Catch ex As Exception
            RegistraErrore("CaricaVM - Erogante:" & Erogante & " - Percipiente:" & Percipiente, "mdlUtilDatabase")
            CaricaVM = False
        End Try

    End Function

    Public Sub GetADOrsDPStorico(ByVal Erogante As Integer, Optional ByRef dtTestiDP As DataTable = Nothing, Optional ByRef dtNumDP As DataTable = Nothing, Optional ByVal CursorType As Integer = 0, Optional ByVal CodDipendente As Integer = 0, Optional ByVal PeriodoDal As String = "", Optional ByVal PeriodoAl As String = "")
        Dim AppTestiPerTA As New AppEroTableAdapters.Z_TestiDP_PerTableAdapter
        Dim AppNumPerTA As New AppEroTableAdapters.Z_NumDP_PerTableAdapter
        Dim AppTestiEla As New AppEroTableAdapters.Z_TestiDP_ElaTableAdapter
        Dim AppNumEla As New AppEroTableAdapters.Z_NumDP_ElaTableAdapter
        Dim AppDPVA As New AppEroTableAdapters.Z_VarDPTableAdapter

        AppTestiPerTA.Connection.ConnectionString = scGlobEro
        AppNumPerTA.Connection.ConnectionString = scGlobEro
        AppTestiEla.Connection.ConnectionString = scGlobEro
        AppNumEla.Connection.ConnectionString = scGlobEro
        AppDPVA.Connection.ConnectionString = scGlobEro

        Dim dtTestiDP_Storico As New DataTable
        Dim dtNumDP_Storico As New DataTable
        Dim RowsT() As DataRow
        Dim RowsN() As DataRow

        If CodDipendente > 0 Then
            'Va utilizzata la tabella parziale del Percipiente 
            Select Case Math.Abs(g_chiamata.p_Parametri.TipoArchivio)
                Case 0
                    dtTestiDP_Storico = AppTestiPerTA.GetDataByErogPerc(Erogante, CodDipendente)
                    dtNumDP_Storico = AppNumPerTA.GetDataByErogPerc(Erogante, CodDipendente)
                Case 1
                    dtTestiDP_Storico = AppTestiEla.GetDataByErogPerc(Erogante, CodDipendente)
                    dtNumDP_Storico = AppNumEla.GetDataByErogPerc(Erogante, CodDipendente)
                Case 2 ' da verificare
                    dtNumDP_Storico = AppDPVA.GetDataByErogPerc(Erogante, CodDipendente)
            End Select
        Else
            Select Case Math.Abs(g_chiamata.p_Parametri.TipoArchivio)
                Case 0
                    dtTestiDP_Storico = AppTestiPerTA.GetData(Erogante)
                    dtNumDP_Storico = AppNumPerTA.GetData(Erogante)
                Case 1
                    dtTestiDP_Storico = AppTestiEla.GetData(Erogante)
                    dtNumDP_Storico = AppNumEla.GetData(Erogante)
                Case 2
                    dtNumDP_Storico = AppDPVA.GetData(Erogante)
            End Select
        End If

        ' AnnoMese is compared as text, so PeriodoDal and PeriodoAl must have the same fixed-width
        ' format as the column for the order to hold.
        If Not PeriodoDal = "" Then
            RowsT = If(dtTestiDP_Storico.Columns.Contains("AnnoMese"), dtTestiDP_Storico.Select("AnnoMese >= '" & PeriodoDal & "'"), dtTestiDP_Storico.Select())
            RowsN = dtNumDP_Storico.Select("AnnoMese >= '" & PeriodoDal & "'")
            ' CopyToDataTable throws when no row matches, so an empty selection keeps an empty
            ' copy of the table's structure instead.
            dtTestiDP_Storico = If(RowsT.Length > 0, RowsT.CopyToDataTable(), dtTestiDP_Storico.Clone())
            dtNumDP_Storico = If(RowsN.Length > 0, RowsN.CopyToDataTable(), dtNumDP_Storico.Clone())
        End If

        If Not PeriodoAl = "" Then
            RowsT = If(dtTestiDP_Storico.Columns.Contains("AnnoMese"), dtTestiDP_Storico.Select("AnnoMese <= '" & PeriodoAl & "'"), dtTestiDP_Storico.Select())
            RowsN = dtNumDP_Storico.Select("AnnoMese <= '" & PeriodoAl & "'")
            dtTestiDP_Storico = If(RowsT.Length > 0, RowsT.CopyToDataTable(), dtTestiDP_Storico.Clone())
            dtNumDP_Storico = If(RowsN.Length > 0, RowsN.CopyToDataTable(), dtNumDP_Storico.Clone())
        End If

        dtTestiDP = dtTestiDP_Storico
        dtNumDP = dtNumDP_Storico

    End Sub

    Public Function ApriConnessioniSTOLoc(ByVal ApriChiudi As Boolean, Optional ByVal Server As String = "") As Boolean

        ' 15/07/2020
        ApriConnessioniSTOLoc = False

        Try
            Select Case ApriChiudi
                Case True
                    ' Server is a full connection string, and it is applied only when LocSTO is
                    ' not already open.
                    If LocSTO.State <> ConnectionState.Open Then
                        LocSTO.ConnectionString = Server
                        LocSTO.Open()
                    End If
                    ApriConnessioniSTOLoc = True
                Case Else
                    If LocSTO.State <> ConnectionState.Closed Then
                        LocSTO.Close()
                    End If
                    ' After closing, LocSTO is Nothing, so it must be created again before the
                    ' next open call. Closing returns False even when it succeeds.
                    LocSTO = Nothing
                    ApriConnessioniSTOLoc = False
            End Select

        Catch Ex As Exception
            ApriConnessioniSTOLoc = False
            RegistraErrore("ApriConnessioniSTOLoc - ApriChiudi:" & ApriChiudi & " - Server:" & Server, "mdlUtilDatabase")
        End Try

    End Function

    Public Function CaricaValoreErogante(ByVal codErog As Integer, ByVal Parametro As clsSistemaCalcolo.SC_Eroganti, Optional ByVal AnnoMese As String = "") As Object
        'Torna il valore letto dell'erogante
        Dim stCampo1 As String
        Dim rsT As SqlDataReader = Nothing
        Dim stSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim sValFSSG As String = ""
        Dim valFSMO As Decimal
        Dim GIOFO_Soglia As Integer
        Dim TipoEnte As String = ""
        Dim ArrTipoSc As String
        Dim AziendaC As Boolean = False
        Dim Ris As Object = Nothing

        Try
            'Controllo dei parametri passati alla funzione
            Select Case Parametro
                Case clsSistemaCalcolo.SC_Eroganti.FSSG
                    stCampo1 = "sfsr"
                    ArrTipoSc = "N"
                Case clsSistemaCalcolo.SC_Eroganti.FSMO
                    stCampo1 = "n21"
                    ArrTipoSc = "N"
                Case clsSistemaCalcolo.SC_Eroganti.A_CS
                    stCampo1 = "s62"
                    ArrTipoSc = "A"
                Case clsSistemaCalcolo.SC_Eroganti.FSFO
                    stCampo1 = ""
                    ArrTipoSc = "A"
                Case clsSistemaCalcolo.SC_Eroganti.FSCO
                    stCampo1 = ""
                    ArrTipoSc = "A"
                Case Else 'Parametro errato
                    stCampo1 = ""
                    ArrTipoSc = "A"
            End Select

            cmd = GlobEro.CreateCommand
            ' With AnnoMese the archived month in APWSTORICO is read, otherwise the current
            ' tables. A new command is built for each query, so @AnnoMese is never added twice to
            ' the same command.
            If Not AnnoMese = "" Then
                stSQL = "SELECT TipoFondo, AziendaCommerciale FROM APWSTORICO..G_AnaErog2 WHERE CodErogante = " & codErog & " AND AnnoMese = @AnnoMese"
                cmd.Parameters.AddWithValue("@AnnoMese", AnnoMese)
            Else
                stSQL = "SELECT TipoFondo, AziendaCommerciale FROM G_AnaErog2 WHERE CodErogante = " & codErog
            End If

            EseguiSQLRS(stSQL, rsT, cmd)
            If rsT.Read Then
                AziendaC = Nz(rsT("AziendaCommerciale"), False)

                ' TipoFondo 0 and 1 both set a threshold of 5. Any other value leaves TipoEnte
                ' empty and the threshold at 0.
                Select Case Nz(rsT("TipoFondo"), 0)
                    Case 0
                        TipoEnte = "FIS"
                        GIOFO_Soglia = 5
                    Case 1
                        TipoEnte = "FSP"
                        GIOFO_Soglia = 5
                End Select
            End If
            rsT.Close()
            rsT = Nothing

            If stCampo1 <> "" Then
                cmd = GlobEro.CreateCommand
                If Not AnnoMese = "" Then
                    stSQL = "SELECT " & stCampo1 & " FROM APWSTORICO..G_AnaErog WHERE CodErogante = " & codErog & " AND AnnoMese = @AnnoMese"
                    cmd.Parameters.AddWithValue("@AnnoMese", AnnoMese)
                Else
                    stSQL = "SELECT " & stCampo1 & " FROM G_AnaErog WHERE CodErogante = " & codErog
                End If
                EseguiSQLRS(stSQL, rsT, cmd)
                If rsT.Read Then
                    'Conversione del valore a seconda del tipo di parametro
                    Select Case UCase(ArrTipoSc)
                        Case ("A")
                            sValFSSG = Nz(rsT(stCampo1), "")
                        Case ("N")
                            'solo numerico
                            valFSMO = Nz(rsT(stCampo1), 0)
                        Case ("D")
                            'Data
                            Dim dataSolo As Date = Nz(rsT(stCampo1), "")
                    End Select
                End If
                rsT.Close()
                rsT = Nothing
            End If

            Select Case Parametro
                Case clsSistemaCalcolo.SC_Eroganti.FSSG
                    'passaggio del parametro FSSG su stringa
                    Select Case valFSMO
                        Case 0
                            'Niente
                            sValFSSG = "N"
                        Case 1
                            'Piano Loc /Turismo dal 2013
                            sValFSSG = "S"

                        Case 2
                            ' Code 2 depends on the FSMO count. Above 50 it gives S50 when FSCO is
                            ' true, otherwise S. Above 15 it gives S, above the threshold S5, from
                            ' 0 up to the threshold S1, and below 0 N. With threshold 5: 30 gives
                            ' S, 10 gives S5, 3 gives S1. Each nested call runs its own queries
                            ' again.
                            Select Case CaricaValoreErogante(codErog, clsSistemaCalcolo.SC_Eroganti.FSMO, AnnoMese)
                                Case Is > 50
                                    If CaricaValoreErogante(codErog, clsSistemaCalcolo.SC_Eroganti.FSCO, AnnoMese) Then
                                        sValFSSG = "S50"
                                    Else
                                        sValFSSG = "S"
                                    End If
                                Case Is > 15
                                    sValFSSG = "S"

                                Case Is > GIOFO_Soglia
                                    sValFSSG = "S5"
                                Case Is >= 0
                                    sValFSSG = "S1"
                                Case Else
                                    sValFSSG = "N"
                            End Select
                        Case 3
                            sValFSSG = "S5"
                        Case 4
                            sValFSSG = "S1"
                        Case 5
                            sValFSSG = "S50" ' 11/07/2019
                    End Select

                    Ris = sValFSSG
                Case clsSistemaCalcolo.SC_Eroganti.FSMO
                    'Caricamento Valore FSMO (Eroganti fuori Regione)
                    Ris = valFSMO
                Case clsSistemaCalcolo.SC_Eroganti.A_CS
                    'Retribuzione Convenzionale 
                    Ris = sValFSSG
                Case clsSistemaCalcolo.SC_Eroganti.FSFO
                    ' 10/01/2019
                    'Ente sfruttatore, obbligatorio passare il valore di tipo fondo perchè null warning inutile
                    If CaricaValoreErogante(codErog, clsSistemaCalcolo.SC_Eroganti.FSSG, AnnoMese) <> "N" Then Return TipoEnte
                    Return ""
                Case clsSistemaCalcolo.SC_Eroganti.FSCO
                    ' 02/2019
                    Return AziendaC
                Case Else
                    'Parametro errato
                    Return ""
            End Select


        Catch ex As Exception
            ' After an error the result is Ris, which is still Nothing unless it was already set.
            RegistraErrore("CaricaValoreErogante - codErog:" & codErog, "mdlUtilDatabase")
        End Try

        Return Ris
    End Function

    Public Function DecodificaValoreErogante(ByVal valore As Object) As Decimal
        'Decodifica il valore sfsr di G_AnaErog in un valore Decimal
        'Ritorna 0 se non Decodificabile
        DecodificaValoreErogante = 0
        ' Numeric values pass through unchanged. Only the three listed codes are mapped, and any
        ' other text gives 0.
        If IsNumeric(valore) Then
            'E' un numerico 
            DecodificaValoreErogante = valore
        Else
            Select Case valore
                Case "FS_SG"
                    DecodificaValoreErogante = 1
                Case "FS_MO"
                    DecodificaValoreErogante = 2
                Case "FS_FO"
                    DecodificaValoreErogante = 4
            End Select
        End If
    End Function

    ''' <summary>
    ''' Opens cn if it is not open. On failure it waits and calls itself again, so it returns only
    ''' once Open succeeds. The wait depends on the shared counter mdlMain.tentativiDiConnessione:
    ''' 100 ms, 1.5 s, 5 s, 10 s, 60 s, then 600 s for each later attempt. The counter is
    ''' module-wide, so the wait grows across all connections, not per connection.
    ''' </summary>
    Public Function isConnectionOpen(ByRef cn As SqlClient.SqlConnection) As ConnectionState
        'Apre la connessione; in caso di errore riprova con attese crescenti
        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
            End If
            ' Success resets the shared counter, so the next failure anywhere starts again from
            ' the 100 ms wait.
            mdlMain.tentativiDiConnessione = 0
        Catch ex As Exception
            mdlMain.tentativiDiConnessione += 1
            If mdlMain.tentativiDiConnessione > 0 Then
                Select Case mdlMain.tentativiDiConnessione
                    Case 1
                        Threading.Thread.Sleep(100)
                    Case 2
                        Threading.Thread.Sleep(1500)
                    Case 3
                        Threading.Thread.Sleep(5000)
                    Case 4
                        Threading.Thread.Sleep(10000)
                    Case 5
                        Threading.Thread.Sleep(60000)
                    Case Else
                        Threading.Thread.Sleep(600000)
                End Select
                isConnectionOpen(cn)
            End If
        End Try
        Return cn.State
    End Function

    Public Sub DuplicaPresenzePercipiente(ByVal CodErogante As Long, ByVal PercO As Long, ByVal PercD As Long)

        Dim rsT As SqlDataReader = Nothing
        Dim AppTa As New AppEroTableAdapters.P_GesPresenzeLUTableAdapter
        AppTa.Connection.ConnectionString = scGlobEro

        ' An employee whose sheets are to be copied onto himself already has them.
        If PercO = PercD Then Exit Sub
        Try
            ' The target's sheets are deleted before the source is read, so repeated copies do not
            ' pile up rows. If the read or an insert then fails, PercD is left with no rows or
            ' only part of them. CInt fails for a CodErogante above the Integer range.
            If Not EseguiSQL("DELETE FROM p_GesPresenzeLU WHERE CodErogante = " & CInt(CodErogante) & " AND CodDipendente =" & PercD, GlobEro.CreateCommand, True) Then Exit Sub
            EseguiSQLRS("SELECT * FROM p_GesPresenzeLU WHERE CodErogante = " & CInt(CodErogante) & " AND CodDipendente =" & PercO, rsT, GlobEro.CreateCommand)

            Do While rsT.Read()
                With rsT
                    ' Inserts go through the table adapter's own connection on scGlobEro, so the
                    ' reader on GlobEro stays open during the loop. A blank cell (NULL) goes in as NULL.
                    AppTa.InsertQuery(CodErogante, .Item("Peri"), PercD, .Item("Codi"), Nz(.Item("tVmor"), Nothing, False), Nz(.Item("tVmgg"), Nothing, False), Nz(.Item("g01"), Nothing, False), Nz(.Item("g02"), Nothing, False), Nz(.Item("g03"), Nothing, False), Nz(.Item("g04"), Nothing, False), Nz(.Item("g05"), Nothing, False), Nz(.Item("g06"), Nothing, False), Nz(.Item("g07"), Nothing, False), Nz(.Item("g08"), Nothing, False), Nz(.Item("g09"), Nothing, False), Nz(.Item("g10"), Nothing, False), Nz(.Item("g11"), Nothing, False), Nz(.Item("g12"), Nothing, False), Nz(.Item("g13"), Nothing, False), Nz(.Item("g14"), Nothing, False), Nz(.Item("g15"), Nothing, False), Nz(.Item("g16"), Nothing, False), Nz(.Item("g17"), Nothing, False), Nz(.Item("g18"), Nothing, False), Nz(.Item("g19"), Nothing, False), Nz(.Item("g20"), Nothing, False), Nz(.Item("g21"), Nothing, False), Nz(.Item("g22"), Nothing, False), Nz(.Item("g23"), Nothing, False), Nz(.Item("g24"), Nothing, False), Nz(.Item("g25"), Nothing, False), Nz(.Item("g26"), Nothing, False), Nz(.Item("g27"), Nothing, False), Nz(.Item("g28"), Nothing, False), Nz(.Item("g29"), Nothing, False), Nz(.Item("g30"), Nothing, False), Nz(.Item("g31"), Nothing, False), Nz(.Item("Cofi"), Nothing, False), Nz(.Item("Blocco"), Nothing, False), Nz(.Item("Descrizione"), Nothing, False))
                End With
            Loop
            rsT.Close()

        Catch ex As Exception
            RegistraErrore("DuplicaPresenzePercipiente - CodErogante:" & CodErogante & " - PercO:" & PercO & " - PercD:" & PercD, "mdlUtilDatabase")
        End Try
    End Sub

    Public Function EstraiNomeUtente(ByVal IDUtente As Integer) As String
        Dim rsT As SqlDataReader = Nothing
        Dim stTmp As String = ""

        Try
            ' The result is "" when the user does not exist or any error occurs, and errors are
            ' not logged.
            EseguiSQLRS("SELECT Username FROM A_Utenti WHERE IDUtente = " & IDUtente, rsT, GlobGen.CreateCommand)
            If rsT.Read Then
                stTmp = Nz(rsT("Username"), "")
            End If
            rsT.Close()
        Catch ex As Exception

        End Try
        Return stTmp

    End Function

End Module
