' Shows the municipalities table in a read-only grid as a modal picker and returns the chosen row.
' Init stores the search settings in Parametri and opens the dialog. The base form's button-bar
' configuration event then resolves the table version, loads the whole list into listaDati once,
' and calls CaricaDati. CaricaDati filters that list by Parametri and binds the result to the
' grid. Pressing Conferma copies the selected row into Parametri.ComuneSelezionato before closing,
' and Init returns that record when ShowDialog ends.
Imports QUARETROEntity.Models
Imports QUARETROEntityEXT
Imports EvmeLin
Imports EvmeLin.Models

Public Class frmTabComuni
    Inherits FeniceUCCore.frmGriglia

    Public Sub New()
        '----------------------------------------
        'Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        '----------------------------------------
        ' Aggiunge eventuale codice di inizializzazione dopo la chiamata InitializeComponent().
        '----------------------------------------

    End Sub
    ''' <summary>
    ''' Button identifiers: each value is passed to clsButtonProperty and comes back as Tasto in
    ''' Pulsantiera_TastoPremuto. Disponibile is not placed on the bar.
    ''' </summary>
    Private Enum ETasti
        Conferma = 1
        Chiudi = 2
        Disponibile = 3
        Tutti = 4
        Aliquote = 5
    End Enum
    ''' <summary>
    ''' Numbers passed to each cColonna alongside its caption, one per grid column.
    ''' </summary>
    Private Enum Colonne
        Modificata = 1
        Riga = 2
        DaDB = 3
        Codice = 4
        Comune = 5
        Prov = 6
        CAP = 7
        CodReg = 8
        Aliquota = 9
        Alternativa1 = 10
        Alternativa2 = 11
    End Enum
    ''' <summary>
    ''' Search mode for Init; the values run from 0 to 4 implicitly. Tutti has no branch in
    ''' CaricaDati, so it leaves the list unfiltered.
    ''' </summary>
    Public Enum ETipoRicerca
        Comune = 0
        Codice
        Provincia
        CAP
        Tutti
    End Enum
    ''' <summary>
    ''' Per-dialog state written by Init and the loaders and read by CaricaDati; ComuneSelezionato
    ''' carries the result back to Init.
    ''' </summary>
    Private Structure SParametri
        Public CercaComune As String
        Public VisualizzaConferma As Boolean
        Public Tipo As Integer
        Public VersioneComuni As String
        Public CodErogante As Integer
        Public ConStr As String
        Public ConStrGen As String
        Dim ComuneSelezionato As RsComuniQ
    End Structure
    Private Parametri As SParametri
    ''' <summary>
    ''' Complete table as loaded in ConfiguraPulsantiera. CaricaDati always filters from this list,
    ''' so switching to Tutti needs no new query. Elements are late-bound, so the field names in the
    ''' filters are resolved at run time.
    ''' </summary>
    Private listaDati As List(Of Object)
    Private Sub ConfiguraPulsantiera() Handles MyBase.EConfiguraPulsantiera

        Dim lProprietà As List(Of FeniceUCCore.clsButtonProperty)

        ' Must run before CaricaTabella below, which loads rows for the version found here, and
        ' before the title shows it.
        DeterminaVersioneComuni()
        Me.Text = String.Format("Tabella Comuni - Aggiornata alla versione {0}", Parametri.VersioneComuni)
        Me.WindowState = FormWindowState.Normal

        Dim g As Control = Grid
        g.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        g.Left = 3
        g.Top = 3

        'Configurazione della pulsantiera.
        lProprietà = New List(Of FeniceUCCore.clsButtonProperty) From
                     {New FeniceUCCore.clsButtonProperty(ETasti.Conferma, "Conferma", IIf(Parametri.VisualizzaConferma, FeniceUCCore.ucPulsantiera.StatoBottone.Attivo, FeniceUCCore.ucPulsantiera.StatoBottone.Disattivato), Nothing, String.Empty, String.Empty),
                      New FeniceUCCore.clsButtonProperty(ETasti.Chiudi, "Chiudi", FeniceUCCore.ucPulsantiera.StatoBottone.Attivo, Nothing, String.Empty, String.Empty),
                       New FeniceUCCore.clsButtonProperty(ETasti.Tutti, "Tutti", FeniceUCCore.ucPulsantiera.StatoBottone.Attivo, Nothing, String.Empty, String.Empty),
                       New FeniceUCCore.clsButtonProperty(ETasti.Aliquote, "Aliquote", FeniceUCCore.ucPulsantiera.StatoBottone.Attivo, Nothing, String.Empty, String.Empty)}
        'La assegno al frame panel

        Proprietà = lProprietà

        'Carico i dati del grid del frame
        '--------------------------------------

        Dim cll As ComuniListaClass = New ComuniListaClass()

        listaDati = cll.CaricaTabella(Parametri.VersioneComuni, Parametri.ConStrGen)

        CaricaDati()

    End Sub

    'procedura che gestisce i tasti della pulsantiera
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles MyBase.ETastoPremuto

        ' Only Conferma and Tutti have branches here; other codes fall through with no action.
        Select Case Tasto
            Case ETasti.Conferma
                'carico il comune selezionato alla chiusura
                ComuneSelezionato(True)
                ' Set before Close so the flag is already true when closing begins.
                allowClose = True
                Close()

            Case ETasti.Tutti
                'azzerare la ricerca effettuata e rimostro tutta la tabella
                Parametri.Tipo = ETipoRicerca.Tutti
                CaricaDati()
                Me.Grid.FilterDefinition = "<ColumnFilters />"
        End Select
    End Sub
    Private Sub CaricaDati()

        Try
            'filtro i risultati
            Dim filteredObjects As List(Of Object) = listaDati
            ' In VB a Nothing string compares equal to String.Empty, so a null or empty search
            ' shows every row.
            If Parametri.CercaComune <> String.Empty Then
                Select Case Parametri.Tipo
                    'ricerca comune
                    Case ETipoRicerca.Comune
                        ' Case-sensitive substring match against the name and both alternative
                        ' names. Searching "ROMA" keeps a row whose Comune2 is "ROMA CAPITALE"
                        ' even when Comune differs.
                        filteredObjects = filteredObjects.Where(Function(x) (x.Comune IsNot Nothing AndAlso x.Comune.Contains(Parametri.CercaComune)) OrElse (x.Comune1 IsNot Nothing AndAlso x.Comune1.Contains(Parametri.CercaComune)) OrElse (x.Comune2 IsNot Nothing AndAlso x.Comune2.Contains(Parametri.CercaComune))).ToList()
                    Case ETipoRicerca.Codice
                        ' Code, province and CAP need an exact, case-sensitive match rather than a
                        ' substring.
                        filteredObjects = filteredObjects.Where(Function(x) (x.Codice IsNot Nothing AndAlso x.Codice.Equals(Parametri.CercaComune))).ToList()
                    Case ETipoRicerca.Provincia
                        filteredObjects = filteredObjects.Where(Function(x) (x.Provincia IsNot Nothing AndAlso x.Provincia.Equals(Parametri.CercaComune))).ToList()
                    Case ETipoRicerca.CAP
                        filteredObjects = filteredObjects.Where(Function(x) (x.CAP IsNot Nothing AndAlso x.CAP.Equals(Parametri.CercaComune))).ToList()
                End Select
            End If

            'e li carico
            Me.Grid.DataSource = filteredObjects

            '----------------------------------------------------------
            'Gestisco l'aspetto del grid
            Dim gr As New FeniceUCCore.GestioneGriglie
            Dim col As FeniceUCCore.cColonna

            With gr
                ' Eleven column definitions follow; the first three get False as the third
                ' argument, where all the others get True.
                .lColonne.Clear()
                col = New FeniceUCCore.cColonna(Colonne.Modificata, New List(Of String) From {"MODIFICATA"}, False) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Riga, New List(Of String) From {"RIGA"}, False) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.DaDB, New List(Of String) From {"DADB"}, False) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Codice, New List(Of String) From {"COD."}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.LeftCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Comune, New List(Of String) From {"COMUNE"}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.LeftCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Prov, New List(Of String) From {"PROV."}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.CenterCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.CAP, New List(Of String) From {"CAP"}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.CenterCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.CodReg, New List(Of String) From {"COD.REG."}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.CenterCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Aliquota, New List(Of String) From {"ALIQ."}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.CenterCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Alternativa1, New List(Of String) From {"ALTERNATIVA 1"}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.LeftCenter) : .lColonne.Add(col)
                col = New FeniceUCCore.cColonna(Colonne.Alternativa2, New List(Of String) From {"ALTERNATIVA 2"}, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.LeftCenter) : .lColonne.Add(col)

                ' The grid is read-only; the selection is read back only through OutGrid in
                ' ComuneSelezionato.
                .SolaLettura = True
                .SetGrid(Grid, "Arial", 9)
            End With
        Catch ex As Exception
            ' The error is reported, not rethrown. The grid keeps its previous data source, or the
            ' new list if binding had already happened.
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "CaricaDati")
        End Try
    End Sub
    Public Sub DeterminaVersioneComuni()
        '***********************************************
        'determina la versione della tabella comuni
        'e la mette in parametri.versioneComuni
        'è possibile specificare nell' aziende dell'erogante da cui prendere i comuni
        Try
            ' The erogante record is read through ConStr, while the municipalities table is read
            ' through ConStrGen.
            Dim aneErog As New clsAnagraficaErogante(Parametri.ConStr, "")
            Dim rsErog As GAnaErog

            rsErog = aneErog.CaricaErogante(Parametri.CodErogante)

            If Not IsNothing(rsErog) Then
                ' Nz turns a null S57 into an empty string, which sends control to the fallback
                ' below.
                Parametri.VersioneComuni = APWUtility.Utilità.Nz(rsErog.S57, "", True)
            End If

            'solo se non ho preso i comuni da aziende
            If Parametri.VersioneComuni = String.Empty Then

                ' Fallback: newest Versione in CoComunis. Because VB compares Nothing equal to
                ' String.Empty, this also runs when no erogante record was found.
                Using db = New APWGENContext(Parametri.ConStrGen)
                    Parametri.VersioneComuni = db.CoComunis.Max(Function(x) x.Versione)

                End Using

            End If
        Catch ex As Exception
            ' Errors are reported, not rethrown. The title and table load then use whatever
            ' version was set, possibly none.
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "DeterminaVersioneComuni")
        End Try

    End Sub
    Private Sub ComuneSelezionato(Esporta As Boolean)
        ' A new record is built on each call, so no fields carry over from an earlier selection.
        Dim rsComune As New RsComuniQ
        Try
            If Esporta Then
                ' RowSel is the grid's selected row; each field is read by name from that row.
                Dim i As Integer = Me.Grid.RowSel
                rsComune.Comune = OutGrid(i, "COMUNE")
                rsComune.Cap = OutGrid(i, "CAP")
                rsComune.Provincia = OutGrid(i, "PROVINCIA")
                rsComune.Codice = OutGrid(i, "CODICE")
                rsComune.Codreg = OutGrid(i, "CODREG")
                rsComune.Comune1 = OutGrid(i, "Comune1")
                rsComune.Comune2 = OutGrid(i, "Comune2")

            End If
        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "ComuneSelezionato")
        End Try

        ' Assigned outside the Try, so after an error the partly filled record is still stored.
        ' With Esporta False it is an empty record.
        Parametri.ComuneSelezionato = rsComune
    End Sub

    ''' <summary>
    ''' Parametri is filled before ShowDialog because the loaders read it while the form is
    ''' displayed.
    ''' </summary>
    Public Function Init(cercaComune As String, selErog As Integer, ConStr As String, ConStrGen As String, Optional VisualizzaConferma As Boolean = True, Optional Tipo As ETipoRicerca = ETipoRicerca.Comune) As RsComuniQ
        With Parametri
            .CercaComune = cercaComune
            .VisualizzaConferma = VisualizzaConferma
            .Tipo = Tipo
            .CodErogante = selErog
            .ConStr = ConStr
            .ConStrGen = ConStrGen
        End With

        ShowDialog()

        ' ShowDialog blocks until the form closes. If Conferma was never pressed on this instance,
        ' the result is Nothing.
        Return Parametri.ComuneSelezionato
    End Function

End Class
