' Loads the instructions of one entry code (Covo) into the fctbCodice editor, along with the
' lookup tables and autocomplete popup the editor uses. The constructor reads tables for CodE and
' sets up the popup. For a nonzero Covo it then runs caricaDataset, aggiornaTestata and
' caricaCodiceDS in that order. cambiamentoVoce repeats the last steps for another code, and loads
' the dataset first only if no earlier load succeeded. caricaCodiceDS reads from one of two
' sources: a single stored text shown as is, or a list of rows that caricaCodice aligns into
' columns before joining them.
Imports System.Data.SqlClient
Imports FastColoredTextBoxNS
Imports InformatNS
Imports System.Text.RegularExpressions

Partial Public Class GestioneFormule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built from GlobConnString when the form is created; caricaDataset hands it to the Z_SCaTe
    ''' adapter.
    ''' </summary>
    Private GlobConn As New SqlConnection(GlobConnString)
    ''' <summary>
    ''' After caricaCodice runs, this refers to the same list object that was passed in, including
    ''' the empty strings put in place of Nothing.
    ''' </summary>
    Private codice As New ArrayList
    Private codSalti As New ArrayList
    Dim textLoaded As Boolean = False
    ''' <summary>
    ''' Set to True by both loaders just before they assign the editor text.
    ''' </summary>
    Dim textReady As Boolean = False
    Dim comboloaded As Boolean = False
    Dim nuovaVoceFlag As Boolean = False
    Dim testataChanged As Boolean = False

    'variabili per il caricamento delle combo
    Dim DSloaded As Boolean = False

    'variabili necessarie per controllo operazioni su fctb
    Dim CorrezioneInCorso As Boolean = False
    ''' <summary>
    ''' The flags in this group are not read or written by the members shown here.
    ''' </summary>
    Dim deleteFromUtente As Boolean = False

    'stili disponibili nell fctb
    Dim commentStyle As New TextStyle(Brushes.Green, Nothing, FontStyle.Regular)
    Dim tableStyle As New TextStyle(Brushes.Blue, Nothing, FontStyle.Bold)
    Dim jumpStyle As New TextStyle(Brushes.Brown, Nothing, FontStyle.Regular)
    Dim stringStyle As New TextStyle(Brushes.OrangeRed, Nothing, FontStyle.Regular)
    Dim ifStyle As New TextStyle(Brushes.Brown, Nothing, FontStyle.Bold)
    ''' <summary>
    ''' Has only a background brush, a semi-transparent red (alpha 100), so marked text keeps its
    ''' own foreground colour.
    ''' </summary>
    Dim errorStyle As New TextStyle(Nothing, New SolidBrush(Color.FromArgb(100, 255, 95, 95)), FontStyle.Regular)

    ''' <summary>
    ''' These are separate style instances from the ones above, even where the colours match.
    ''' </summary>
    Dim commentStyleD As New TextStyle(Brushes.Green, Nothing, FontStyle.Regular)
    Dim indexStyleD As New TextStyle(Brushes.Red, Nothing, FontStyle.Regular)
    Dim descrStyleD As New TextStyle(Brushes.Purple, Nothing, FontStyle.Regular)
    Dim titleStyleD As New TextStyle(Brushes.Black, Nothing, FontStyle.Bold)
    Dim commandStyleD As New TextStyle(Brushes.Blue, Nothing, FontStyle.Bold)

    ''' <summary>
    ''' Most entries end in an opening parenthesis or quote; the three ER entries are complete calls
    ''' with their argument.
    ''' </summary>
    Dim snipTable() As String = {"AM(", "CE(", "DP(", "ER(""FS_SG"")", "ER(""FS_MO"")", "ER(""FS_FO"")", "KD(", "KA(", "KK(", "RC(""", "RR(""", "RS(""", "RV(", "ST(", "TA(", "TC(", "TD(", "TM(", "TS(", "VM(", "VP("}
    Dim snipFunct() As String = {"Storico", "ArrotondaInf", "ArrotondaSup", "Arrotonda", "Azzera", "DataDiff", "GGCalendario", "NumeroSettimana", "GGCalendarioInfraSet", "ImpostaMese", "ImpostaAnno", "AddComunaleA", "AddComunaleS", "Converti", "SIimponibile", "SIcontributi", "SIgiorni", "CausaliMovimentate", "PresenzaMovimentata", "Residenza"}
    Dim snipData() As String = {"CodCategoria", "CodPercipiente", "TFRcoeff", "TFRriduz"}
    ''' <summary>
    ''' Reads and writes the shared Covo field that every loader uses as the entry key.
    ''' </summary>
    Public Property GFCovo() As Integer
        Get
            Return Covo
        End Get
        Set(ByVal value As Integer)
            Covo = value
        End Set
    End Property
    Public Property p_NuovaVoceFlag() As Boolean
        Get
            Return nuovaVoceFlag
        End Get
        Set(ByVal value As Boolean)
            nuovaVoceFlag = value
        End Set
    End Property
    Public Property p_textReady As Boolean
        Get
            Return textReady
        End Get
        Set(ByVal value As Boolean)
            textReady = value
        End Set
    End Property
    Public Property p_textLoaded As Boolean
        Get
            Return textLoaded
        End Get
        Set(ByVal value As Boolean)
            textLoaded = value
        End Set
    End Property

    ''' <summary>
    ''' Any exception is only reported in a message box, so the form is still returned, possibly
    ''' with some tables or text not loaded.
    ''' </summary>
    Sub New(ByVal CodiceVoce As Integer)
        Try
            InitializeComponent()

            Covo = CodiceVoce

            ' Shows the server name from GlobU in the status strip.
            ts_sourceDB.Text = "Database: " + GlobU.svr
            'Carica le tabelle visualizzate nell'object browser

            dp = CaricaDP(CodE)
            campidp = CaricaCampiDP()
            tc = CaricaTC(CodE)
            td = CaricaTD(CodE)
            tsRi = CaricaTSri(CodE)
            tsDa = CaricaTSda(CodE)
            vm = CaricaVM(CodE)
            am = caricaAM(CodE)

            ' The popup is attached to fctbCodice and filled by BuildAutocompleteMenu; it opens
            ' after two typed characters and after an interval of 1.
            popupMenu = New AutocompleteMenu(fctbCodice)

            popupMenu.Items.ImageList = ImageList1

            popupMenu.ToolTipDuration = 20000
            popupMenu.AppearInterval = 1
            popupMenu.MinFragmentLength = 2

            Dim dimensionedelpopup As New Size(300, 100)
            popupMenu.MinimumSize = dimensionedelpopup

            BuildAutocompleteMenu()
            'questo caricamento va fatto solo con una voce valida.
            'Al caricamento iniziale covo = 0 quindi non verrà fatto il caricamento
            If Covo <> 0 Then
                caricaDataset()
                aggiornaTestata()
                caricaCodiceDS()
                ' comboloaded becomes True only on this path, so a form created with Covo 0 leaves
                ' it False.
                comboloaded = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - New", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub visualizzaRiga(ByVal riga As Integer)
        If riga > 0 Then
            fctbCodice.Navigate(riga - 1)
        End If
    End Sub


    Public Sub caricaDataset()
        Try

            ' A new list replaces the old one on each call, so codes from an earlier load do not
            ' remain.
            Checker.vociInUso = New List(Of Integer)
            'carico le combo
            'carico tutto il dataset D
            T_TabSCTipoTableAdapter.Connection.ConnectionString = GlobConnStringGen
            ' Each general table adapter is pointed at GlobConnStringGen before Fill, unlike the
            ' entry adapters, which use GlobConnString.
            T_TabSCTipoTableAdapter.Fill(AppGen1.T_TabSCTipo)
            T_TabSCINPSTableAdapter.Connection.ConnectionString = GlobConnStringGen
            T_TabSCINPSTableAdapter.Fill(AppGen1.T_TabSCINPS)
            T_TabSCIRPEFTableAdapter.Connection.ConnectionString = GlobConnStringGen
            T_TabSCIRPEFTableAdapter.Fill(AppGen1.T_TabSCIRPEF)
            T_TabSCTFRTableAdapter.Connection.ConnectionString = GlobConnStringGen
            T_TabSCTFRTableAdapter.Fill(AppGen1.T_TabSCTFR)
            TipiTotTableAdapter.Connection.ConnectionString = GlobConnStringGen
            TipiTotTableAdapter.Fill(AppGen.tipiTot)

            Dim tempZSCaTeTableAdapter As New _Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
            tempZSCaTeTableAdapter.Connection = GlobConn
            Dim T As _Z_ScaTe.Z_SCaTeDataTable = tempZSCaTeTableAdapter.GetDataCoVoeDescr(CodE)
            Dim num As Integer = T.Rows.Count
            Dim indice As Integer = 0
            For indice = 0 To num - 1 Step 1
                ' Collects the Covo of every row returned for CodE into Checker.vociInUso.
                Checker.vociInUso.Add(CType(T.Rows(indice).Item("Covo"), Integer))
            Next

            ' Set only after every fill succeeds; on an exception it stays False and
            ' cambiamentoVoce will call caricaDataset again.
            DSloaded = True

        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - CaricaDataset", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub cambiamentoVoce(ByVal codiceVoce As Integer)

        Try

            Covo = codiceVoce
            If DSloaded = False Then
                caricaDataset()
            End If
            ' Cleared before reloading, so textLoaded reads False until a loader finishes; if
            ' loading fails it stays False.
            textLoaded = False

            aggiornaTestata()
            'modifica per il riposizionamento dell'elemento nelle combobox delle categorie
            CmbGeneraliUpdate(cmbTipo.SelectedIndex)

            caricaCodiceDS()
        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - cambiamentoVoce", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Function getErogante() As String
        Return cbErogante.Text
    End Function

    Public Function getListaNVoce() As ComboBox.ObjectCollection
        Return cbNumVoce.Items
    End Function

    Public Function getListaDVoce() As ComboBox.ObjectCollection
        Return cbDescVoce.Items
    End Function

    Public Function getNvoce() As Integer
        Return cbNumVoce.SelectedIndex
    End Function

    Public Function getDvoce() As Integer
        Return cbDescVoce.SelectedIndex
    End Function

    Public Function getNvoce_value() As Integer
        ' Returns the item itself, while getNvoce returns only its index.
        Return cbNumVoce.Items.Item(cbNumVoce.SelectedIndex)
    End Function

    ''' <summary>
    ''' Splits each row at the first apostrophe into code and comment, then aligns the jump keyword
    ''' and the comment into fixed columns.
    ''' </summary>
    Private Sub caricaCodice(ByVal righe As ArrayList)
        Try

            codice = righe
            Dim s As String = 1
            Dim testoIstruzioni As String = ""
            Dim campi() As String
            Dim snip() As String
            Dim ris As String 'testo ricostruito dallo split
            'aggiunto per lasciare le righe vuote
            For i As Integer = 0 To righe.Count - 1
                If IsNothing(righe(i)) Then
                    righe(i) = ""
                End If
                ' With a limit of 2, only the first apostrophe splits; any later apostrophes stay
                ' in the comment.
                snip = righe(i).split(New Char() {"'"c}, 2)

                'allineo i comandi GOTO
                ris = snip(0)
                ' Only the first keyword that matches, checked in the order GOTO, OUT, REP, is
                ' aligned. "IF X GOTO 10" splits into "IF X " and " 10"; the left part is padded
                ' to distanzaGOTO and "GOTO 10" follows. PadRight never shortens a left part that
                ' is already longer.
                If Regex.IsMatch(ris, "GOTO") Then
                    campi = New Regex("GOTO").Split(ris, 2)
                    campi(1) = "GOTO" + campi(1)
                    campi(0) = campi(0).PadRight(distanzaGOTO, " ")
                    ris = campi(0) + campi(1)
                ElseIf Regex.IsMatch(ris, "OUT") Then
                    campi = New Regex("OUT").Split(ris, 2)
                    campi(1) = "OUT" + campi(1)
                    campi(0) = campi(0).PadRight(distanzaGOTO, " ")
                    ris = campi(0) + campi(1)
                ElseIf Regex.IsMatch(ris, "REP") Then
                    campi = New Regex("REP").Split(ris, 2)
                    campi(1) = "REP" + campi(1)
                    campi(0) = campi(0).PadRight(distanzaGOTO, " ")
                    ris = campi(0) + campi(1)
                End If

                If snip.Count > 1 Then
                    snip(1) = "'" + snip(1)
                    ' A line that is only a comment stays at column 0 and is not padded.
                    If snip(0).Trim <> "" Then
                        ris = ris.PadRight(distanzaCommenti, " ")
                    End If
                    ris = ris + snip(1)
                End If

                ' No CRLF goes after the last row; the single one added at the editor assignment
                ' ends the text.
                If i = righe.Count - 1 Then
                    testoIstruzioni = testoIstruzioni + ris
                Else
                    testoIstruzioni = testoIstruzioni + ris + vbCrLf
                End If
            Next

            TestoOriginale = testoIstruzioni

            'generazione testo
            textReady = True
            ' The trailing CRLF always leaves an empty final line. Three rows give two CRLFs plus
            ' this one, so Lines.Count becomes 4.
            fctbCodice.Text = testoIstruzioni + vbCrLf

            'definizione numero righe nell'editor
            numeroRighefctb = fctbCodice.Lines.Count

            'alla fine del caricamento imposto il flag textLoaded a True
            'due signficati possibili
            'in modalità nuova voce significa che all'utente è consentito scrivere
            'in modalità update, il testo caricato può essere sottoposte a parseATN
            textLoaded = True

        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - caricaCodice", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub caricaCodiceCompresso(ByVal istruzioni As DataTable)

        Try
            ' Only the first row's Istruzioni column is read. A table with no rows raises an
            ' exception, which the Catch reports, and textLoaded stays False.
            If IsDBNull(istruzioni(0)("Istruzioni")) Then
                fctbCodice.Text = ""
                TestoOriginale = ""
                textReady = True
                ' Both branches end the editor text with a CRLF, but TestoOriginale is stored
                ' without it.
                fctbCodice.Text = fctbCodice.Text + vbCrLf
            Else
                fctbCodice.Text = istruzioni(0)("Istruzioni")
                TestoOriginale = istruzioni(0)("Istruzioni")
                textReady = True

                fctbCodice.Text = fctbCodice.Text + vbCrLf

            End If

            'alla fine del caricamento imposto il flag textLoaded a True
            'due signficati possibili
            'in modalità nuova voce significa che all'utente è consentito scrivere
            'in modalità update, il testo caricato può essere sottoposte a parseATN
            textLoaded = True

        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - caricaCodiceCompresso", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub caricaCodiceDS()
        Try

            ' The compressed source stores the whole text in one column and is shown unchanged.
            ' The other source returns one record per line, converted by db2txt.ConvertV and
            ' formatted by caricaCodice; only that path updates codice and numeroRighefctb.
            If compressioneIstruzioni() Then
                Dim Z_SCaTe2TableAdapter As New AppEroTableAdapters.Z_SCaTe2TableAdapter
                Z_SCaTe2TableAdapter.Connection.ConnectionString = GlobConnString

                Dim Z_SCaTe2DataTable As DataTable = Z_SCaTe2TableAdapter.GetDataBy1(CodE, Covo)
                caricaCodiceCompresso(Z_SCaTe2DataTable)
            Else
                Z_SCaRiTableAdapter.Connection.ConnectionString = GlobConnString

                Dim Z_SCaRiDataTable As DataTable = Z_SCaRiTableAdapter.GetDataBy11(CodE, Covo)
                Dim istruzioni As ArrayList = db2txt.ConvertV(Z_SCaRiDataTable)

                caricaCodice(istruzioni)
            End If


        Catch ex As Exception
            MsgBox(ex.Message + " GestioneFormule - caricaCodiceDS", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub fctbDescrizione_TextChanged(sender As Object, e As FastColoredTextBoxNS.TextChangedEventArgs) Handles fctbDescrizione.TextChanged
        ' Every change to the description box re-applies its highlighting through
        ' SyntaxHighlightDesc.
        SyntaxHighlightDesc(e)
    End Sub
End Class
