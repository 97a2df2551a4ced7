''' <summary>
''' Holds program-wide constants and shared mutable state: database names, connection credentials,
''' display names, feature flags, the shared SQL connection, connection strings and the current
''' user's record. As a Module, all members are shared and usable unqualified, so any code can read
''' or overwrite the mutable fields.
''' </summary>
Module G_ConstVar
    Public archivio As String = ""
    Public Const globGenDB As String = "APWGEN"
    Public globSVR As String = ""
    Public Const globUID = "Alapagwin"
    Public Const globPSW As String = "<DB_PASSWORD>"
    Public Const nomeProgrammaAPP As String = "ZalberixPagPLUS"
    Public Const nomeGaF As String = "Guida alla fattura"
    Public Const logoSource As String = ""
    Public Const dimensioneErog As Integer = 3
    Public Const dimensionePerc As Integer = 5
    Public Const IDguidaAllaFattura As Integer = 112

    ''' <summary>
    ''' Both flags start False, so the features they gate stay off until other code sets them.
    ''' </summary>
    Public abilitazioneGuidaAllaFattura As Boolean = False

    Public abilitazioneMonitor As Boolean = False

    Public Const DBCorrente As String = "APWCORRENTE"
    Public Const DBTemporaneo As String = "APWTMP"
    Public Const DBCUD As String = "APWCUD"
    Public Const DBStorico As String = "APWSTORICO"
    Public Const ListinoStandard As String = "*LISTINO STANDARD*"
    ''' <summary>
    ''' Not created here, so it stays Nothing until assigned elsewhere.
    ''' </summary>
    Public GlobGen As SqlClient.SqlConnection
    Public connectionString As String
    Public connectionStringEro As String
    ''' <summary>
    ''' GlobUtente is a value type, so editing a local copy of Utente leaves this shared field
    ''' unchanged.
    ''' </summary>
    Public Utente As GlobUtente

    Public Structure GlobUtente
        Public Nome As String
        Public IDutente As Integer
        Public livello As Integer
        Public adminGAF As Boolean
        Public disableGAF As Boolean
    End Structure

    Public Structure fic_Parametri
        Public UID As String
        Public KEY As String
        Public Token As String
        Public CompanyID As String
    End Structure

    ''' <summary>
    ''' Its string fields start as Nothing until assigned.
    ''' </summary>
    Public ficParametri As fic_Parametri
End Module
