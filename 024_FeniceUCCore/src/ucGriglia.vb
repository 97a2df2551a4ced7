' Wraps a FlexGrid bound to a list of late-bound row objects, adding selection, styling, deletion
' and context-menu handling for a host form. Init or the second constructor binds the list and
' applies layout through GestioneGriglie, and AggiornaDataSet rebinds after the list changes.
' Deletion matches a grid row to its data object through the Riga column, and objects flagged as
' coming from the database are queued in listaDatiDaEliminare for the caller to process. Grid and
' menu events are re-raised as the control's own events, so the host reacts to edits, copy, paste
' and insert.
Imports C1.Win.FlexGrid
Imports C1.Win.SuperTooltip
Imports EvmeLin
Imports SyriVio
Imports System.ComponentModel

Public Class ucGriglia
    ''' <summary>
    ''' Items are used late-bound, so each object must expose Riga, Modificata and dadb at run time,
    ''' and ModificataPer and ModificataEla where ResetModificheDP is called.
    ''' </summary>
    Public listaDatiGriglia As New List(Of Object)
    ''' <summary>
    ''' Filled only with removed items whose dadb is true; rows never saved are dropped without
    ''' being queued.
    ''' </summary>
    Public listaDatiDaEliminare As New List(Of Object)

    Public GestGriglia As New GestioneGriglie
    Private GestInput As New GestioneInput
    Public DatiModificati As Boolean = False
    ''' <summary>
    ''' Grid column indexes read by the deletion code; Riga holds the key used to find the matching
    ''' data object.
    ''' </summary>
    Public Enum Colonne
        Modificata = 1
        Riga = 2
        DaDB = 3
    End Enum

    ''' <summary>
    ''' Each value is used directly as an index into ContextMenuStrip1.Items, so the order must
    ''' match the menu items in the designer.
    ''' </summary>
    Public Enum ElementiMenu
        SelezionaTutte = 0
        Separatore1 = 1
        TagliaRighe = 2
        CopiaRighe = 3
        IncollaRighe = 4
        EliminaRighe = 5
        InserisciRighe = 6
        ResetModifiche = 7
        Separatore = 8
        Copia = 9
        Incolla = 10
        Taglia = 11
        Separatore2 = 12
        InserisciRiga = 13
    End Enum
    ''' <summary>
    ''' Only makes the listed items visible and never hides others; an empty list detaches the menu
    ''' from the grid.
    ''' </summary>
    Public Sub ConfiguraMenuContestuale(listaElementiMenu As List(Of ElementiMenu))
        Dim contextMenuControl As Boolean = False

        For Each elemento In listaElementiMenu
            Me.ContextMenuStrip1.Items(elemento).Visible = True
            contextMenuControl = True
        Next
        VisualizzaMenuContestuale = contextMenuControl
    End Sub

    Public Property VisualizzaMenuContestuale As Boolean
        Get
            Return Not IsNothing(Me.Grid1.ContextMenuStrip)
        End Get
        Set(value As Boolean)
            If value Then
                Me.Grid1.ContextMenuStrip = Me.ContextMenuStrip1
            Else
                Me.Grid1.ContextMenuStrip = Nothing
            End If
        End Set
    End Property

    Public ReadOnly Property LarghezzaGriglia() As Integer
        Get
            Return Me.Grid1.Width
        End Get
    End Property
    Public ReadOnly Property UltimaRiga() As Integer
        Get
            UltimaRiga = 0
            ' Gives the highest Riga among the data objects, for example 7 for rows numbered 3, 7
            ' and 5.
            Dim ris = listaDatiGriglia.Max(Function(x) x.Riga)
            If Not IsNothing(ris) Then
                UltimaRiga = ris
            End If
        End Get

    End Property

    Public Property TopRow() As Integer
        Get
            Return Me.Grid1.TopRow
        End Get
        Set(ByVal value As Integer)
            Me.Grid1.TopRow = value
        End Set
    End Property

    Public Property RowSel() As Integer
        Get
            Return Me.Grid1.RowSel
        End Get
        Set(ByVal value As Integer)
            Me.Grid1.RowSel = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        AddHandler Grid1.SelChange, AddressOf Grid1_SelChange
    End Sub
    ''' <summary>
    ''' Init runs before SelChange is hooked up, so selection changes during the initial binding are
    ''' not forwarded to GridSelChange.
    ''' </summary>
    Public Sub New(ByVal listaDati As List(Of Object), ImpostazioneGriglia As GestioneGriglie)
        InitializeComponent()
        Init(listaDati, ImpostazioneGriglia)
        AddHandler Grid1.SelChange, AddressOf Grid1_SelChange
    End Sub


    Public Sub SetGrid(ImpostazioneGriglia As GestioneGriglie)
        GestGriglia = ImpostazioneGriglia
        GestGriglia.SetGrid(Grid1, "Arial", 9.0F)

    End Sub
    Public Sub Init(ByVal listaDati As List(Of Object), ImpostazioneGriglia As GestioneGriglie)
        'Setta la gridiglia input e le imposatzioni generali
        listaDatiGriglia = listaDati
        ' Columns are generated from the bound list, so the loop below sees them only after this
        ' assignment; SetGrid then applies the layout on top.
        Grid1.DataSource = listaDatiGriglia
        Grid1.AllowSorting = AllowSortingEnum.SingleColumn
        For Each col As C1.Win.FlexGrid.Column In Grid1.Cols
            col.AllowSorting = True
            col.AllowFiltering = CType(-1, C1.Win.FlexGrid.AllowFiltering)
        Next
        SetGrid(ImpostazioneGriglia)

    End Sub
    Public Sub SetCellStyle(ByVal riga As Integer, ByVal colonna As Integer, ByVal stile As CellStyle)
        'Rappresenta uan stampa a video. Colora il riquadro editabile della cella se tutto ok oppure lo colora di rosso se obbligatoria ma senza valore
        Try
            Grid1.SetCellStyle(riga, colonna, stile)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' If the grid throws, the exception is swallowed and the function returns Nothing.
    ''' </summary>
    Public Function GetCellStyle(ByVal riga As Integer, ByVal colonna As Integer) As CellStyle
        Try
            Return Grid1.GetCellStyle(riga, colonna)
        Catch ex As Exception

        End Try
    End Function

    Public Function GridRows() As Global.C1.Win.FlexGrid.RowCollection
        Try
            Return Grid1.Rows
        Catch ex As Exception

        End Try
    End Function
    Public Function OutGrid(ByVal riga As Integer, ByVal colonna As Integer) As Object
        'legge il valore in griglia
        Return Grid1(riga, colonna)
    End Function
    Public Sub InGrid(ByVal riga As Integer, ByVal colonna As Integer, ByVal Valore As String)
        'imposta il valore della cella
        Grid1(riga, colonna) = Valore
    End Sub

    ''' <summary>
    ''' The dictionary maps each stored integer to the text the column displays.
    ''' </summary>
    Public Sub DataMap(ByVal colonna As Integer, ByVal Dict As Dictionary(Of Integer, String))
        Grid1.Cols(colonna).DataMap() = Dict
    End Sub
    Public ReadOnly Property RigheSelezionate() As Global.C1.Win.FlexGrid.RowCollection
        Get
            Return Grid1.Rows.Selected
        End Get
    End Property
    ''' <summary>
    ''' Checks columns ColonnaDa to ColonnaA inclusive and stops at the first cell whose style
    ''' equals csErrore; any exception leaves the result False.
    ''' </summary>
    Public Function PresenzaErrore(Riga As Integer, ColonnaDa As Integer, ColonnaA As Integer) As Boolean
        'verifica se su una riga sono presenti errori
        PresenzaErrore = False
        Try
            For Colonna As Integer = ColonnaDa To ColonnaA
                If Not IsNothing(Grid1.GetCellStyle(Riga, Colonna)) Then
                    If Grid1.GetCellStyle(Riga, Colonna).Equals(GestGriglia.StiliCella.csErrore) Then
                        PresenzaErrore = True
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Clears the styles of modified rows before clearing the flags, because the Where filter needs
    ''' the flags to find those rows.
    ''' </summary>
    Public Sub ResetModifiche(ColonnaDa As Integer, ColonnaA As Integer)
        For Each elemento In listaDatiGriglia.Where(Function(x) x.Modificata).ToList
            'Restutuisce le modifiche contenute nel datagridmodificato
            For Colonna As Integer = ColonnaDa To ColonnaA
                ' Converts the 1-based Riga to a grid row: with one fixed row, Riga 4 is grid row
                ' 4; with two fixed rows it becomes row 5.
                SetCellStyle(elemento.Riga + (Grid1.Rows.Fixed - 1), Colonna, GestGriglia.StiliCella.csStandard)
            Next
        Next
        listaDatiGriglia.ForEach(Sub(p) p.Modificata = False)
        DatiModificati = False
    End Sub
    ''' <summary>
    ''' Same pattern for two columns with separate flags, but Riga is used as the grid row with no
    ''' fixed-row offset.
    ''' </summary>
    Public Sub ResetModificheDP(ColonnaPer As Integer, ColonnaEla As Integer)
        'Restutuisce le modifiche contenute nel datagridmodificato
        For Each elemento In listaDatiGriglia.Where(Function(x) x.ModificataPer).ToList
            SetCellStyle(elemento.Riga, ColonnaPer, GestGriglia.StiliCella.csStandard)
        Next
        For Each elemento In listaDatiGriglia.Where(Function(x) x.ModificataEla).ToList
            SetCellStyle(elemento.Riga, ColonnaEla, GestGriglia.StiliCella.csStandard)
        Next
        listaDatiGriglia.ForEach(Sub(p) p.ModificataPer = False)
        listaDatiGriglia.ForEach(Sub(p) p.ModificataEla = False)
    End Sub
    ''' <summary>
    ''' Public re-raised versions of the grid events; the row events at the end carry no arguments,
    ''' so the host reads the selection itself.
    ''' </summary>
    Public Event GridSelChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event GridCellChanged(ByVal sender As Object, ByVal e As C1.Win.FlexGrid.RowColEventArgs)
    Public Event GridKeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.FlexGrid.KeyPressEditEventArgs)
    Public Event GridClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event GridBeforeEdit(ByVal sender As Object, ByVal e As C1.Win.FlexGrid.RowColEventArgs)
    Public Event GridRigheTaglia()
    Public Event GridRigheCopia()
    Public Event GridRigheIncolla()
    Public Event GridRigheInserisci()
    Private Sub Grid1_SelChange(sender As Object, e As EventArgs)
        RaiseEvent GridSelChange(sender, e)
    End Sub
    Private Sub Grid1_CellChanged(sender As Object, e As RowColEventArgs) Handles Grid1.CellChanged
        RaiseEvent GridCellChanged(sender, e)
    End Sub

    Private Sub Grid1_KeyPressEdit(sender As Object, e As KeyPressEditEventArgs) Handles Grid1.KeyPressEdit
        RaiseEvent GridKeyPressEdit(sender, e)

    End Sub

    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles Grid1.Click
        RaiseEvent GridClick(sender, e)
    End Sub

    Private Sub Grid1_BeforeEdit(sender As Object, e As RowColEventArgs) Handles Grid1.BeforeEdit
        RaiseEvent GridBeforeEdit(sender, e)
    End Sub
    ''' <summary>
    ''' Clears the stored selected cell first, because after rebinding its row and column may point
    ''' at a different or missing row.
    ''' </summary>
    Public Sub AggiornaDataSet()
        'Dopo le modifiche per aggiornare la griglia
        'e modifiche cancellazione inserimento e ordinamento vanno persi
        'Inizializza la cella selezionata
        With GestGriglia
            .CellaSelezionata.row = 0
            .CellaSelezionata.col = 0
            .CellaSelezionata.valore = Nothing
        End With

        Grid1.Visible = False
        ' Assigning Nothing first forces the grid to rebuild from the same list instance;
        ' reassigning the same reference alone would not show removed rows.
        Grid1.DataSource = Nothing
        Grid1.DataSource = listaDatiGriglia
        Grid1.Refresh()
        ' Rebinding regenerates the columns, so the layout and styles are applied again.
        GestGriglia.SetGrid(Grid1, "Arial", 9.0F)
        Grid1.Visible = True
    End Sub
    Public Sub EliminaRigaSelezionata()
        'Permette l'eliminazione della riga selezionata sulla base della chiave
        Dim msg As New frmMsgBox
        Try
            'Inizializza la cella selezionata
            With GestGriglia
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            Dim risMsg As MsgBoxResult
            risMsg = msg.Init("Si desidera veramente eseguire l'eliminazione?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Eliminazione record", 0, 14.0F, True, False, "", "", "", "", "")
            If risMsg = MsgBoxResult.Yes Then
                ' Reads the Riga key of the selected row and finds the data object with the same
                ' value.
                Dim riga = OutGrid(RowSel, Colonne.Riga)
                Dim rigaDato = listaDatiGriglia.First(Function(x) x.Riga.Equals(riga))
                If Not IsNothing(rigaDato) Then
                    ' Objects loaded from the database are kept for later deletion; new ones are
                    ' only removed from the list.
                    If rigaDato.dadb Then
                        listaDatiDaEliminare.Add(rigaDato)
                    End If
                    listaDatiGriglia.Remove(rigaDato)
                    DatiModificati = True
                    AggiornaDataSet() 'qualsiasi modifica e ri-impostata la numerazione progressiva senza intervenire sui dati
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Passing False skips the confirmation dialog, for callers that have already asked or delete
    ''' as part of another action such as cutting.
    ''' </summary>
    Public Sub EliminaRigheSelezionate(Optional msg As Boolean = True)
        Dim msgb As New frmMsgBox
        Dim cancella As Boolean = False
        Try
            'Inizializza la cella selezionata
            With GestGriglia
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            If (msg) Then
                Dim risMsg = msgb.Init("Si desidera veramente eliminare le righe selezionate?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Eliminazione righe", 0, 14.0F, True, False, "", "", "", "", "")
                If risMsg = MsgBoxResult.Yes Then
                    cancella = True
                End If
            Else
                cancella = True
            End If
            If cancella Then
                ' List(Of Object) raises no change notifications, so the grid still shows every
                ' selected row while the loop removes objects; the rebind follows once the loop
                ' ends.
                For Each riga As Row In RigheSelezionate
                    'riga e' la riga dentro il GRID'
                    Dim riga_codice = OutGrid(riga.Index, Colonne.Riga)
                    ' FirstOrDefault skips a selected row whose key matches no object instead of
                    ' throwing.
                    Dim rigaDato = listaDatiGriglia.FirstOrDefault(Function(x) x.Riga.Equals(riga_codice))
                    If Not IsNothing(rigaDato) Then
                        If rigaDato.dadb Then
                            listaDatiDaEliminare.Add(rigaDato)
                        End If
                        listaDatiGriglia.Remove(rigaDato)
                    End If
                Next
                DatiModificati = True
                AggiornaDataSet() 'qualsiasi modifica e ri-impostata la numerazione progressiva senza intervenire sui dati

            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SelezionaUltimaRiga()
        Try
            ' Acts only when at least one data row exists: with one fixed row and Count 1 nothing
            ' is selected.
            If Grid1.Rows.Count > Grid1.Rows.Fixed Then
                Dim ultima As Integer = Grid1.Rows.Count - 1
                ' Selects the whole last row across all columns, then scrolls it into view.
                Grid1.Select(ultima, 0, ultima, Grid1.Cols.Count - 1)
                Grid1.ShowCell(ultima, 0)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the column's built-in editor with the given ComboBox control.
    ''' </summary>
    Public Sub ImpostaEditorCombo(comboBox As ComboBox, colonna As Integer)
        ' Imposta l'editor della cella come la combo box specificata
        Grid1.Cols(colonna).Editor = comboBox
    End Sub

    Public Sub ImpostaComboList(Lista As String, Colonna As Integer)
        ' Sulla griglia associa la colonna alla combo
        Grid1.Cols(Colonna).ComboList = Lista
    End Sub

    ''' <summary>
    ''' The getter always returns an empty string; the setter ignores null or empty text and
    ''' otherwise replaces any previous tooltip on the grid.
    ''' </summary>
    Public Property ToolTip() As String
        Get
            Return ""
        End Get
        Set(value As String)
            If Not String.IsNullOrEmpty(value) Then
                Dim css As New clsToolTip
                Tooltip1.RemoveAll()
                Tooltip1.SetToolTip(Grid1, css.CreateToolTip(value))
            End If
        End Set
    End Property

    Private Sub SelezionaTutteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelezionaTutteToolStripMenuItem.Click
        ' Selects every non-fixed row across all columns.
        Me.Grid1.Select(Grid1.Rows.Fixed, 0, Grid1.Rows.Count - 1, Grid1.Cols.Count - 1)
    End Sub

    Private Sub EliminaRigheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminaRigheToolStripMenuItem.Click
        EliminaRigheSelezionate()
    End Sub

    ''' <summary>
    ''' The row and cell menu items for cut, copy, paste and insert raise the same event, so the
    ''' host cannot tell which one was clicked.
    ''' </summary>
    Private Sub TagliaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagliaToolStripMenuItem.Click, TagliaToolStripMenuItem1.Click
        RaiseEvent GridRigheTaglia()
    End Sub
    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click, CopiaToolStripMenuItem1.Click
        RaiseEvent GridRigheCopia()
    End Sub
    Private Sub IncollaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncollaToolStripMenuItem.Click, IncollaToolStripMenuItem1.Click
        RaiseEvent GridRigheIncolla()
    End Sub
    Private Sub InserisciRigaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InserisciRigaToolStripMenuItem.Click, InserisciRigaToolStripMenuItem1.Click
        RaiseEvent GridRigheInserisci()
    End Sub


End Class
