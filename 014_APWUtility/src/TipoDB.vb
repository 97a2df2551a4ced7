'-------------------------------------------------------------------------------------
'
'   F I L E   P E R   D E F I N I Z I O N E   T I P I   D B
' 
'   Nella procedura attualmente si attuano tre tipi DB differenti
'   Questa necessita` e` nata essenzialmente dal fatto che la gestione
'   differente dei DB che Passepartout imponeva (tanto differente
'   che la nostra procedura doveva aprire tre differenti connessioni)
'   dai processi/tipi di elaborazione dei dati da parte della procedura.
'-------------------------------------------------------------------------------------
Public Enum TipoDB
    ''' <summary>
    ''' Values are explicit; Corrente, being 0, is what an unset TipoDB holds.
    ''' </summary>
    Corrente = 0
    Temporaneo = 1
    CU770 = 2
End Enum
