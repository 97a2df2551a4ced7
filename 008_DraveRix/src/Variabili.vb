' Process-wide constants, shared fields, enumerations and small structures: database identifiers,
' numeric limits and field widths, code lists grouped as Erario, Comuni and Regioni, and
' enumerations used as selection, operation and section codes. Module members are shared, so the
' Public fields here (the error and activity lists, the code lists and the adjustable maximums)
' are single instances that any caller can read and change. C_Livelli is a bit-flag set whose
' members are distinct powers of two. The structures group values that travel together, such as
' the session parameters in SParametri.
Imports SyriVio.Models
Public Module Variabili
    Public Proprietario As String
    Public Const GlobLivello As Integer = 903
    Public Const DBCorrente = "APWCORRENTE"

    Public Const DBTemporaneo = "APWTMP"
    Public Const DBCUD = "APWCUD"
    Public Const DBStorico = "APWSTORICO"
    Public Const DBGenerale = "APWGEN"

    'Stringhe identificanti i database da collegare
    Public Const DBArch1 As String = "APWARCH1"
    Public Const DBZalsaNix As String = "APWZalsaNix"

    Public Enum C_Archiviazione
        ZalberixData = 2
        ZalberixPagPLUS = 4
    End Enum
    ''' <summary>
    ''' Each member is a single bit: the first nineteen are written out up to 262144 (2^18), and
    ''' each later one doubles the one before, so livDisabStoricoTMP is 524288 and livControlloDocID
    ''' reaches 1073741824 (2^30). Members can be Or-ed into one Integer and tested with And; one
    ''' more doubling would exceed the Integer range.
    ''' </summary>
    Public Enum C_Livelli
        livRegEveSL = 1
        livRegEveCC = 2
        livGestUten = 4
        livDisabEla = 8 'Dalla versione 304 del volatore sono x Zalberix Pag  disabilitate alcune funzioni
        livDisabExp = 16 'dinamiche 410
        livDisabPrn = 32
        livdisabopz = 64
        livAbAggPsE = 128
        livAbModAna = 256
        livAdminist = 512
        livDisabGesErog = 1024
        livModificaFileArch = 2048
        livDisabUfficiale = 4096
        livGestioneErog = 8192
        livDisabSistCalc = 16384
        livUtenteGestPres = 32768
        livDisabStoricoCorrente = 65536
        livDisabCUD770 = 131072
        livDisabStoricoCUD = 262144
        livDisabStoricoTMP = 262144 * 2
        livDisabArchiviazione = livDisabStoricoTMP * 2
        livDisabColl = livDisabArchiviazione * 2
        livDisabMatr = livDisabColl * 2
        livDisabProd = livDisabMatr * 2 'dinamiche Fine
        livUtenteCertificazioni = livDisabProd * 2 'Disab. TP
        livDisabTabulatiPers = livUtenteCertificazioni * 2
        livDisabOperazioniArchivi = livDisabTabulatiPers * 2
        livAdminGF = livDisabOperazioniArchivi * 2
        livDisabGF = livAdminGF * 2
        livDisabZalsaNix = livDisabGF * 2
        livControlloDocID = livDisabZalsaNix * 2
    End Enum

    'ordinamento dell'elaborazione della descrizione dell'ordine di elaborazione
    'INTERNO!!!
    'ATTENZIONE in programma (Stampa Riepilogo) e file configurazione (Zalberix Pagplus) PER OGNI PROGRAMMA RISERVARE UNA DESCRIZIONE DIVERSA
    'DA QUELLA RISERVATA ALTRI PROGRAMMI


    Public Const MaxErogantiSTD = 999
    Public Const MaxPercipientiSTD = 99999
    Public Const MinDP = 101
    Public Const MaxDP = 4000
    ''' <summary>
    ''' MinAM to MaxAM spans 1 to 60, the same range as the EAMCampi values from am_desc to
    ''' am_num55.
    ''' </summary>
    Public Const MinAM = 1
    Public Const MaxAM = 60
    Public Const DefaultVM As Double = 10000000000.0
    Public Const MaxVoci As Integer = 9999
    Public Const Ante_1995_ENPALS = 1373000
    Public Const IDProgrammaAPP = 100
    Public Const IDProgramma = 400
    ''' <summary>
    ''' Assigning an SParametri copies its fields, so changes to a copy's value fields are not seen
    ''' by the original; Parent holds a Form reference, so copies still point at the same form.
    ''' </summary>
    Public Structure SParametri
        Public CodErogante As Integer
        Public CodPercipiente As Integer
        Public ConnStringLav As String
        Public ConnStringGen As String
        Public ConnStringArch As String
        Public ConnStringZalsaNix As String
        Public IDUtente As Integer
        Public NomeUtente As String
        Public APPEsterna As Boolean
        Public DescrErogante As String
        Public LivelloUtente As Integer
        Public PeriodoAM As String
        Public Parent As System.Windows.Forms.Form
        Public cls_Abilitazioni As DraveRix.clsAbilitazioni
        Public VersioneAPP As String
        Public Percorso As String
        Public SelErog As ucSelErog
    End Structure
    Public GuidNullo As New Guid("00000000-0000-0000-0000-000000000000")
    ''' <summary>
    ''' Each list is a single instance created once for the whole process, so entries added from
    ''' anywhere build up until something clears them.
    ''' </summary>
    Public ListaErrori As New List(Of String)
    Public LogAttivita As New List(Of String)

    'Usciti fuori da FeesArchiviazDati ALAPAG+
    'IN PROGETTI alAGPLUS
    Public Const dimensioneErog As Integer = 3
    ''' <summary>
    ''' The widths match the digit counts of the standard maxima: 999 fits in 3 digits and 99999 in
    ''' 5.
    ''' </summary>
    Public Const dimensionePerc As Integer = 5
    Public Const dimensioneTabu As Integer = 4
    ''' <summary>
    ''' As a numeric format string it pads a code to five digits, so 42 becomes "00042", the same
    ''' width as dimensionePerc.
    ''' </summary>
    Public Const FormatPerc As String = "00000" 'deve essere del tipo stringa
    Public Const ValMin As Integer = 0
    Public Const F24LFoglio As Integer = 7
    Public Const PrefissoFile As String = "AGIB"
    Public Const EstensioneFile As String = ".xml"
    Public Const passwordProtezioneCompressione = "<COMPRESSION_PASSWORD>"
    ''' <summary>
    ''' Built from array literals with ToList, so each list is its own mutable List that callers can
    ''' change at run time.
    ''' </summary>
    Public CoTRErario As List(Of String) = {"1001", "1002", "1004", "1012", "1013", "1053", "1057", "1066", "1075", "1076", "1618", "1619", "1627", "1629", "1630", "1631", "1632", "1633", "1655", "1699", "1701", "1702", "1703", "1704",
                                           "1712", "1713", "1845", "1846", "4201", "4730", "4731", "6781"}.ToList
    Public CoTRComuni As List(Of String) = {"1671", "3795", "3797", "3845", "3846", "3847", "3848"}.ToList
    Public CoTRRegioni As List(Of String) = {"1669", "3790", "3796", "3802", "3803", "3815"}.ToList
    ''' <summary>
    ''' Holds the same codes as CoTRErario except 1655, 1699, 1701, 1702, 1703 and 1704.
    ''' </summary>
    Public CoTRErarioTest As List(Of String) = {"1001", "1002", "1004", "1012", "1013", "1053", "1057", "1066", "1075", "1076", "1618", "1619", "1627", "1629", "1630", "1631", "1632", "1633",
                                           "1712", "1713", "1845", "1846", "4201", "4730", "4731", "6781"}.ToList

    Public Const INAIL_2 As Double = 0.00670548
    Public Const INAIL_3 As Double = 0.01363699
    Public Const INAIL_4 As Double = 0.02056849
    ''' <summary>
    ''' These start with the same values as MaxPercipientiSTD and MaxErogantiSTD, but they are
    ''' writable fields, so the limits in force can differ from the standard constants.
    ''' </summary>
    Public MaxPercipienti As Integer = 99999
    Public MaxEroganti As Integer = 999

    ''' <summary>
    ''' Lists the sections in the same order as F24Sezione; added up, the six sections give
    ''' 6+4+4+4+3+2 = 23 rows.
    ''' </summary>
    Public Enum F24NumRighe
        Erario = 6
        INPS = 4
        Regioni = 4
        Comuni = 4
        Inail = 3
        AltriEnti = 2
    End Enum

    ''' <summary>
    ''' Tutte is 0, the value of any unassigned F24Sezione, and the other members number the
    ''' sections 1 to 6.
    ''' </summary>
    Public Enum F24Sezione
        Tutte = 0
        Erario = 1
        INPS = 2
        Regioni = 3
        Comuni = 4
        INAIL = 5
        AltriEnti = 6
    End Enum
    ''' <summary>
    ''' Values run without gaps from 1 to 12, so no member matches the 0 that an unassigned variable
    ''' of this type holds.
    ''' </summary>
    Public Enum CodAttivitaServer
        aElaborazione = 1
        aStampaLUL = 2
        aStampaRiepilogo = 3
        aChiusura = 4
        aTabPers = 5
        aCopia = 6
        aAzzeramento = 7
        aRipristino = 8
        aIndiciStorico = 9
        aUNIEMENS = 10
        aSincronizzaArch = 11
        aUNIDM = 12
    End Enum

    ''' <summary>
    ''' Values are not contiguous: 1, 11, 22, 24 to 30 and 90, among others, have no member, so
    ''' looping over a numeric range would hit undefined values.
    ''' </summary>
    Public Enum Selezione
        Sel_CUD = 2
        Sel_StampaLU = 3
        Sel_AggAnagBanche = 4
        Sel_CertImpAnagDaAPP = 5
        Sel_RecuperoDocArchiviati = 6
        Sel_CreaLoginMail = 7
        Sel_F24 = 8
        Sel_F24Versamenti = 9
        Sel_F24VersamentiDett = 10
        Sel_MailEmissioneDocumento = 12
        Sel_StampaProspTFR = 13
        Sel_StampaDistiPaga = 14
        Sel_StampaLoginCreate = 15
        Sel_ENPALSDMU = 16
        Sel_StampaLoginMancanti = 17
        Sel_AggCodiciContratto = 18
        Sel_StampaTutteLogin = 19
        Sel_CreaMailValidazioneErogante = 20
        Sel_MailEmissioneDocumentoErogante = 21
        Sel_ResettaPassword = 23
        Sel_StampaINAIL1031 = 31
        Sel_ExpFacchini = 32
        Sel_ExpESTAziende = 34
        Sel_ExpESTDipendenti = 35
        Sel_StampaElencoVM = 41
        Sel_StampaEtichetteErog = 42
        Sel_StampaEtichettePerc = 43
        Sel_StampaRisultatoVoci = 44
        Sel_CalcoloAccImpSost = 45
        Sel_RicalcoloRateazINAIL = 47
        Sel_StampaPrivacy = 48
        Sel_QuadraturaIRPEF = 49
        Sel_StampaGDPR = 50
        Sel_StampaGDPRDipendente = 51
        Sel_StampaComunicazioneVM = 61
        Sel_StampaIVS = 62
        Sel_StampaSR42 = 63
        Sel_StampaCertTrattPrev = 64
        Sel_StampaDPMovimentati = 65
        Sel_StampaControlloMatricole = 66
        Sel_ForzatureMenuStrumenti = 67
        Sel_UniDM = 68
        Sel_UniEMENS = 69
        Sel_UniCIG = 70
        Sel_StampaRiepINAIL = 71
        Sel_Exp730 = 73
        Sel_StampaStoricoRiepDipENPALS = 74
        Sel_StampaRiepFilialiENPALS = 75
        Sel_StampaStoricoRiepDipENPALS2 = 76
        Sel_StampaRiepilogoElaboraz = 77
        Sel_SFRS = 78
        Sel_ArchDocPassivi = 80
        Sel_AnomalieFamiliari = 81
        Sel_Azzera730 = 82
        Sel_StampaFamiliari = 83
        Sel_EsportaCausPreExcel = 84
        Sel_StatoElaborazDip = 85
        Sel_StampaSR41 = 86
        Sel_EleCIG = 87
        Sel_ElencoBeneficiariCIGS1 = 88
        Sel_ElencoBeneficiariCIGD = 89
        Sel_ElencoBeneficiariCIGS2 = 91
        Sel_CalcolaMesiDetrazione = 93
        Sel_EsportaSchemaExcel = 94
        Sel_ElaborazioneMensile = 95
        Sel_CopiaArchivi = 96
        Sel_RipristinoArchivi = 97
    End Enum

    ''' <summary>
    ''' The values are 1000 and 2000, far from the small codes in the other enumerations.
    ''' </summary>
    Public Enum ETipoCopia
        Transitoria = 1000
        ArchiviGenerali = 2000
    End Enum



    ''' <summary>
    ''' Numbering is positional: am_desc is 1, am_dat1 to am_dat4 are 2 to 5, and am_numN is N + 5,
    ''' so am_num10 is 15 and am_num55 is 60.
    ''' </summary>
    Public Enum EAMCampi
        am_desc = 1
        am_dat1 = 2
        am_dat2 = 3
        am_dat3 = 4
        am_dat4 = 5
        am_num1 = 6
        am_num2 = 7
        am_num3 = 8
        am_num4 = 9
        am_num5 = 10
        am_num6 = 11
        am_num7 = 12
        am_num8 = 13
        am_num9 = 14
        am_num10 = 15
        am_num11 = 16
        am_num12 = 17
        am_num13 = 18
        am_num14 = 19
        am_num15 = 20
        am_num16 = 21
        am_num17 = 22
        am_num18 = 23
        am_num19 = 24
        am_num20 = 25
        am_num21 = 26
        am_num22 = 27
        am_num23 = 28
        am_num24 = 29
        am_num25 = 30
        am_num26 = 31
        am_num27 = 32
        am_num28 = 33
        am_num29 = 34
        am_num30 = 35
        am_num31 = 36
        am_num32 = 37
        am_num33 = 38
        am_num34 = 39
        am_num35 = 40
        am_num36 = 41
        am_num37 = 42
        am_num38 = 43
        am_num39 = 44
        am_num40 = 45
        am_num41 = 46
        am_num42 = 47
        am_num43 = 48
        am_num44 = 49
        am_num45 = 50
        am_num46 = 51
        am_num47 = 52
        am_num48 = 53
        am_num49 = 54
        am_num50 = 55
        am_num51 = 56
        am_num52 = 57
        am_num53 = 58
        am_num54 = 59
        am_num55 = 60
    End Enum

    ''' <summary>
    ''' An Italian IBAN is 27 characters long.
    ''' </summary>
    Public Const LunghezzaIBAN As Integer = 27

    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public.
    ''' </summary>
    Public Structure TInfoCausContrib
        Dim CodiceCausale As String
        Dim IdentMotivoUtilizzoCausale As String
        Dim importo As Double
        Dim Codifica As String
    End Structure

    ''' <summary>
    ''' Values run from 1 to 20 without gaps; each RigaN member's name carries only its own number.
    ''' </summary>
    Public Enum OrdiElabDesc
        LUL = 1
        RiepilogoLUL = 2
        RiepilogoRisultati = 3
        Riga4 = 4
        DistintaPagamenti = 5
        UniDM = 6
        DMU = 7
        Riga8 = 8
        CU = 9
        SoloPresenze = 10
        Riga11 = 11
        RiepilogoVM = 12
        ProspettoTFR = 13
        TabPers = 14
        TabContabili = 15
        UniEMENS = 16
        SR42 = 17
        Riga18 = 18
        Riga19 = 19
        Riga20 = 20
    End Enum
    ''' <summary>
    ''' Codes 0 to 27 are contiguous, with ProcessaDati as the 0 default, while ProvaFunzione stands
    ''' apart at 100.
    ''' </summary>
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
        EditazioneDuplicheAutomatiche = 27


        ProvaFunzione = 100
    End Enum

    ''' <summary>
    ''' Nessuna is 0, so a field of this type that was never assigned reads as no operation.
    ''' </summary>
    Public Enum TipoOperazioneArchivi
        Nessuna = 0
        CopiaTransitoria = 1
        CopiaStoricoMensile = 2
        CopiaStoricoAnnuale = 3
        CopiaStoricoCU = 4
        CopiaStorico770 = 5
        RipristinoArchivi = 6
    End Enum

    Public Structure TErogTab
        Dim Erogante As Integer
        Dim Tabulato As Integer
    End Structure
    ''' <summary>
    ''' In a new TErogPerc, ListaPercipienti is Nothing and must be given a List before anything is
    ''' added; copying the structure shares that same list.
    ''' </summary>
    Public Structure TErogPerc
        Dim CodErogante As Integer
        Dim ListaPercipienti As List(Of Integer)
    End Structure


End Module

Public Enum ETipoDittaBase
    Fenvidor = 1
    Lorvirio = 2
End Enum
