'-------------------------------------------------------------------------------------
'   Strutture dati comuni
'-------------------------------------------------------------------------------------
Public Class Strutture

    ''' <summary>
    ''' Tipo della ditta base di un utente.
    ''' </summary>
    Enum ETipoDittaBase
        Fenvidor = 1
        Lorvirio = 2
    End Enum

    ''' <summary>
    ''' Cartella temporanea più una cartella per ogni tipo di esportazione. Essendo una Structure,
    ''' viene copiata per intero con il T_Utente che la contiene.
    ''' </summary>
    Structure T_Percorsi
        Dim Temp As String
        Dim ExpF24 As String
        Dim ExpUniLav As String
        Dim ExpUniEMENS As String
        Dim ExpGenerali As String
        Dim ExpCU770 As String
        Dim ExpDefault As String
    End Structure

    ''' <summary>
    ''' L'utente collegato. Una Structure: assegnare un T_Utente ne copia tutti i campi, Percorsi
    ''' compresi; cambiare la copia lascia com'è l'originale.
    ''' </summary>
    Structure T_Utente
        Dim IDUtente As Integer
        Dim name As String
        Dim DBLav As String ' Valore in parms
        Dim DBGen As String ' Valore in parms
        Dim svr As String
        Dim Liv As Integer
        Dim ConStr As String ' Stringa di connessione
        Dim ConStrGen As String ' Stringa di connessione Db Generali
        Dim ConStrArc As String ' Stringa di connessione Db Archivio
        Dim ConStrSto As String ' Stringa di connessione Db Storico
        Dim DataConnessione As Date
        Dim PCConnessione As String
        Dim ErogAbilitatiDal As Integer
        Dim ErogAbilitatiAl As Integer
        Dim DBLavTipo As Integer
        Dim Percorsi As T_Percorsi
        Dim TipoDittaBase As ETipoDittaBase
    End Structure
End Class
