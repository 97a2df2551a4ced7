''' <summary>
''' Shared constants and global state for the calculation service: an enum of eroganti codes,
''' min/max limits for several code ranges, database names, address and value structures, and public
''' variables readable from anywhere in the program. Nothing here runs on its own, so callers must
''' set the globals, such as g_chiamata, AM and IDUtente, before use.
''' </summary>
Module sc_SisCalc
    Public Enum SC_Eroganti As Integer '2.2.1.6
        FSSG = 1
        FSMO = 2
        A_CS = 3
    End Enum
    ''' <summary>
    ''' Limits come as min/max pairs; scKKDAripeti (900) lies inside the KKDA range of 1 to 999.
    ''' </summary>
    Public Const scDPmin As Integer = 101
    Public Const scDPmax As Integer = 4000
    Public Const scKKDAmin As Integer = 1
    Public Const scKKDAmax As Integer = 999
    Public Const scKKDAripeti As Integer = 900

    '2.2.1.9 Gestione Programmata
    Public Const scSTmin As Integer = 0 '2.2.1.9
    Public Const scSTmax As Integer = 5 '2.2.1.9

    '2.2.2.3 Conguaglio Sospeso Titolo
    Public Const scTCmin As Integer = 1 '2.2.2.3
    Public Const scTCmax As Integer = 40 '2.2.2.3

    '2.2.3.2.1 Gestione Settimanale (Indennità)
    Public Const scTDmin As Integer = 1
    Public Const scTDmax As Integer = 40

    Public Const DBCorrente As String = "APWCORRENTE"
    Public Const DBTemporaneo As String = "APWTMP"
    Public Const DBCUD As String = "APWCUD"
    Public Const DBStorico As String = "APWSTORICO"
    Public Const DBStorico2 As String = "APWSTORICO2"
    Public Const DBArch1 As String = "APWARCH1"
    ''' <summary>
    ''' DBGen is a variable, not a constant, so unlike the other database names it can be reassigned
    ''' at runtime.
    ''' </summary>
    Public DBGen As String = "APWGEN"

    Public g_chiamata As Chiamata

    Public Structure T_Indirizzo
        Public CodErogante As Integer
        Public CodDipendente As Integer
        Public Indirizzo As String
        Public Comune As String
        Public Prov As String
        Public RegioneID As Integer '2.2.1.6
        Public RegioneNome As String '2.2.1.6
        Public CAP As String
        Public Coco As String
        Public Blocco As Boolean
        Public DataInizio As Date
        Public DataFine As Date
        Public CodArea As String
    End Structure

    Public Structure T_NumDP
        Public valore As Decimal
    End Structure

    Public AM As clsAusiliariaMese
    Public IDUtente As String

    ''' <summary>
    ''' MaxVoci and MaxVoceElaborazione are mutable; beside each sit Old and New constants (999/9999
    ''' and 870/8700) of matching role.
    ''' </summary>
    Public MaxVoci As Integer
    Public Archivio As String
    Public Const MaxVociSCOld As Integer = 999
    Public Const MaxVociSCNew As Integer = 9999
    Public MaxVoceElaborazione As Integer
    Public Const MaxVoceElabOld As Integer = 870
    Public Const MaxVoceElabNew As Integer = 8700
    Public Const ImportoBaseRidTFR As Double = 309.87
    Public Const INAIL_2 As Double = 0.00172603
    Public Const INAIL_3 As Double = 0.00349041
    Public Const INAIL_4 As Double = 0.00525479

    Public Const Servizio_TimerStoredProcedure As String = "ServizioTimerAsync"
End Module
