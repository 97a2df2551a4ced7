Imports APWUtility.Utilità
Imports APWUtility.Strutture

Imports RenvoLin.UtilDatabase
Imports System.Data.SqlClient
Imports C1.Win.C1Input

''' <summary>
''' Shared process-wide state for the program's modules and forms: the logged-in user record, the
''' server name and SQL credentials, connection strings, database names, open form references,
''' archive colours and constants. The three Carica subs combine GlobSVR, a database-name constant
''' and the shared credentials through CreaConnectionString, so GlobSVR must be set before any of
''' them runs. The first two store their result in GlobUtente, which the event log, startup and
''' import code then read. The third fills this module's own three connection-string fields.
''' </summary>
Module VarGlob

  Public fSplash As FeniceUC.frmSplash

  Public fCantanti As frmAnaCantanti
  Public fBrani As frmAnaBrani
  Public fLCopy As frmAnaLabelCopy

  Public fMain As frmMain

  Public GlobUtente As T_Utente
  Public GlobSVR As String = ""
  Public GlobUID As String = "alapagwin"
  Public GlobPWD As String = "<DB_PASSWORD>"

  Public GlobConnStringCOR As String
  Public GlobConnStringTMP As String
  Public GlobConnStringCU As String

  Public GlobEro As New SqlConnection

  Public ColoreCantanti As System.Drawing.Color = Color.PaleGreen
  Public ColoreBrani As System.Drawing.Color = Color.LemonChiffon
  Public ColoreLCopy As System.Drawing.Color = Color.PaleTurquoise

  Public CodicePreferito As String = ""
  Public PiCfPreferito As String = ""

  Public Const nomeProgramma As String = "ZalsaNix"
  Public Const nomeProgrammaAPP As String = "RalviLorPLUS"

  Public Const IDProdotto As Integer = 109

  Public Const GlobDBA As String = "APWZalsaNix"
  Public Const GlobDBAGen As String = "APWGEN"
  Public Const GlobDBACOR As String = "APWCORRENTE"
  Public Const GlobDBATMP As String = "APWTMP"
  Public Const GlobDBACU As String = "APWCUD"

  Public ReadOnly APPServiziCoreDesktop As String = My.Settings.APPServiziCoreDesktop

  ''' <summary>
  ''' Declared without New, so it stays Nothing until some code assigns a list to it.
  ''' </summary>
  Public daAggiungere As Generic.List(Of String)

  Public Enum TipoFunzioniCore
    ProcessaDati = 0
    OreCentriCosto = 1
    CreaF24 = 2
    CopiaTransitoria = 3
    RipristinoTransitoria = 4
    RipristinoDittaBase = 5
    RegistroEventi = 6
    ImportF24CBI = 7
    Agibilita = 8
    TPLSalute = 9
    EsportazioniINPS = 10
    ImportazioneXLSOrizzontale = 11
    ImportazioneXLSVerticale = 12
    ImportazioneXLSCUVerticale = 13
    ImportF24Entratel = 14
    EsportaArchiviGen = 15
    ImportaArchiviGen = 16
    ImportaArchiviGenTotale = 17
    ImportaAliquoteComunali = 18
    Storicizza = 19
    ImportaAssenze = 20
    EstraiFileArchiviazione = 21
    Malattia = 22
    UniDM = 23
    ImportaExcelLavorazione = 24
    CreditiF24 = 25
    ImportaLCUniversal = 26

    ProvaFunzione = 100
  End Enum

  Public VersioneApplicazione As String = My.Application.Info.Version.Major & "." & Format(My.Application.Info.Version.Build, "00") & Format(My.Application.Info.Version.Revision, "00")

  Public Const IDAPP As Integer = 109


  ''' <summary>
  ''' Connection string for the program's own database, which the event log, the structure update
  ''' and the import code all open.
  ''' </summary>
  Public Sub CaricaGlobConnString()
    GlobUtente.ConStr = CreaConnectionString(GlobSVR, GlobDBA, GlobUID, GlobPWD)
  End Sub

  ''' <summary>
  ''' Connection string for the general database, which IstanziaUtente queries for the user record.
  ''' </summary>
  Public Sub CaricaGlobConnStringGen()
    GlobUtente.ConStrGen = CreaConnectionString(GlobSVR, GlobDBAGen, GlobUID, GlobPWD)
  End Sub

  Public Sub CaricaGlobConnStringAPP()
    GlobConnStringCOR = CreaConnectionString(GlobSVR, GlobDBACOR, GlobUID, GlobPWD)
    GlobConnStringTMP = CreaConnectionString(GlobSVR, GlobDBATMP, GlobUID, GlobPWD)
    GlobConnStringCU = CreaConnectionString(GlobSVR, GlobDBACU, GlobUID, GlobPWD)
  End Sub


  Public Structure T_Connect
    Dim DSN As String
    Dim Uid As String
    Dim Pwd As String
    Dim Dat As String
    Dim DRV As String
    Dim svr As String
    Dim Sql As String
    Dim PathExport As String
    Dim PathImport As String
    Dim MaxTimeOut As Integer
  End Structure

  Public Proprietario As String
  Public m_NonRicordareAggiornamento As Boolean
  Public Const PercorsoAggiornamento As String = "/aggiornamenti/ZalsaNix/aggiornamenti/"
  Public Const HomePageAPW As String = "http://www.alapagwin.com"

End Module
