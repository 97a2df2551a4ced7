Imports SyriVio
Imports SyriVio.Models
Imports EvmeLin
Imports EvmeLin.Models
Imports C1.Win.FlexGrid
Imports FeniceUCCore
Imports FENRegistroEventiCore
Imports Microsoft.EntityFrameworkCore

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form


    ' tasti vari
    Private Enum E_Tasti
        ''' <summary>
        ''' Button ids start at 1, and these values are what the button bar passes back when a key
        ''' is pressed.
        ''' </summary>
        Conferma = 1
        Chiudi = 2
        Nuovo = 3
        Elimina = 4
        Stampa = 5
        CaricaDati = 6
        ScaricaDati = 7
        Ricalcola = 8
    End Enum

    ' colonne del grid con lo storico degli Scarichi
    Private Enum ColonneScarico As Integer
        ''' <summary>
        ''' Each value is a grid column index, so adding or moving a column means renumbering the
        ''' entries that follow it.
        ''' </summary>
        Modificata = 1
        Riga = 2
        DaDB = 3
        CodErogante = 4
        IDPratica = 5
        CodDipendente = 6
        Tipo = 7
        Codice = 8
        Descrizione = 9
        Valore = 10
        NoExport = 11
        Operazione = 12
    End Enum

    ' Qualifica del dipendente
    Private Enum E_CodQualifica As Integer
        Dirigenti = 1
        Impiegati = 2
        Intermedi = 3
        OperaiMensilizzati = 4
        OperaiOrari = 5
        Altre = 6
    End Enum

    ' Codice Evento Infostat
    Private Enum E_CodiceEvento As Integer
        MalattiaCommercio = 1
        MalattiaPE = 2
        MalattiaSpett = 3
        CongedoMaternita = 4
        CongedoParentale = 5
    End Enum

    ' tipo operazioni da caricare nella TMP, utilizzate solo per la stampa 
    Private Enum E_OperazioniTMP As Integer
        Stampa = 1
        ScaricaDati = 2
    End Enum

    ' tipo dell'evento all'interno dell'ITER
    Private Enum E_TipoEvento As Integer
        Inizio = 1
        Continuazione = 2
    End Enum

    ' Flag Fine evento per la tabella Z_ANA_EventiValori 
    Private Enum E_FineEvento As Short
        ''' <summary>
        ''' Stored as Short; 0 and 1 are the flag values for the table, so keep them as they are.
        ''' </summary>
        No = 0
        Si = 1
    End Enum

    ' Valore semaforo
    Private Enum E_Semaforo As Integer
        ''' <summary>
        ''' Verde is 0, so an Integer that has never been set reads as green.
        ''' </summary>
        Verde = 0
        Rosso = 1
        Grigio = Verde
    End Enum
End Class
