' Holds program-wide limits, database names, connection settings and display constants shared by
' the forms. The Max constants bound table and array sizes, and the connection strings are read
' when adapters and connections are created. Because these are module members, any file may read
' them without qualification.
Imports System.Data.SqlClient
Imports System.IO
Module sc_SisCalc

    '********* GESTIONE DEI LIMITI **********

    public const MaxDP As Integer = 4000
    public const MaxErogantiSTD As Integer = 999
    public const MaxPercipientiSTD As Integer = 99999
    public const MaxMansioni As Integer = 999
    public const MaxFiliali As Integer = 99
    public const MaxTabulati As Integer = 2999

    public const MaxAM As Integer = 60
    public const MaxCO As Integer = 3
    public const MaxTM As Integer = 8
    public const MaxTC As Integer = 40
    public const MaxTD As Integer = 40

    public const MaxProduzioni As Integer = 9999

    public const MaxSchemaInsPer As Integer = 99
    public const MaxElementiKA As Integer = 999
    public const MaxElementiKK As Integer = 999
    public const MaxElementiKD As Integer = 999
    ''' <summary>
    ''' This matches the 0..9999 range that SelezionaVoceLibera scans for free voci, although that
    ''' form uses the literal 9999 rather than this constant.
    ''' </summary>
    public const MaxVoci As Integer = 9999
    public const MaxGruppiTotalizzatori as Integer = 10
    
    Public Const MaxLenCodDP as Integer = 10
    Public Const MaxLenDatDP as Integer = 10
    Public Const MaxLenNumDP as Integer = 18
    
    Public Const ModelloDVgalrira as integer = 53

    ''' <summary>
    ''' There is no initializer, so this must be assigned before any form that builds a connection
    ''' from it is created.
    ''' </summary>
    Public GlobConnString As String
    Public GlobConnStringGen As String
    Public GlobUID = "dbuser"
    Public GlobPWD = "<PASSWORD>"
    ''' <summary>
    ''' The value ends with a backslash, so file names can be appended directly to it.
    ''' </summary>
    Public indirizzo As String = System.IO.Path.GetTempPath + "Galrira_UG\"
    
    Public const NomeProgramma = "ALAPAGPLUS - Sistema di calcolo"
    Public const DBCorrente = "APWCORRENTE"
    Public const DBTemporaneo = "APWTMP"
    Public const DBCUD = "APWCUD"
    Public const NOMEPRODOTTO = "ALAPAGPLUS"
    Public const Sync = "Sincronizzato con il database"
    Public const NotSync = "Non Sincronizzato"

    Public GlobGen As SqlConnection
    ''' <summary>
    ''' These distances and lengths are mutable fields, not constants, so any code can change them
    ''' at run time.
    ''' </summary>
    Public GlobEro As SQLConnection, distanzaCommenti As Integer = 75, distanzaGOTO As Integer = 60, lunghezzaCommenti As Integer = 51

    Public dialogReturn As Integer

   End Module
