''' <summary>
''' Opens online help for a keyword in the shell's default handler for web addresses. It joins a
''' fixed base address with a page name chosen by the keyword. Several keywords share one page, and
''' any unknown keyword falls back to the index page. Nothing is returned, and any error from
''' starting the process goes to the caller.
''' </summary>
Module guidaInLinea
    ''' <summary>
    ''' Opens the help page for keyword argomento in the default browser. Any keyword not listed falls back
    ''' to index.htm.
    ''' </summary>
    Public Sub guida(ByVal argomento As String)
        'definizione dell'indirizzo di base del sito, dove app
        'individua la prima parte dell'indirizzo in internet del sito di supporto

        Dim pagina As String
        ' The base ends with a slash, so each page name is appended to it directly with no
        ' separator.
        Dim indBase As String = "http://www.helpsite.example/aggiornamenti/aggiornamenti/galrira/"
        ' Each Case assigns pagina on a single line with a colon. Grouped keywords such as the
        ' three rounding ones resolve to the same page.
        Select Case argomento
            'la guida è strutturata in una pagina per ogni riga del programma
            Case "Arrotonda", "ArrotondaInf", "ArrotondaSup" : pagina = "arrotondamento_di_variabili.htm"
            'indirizzo di assegnazione azzeramento variabili
            Case "Azzera" : pagina = "azzeramento_variabili.htm"
                '************************
            Case "Storico" : pagina = "prelievo_dati_da_archivio_storico.htm"
                '************************
            Case "GGCalendari" : pagina = "calcolo_differenza_giorni_di_calendario.htm"
            Case "NumeroSettimana" : pagina = "calcola_numero_di_settimana.htm"
                '************************
            Case "CausaliMovimentate" : pagina = "Causali_movimentate.htm"
                '************************
            Case "GGCalendarioInfraSet" : pagina = "calcolo_differenza_giorni_di_calendario.htm"
            Case "Converti" : pagina = "converti.htm"
                '************************
            Case "SIimponibile" : pagina = "imponibile_sala_incisioni.htm"
            Case "SIcontributi" : pagina = "contributi_sala_incisioni.htm"
                '************************
            Case "IF" : pagina = "confronto.htm"
            Case "GOTO" : pagina = "salto.htm"
                '************************
            Case "CodCategoria" : pagina = "codcategoria.htm"
            Case "CodPercipiente" : pagina = "codpercipiente.htm"
               '************************
            Case "TFRcoeff" : pagina = "tfrcoeff.htm"
            Case "TFRriduz" : pagina = "tfrriduz.htm"
                '************************
                'variabili ausiliarie dell'applicazione
                '************************
            Case "AM" : pagina = "am__ausiliaria_mese.htm"
            Case "DP" : pagina = "dp__dati_percipiente.htm"
            Case "ER" : pagina = "er__dati_eroganti.htm"
            Case "KA" : pagina = "ka__tabella_variabili_caratteri.htm"
            Case "KD" : pagina = "kd__tabella_variabili_date.htm"
            Case "KK" : pagina = "kk__tabella_variabili_numeri.htm"
            Case "RC" : pagina = "rc__residenza_comune.htm"
            Case "RR" : pagina = "rr__regione_residenza.htm"
            Case "RS" : pagina = "rs__regione_residenza.htm"
            Case "RV" : pagina = "rv__risultati_voce.htm"
            Case "ST" : pagina = "st__tabella_stampe.htm"
            Case "TA" : pagina = "ta__tabella_cig.htm"
            Case "TC" : pagina = "tc__tabella_categoria.htm"
            Case "TD" : pagina = "td__tabella_date.htm"
            Case "TS" : pagina = "ts__tabella_servizio.htm"
            Case "VM" : pagina = "vm__variante_mensile.htm"
            Case "VP" : pagina = "vp__voce_precedente.htm"
            ' The Else branch guarantees pagina is assigned on every path before it is used below,
            ' including for an empty or Nothing keyword.
            Case Else : pagina = "index.htm"
        End Select
        ' Process.Start with an address string hands it to the operating system shell. If no
        ' handler is registered, the exception propagates to whoever called guida.
        Process.Start(indBase + pagina)
    End Sub
End Module
