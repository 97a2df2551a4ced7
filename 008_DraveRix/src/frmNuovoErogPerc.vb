Imports SyriVio
Imports EvmeLin
Imports FeniceUCCore

''' <summary>
''' Modal picker for free codes. The caller runs Init, which blocks until the form closes, and then
''' reads CodiciSelezionati.
''' </summary>
Public Class frmNuovoErogPerc

    ' pulsanti
    Private Enum E_Pulsanti
        Conferma = 1
        Annulla = 2
    End Enum

    ' tipo
    Public Enum E_Tipo
        ErogNuovo = 1
        ErogDuplica = 2
        PercNuovo = 3
        RipristinoJSON = 4
    End Enum

    ' var
    Private Parametri As Variabili.SParametri
    Private mTipo As E_Tipo
    ''' <summary>
    ''' Filled only by Conferma; it stays empty when the dialog is cancelled.
    ''' </summary>
    Private mCodiciSelezionati As New List(Of Integer)

    ' definizione 
    Public Class CodDisponibili
        Public Property Selezionato As Boolean
        ''' <summary>
        ''' Zero-padded text for display; Conferma parses it back, so "007" is returned as 7.
        ''' </summary>
        Public Property Codice As String
    End Class

    ' chiamata al form
    Public Sub Init(Tipo As E_Tipo, ConnStringLav As String, ConnStringGen As String, IDUtente As Integer, Optional CodErogante As Integer = 0, Optional Percorso As String = "")
        ' Parameters are stored before ShowDialog because Load reads them. CodErogante is used
        ' only by PercNuovo and Percorso only by RipristinoJSON.
        mTipo = Tipo
        'Parametri
        With Parametri
            .ConnStringLav = ConnStringLav
            .ConnStringGen = ConnStringGen
            .IDUtente = IDUtente
            .CodErogante = CodErogante
            .Percorso = Percorso
        End With
        ' apro il form
        Me.ShowDialog()

    End Sub

    ' load
    Private Sub frmNuovoErogPerc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' configuro il form
        Select Case mTipo
            Case E_Tipo.ErogNuovo
                Me.Text = "Nuovo Erogante"
                Label1.Text = UCase("Codici disponibili")
                Label2.Text = String.Empty
            Case E_Tipo.ErogDuplica
                Me.Text = "Duplica Erogante"
                Label1.Text = UCase("Codici disponibili")
                Label2.Text = String.Empty
            Case E_Tipo.PercNuovo
                Me.Text = "Nuovo Percipiente"
                Label1.Text = UCase("Codici disponibili")
                Label2.Text = String.Empty
            Case E_Tipo.RipristinoJSON
                Me.Text = "Ripristino archivi"
                Label1.Text = UCase("Ripristini disponibili")
                Label2.Text = Parametri.Percorso
        End Select

        Me.WindowState = FormWindowState.Normal
        Me.ShowIcon = False

        ' configuro la pulsantiera
        Pulsantiera.Configura(New List(Of clsButtonProperty) From {
            New clsButtonProperty(E_Pulsanti.Conferma, "Conferma", clsButtonProperty.E_Allineamento.MiddleCenter, Nothing, "Conferma", "Conferma la selezione effettuata"),
            New clsButtonProperty(E_Pulsanti.Annulla, "Annulla", clsButtonProperty.E_Allineamento.MiddleCenter, Nothing, "Annulla", "Annulla l'operazione e chiude la finestra")
            }, 91, 0, 51)


        ' configuro il grid
        ConfiguraGrid()

        ' carico i dati nel grid
        CaricaDati()

    End Sub

    ' pressione dei tasti
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto

            Case E_Pulsanti.Conferma

                ' Codes are collected in grid row order. Cell 0 is the checkbox and cell 1 is the
                ' code, matching the column order set in ConfiguraGrid.
                For Each row As DataGridViewRow In DG1.Rows
                    If CBool(row.Cells(0).Value) Then
                        mCodiciSelezionati.Add(CInt(row.Cells(1).Value.ToString()))
                    End If
                Next

                Me.Close()

            Case E_Pulsanti.Annulla
                Me.Close()

        End Select

    End Sub

    ' carica i dati
    Private Sub CaricaDati()

        ' new
        Dim mElencoCodici As New List(Of CodDisponibili)

        ' gestione in base al tipo
        Select Case mTipo

            Case E_Tipo.ErogNuovo, E_Tipo.ErogDuplica

                Using LocalDB = New APWCORRENTEContext(Parametri.ConnStringLav)

                    ' estraggo l'elenco dei codici eroganti attualmente presenti
                    Dim ElencoCodici = LocalDB.GAnaErogs.Select(Function(x) CInt(x.CodErogante)).ToList
                    ' parametri di lavoro
                    Dim dalCod As Integer
                    Dim alCod As Integer

                    ' carico i codici già presenti nell'hashset
                    Dim HCodici As New HashSet(Of Integer)(ElencoCodici)

                    ' carico il range di numeri utile per l'utente loggato dalla tabella AUtenti
                    Using GenDB = New APWGENContext(Parametri.ConnStringGen)

                        ' An unknown user gives Nothing here, and the If turns both bounds into 0.
                        Dim Abilitati = GenDB.AUtentis.Where(Function(x) x.IdUtente = Parametri.IDUtente).Select(Function(x) New With {.Dal = x.ErogAbilitatiDal, .Al = x.ErogAbilitatiAl}).FirstOrDefault
                        dalCod = If(Abilitati?.Dal, 0)
                        alCod = If(Abilitati?.Al, 0)

                    End Using

                    ' controllo finale su eventuali codici in db incoerenti
                    If CBool(dalCod = 0) OrElse CBool(alCod = 0) Then
                        ' If either bound is 0, fall back to the full three-digit range. If Dal is
                        ' greater than Al, the loop below runs zero times and the list is empty.
                        dalCod = 1
                        alCod = 999
                    End If

                    ' caricamento dell'Elenco di quelli disponibili
                    For i = dalCod To alCod
                        ' ho trovato uno disponibile
                        If Not HCodici.Contains(i) Then
                            ' "000" pads to three digits, for example 7 becomes "007".
                            mElencoCodici.Add(New CodDisponibili With {.Selezionato = False, .Codice = i.ToString("000")})
                        End If
                    Next

                End Using

            Case E_Tipo.PercNuovo

                ' Qui devo caricare i range disponibili per i dipendenti dell'erogante corrente
                Using LocalDB = New APWCORRENTEContext(Parametri.ConnStringLav)

                    ' estraggo l'elenco dei codici dipendenti attualmente presenti per quell'Erogante
                    Dim dalPerc As Integer = 0
                    Dim alPerc As Integer = 0
                    Dim ElencoCodici = LocalDB.ZAnaDps.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Select(Function(x) x.CodDipendente).ToList
                    ' carico i codici già presenti nell'hashset
                    Dim HCodici As New HashSet(Of Integer)(ElencoCodici)

                    ' controllo finale su eventuali codici in db incoerenti
                    If CBool(dalPerc = 0) OrElse CBool(alPerc = 0) Then
                        dalPerc = 1
                        alPerc = 99999
                    End If

                    ' caricamento dell'Elenco di quelli disponibili
                    For i = dalPerc To alPerc
                        ' ho trovato uno disponibile
                        If Not HCodici.Contains(i) Then
                            ' "00000" pads to five digits, for example 42 becomes "00042".
                            mElencoCodici.Add(New CodDisponibili With {.Selezionato = False, .Codice = i.ToString("00000")})
                        End If
                    Next

                End Using

            ' Percorso must name an existing folder; GetFiles throws on an empty or missing path.
            Case E_Tipo.RipristinoJSON

                ' percorso
                Dim path As String = Parametri.Percorso

                ' cerco tutti i file con il pattern desiderato
                Dim files As String() = System.IO.Directory.GetFiles(path, "???ARC99.jdt")

                ' HashSet per memorizzare i codici “000”..”999”
                Dim present = New HashSet(Of Integer)()

                ' ciclo sui file trovati
                For Each fullPath As String In files
                    Dim fileName As String = System.IO.Path.GetFileName(fullPath)          ' "001ARC99.jdt"
                    ' The first three characters must be digits, otherwise Integer.Parse throws
                    ' and the load stops.
                    Dim codStr As String = fileName.Substring(0, 3)                    ' "001
                    Dim codInt As Integer = Integer.Parse(codStr)           ' 1
                    present.Add(codInt)
                Next

                ' Sorted because GetFiles does not guarantee any file order.
                For Each codInt As Integer In present.OrderBy(Function(x) x)
                    mElencoCodici.Add(New CodDisponibili With {.Selezionato = False, .Codice = codInt.ToString("000")})
                Next

        End Select

        ' aggiungo la possibilità di selezionare n codici 
        DG1.AutoGenerateColumns = False
        ' Bound after ConfiguraGrid so only its two columns show. Without AutoGenerateColumns =
        ' False, extra columns would be added for each property.
        DG1.DataSource = mElencoCodici

    End Sub

    ' gestione della ricerca mentre il focus è nel grid di ricerca
    Private mRicerca As String = String.Empty
    ''' <summary>
    ''' Starts at DateTime.MinValue, so the first key always begins a new search.
    ''' </summary>
    Private mUltimoTasto As DateTime
    Private Sub DG1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DG1.KeyPress
        ' Controlla se è passato più di 1 secondo dall’ultimo tasto
        If (Now - mUltimoTasto).TotalSeconds > 1.0 Then
            mRicerca = String.Empty
        End If
        ' Updated before the digit check, so non-digit keys also extend the one-second window.
        mUltimoTasto = Now

        If Char.IsDigit(e.KeyChar) Then
            mRicerca &= e.KeyChar
            ' Cerca la prima riga il cui Codice inizia con mRicerca
            For i As Integer = 0 To DG1.Rows.Count - 1
                If DG1.Rows(i).Cells(1).Value.ToString().StartsWith(mRicerca) Then
                    DG1.CurrentCell = DG1.Rows(i).Cells(1)
                    Exit For
                End If
            Next
        End If
    End Sub

    ' configuro il grid
    Private Sub ConfiguraGrid()
        ' Definizione del dgv
        With DG1
            ' definizione generale 
            .AutoGenerateColumns = False            ' non genera le colonne dal datasource
            .AllowUserToAddRows = False             ' disabilita l'inserimento di nuove righe
            .AllowUserToDeleteRows = False          ' disabilita l'eliminazione delle righe
            .RowHeadersVisible = False              ' nasconde la colonna di intestazione delle righe
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Affects only the row highlight; several codes can still be ticked through the
            ' checkbox column.
            .MultiSelect = False

            ' elimino le colonne presenti
            .Columns.Clear()

            ' colonna di selezione
            Dim mSelezionato As New DataGridViewCheckBoxColumn()
            With mSelezionato
                .DataPropertyName = "Selezionato"
                .HeaderText = ""
                .Width = 40
            End With

            ' Colonna Codice
            Dim mCodice As New DataGridViewTextBoxColumn()
            With mCodice
                .DataPropertyName = "Codice"
                .HeaderText = "Codice"
                .Width = 80
                .ReadOnly = True
            End With

            ' aggiungo le colonne al dgv
            .Columns.Add(mSelezionato)
            .Columns.Add(mCodice)

        End With

    End Sub

    ' proprietà pubbliche
    Public ReadOnly Property CodiciSelezionati As List(Of Integer)
        Get
            Return mCodiciSelezionati
        End Get
    End Property

End Class
