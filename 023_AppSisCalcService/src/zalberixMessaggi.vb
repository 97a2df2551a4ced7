''' <summary>
''' Holds the program's user-facing Italian message texts as public string constants in one module,
''' so any code in the project can use them by name without qualifying or instantiating anything.
''' The constants form families by prefix: MsgAvvio for startup and enabling keys, Msg for general
''' confirmations and errors, MsgIO for file, archive and export operations, MsgF24 under the
''' Modelli region and MsgCUD under the CUD region. Letter suffixes such as 14a or 45c mark variants
''' of a numbered message. Multi-line texts are joined with vbCr, and the result is still a
''' compile-time constant.
''' </summary>
Module zalberixMessaggi
    'Modulo di globalizzazione dei messaggi

    Public Const MsgAvvio1 As String = "Consultare il servizio di assistenza."
    ''' <summary>
    ''' Each reference to a Const is replaced by its literal at compile time, so editing only the
    ''' text changes the wording everywhere it is used, while renaming a constant breaks every
    ''' reference to it.
    ''' </summary>
    Public Const MsgAvvio2 As String = "Chiavi di abilitazione non valide!"
    Public Const MsgAvvio2a As String = "Funzione non abilitata!"
    Public Const MsgAvvio3 As String = "E' necessario riavviare il programma per inserire le nuove impostazioni."
    Public Const MsgAvvio4 As String = "Verrà eseguito il reset della registrazione del proprietario."
    ''' <summary>
    ''' MsgAvvio5 and 5a are worded as yes/no questions about a reset, while MsgAvvio4 only
    ''' announces that the reset will happen.
    ''' </summary>
    Public Const MsgAvvio5 As String = "Si desidera veramente eseguire il reset della registrazione del proprietario?"
    Public Const MsgAvvio5a As String = "Si desidera veramente eseguire il reset dell'abilitazione?"
    Public Const MsgAvvio6 As String = "Password non valida. Riprovare"

    ''' <summary>
    ''' The general series numbers run from 01 to 56 with gaps filled by lettered variants, for
    ''' example 06b, 14a to 14b and 15a to 15i.
    ''' </summary>
    Public Const Msg01 As String = "Errore nel caricamento del file di archivio!"
    Public Const Msg02 As String = "Chiave erogante inesistente!"
    Public Const Msg03 As String = "File di archivio generale non trovato!"
    Public Const Msg04 As String = "Dipendente non elaborato!"
    Public Const Msg05 As String = "Chiave non valida!"
    ''' <summary>
    ''' vbCr inserts a bare carriage return, not a CR+LF pair, so the two sentences split onto
    ''' separate lines only where the display treats CR alone as a line break.
    ''' </summary>
    Public Const Msg06 As String = "Si desidera veramente eseguire l'eliminazione?" & vbCr & "Non sarà possibile annullare l'operazione."
    ''' <summary>
    ''' Same question as Msg06 but without the second line warning that the deletion cannot be
    ''' undone.
    ''' </summary>
    Public Const Msg06b As String = "Si desidera veramente eseguire l'eliminazione?"
    Public Const Msg07 As String = "Verranno eliminate anche tutte le informazioni correlate."
    Public Const Msg08 As String = "Chiave già esistente!"
    ''' <summary>
    ''' The vbCr puts the offer to create a new key on a line of its own below the notice that the
    ''' key does not exist.
    ''' </summary>
    Public Const Msg09 As String = "La chiave non esiste!" & vbCr & "Crearne una nuova?"
    Public Const Msg10 As String = "Impossibile confermare!" & vbCr & "Dati errati o incompleti."
    Public Const Msg11 As String = "Si desidera veramente interrompere?"
    Public Const Msg12 As String = "Operazione interrotta."
    ''' <summary>
    ''' Ends with a space and no punctuation, so any text concatenated after it stays on the same
    ''' line, separated by one blank.
    ''' </summary>
    Public Const Msg13 As String = "Mancanza del file "
    Public Const Msg14 As String = "Nessun erogante selezionato!"
    ''' <summary>
    ''' Msg14a covers two cases in one sentence, no selection or more than one selection, while
    ''' Msg14b covers only the too-many case.
    ''' </summary>
    Public Const Msg14a As String = "Nessun erogante selezionato o selezionare un solo erogante!"
    Public Const Msg14b As String = "Troppi eroganti selezionati!"
    Public Const Msg15 As String = "Nessun percipiente selezionato!"
    Public Const Msg15a As String = "Nessun elemento selezionato!"
    Public Const Msg15b As String = "Nessun percipiente elaborato!"
    Public Const Msg15c As String = "Nessun percipiente valido!"
    Public Const Msg15d As String = "Nessun tabulato selezionato!"
    Public Const Msg15e As String = "Troppi percipienti selezionati!"
    Public Const Msg15f As String = "Periodo mancante o non valido!"
    Public Const Msg15g As String = "Nessuna tabella selezionata!"
    Public Const Msg15h As String = "Nessun comando da eseguire per lo schema selezionato!"
    Public Const Msg15i As String = "Impossibile creare i tabulati per mancanza dati sul primo erogante selezionato!"
    ''' <summary>
    ''' Msg16, 16a and 16b separate three search outcomes: no matching record, a parameter out of
    ''' range, and an invalid parameter.
    ''' </summary>
    Public Const Msg16 As String = "Non è stato trovato nessun record corrispondente alla chiave di ricerca."
    Public Const Msg16a As String = "Parametro di ricerca fuori dai limiti."
    Public Const Msg16b As String = "Parametro non valido."

    ''' <summary>
    ''' Msg17 to Msg19 follow a question, success, failure pattern, and Msg20 to Msg22 repeat it for
    ''' duplication, with 20a as a second form of the question.
    ''' </summary>
    Public Const Msg17 As String = "Si desidera eseguire l'inizializzazione degli archivi selezionati?"
    Public Const Msg18 As String = "Inizializzazione eseguita."
    Public Const Msg19 As String = "Inizializzazione non eseguita correttamente!"

    Public Const Msg20 As String = "Si desidera eseguire la duplicazione degli archivi selezionati?"
    Public Const Msg20a As String = "Si desidera eseguire la duplicazione secondo lo schema selezionato?"
    Public Const Msg21 As String = "Duplicazione eseguita."
    Public Const Msg22 As String = "Duplicazione non eseguita correttamente!"

    Public Const Msg23 As String = "Operazione non eseguita correttamente!"
    ''' <summary>
    ''' Msg24 states that the official print cannot be done, while Msg24a asks for confirmation of
    ''' it.
    ''' </summary>
    Public Const Msg24 As String = "Impossibile eseguire stampa ufficiale!"
    Public Const Msg24a As String = "Si conferma la STAMPA UFFICIALE?"
    Public Const Msg25 As String = "Il file del bollino INAIL non è presente sul disco!"
    Public Const Msg26 As String = "Il file del bollino INAIL non è stato specificato!"
    Public Const Msg27 As String = "Verrà eseguita un stampa del brogliaccio."
    Public Const Msg28 As String = "Da utilizzarsi solo su indicazione del personale di assistenza!"
    Public Const Msg29 As String = "Si desidera veramente caricare i dati in modo automatico?"
    Public Const Msg30 As String = "I dati caricati vengono automaticamente salvati!" & vbCr & "Sarà impossibile annullare l'operazione."
    Public Const Msg31 As String = "Per avviare la funzionalità, è necessario chiudere tutte le finestre aperte e ripetere."
    Public Const Msg32 As String = "Non esistono dati relativi a percipienti elaborati!"
    ''' <summary>
    ''' The two vbCr joins give three lines: the notice about the default path, then two lines of
    ''' advice.
    ''' </summary>
    Public Const Msg33 As String = "Verrà impostato il percorso di default." & vbCr & "Si consiglia di verificare il percorso nella sezione opzioni," & vbCr & "oppure la corretta connessione alla rete."
    Public Const Msg33a As String = "Verrà avviata la funzione di impostazione."
    ''' <summary>
    ''' Two lines, with the warning about the wait on the second.
    ''' </summary>
    Public Const Msg34 As String = "Si desidera eseguire la compattazione degli archivi generali e/o di sistema?" & vbCr & "L'operazione può richiedere qualche minuto di attesa."
    ''' <summary>
    ''' The joins vbCr, vbCr, then vbCr &amp; vbCr give four lines, the third of them empty, so the
    ''' per-sheet warning stands apart at the bottom.
    ''' </summary>
    Public Const Msg35 As String = "Si desidera veramente eseguire la conversione Lire -> Euro?" & vbCr & "Sarà necessario confermare i dati per renderli definitivi." & vbCr & vbCr & "La conversione deve essere effettuata separatamente su ogni foglio aggiuntivo!"
    Public Const Msg36 As String = "Si desidera veramente eliminare la coda di stampa meccanografica?"
    Public Const Msg37 As String = "Il file di Setup globale non è disponibile!"
    Public Const Msg38 As String = "Il file di Setup non è disponibile!"

    ''' <summary>
    ''' The first line ends with a space before vbCr, so that space shows up as trailing whitespace
    ''' on the first displayed line.
    ''' </summary>
    Public Const Msg39 As String = "Selezionare un codice di partenza " & vbCr & "o la casella di mantenimento codici originali!"
    ''' <summary>
    ''' Three lines: the check about other operators, its consequence, then the unlock question.
    ''' </summary>
    Public Const Msg40 As String = "Verificare prima che nessun operatore stia utilizzando" & vbCr & "questa funzione pena la non corretta registrazione dei progressivi." & vbCr & "Si desidera veramente sbloccare le stampe ufficiali?"
    Public Const Msg41 As String = "Stampa ufficiale già eseguita." & vbCr & "Si desidera eseguire la stampa ugualmente?"
    ''' <summary>
    ''' Variant of Msg41 for the Libro Unico case, adding the reason before the same closing
    ''' question.
    ''' </summary>
    Public Const Msg41b As String = "Stampa Libro Unico - La data di stampa è successiva al termine ultimo relativo al periodo in ausiliaria mese." & vbCr & "Si desidera eseguire la stampa ugualmente?"

    Public Const Msg42 As String = "Si desidera veramente eseguire l'esportazione?" & vbCr & "I dati esistenti verranno sovrascritti."
    Public Const Msg43 As String = "Si desidera veramente eseguire l'importazione?" & vbCr & "I dati esistenti verranno sovrascritti."
    ''' <summary>
    ''' The second line tells the user that the deletion becomes final only after confirmation.
    ''' </summary>
    Public Const Msg44 As String = "Si desidera veramente eseguire la cancellazione?" & vbCr & "La cancellazione sarà definitiva solo dopo la conferma."
    Public Const Msg45 As String = "Si desidera veramente sbloccare la chiusura mensile per l'erogante selezionato?"
    Public Const Msg45a As String = "Si desidera veramente sbloccare l'elaborazione cedolini per l'erogante selezionato?"
    Public Const Msg45b As String = "Sarà necessario rielaborare e ristampare il Libro Unico in modalità ufficiale!"
    Public Const Msg45c As String = "Si desidera veramente forzare la stampa ufficiale per l'erogante selezionato?"
    Public Const Msg45d As String = "Si desidera veramente forzare la Copia storico mensile per l'erogante selezionato?"
    Public Const Msg45e As String = "Si desidera veramente sbloccare il libro matricola per l'erogante selezionato?"
    ''' <summary>
    ''' The vbCr here splits one sentence in the middle, so the question runs over two lines.
    ''' </summary>
    Public Const Msg45f As String = "Si desidera veramente sbloccare l'erogante selezionato" & vbCr & "per l'azzeramento dati Anno Precedente?"
    Public Const Msg46 As String = "Si desidera veramente creare il libro matricola?"
    Public Const Msg46a As String = "Si desidera veramente inserire o modificare i dati nel libro matricola?"
    Public Const Msg46b As String = "Si desidera veramente caricare le matricole in anagrafica?"
    Public Const Msg47 As String = "Impostazione incompleta o non valida!"
    Public Const Msg48 As String = "Inserimento non riuscito!"
    Public Const Msg49 As String = "Conferma non eseguita correttamente!" & vbCr & "Ripetere l'operazione."
    Public Const Msg50 As String = "Tabella Campi dati generali non corretta!" & vbCr & "Inizializzarla e duplicarla da erogante valido."
    Public Const Msg51 As String = "Si desidera eseguire il calcolo per gli eroganti selezionati?"
    Public Const Msg52 As String = "Tabella mansioni non caricata!"
    Public Const Msg53 As String = "Mansione non presente in tabella mansioni!"
    Public Const Msg54 As String = "Codice fiscale non congruo con dati anagrafici!"
    ''' <summary>
    ''' Same text as Msg45e, so changing the wording of one does not change the other.
    ''' </summary>
    Public Const Msg55 As String = "Si desidera veramente sbloccare il libro matricola per l'erogante selezionato?"
    ''' <summary>
    ''' Three lines: the question, the effect on Gestione Produzioni, then the warning that it
    ''' cannot be undone.
    ''' </summary>
    Public Const Msg56 As String = "Si desidera veramente eliminare la matricola selezionata?" & vbCr & "Verrà eliminata la corrispondenza nella Gestione Produzioni." & vbCr & "Non sarà possibile annullare l'operazione."

    ''' <summary>
    ''' The MsgIO series pairs outcomes by suffix, for example 01 for success and 01b for failure of
    ''' the same registration.
    ''' </summary>
    Public Const MsgIO01 As String = "Registrazione eseguita."
    Public Const MsgIO01b As String = "Registrazione fallita!"
    Public Const MsgIO02 As String = "Eliminazione eseguita."
    Public Const MsgIO03 As String = "Inserimento eseguito."
    Public Const MsgIO04 As String = "Operazioni eseguite."
    Public Const MsgIO05 As String = "Applicazione non trovata o non installata correttamente!"
    Public Const MsgIO06 As String = "Operazioni non eseguite correttamente!"
    ''' <summary>
    ''' MsgIO07a to 07c carry no end punctuation, unlike most texts here, and distinguish browser,
    ''' network and site failures.
    ''' </summary>
    Public Const MsgIO07a As String = "Browser predefinito non raggiungibile"
    Public Const MsgIO07b As String = "Rete o internet non disponibile"
    Public Const MsgIO07c As String = "Sito non raggiungibile"
    Public Const MsgIO08 As String = "Nessuna pagina da stampare!"
    ''' <summary>
    ''' 14a and 14b mirror each other for copy and restore failures.
    ''' </summary>
    Public Const MsgIO14a As String = "Errori durante la copia o copia non eseguita!"
    Public Const MsgIO14b As String = "Errori durante il ripristino o ripristino non eseguito!"
    Public Const MsgIO15 As String = "Parametro obbligatorio."
    Public Const MsgIO16 As String = "Spazio su disco insufficiente!"
    Public Const MsgIO17 As String = "Etichetta disco già presente per questo erogante!"
    Public Const MsgIO18 As String = "Etichetta disco non presente!"
    ''' <summary>
    ''' A warning followed by a question on the second line, unlike MsgIO16, which only states that
    ''' the space is insufficient.
    ''' </summary>
    Public Const MsgIO19 As String = "Lo spazio su disco potrebbe essere insufficiente!" & vbCr & "Tentare ugualmente la copia?"
    Public Const MsgIO22 As String = "Etichetta su disco non conforme!"
    Public Const MsgIO23 As String = "Incongruenza con periodo in ausiliaria mese!"
    ''' <summary>
    ''' Ends with a colon and a space, so text appended after it reads as the label's value on the
    ''' same line.
    ''' </summary>
    Public Const MsgIO24 As String = "Attenzione: la cartella di lavoro corrente è: "
    Public Const MsgIO25 As String = "Si desidera eseguire l'azzeramento dei dati dell'anno precedente?"
    Public Const MsgIO26 As String = "Incongruenza Descrizione Erogante!"
    Public Const MsgIO27 As String = "Tipologia ditta base non conforme!"

    Public Const MsgIO35 As String = "Compattazione eseguita con successo."
    Public Const MsgIO36 As String = "Errori durante la compattazione."
    ''' <summary>
    ''' MsgIO37 and MsgIO38 end with an ellipsis, worded as in-progress status rather than outcomes
    ''' like MsgIO35 and MsgIO36.
    ''' </summary>
    Public Const MsgIO37 As String = "Compattazione archivi generali in corso..."
    Public Const MsgIO38 As String = "Aggiornamento archivi alla versione corrente..."
    Public Const MsgIO39 As String = "Errore nella specificazione del percorso di destinazione!"
    ''' <summary>
    ''' Two lines, with the question about creating the folder on the second.
    ''' </summary>
    Public Const MsgIO39a As String = "La cartella specificata non esiste." & vbCr & "Si desidera crearla ora?"

    Public Const MsgIO40 As String = "Matricola ENPALS errata, mancante o incompleta!"
    Public Const MsgIO41 As String = "Dati relativi alla sede mancanti!"
    Public Const MsgIO42 As String = "Non ci sono dati relativi ai dipendenti!"
    ''' <summary>
    ''' States that errors occurred and that the export is unreliable, while MsgIO46 is a separate
    ''' question about continuing.
    ''' </summary>
    Public Const MsgIO43 As String = "Si sono verificati degli errori! Esportazione inaffidabile."
    Public Const MsgIO44 As String = "Errore nella specificazione del modello di esportazione!"
    ''' <summary>
    ''' Like Msg13, ends with a space so the appended text follows on the same line.
    ''' </summary>
    Public Const MsgIO45 As String = "Errore nella creazione del file "
    Public Const MsgIO46 As String = "Si desidera continuare ugualmente?"


