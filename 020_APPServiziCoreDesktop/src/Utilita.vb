Imports DraveRix

Module Utilita

    ''' <summary>
    ''' Estra da File System Windows il nome utente (in rispetto a UNC)
    ''' </summary>
    Function EstraiNomeUtente(IDUtente As Integer) As String
        ' Stays empty when no user has this id or the lookup fails, so callers cannot tell these
        ' cases apart.
        Dim strNomeUtente As String = ""
        Try

            Using ctx As New EvmeLin.APWGENContext(GlobParametri.ConnStrings.Gen)

                Dim ListaUtenti = ctx.AUtentis.Where(Function(x) x.IdUtente.Equals(IDUtente))

                If ListaUtenti.Any Then
                    ' Only the first matching row is used if the id appears more than once.
                    strNomeUtente = ListaUtenti(0).UserName
                End If

            End Using
        Catch ex As Exception
            ' The error is recorded rather than thrown, and the empty name is returned.
            Variabili.ListaErrori.Add(ex.Message & " in EstraiNomeUtente of modulo Utilita")
        End Try
        Return strNomeUtente
    End Function

    ''' <summary>
    ''' Torna l'ultimo giorno del mese in funzione del Mese 
    ''' </summary>
    Function FineMese(Mese As Integer, Anno As Integer) As Integer
        ' Left at 0 for any month outside 0 to 12.
        Dim itr As Integer
        Select Case Mese
            ' Month 0 is grouped with January and gives 31.
            Case 1, 0, 3, 5, 7, 8, 10, 12
                itr = 31
            Case 4, 6, 9, 11
                itr = 30
            Case 2
                ' Only divisibility by 4 is tested, so 2024 gives 29 and 2023 gives 28.
                If Anno Mod 4 = 0 Then
                    itr = 29
                Else
                    itr = 28
                End If
        End Select
        Return itr
    End Function

    ''' <summary>
    ''' Apre una finestra di dialogo per la selezione di uno o più file
    ''' </summary>
    ''' <returns>L'elenco dei percorsi completi dei file selezionati, oppure un array vuoto se l'operazione viene annullata</returns>
    Public Function ScegliFile() As String()
        ' Inizializzazione della variabile di ritorno
        Dim nomiFiles() As String = {}

        ' CreeremO una finestra di dialogo per la selezione dei file
        Try
            Dim ofd As New OpenFileDialog
            ' Configuriamo la finestra di dialogo
            ofd.Multiselect = True ' Permette di selezionare più file
            ofd.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*" ' Filtro per cercare solo file di testo o qualsiasi file
            ofd.Title = "Seleziona i file" ' Titolo della finestra di dialogo

            ' Mostriamo la finestra di dialogo
            If ofd.ShowDialog = DialogResult.OK Then
                ' Se l'utente ha scelto OK, assegniamo all'array di stringhe i percorsi completi dei file selezionati
                nomiFiles = ofd.FileNames
            Else
                ' Se l'utente ha annullato, non facciamo nulla e restituiamo l'array vuoto
            End If
        Catch ex As Exception
            Variabili.ListaErrori.Add(ex.Message & " in ScegliFile of modulo F24ImportCBI")
        End Try


        ' Restituiamo l'array di stringhe
        Return nomiFiles
    End Function


End Module
