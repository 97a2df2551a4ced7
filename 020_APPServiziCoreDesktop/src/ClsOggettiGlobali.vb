Imports FeniceUC
Imports SyriVio

Public Class ClsOggettiGlobali
    'Serve per stabilire il livello che deve essere impostato agli utenti per l'accesso ad opzioni su base gerarchica 
    'dove il livello impostato presuppone la titolarita'delle abilitazioni di quelli inferiori
    ''' <summary>
    ''' Questa enumerazione contiene i livelli di abilitazione al programma federato sul singolo flag
    ''' del byte. Imitando il modello del sistema dei permessi base del file system NTFS sono stati definiti 8
    ''' livello permessi secondo tale modello:
    ''' <list type="bullet">
    ''' <item><description>Ogni permesso assegnato ad un livello dell'enumerazione 
    ''' include implicitamente la suddetta abilitazione e tutti quelli inferiori, 
    ''' che invece non sono ammessi per quell'utente. 
    ''' </description></item>
    ''' <item><description>
    ''' Ad esempio se l'utente ha accesso alla regolarizzazione degli eventi a sola lettura tramite 
    ''' il programma "RegEvento", presupponendo implicitamente anche la lettura della storiografia eventi, dovra' 
    ''' avere il flag "lli_VISUALIZZAREGLEV" impostato sul byte che gestisce i permessi degli utenti. 
    ''' I flag inferiori ed in particolare "lli_ACCESSOSTORI" non solo avranno questo flag attivato, 
    ''' ma al contrario, non avranno il flag "lli_REVOCAOBBLIGAZIONE" per il dato evento (bit annullato (=0)). 
    ''' </description></item>
    '''</list>
    ''' </summary>
    Public Enum c_Livelli
        ''' <summary>
        ''' Each value is a distinct power of two, so several levels can share one Integer, combined
        ''' with Or and tested with And.
        ''' </summary>
        livRegEveSL = 1 '                            livello "RegEvento" (VISUALIZZARE/MODIFICARE/INSERIRE Regolarizzazione Eventi)
        livRegEveCC = 2  '                    (default) livello "RegEventoCC" (visualizzare e modificare regolarizzazione eventi stessa competenza
        livGestUten = 4  '                            livello gestione utenti 
        livDisabEla = 8  '										livello DisabElaborazioni (disabilita i passi delle elaborazioni per cui è attivo) 
        livDisabExp = 16  '                						livello DisabEStrazioni   (disabilita le estrazioni cui è attivo) 
        livDisabPrn = 32  '                						livello DisabPrn         (disabilita Prinout di Disposizioni e F24 singoli) 
        livdisabopz = 64  '                						livello DisabOpzioni      (disabilita le opzioni del menù Opzioni) 
        livAbAggPsE = 128 '										livello AbAggPsE (abil aggiorn datribu per eroga su parte storica) 
        livAbModAna = 256  '                						livello AbModAna         (abilita ai movim su part corrente) 
        livAdminist = 512 '                               livello Administrative profile
        livDisabGesErog = 1024 '                          livello DisabGesErog     (Disabilita menu di gestione eroganti) (a bassissima priorità)
        livModificaFileArch = 2048  '                     livello ModificaFileArch     (abilita funzioni che modificano gli archivi nel form FilesDiArchivio) 
        livDisabUfficiale = 4096 '                        livello DisabilitaUfficiale (Disabilita le stampe dei report ufficiali)
        livGestioneErog = 8192 '                          livello GestioneEroganti (abilita migrazioni tra Cliente e Server SQL)
        livDisabSistCalc = 16384
        livUtenteGestPres = 32768
        livDisabStoricoCorrente = 65536
        livDisabCUD770 = 131072
        livDisabStoricoCUD = 262144
        livDisabStoricoTMP = 524288
        livDisabArchiviazione = 1048576
        livDisabColl = 2097152
        livDisabMatr = 4194304
        livDisabProd = 8388608
        livUtenteCertificazioni = 16777216
        livDisabTabulatiPers = 33554432
        livDisabOperazioniArchivi = 67108864
        livAdminGF = 134217728     'Abilitazione admin GF
        livDisabGF = 268435456      'Disabilitazione di tutta la parte GF
        livDisabZalsaNix = 536870912
        ''' <summary>
        ''' 2^30 is the highest single bit a positive Integer can hold, so a further flag would not
        ''' fit this Integer enum or ClsUtente.Livello.
        ''' </summary>
        livControlloDocID = 1073741824      'Attivazione controllo Duplicati DocID in GF
    End Enum

    ''' <summary>
    ''' 903 = 512 + 256 + 128 + 4 + 2 + 1, which sets livAdminist, livAbModAna, livAbAggPsE,
    ''' livGestUten, livRegEveCC and livRegEveSL together.
    ''' </summary>
    Public Const GlobLivello = 903

    ''' <summary>
    ''' Every string starts empty and has to be filled at run time; CalcMatricola opens its context
    ''' with Lav.
    ''' </summary>
    Public Class ClsConnString
        Public Gen As String = String.Empty
        Public Sto As String = String.Empty
        Public Lav As String = String.Empty
        Public ZalsaNix As String = String.Empty
        Public Arch As String = String.Empty

    End Class

    Public Class ClsUtente
        Public IDUtente As Integer
        Public Username As String
        Public Livello As Integer
        Public AdminRegEventi As Boolean
        Public MostraLog As Boolean
    End Class

    Public Class ClsF24
        Public lCentriCosto As New List(Of String)
        Public sCentriCosto As String
        Public Periodo As String
        Public Complessivo As Boolean = True
        Public MascheraFile As String
    End Class

    ''' <summary>
    ''' Shared session settings, read through mdlMain.GlobParametri as CalcMatricola does for
    ''' ConnStrings.
    ''' </summary>
    Public Class ClsGlobParametri

        Public CodSessione As Guid = New Guid("00000000-0000-0000-0000-000000000000")
        ''' <summary>
        ''' SVR and DBLAV have no default, unlike the other database names below.
        ''' </summary>
        Public SVR As String = String.Empty
        Public DBLAV As String = String.Empty
        Public DBGEN As String = "APWGEN"
        Public DBSTO As String = "APWSTORICO"
        Public DBBran As String = "APWZalsaNix"
        Public DBArch As String = "APWARCH1"
        Public UID = "<DB_USER>"
        Public PWD = "<DB_PASSWORD>"
        Public CodErogante As Integer = 0
        Public ElencoEroganti As String = String.Empty
        ''' <summary>
        ''' ElencoErog and ElencoPerc start as Nothing, unlike IDs, so they must be assigned before
        ''' any member is called on them.
        ''' </summary>
        Public ElencoErog As List(Of Integer)
        Public ElencoPerc As List(Of Integer)
        Public CodPercipiente As Integer = 0
        Public CodProduzione As Integer = 0
        Public Funzione As Integer = 0
        Public PercorsoEsportazione As String
        Public Anno As Integer = 0
        ''' <summary>
        ''' These are created with New, so they are never Nothing when the settings object is first
        ''' built.
        ''' </summary>
        Public ConnStrings As New ClsConnString
        Public Utente As New ClsUtente
        Public F24 As New ClsF24
        ''' <summary>
        ''' Versione di programma, da inizializzare allo start
        ''' </summary>
        Public VerProg As Double = 0
        ''' <summary>
        ''' Indica se la funzione dovrà anche effettuare la cancellazione dei dati aggiornati
        ''' </summary>
        Public Azzera As Boolean = False
        ''' <summary>
        ''' Indica se durante le migrazioni nel caso in cui siano già presenti dati allora svuota le tabelle e li riesporta
        ''' quindi lavora su CodEsterno come chiave
        ''' </summary>
        Public UsaCodEsternoPercip As Boolean = False
        ''' <summary>
        ''' Lista di ID utilizzati durante le migrazioni
        ''' </summary>
        Public IDs As New List(Of Integer)
        ''' <summary>
        ''' per essere usato come variabile generica
        ''' </summary>
        Public Tipo As Integer
        Public IncludiDMU As Boolean
    End Class

End Class