#Region "Modelli"
    ''' <summary>
    ''' The Modelli messages use the MsgF24 prefix with two-digit sequence numbers 01 to 06.
    ''' </summary>
    Public Const MsgF2401 As String = "Periodo non valido o non specificato!"
    Public Const MsgF2402 As String = "Si desidera veramente eliminare il modello visualizzato?"
    Public Const MsgF2403 As String = "Selezionare un foglio esistente!"
    ''' <summary>
    ''' Two lines, with the save question after the notice about minimum amounts.
    ''' </summary>
    Public Const MsgF2404 As String = "Sono presenti importi minimi nel periodo." & vbCr & "Si desidera salvarli?"
    ''' <summary>
    ''' MsgF2405 refuses confirmation of a negative total outright, while MsgF2406 warns about the
    ''' same condition and asks whether to save anyway.
    ''' </summary>
    Public Const MsgF2405 As String = "Impossibile confermare in quanto il totale è un valore negativo."
    Public Const MsgF2406 As String = "ATTENZIONE! Il totale è un importo negativo!" & vbCr & "Si desidera salvare ugualmente?"

#End Region


#Region "CUD"
    ''' <summary>
    ''' The CUD messages continue numbering at 16 and 17 under their own prefix.
    ''' </summary>
    Public Const MsgCUD16 As String = "Anno di competenza non indicato!"
    Public Const MsgCUD17 As String = "Annotazioni eccedenti rispetto allo spazio riservato!"
#End Region


End Module
