''' <summary> Distingue quale DB stiamo utilizzando nell'utilizzo del programma
''' </summary>
Public Enum TipoDB
    ''' <summary>
    ''' Corrente, Temporaneo and CU770 have no explicit values, so Visual Basic numbers them 0, 1
    ''' and 2 in the order they are declared. If these values are ever stored or compared as
    ''' integers, inserting a member above another or reordering them would change what an existing
    ''' number means.
    ''' </summary>
    Corrente
    Temporaneo
    CU770
End Enum
''' <summary>
''' Every member is a Const, so the compiler copies the text into each place that uses it. Any
''' assembly that references these messages must be rebuilt to pick up an edited text. Because this
''' is a Module, its members are reachable by bare name wherever DraveRix is in scope.
''' </summary>
Public Module Messaggi

    ''' <summary>
    ''' MsgAvvio1 is only an instruction and states no error, unlike MsgAvvio2 and MsgAvvio2a, which
    ''' each name a failed condition.
    ''' </summary>
    Public Const MsgAvvio1 As String = "Consultare il servizio di assistenza."
    Public Const MsgAvvio2 As String = "Chiavi di abilitazione non valide!"
    Public Const MsgAvvio2a As String = "Funzione non abilitata!"
    ''' <summary>
    ''' The text tells the user that new settings take effect only after the program is restarted.
    ''' Keep that meaning if the wording is edited.
    ''' </summary>
    Public Const MsgAvvio3 As String = "E' necessario riavviare il programma per inserire le nuove impostazioni."
    Public Const MsgAvvio4 As String = "Verrà eseguito il reset della registrazione del proprietario."
    ''' <summary>
    ''' MsgAvvio5 and MsgAvvio5a are both yes/no questions ending in a question mark. The first
    ''' concerns resetting the owner registration and the second concerns resetting the enabling.
    ''' </summary>
    Public Const MsgAvvio5 As String = "Si desidera veramente eseguire il reset della registrazione del proprietario?"
    Public Const MsgAvvio5a As String = "Si desidera veramente eseguire il reset dell'abilitazione?"
    ''' <summary>
    ''' Unlike most texts here, this one ends without punctuation after "Riprovare".
    ''' </summary>
    Public Const MsgAvvio6 As String = "Password non valida. Riprovare"
    Public Const Msg01 As String = "Errore nel caricamento del file di archivio!"
    Public Const Msg02 As String = "Chiave erogante inesistente!"
    Public Const Msg03 As String = "File di archivio generale non trovato!"
    Public Const Msg04 As String = "Dipendente non elaborato!"
    Public Const Msg05 As String = "Chiave non valida!"
    ''' <summary>
    ''' A Const may be built with &amp; and vbCrLf because vbCrLf is itself a constant, so the whole
    ''' expression folds into a single string with a CR LF pair between the two sentences. Msg06b
    ''' below repeats only the first sentence, without the warning that the deletion cannot be
    ''' undone.
    ''' </summary>
    Public Const Msg06 As String = "Si desidera veramente eseguire l'eliminazione?" &
        vbCrLf & "Non sarà possibile annullare l'operazione."
    Public Const Msg06b As String = "Si desidera veramente eseguire l'eliminazione?"
    Public Const Msg07 As String = "Verranno eliminate anche tutte le informazioni correlate."
    Public Const Msg08 As String = "Chiave già esistente!"
    ''' <summary>
    ''' The two parts sit on separate lines, with the question "Crearne una nuova?" on the second.
    ''' </summary>
    Public Const Msg09 As String = "La chiave non esiste!" & vbCrLf & "Crearne una nuova?"
    Public Const Msg10 As String = "Impossibile confermare!" & vbCrLf & "Dati errati o incompleti."
    Public Const Msg11 As String = "Si desidera veramente interrompere?"
    Public Const Msg12 As String = "Operazione interrotta."
    ''' <summary>
    ''' The trailing space is part of the value. Any text appended directly after it, such as a file
    ''' name, depends on that space to stay separate. Trimming it would run the words together.
    ''' </summary>
    Public Const Msg13 As String = "Mancanza del file "
    Public Const Msg14 As String = "Nessun erogante selezionato!"
    ''' <summary>
    ''' Msg14a covers both no selection and more than one selection in one text, while Msg14b covers
    ''' only the case of too many.
    ''' </summary>
    Public Const Msg14a As String = "Nessun erogante selezionato o selezionare un solo erogante!"
    Public Const Msg14b As String = "Troppi eroganti selezionati!"
    Public Const Msg15 As String = "Nessun percipiente selezionato!"
    Public Const Msg15a As String = "Nessun elemento selezionato!"
    Public Const Msg15b As String = "Nessun percipiente elaborato!"
    Public Const Msg15c As String = "Nessun percipiente valido!"
    Public Const Msg15d As String = "Nessun tabulato selezionato!"
    ''' <summary>
    ''' Msg15e mirrors Msg14b, but for percipienti instead of eroganti.
    ''' </summary>
    Public Const Msg15e As String = "Troppi percipienti selezionati!"
    Public Const Msg15f As String = "Periodo mancante o non valido!"
    Public Const Msg15g As String = "Nessuna tabella selezionata!"
    Public Const Msg15h As String = "Nessun comando da eseguire per lo schema selezionato!"
    ''' <summary>
    ''' Msg15i says the reports cannot be created because data is missing for the first selected
    ''' erogante only.
    ''' </summary>
    Public Const Msg15i As String = "Impossibile creare i tabulati per mancanza dati sul primo erogante selezionato!"
    Public Const Msg16 As String = "Non è stato trovato nessun record corrispondente alla chiave di ricerca."
    Public Const Msg16a As String = "Parametro di ricerca fuori dai limiti."
    Public Const Msg16b As String = "Parametro non valido."
    Public Const Msg17 As String = "Si desidera eseguire l'inizializzazione degli archivi selezionati?"
    Public Const Msg18 As String = "Inizializzazione eseguita."
    Public Const Msg19 As String = "Inizializzazione non eseguita correttamente!"
    Public Const Msg20 As String = "Si desidera eseguire la duplicazione degli archivi selezionati?"
    Public Const Msg20a As String = "Si desidera eseguire la duplicazione secondo lo schema selezionato?"
    Public Const Msg21 As String = "Duplicazione eseguita."
    Public Const Msg22 As String = "Duplicazione non eseguita correttamente!"
    Public Const Msg23 As String = "Operazione non eseguita correttamente!"
    Public Const Msg24 As String = "Impossibile eseguire stampa ufficiale!"
    ''' <summary>
    ''' The upper case in "STAMPA UFFICIALE" is stored in the value itself, so it appears exactly as
    ''' written wherever the text is shown.
    ''' </summary>
    Public Const Msg24a As String = "Si conferma la STAMPA UFFICIALE?"
    ''' <summary>
    ''' Msg25 and Msg26 differ: the first says the INAIL stamp file is not on disk, and the second
    ''' says no such file was specified.
    ''' </summary>
    Public Const Msg25 As String = "Il file del bollino INAIL non è presente sul disco!"
    Public Const Msg26 As String = "Il file del bollino INAIL non è stato specificato!"
    Public Const Msg27 As String = "Verrà eseguita un stampa del brogliaccio."
    Public Const Msg28 As String = "Da utilizzarsi solo su indicazione del personale di assistenza!"
    Public Const Msg29 As String = "Si desidera veramente caricare i dati in modo automatico?"
    Public Const Msg30 As String = "I dati caricati vengono automaticamente salvati!" & vbCrLf &
        "Sarà impossibile annullare l'operazione."
    Public Const Msg31 As String = "Per avviare la funzionalità, è necessario chiudere tutte le finestre aperte e ripetere."
    Public Const Msg32 As String = "Non esistono dati relativi a percipienti elaborati!"
    ''' <summary>
    ''' Two vbCrLf separators split the value into three lines. Removing either one would join two
    ''' sentences onto a single line.
    ''' </summary>
    Public Const Msg33 As String = "Verrà impostato il percorso di default." & vbCrLf &
        "Si consiglia di verificare il percorso nella sezione opzioni," & vbCrLf &
        "oppure la corretta connessione alla rete."
    Public Const Msg33a As String = "Verrà avviata la funzione di impostazione."
    Public Const Msg34 As String = "Si desidera eseguire la compattazione degli archivi generali e/o di sistema?" & vbCrLf &
        "L'operazione può richiedere qualche minuto di attesa."
    Public Const Msg36 As String = "Si desidera veramente eliminare la coda di stampa meccanografica?"
    Public Const Msg37 As String = "Il file di Setup globale non è disponibile!"
    Public Const Msg38 As String = "Il file di Setup non è disponibile!"
    Public Const Msg39 As String = "Selezionare un codice di partenza " & vbCrLf &
        "o la casella di mantenimento codici originali!"
    ''' <summary>
    ''' This three-line text ends with the question about unlocking official prints, after two lines
    ''' of warning.
    ''' </summary>
    Public Const Msg40 As String = "Verificare prima che nessun operatore stia utilizzando" & vbCrLf &
        "questa funzione pena la non corretta registrazione dei progressivi." & vbCrLf &
        "Si desidera veramente sbloccare le stampe ufficiali?"
    Public Const Msg41 As String = "Stampa ufficiale già eseguita." & vbCrLf &
        "Si desidera eseguire la stampa ugualmente?"
    ''' <summary>
    ''' The vbCrLf is written inline on one source line. The result is still a two-line value, with
    ''' the question on the second line.
    ''' </summary>
    Public Const Msg41b As String = "Stampa Libro Unico - La data di stampa è successiva al termine ultimo relativo al periodo in ausiliaria mese." & vbCrLf & "Si desidera eseguire la stampa ugualmente?"
    Public Const Msg42 As String = "Si desidera veramente eseguire l'esportazione?" & vbCrLf & "I dati esistenti verranno sovrascritti."
    Public Const Msg43 As String = "Si desidera veramente eseguire l'importazione?" & vbCrLf & "I dati esistenti verranno sovrascritti."
    Public Const Msg44 As String = "Si desidera veramente eseguire la cancellazione?" & vbCrLf & "La cancellazione sarà definitiva solo dopo la conferma."
    Public Const Msg45 As String = "Si desidera veramente sbloccare la chiusura mensile per l'erogante selezionato?"
    Public Const Msg45a As String = "Si desidera veramente sbloccare l'elaborazione cedolini per gli eroganti selezionati?"
    ''' <summary>
    ''' Msg45b is a statement, not a question, unlike the neighbouring Msg45 texts.
    ''' </summary>
    Public Const Msg45b As String = "Sarà necessario rielaborare e ristampare il Libro Unico in modalità ufficiale!"
    Public Const Msg45c As String = "Si desidera veramente forzare la stampa ufficiale per gli eroganti selezionati?"
    Public Const Msg45d As String = "Si desidera veramente forzare la Copia storico mensile per gli eroganti selezionati?"
    Public Const Msg45e As String = "Si desidera veramente sbloccare il libro matricola per gli eroganti selezionati?"
    Public Const Msg45f As String = "Si desidera veramente sbloccare gli eroganti selezionati per l'azzeramento dati Anno Precedente?"
    Public Const Msg45g As String = "Si desidera veramente forzare il controllo calcolo imposta sostitutiva per gli eroganti selezionati?"
    Public Const Msg45h As String = "Si desidera veramente sbloccare la chiusura mensile per gli eroganti selezionati?"
    Public Const Msg46 As String = "Si desidera veramente creare il libro matricola?"
    Public Const Msg46a As String = "Si desidera veramente inserire o modificare i dati nel libro matricola?"
    Public Const Msg46b As String = "Si desidera veramente caricare le matricole in anagrafica?"
    Public Const Msg47 As String = "Impostazione incompleta o non valida!"
    Public Const Msg48 As String = "Inserimento non riuscito!"
    ''' <summary>
    ''' The second line, "Ripetere l'operazione.", is joined with vbCrLf, so it appears on its own
    ''' line.
    ''' </summary>
    Public Const Msg49 As String = "Conferma non eseguita correttamente!" & vbCrLf & "Ripetere l'operazione."
    Public Const Msg50 As String = "Tabella Campi dati generali non corretta!" & vbCrLf &
        "Inizializzarla e duplicarla da erogante valido."
    Public Const Msg51 As String = "Si desidera eseguire il calcolo per gli eroganti selezionati?"
    Public Const Msg52 As String = "Tabella mansioni non caricata!"
    Public Const Msg53 As String = "Mansione non presente in tabella mansioni!"
    Public Const Msg54 As String = "Codice fiscale non congruo con dati anagrafici!"
    Public Const Msg55 As String = "Si desidera veramente sbloccare il libro matricola per gli eroganti selezionati?"
    Public Const Msg56 As String = "Si desidera veramente eliminare la matricola selezionata?" & vbCrLf &
        "Verrà eliminata la corrispondenza nella Gestione Produzioni." & vbCrLf &
        "Non sarà possibile annullare l'operazione."
    ''' <summary>
    ''' The value opens with "ATTENZIONE:" in upper case and ends with a yes/no question on the
    ''' second line.
    ''' </summary>
    Public Const Msg57 As String = "ATTENZIONE: Sono presenti dati non salvati!" & vbCrLf & "Si vogliono salvare?"

    ''' <summary>
    ''' MsgIO01 and MsgIO01b form a pair: the first reports that saving succeeded and the second
    ''' that it failed.
    ''' </summary>
    Public Const MsgIO01 As String = "Registrazione eseguita."
    Public Const MsgIO01b As String = "Registrazione fallita!"
    Public Const MsgIO02 As String = "Eliminazione eseguita."
    Public Const MsgIO03 As String = "Inserimento eseguito."
    Public Const MsgIO04 As String = "Operazioni eseguite."
    Public Const MsgIO05 As String = "Applicazione non trovata o non installata correttamente!"
    Public Const MsgIO06 As String = "Operazioni non eseguite correttamente!"
    ''' <summary>
    ''' MsgIO07a, MsgIO07b and MsgIO07c have no closing punctuation, unlike most other texts in this
    ''' module.
    ''' </summary>
    Public Const MsgIO07a As String = "Browser predefinito non raggiungibile"
    Public Const MsgIO07b As String = "Rete o internet non disponibile"
    Public Const MsgIO07c As String = "Sito non raggiungibile"
    Public Const MsgIO08 As String = "Nessuna pagina da stampare!"
    Public Const MsgIO09 As String = "Selezionare un percorso valido!"
    ''' <summary>
    ''' MsgIO14a and MsgIO14b share the same shape, one for copying and one for restoring.
    ''' </summary>
    Public Const MsgIO14a As String = "Errori durante la copia o copia non eseguita!"
    Public Const MsgIO14b As String = "Errori durante il ripristino o ripristino non eseguito!"
    Public Const MsgIO15 As String = "Parametro obbligatorio."
    Public Const MsgIO16 As String = "Spazio su disco insufficiente!"
    Public Const MsgIO17 As String = "Etichetta disco già presente per questo erogante!"
    Public Const MsgIO18 As String = "Etichetta disco non presente!"
    ''' <summary>
    ''' MsgIO19 only warns that disk space might be insufficient and then asks whether to try
    ''' anyway. MsgIO16 states flatly that space is insufficient.
    ''' </summary>
    Public Const MsgIO19 As String = "Lo spazio su disco potrebbe essere insufficiente!" & vbCrLf &
        "Tentare ugualmente la copia?"
    Public Const MsgIO22 As String = "Etichetta su disco non conforme!"
    Public Const MsgIO23 As String = "Incongruenza con periodo in ausiliaria mese!"
    ''' <summary>
    ''' The value ends with a colon and a space, leaving room for the current working folder to be
    ''' appended directly after it.
    ''' </summary>
    Public Const MsgIO24 As String = "Attenzione: la cartella di lavoro corrente è: "
    Public Const MsgIO25 As String = "Si desidera eseguire l'azzeramento dei dati dell'anno precedente?"
    Public Const MsgIO26 As String = "Incongruenza Descrizione Erogante!"
    Public Const MsgIO27 As String = "Tipologia ditta base non conforme!"
    Public Const MsgIO35 As String = "Compattazione eseguita con successo."
    Public Const MsgIO36 As String = "Errori durante la compattazione."
    ''' <summary>
    ''' MsgIO37 and MsgIO38 end with an ellipsis and report work in progress rather than an outcome.
    ''' </summary>
    Public Const MsgIO37 As String = "Compattazione archivi generali in corso..."
    Public Const MsgIO38 As String = "Aggiornamento archivi alla versione corrente..."
    Public Const MsgIO39 As String = "Errore nella specificazione del percorso di destinazione!"
    ''' <summary>
    ''' The yes/no question "Si desidera crearla ora?" is on the second line, after the statement
    ''' that the folder does not exist.
    ''' </summary>
    Public Const MsgIO39a As String = "La cartella specificata non esiste." & vbCrLf &
        "Si desidera crearla ora?"
    Public Const MsgIO40 As String = "Matricola ENPALS errata, mancante o incompleta!"
    Public Const MsgIO41 As String = "Dati relativi alla sede mancanti!"
    Public Const MsgIO42 As String = "Non ci sono dati relativi ai dipendenti!"
    ''' <summary>
    ''' MsgIO43 reports errors and calls the export unreliable, but it does not ask anything.
    ''' MsgIO46 is a separate question about continuing anyway.
    ''' </summary>
    Public Const MsgIO43 As String = "Si sono verificati degli errori! Esportazione inaffidabile."
    Public Const MsgIO44 As String = "Errore nella specificazione del modello di esportazione!"
    ''' <summary>
    ''' Like Msg13, this ends with a space so that a name appended after it stays separated.
    ''' </summary>
    Public Const MsgIO45 As String = "Errore nella creazione del file "
    Public Const MsgIO46 As String = "Si desidera continuare ugualmente?"

    ''' <summary>
    ''' The MsgF24 group follows its own numbering, from 01 to 06.
    ''' </summary>
    Public Const MsgF2401 As String = "Periodo non valido o non specificato!"
    Public Const MsgF2402 As String = "Si desidera veramente eliminare il modello visualizzato?"
    Public Const MsgF2403 As String = "Selezionare un foglio esistente!"
    ''' <summary>
    ''' The question about saving minimum amounts is on the second line, after the statement that
    ''' they are present.
    ''' </summary>
    Public Const MsgF2404 As String = "Sono presenti importi minimi nel periodo." & vbCrLf &
        "Si desidera salvarli?"
    ''' <summary>
    ''' MsgF2405 and MsgF2406 both concern a negative total. The first says confirming is
    ''' impossible, and the second only warns and asks whether to save anyway.
    ''' </summary>
    Public Const MsgF2405 As String = "Impossibile confermare in quanto il totale è un valore negativo."
    Public Const MsgF2406 As String = "ATTENZIONE! Il totale è un importo negativo!" & vbCrLf &
        "Si desidera salvare ugualmente?"
End Module
