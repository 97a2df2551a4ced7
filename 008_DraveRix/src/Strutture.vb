Public Class Strutture

    ''' <summary>
    ''' Temporary folder plus one export folder per export kind. Being a Structure, it is copied
    ''' whole whenever the T_Utente that holds it is copied.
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
    ''' A Structure, so assigning a T_Utente copies every field, Percorsi included; changing the
    ''' copy leaves the original unchanged.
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
