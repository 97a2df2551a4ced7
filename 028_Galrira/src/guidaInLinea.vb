Module guidaInLinea
    ''' <summary>
    ''' Opens the help page for keyword s1 in the default browser. Any keyword not listed falls back
    ''' to index.htm.
    ''' </summary>
    Public Sub guida(ByVal s1 As String)
        'definizione dell'indirizzo di base del sito, dove app
        'individua la prima parte dell'indirizzo in internet del sito di supporto

        Dim s2 As String
        ' The base ends with "/", so each page name is appended directly.
        Dim indBase As String = "http://www.helpsite.example/aggiornamenti/aggiornamenti/galrira/"
        Select Case s1
            'la guida è strutturata in una pagina per ogni riga del programma
            Case "Arrotonda", "ArrotondaInf", "ArrotondaSup" : s2 = "arrotondamento_di_variabili.htm"
            'indirizzo di assegnazione azzeramento variabili
            Case "Azzera" : s2 = "azzeramento_variabili.htm"
                '************************
            Case "Storico" : s2 = "prelievo_dati_da_archivio_storico.htm"
                '************************
            Case "GGCalendari" : s2 = "calcolo_differenza_giorni_di_calendario.htm"
            Case "NumeroSettimana" : s2 = "calcola_numero_di_settimana.htm"
                '************************
            Case "CausaliMovimentate" : s2 = "Causali_movimentate.htm"
                '************************
            Case "GGCalendarioInfraSet" : s2 = "calcolo_differenza_giorni_di_calendario.htm"
            Case "Converti" : s2 = "converti.htm"
                '************************
            Case "SIimponibile" : s2 = "imponibile_sala_incisioni.htm"
            Case "SIcontributi" : s2 = "contributi_sala_incisioni.htm"
                '************************
            Case "IF" : s2 = "confronto.htm"
            Case "GOTO" : s2 = "salto.htm"
                '************************
            Case "CodCategoria" : s2 = "codcategoria.htm"
            Case "CodPercipiente" : s2 = "codpercipiente.htm"
               '************************
            Case "TFRcoeff" : s2 = "tfrcoeff.htm"
            Case "TFRriduz" : s2 = "tfrriduz.htm"
                '************************
                'variabili ausiliarie dell'applicazione
                '************************
            Case "AM" : s2 = "am__ausiliaria_mese.htm"
            Case "DP" : s2 = "dp__dati_percipiente.htm"
            Case "ER" : s2 = "er__dati_eroganti.htm"
            Case "KA" : s2 = "ka__tabella_variabili_caratteri.htm"
            Case "KD" : s2 = "kd__tabella_variabili_date.htm"
            Case "KK" : s2 = "kk__tabella_variabili_numeri.htm"
            Case "RC" : s2 = "rc__residenza_comune.htm"
            Case "RR" : s2 = "rr__regione_residenza.htm"
            Case "RS" : s2 = "rs__regione_residenza.htm"
            Case "RV" : s2 = "rv__risultati_voce.htm"
            Case "ST" : s2 = "st__tabella_stampe.htm"
            Case "TA" : s2 = "ta__tabella_cig.htm"
            Case "TC" : s2 = "tc__tabella_categoria.htm"
            Case "TD" : s2 = "td__tabella_date.htm"
            Case "TS" : s2 = "ts__tabella_servizio.htm"
            Case "VM" : s2 = "vm__variante_mensile.htm"
            Case "VP" : s2 = "vp__voce_precedente.htm"
            Case Else : s2 = "index.htm"
        End Select
        ' Process.Start hands the address to the shell, which opens the default browser. An
        ' exception raised here is not caught in this method and reaches the caller.
        Process.Start(indBase + s2)
    End Sub
End Module
