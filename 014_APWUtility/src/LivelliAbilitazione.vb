Public Class LivelliAbilitazione

    ''' <summary>
    ''' Each member is a distinct power of two, so permissions combine with Or into one Integer
    ''' and each is tested on its own bit.
    ''' </summary>
    Public Enum c_Livelli
        livRegEveSL = 1
        livRegEveCC = 2
        livGestUten = 4
        livDisabEla = 8
        livDisabExp = 16
        livDisabPrn = 32
        livdisabopz = 64
        livAbAggPsE = 128
        ' Il 9 Marzo 2010 nella v2.0.2.0 non veniva aggiornato in tS06_UteLiv
        ' il flag di abilitazione alla modifica delle analitiche
        livAbModAna = 256
        livAdminist = 512
        ' nota
        ' App \Abilitazioni\clsAbilUte.vb --> Public Overridable Sub SetLIvAbilit
        livDisabGesErog = 1024
        livModificaFileArch = 2048
        livDisabUfficiale = 4096
        livGestioneErog = 8192
        livDisabSistCalc = 16384
        livUtenteGestPres = 32768
        ' gestione che consente la visualizzazione delle entita` di storico
        ' alla stessa maniera dei record correnti.
        ' delle entita` di modifica.
        ' Questo consente di "anticipare" l'inserimento di dati rispetto
        ' all'arrivo del file delle presenze
        livDisabStoricoCorrente = 65536
        ' modifiche CUD 770 Onli
        livDisabCUD770 = 131072
        livDisabStoricoCUD = 262144
        livDisabStoricoTMP = 524288
        livDisabArchiviazione = 1048576
        livDisabColl = 2097152
        livDisabMatr = 4194304
        livDisabProd = 8388608
        ' Utente certificazioni
        ' permette cosi' l'avvio immediato senza passare da scelta abilitaz dei diritti
        livUtenteCertificazioni = 16777216
        ' Novembre 2009
        livDisabTabulatiPers = 33554432
        ' nel 2012 aggiunta il 23 Maggio
        livDisabOperazioniArchivi = 67108864
        ' livello x abilitare la gestione file archivi
        livAdminGF = 134217728
        ' livello x disabilitare la gestione file archivi
        livDisabGF = 268435456
        livDisabZalsaNix = 536870912
        ''' <summary>
        ''' Bit 30 is the highest that fits the Integer under this enum; a next power of two
        ''' would overflow it.
        ''' </summary>
        livControlloDocID = 1073741824

    End Enum

    ''' <summary>
    ''' True when any bit of Funzione is set in LivelloUtente, not all of them: 5 And 4 is 4,
    ''' True; 5 And 2 is 0, False. Funzione 0 is always False.
    ''' </summary>
    Public Shared Function LivelloAbilitato(LivelloUtente As Integer, Funzione As Integer) As Boolean
        LivelloAbilitato = LivelloUtente And Funzione
    End Function

End Class
