Imports System.Data.SqlClient
Imports RenvoLin.UtilDatabase
Imports APWUtility.Strutture
Imports APWUtility.Sistema
Imports APWUtility.Ini_Log_File

''' <summary>
''' Main fills the public fields of this module from the command line and the user lookup before any
''' form is started, so every form can read them as already set.
''' </summary>
Module mdlMain

    Public Const NomeProgrammaAPP As String = "ALAPAGPLUS"
    Public Const NomeProgramma As String = "APPAgibilita"

    ' parametri per creare le connectionstring
    Public GlobConnStringGEN As String
    Public GlobConnString As String
    Public GlobUtente As T_Utente
    Public Const GlobLivello As Integer = 903
    Public Const GlobUID As String = "alapagwin"
    Public Const GlobPWD As String = "<password>"
    Public Const GlobDBAGen As String = "APWGEN" ' db generale
    Public Const GlobDBACOR As String = "APWCORRENTE" ' db corrente
    Public Const GlobDBATMP As String = "APWTMP" ' db temporaneo per importazione 
    Public Const GlobDBACU As String = "APWCUD" ' db tracciati
    Public Const GlobDBAARC As String = "APWARCH1" ' db archivio 1
    Public Const GlobDBASTO As String = "APWSTORICO" ' db storico


    ' parametri del programma generale
    Public Const PrefissoFile As String = "AGIB"
    Public Const EstensioneFile As String = ".xml" ' estensione del file da creare
    Public CodErogante As Integer
    Public CodProduzione As Integer
    Public PercorsoEsportazione As String
    Public VersioneProgrammaAPP As String
    Public Tipologia As Integer
    Public Const MaxDP As Integer = 4000
    Public Const stRisultatiXML As String = "\RisultatoValidazione.txt"

    ''' <summary>
    ''' Main expects one command-line argument of at least seven comma-separated positional fields:
    ''' type, caller name, the two codes, user ID, export path and caller version. Fields 0, 2, 3
    ''' and 4 must convert with CInt, and no field may itself contain a comma.
    ''' </summary>
    <STAThread>
    Sub Main()
        Dim cmd As String
        Dim stParam() As String
        Dim IDUtente As Integer

        ' legge i parametri da riga di comando
        cmd = Microsoft.VisualBasic.Command
        stParam = Split(cmd, ",")

        ' analizza i parametri di inizializzazione 
        Tipologia = CInt(stParam(0))
        Dim sNomeProgramma As String = stParam(1)
        CodErogante = CInt(stParam(2))
        CodProduzione = CInt(stParam(3))
        IDUtente = CInt(stParam(4))
        PercorsoEsportazione = stParam(5)
        VersioneProgrammaAPP = stParam(6)

        ' verifica che provenga dal APP
        If sNomeProgramma <> NomeProgrammaAPP Then
            MsgBox("Errore chiamante!", MsgBoxStyle.Exclamation)
            End
        End If

        ' istanza già attiva di questo programma
        If PrevInstance(Process.GetCurrentProcess.ProcessName) = True Then
            MsgBox("Il programma è già attivo...", MsgBoxStyle.Critical, NomeProgramma)
            End
        End If

        ' Crea le stringhe di connessione
        ' per collegarsi
        Try
            Dim serverIP As String
            ' GetSetting reads the server name from the VB registry settings stored under the
            ' caller's program name, and returns an empty string when the key is absent.
            serverIP = GetSetting(NomeProgrammaAPP, "Settings", "Server", "")
            ' The general connection string must be built first, because CaricaDatiUtente queries
            ' the users table through it. The working connection string can only be built
            ' afterwards, since GlobUtente.svr and DBLav are set by that call.
            GlobConnStringGEN = CreaConnectionString(serverIP, GlobDBAGen, GlobUID, GlobPWD)

            CaricaDatiUtente(IDUtente, serverIP)
            GlobConnString = CreaConnectionString(GlobUtente.svr, GlobUtente.DBLav, GlobUID, GlobPWD)
        Catch
            MsgBox("Impossibile connettersi al Database!" & Chr(13) &
                   "Verificare le impostazioni di inizializzazione." & Chr(13) &
                   "Server: " & GlobUtente.svr & vbCrLf &
                   "Stringa chiamante: " & cmd,
                   MsgBoxStyle.Critical, Application.ProductName)
            End
        End Try

        ' crea la directory di esportazione se non esiste
        Try
            ' An empty export path skips creation. A failure is only reported, and the selected
            ' form still starts.
            If PercorsoEsportazione <> "" AndAlso Not IO.Directory.Exists(PercorsoEsportazione) Then IO.Directory.CreateDirectory(PercorsoEsportazione)
        Catch ex As Exception
            MsgBox("Impossibile creare la directory di esportazione!" & vbCrLf &
                    "Errore: " & ex.Message & vbCrLf &
                   "Server: " & GlobUtente.svr & vbCrLf &
                    "Stringa chiamante: " & cmd, MsgBoxStyle.Critical, Application.ProductName)
        End Try

        ' scelta del main
        Select Case Tipologia
            Case 1 ' dal LIC
                Application.Run(New frmMain())
            Case 2
                Application.Run(New frmMainXML())
            Case 3
                Application.Run(New frmMainXLSEsegui())
            Case 4
                Application.Run(New frmMainXML()) ' app 2.0

        End Select

        End
    End Sub

    Private Sub CaricaDatiUtente(IDUtente As Integer, server As String)
        Try
            ' User ID 0 skips the database entirely and uses fixed values, with the tracks
            ' database as the working database and the constant level.
            If IDUtente = 0 Then ' bypass per debug
                GlobUtente.name = "administrator"
                GlobUtente.DBGen = GlobDBAGen
                GlobUtente.DBLav = GlobDBACU
                GlobUtente.Liv = GlobLivello
                GlobUtente.IDUtente = 0
            Else
                Dim TaU As New DataSet1TableAdapters.A_UtentiTableAdapter
                Dim TabU As New DataSet1.A_UtentiDataTable

                TaU.Connection.ConnectionString = GlobConnStringGEN

                TabU = TaU.GetDataByIDUtente(IDUtente)
                If TabU.Rows.Count > 0 Then ' IDUtente valido
                    ' A user row that exists but is flagged as inhibited ends the program. A
                    ' missing row also ends it, with a different message.
                    If Not TabU(0)("Inibito") Then ' utente abilitato

                        GlobUtente.name = TabU(0)("UserName")
                        GlobUtente.DBGen = GlobDBAGen
                        GlobUtente.DBLav = TabU(0)("DBLavoro")
                        GlobUtente.Liv = CInt(TabU(0)("Livello"))
                        GlobUtente.IDUtente = IDUtente
                    Else
                        MsgBox("Utente temporaneamente inibito. Contattare l'amministratore!", MsgBoxStyle.Critical, NomeProgramma)
                        End
                    End If
                Else
                    MsgBox("Utente non valido!", MsgBoxStyle.Critical, NomeProgramma)
                    End
                End If
            End If
            ' This runs on both the bypass path and the database path, so the server is always
            ' stored once the user is loaded.
            GlobUtente.svr = server

        Catch ex As Exception
            MsgBox(ex.Message &
                   vbCrLf & "in procedure CaricaDatiUtente of Modulo ModuloMain", MsgBoxStyle.Exclamation)
            ' Throw rethrows the original exception, so the caller can show its own connection
            ' message.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The result is True only when the ERRORI key in the RISULTATI section is numeric and equals
    ''' zero, for example "0". A value such as "3" returns False silently, while a missing file or
    ''' an empty value shows a message and also returns False.
    ''' </summary>
    Public Function VerificaXML(FileValidazione As String) As Boolean
        Dim stEsito As String, Ris As Boolean = False

        If IO.File.Exists(FileValidazione) Then
            stEsito = INIRead(FileValidazione, "RISULTATI", "ERRORI", "", IO.Path.GetFileName(FileValidazione))
            If stEsito = "" Then
                MsgBox("Impossibile valutare la validazione dei file XML generati", MsgBoxStyle.Information)
            Else
                If IsNumeric(stEsito) AndAlso Val(stEsito) = 0 Then Ris = True
            End If

        Else
            MsgBox("Impossibile valutare la validazione dei file XML generati", MsgBoxStyle.Information)
        End If
        Return Ris
    End Function

    Public Function CalcolaMesePrecedente(Valore As Object) As String
        Dim Mese As Integer
        Dim Anno As Integer

        ' The value is read as text with the month in characters 4–5 and the year from character 7
        ' on. Month 01 becomes 12 of the previous year, and month 07 becomes 06 of the same year.
        Mese = CInt(Val(Mid(CStr(Valore), 4, 2)))
        Anno = CInt(Val(Mid(CStr(Valore), 7)))
        If Mese = 1 Then
            Anno -= 1
            Mese = 12
        Else
            Mese -= 1
        End If
        ' The day part is always "00". The month is padded to two digits, but the year is written
        ' as computed.
        Return "00/" & Format(Mese, "00") & "/" & Anno
    End Function

    ''' <summary>Opens a file or folder: in the Windows shell, elsewhere with xdg-open (Mono's Process.Start can't), the
    ''' code's \ as /.</summary>
    Sub ApriPercorso(ByVal Percorso As String)
        ' On Unix the path is wrapped in quotes so that a path with spaces reaches xdg-open as a
        ' single argument.
        If Environment.OSVersion.Platform = PlatformID.Unix Then System.Diagnostics.Process.Start("xdg-open", """" & Percorso.Replace("\", "/") & """") Else System.Diagnostics.Process.Start(Percorso)
    End Sub

End Module
