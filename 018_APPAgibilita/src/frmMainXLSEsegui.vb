Imports System.Data.SqlClient
Imports System.IO.File
Imports System.IO
Imports RenvoLin.UtilDatabase
Imports APWUtility.Utilità
Imports APWUtility.Ini_Log_File
Imports FeniceUC.frmAvanzamento
Imports System.Math
Imports System.Data
Imports C1.Win.C1FlexGrid


''' <summary>
''' Form that previews an Excel sheet, maps its columns to DP codes in Grid1, saves or loads that
''' mapping as a numbered schema, and imports every sheet row by queuing SQL strings that are then
''' executed one by one on a single command.
''' </summary>
Public Class frmMainXLSEsegui
    ''' <summary>
    ''' Gate for Grid1_CellChanged: while False, edits to column 3 do not look up a description. It
    ''' is cleared when a file is picked or a schema starts loading, and set True only at the end of
    ''' CaricaSchema, so after picking a file alone typed DP codes get no description.
    ''' </summary>
    Private attivaControlloDP As Boolean = False
    ''' <summary>
    ''' Shared DP lookup used by ImportaExcel and Grid1_CellChanged; CaricaSchema declares a local
    ''' instance with the same name that hides this one.
    ''' </summary>
    Dim cCampiDP As New clsCampiDP


#Region "Structures"
    ''' <summary>
    ''' One queued entry per statement or message. In ImportaExcel, errore 0 is plain SQL to run; -3
    ''' and -4 mark erogante and percipiente creation, which is run and logged as a short label; -2
    ''' and -1 flag invalid key codes; a positive value is the DP code of a rejected field and is
    ''' only logged.
    ''' </summary>
    Private Structure T_Comandi
        Dim CodErogante As Integer
        Dim CodPercipiente As Integer
        Dim istruzione As String
        Dim errore As Integer
    End Structure
#End Region

    ''' <summary>
    ''' The 1-based order of the four buttons given here is what Pulsantiera_TastoPremuto switches
    ''' on, so reordering the arrays changes which action each button runs.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Pulsantiera.Init({"Importa", "Chiudi", "Salva schema", "Carica schema"}, {5, 5, 5, 5}, {My.Resources.OK, My.Resources.esci, My.Resources.Save24, Nothing}, {"Importa tracciato", "Chiudi", "Salva lo schema", "Carica uno schema salvato in precedenza"}, {"", ""}, 112, 0, 60)
            RibbonLabel1.Text = "Utente: " + mdlMain.GlobUtente.name + " - Server: " + mdlMain.GlobUtente.svr + " - Database: " + mdlMain.GlobUtente.DBLav
            ListaDP1.Init(mdlMain.CodErogante, mdlMain.GlobConnString, mdlMain.GlobConnStringGEN)
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "in Frm_Load of frmMainXLSEsegui")
        End Try
    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ImportaExcel()
            Case 2
                Me.Close()
            Case 3
                SalvaSchema()
            Case 4
                CaricaSchema()
        End Select
    End Sub


    ''' <summary>
    ''' Both grids are rebuilt from the chosen file, and Panel1 is shown again only after both loads
    ''' return.
    ''' </summary>
    Private Sub btnSelezionePercorso_Click(sender As Object, e As EventArgs) Handles btnSelezionePercorso.Click
        Panel1.Visible = False
        attivaControlloDP = False
        With OpenFileDialog1
            .Title = "Apri file"
            .InitialDirectory = "C:"
            .Filter = "Excel (*.xlsx)|*.xlsx|Excel (*.xls)|*.xls|All files (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtPercorso.Text = .FileName
                CaricaStrutturaExcel()
                CaricaDatiExcel()
                Panel1.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills Grid1 with one row per column of the first sheet table: column 1 gets the 1-based
    ''' position and column 2 the header, leaving DP code and description for the user. For example,
    ''' a sheet with headers A and B gives rows "1 A" and "2 B".
    ''' </summary>
    Sub CaricaStrutturaExcel()
        Dim DS As DataSet
        Dim Conta As Integer = 0

        ' The wait cursor is set on frmMain, not on this form.
        frmMain.Cursor = Cursors.WaitCursor
        Try
            Dim cExcel As New clsExcel
            Dim c As DataColumn
            DS = cExcel.ApriExcel(txtPercorso.Text)
            With Grid1

                ' Keeps only the fixed header row before appending.
                .Rows.Count = 1

                For Each c In DS.Tables(0).Columns
                    Conta = Conta + 1
                    .AddItem(vbTab & Conta & vbTab & c.ColumnName)
                Next

                .AutoSizeCols()
            End With
            DS = Nothing


        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "in CaricaStrutturaExcel", vbExclamation)
        End Try
        frmMain.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds the Grid2 preview: a fixed header row of column names, then at most 20 data rows,
    ''' each with its 1-based row number in column 0. Sheet column k therefore lands in grid column
    ''' k, matching the position stored in Grid1 column 1.
    ''' </summary>
    Sub CaricaDatiExcel()
        Dim DS As DataSet
        Dim r As DataRow
        Dim riga As String
        Dim Conta As Integer = 0

        frmMain.Cursor = Cursors.WaitCursor
        Try
            Dim cExcel As New clsExcel
            Dim c As DataColumn
            DS = cExcel.ApriExcel(txtPercorso.Text)
            With Grid2

                ' The header is removed as well because a fresh one is added below.
                .Rows.Count = 0

                riga = ""
                Conta = 0
                For Each c In DS.Tables(0).Columns
                    Conta = Conta + 1
                    ' The leading tab leaves column 0 empty in the header, so names start at
                    ' column 1.
                    riga = riga & vbTab & c.ColumnName
                Next
                ' One extra column holds the row number.
                .Cols.Count = Conta + 1

                .AddItem(riga)
                .Rows.Fixed = 1

                Conta = 0
                For Each r In DS.Tables(0).Rows
                    Conta = Conta + 1
                    ' Only the first 20 rows are added, but the loop goes on, so Conta ends as the
                    ' total; for example, 350 rows show 20 lines and the label "Righe nel foglio:
                    ' 350".
                    If Conta <= 20 Then
                        riga = Conta
                        For Each ris In r.ItemArray
                            riga = riga & vbTab & ris
                        Next
                        .AddItem(riga)
                    End If
                Next

                lblContaRighe.Text = "Righe nel foglio: " & Conta

                .AutoSizeCols()
            End With
            DS = Nothing

        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "in CaricaDatiExcel", vbExclamation)
        End Try
        frmMain.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' For each sheet row, walks the Grid1 rows with a numeric DP in grid order, queuing T_Comandi
    ''' entries. It then either only logs the errors, when the erogante or percipiente code was
    ''' invalid, or appends the UP_IndirizziMigraDipendente call and runs the queue. codErog and
    ''' codPerc are read as the loop reaches the -2 and -1 rows, so those schema rows must come
    ''' before the field rows; otherwise fields are built with the default erogante and percipiente
    ''' 0.
    ''' </summary>
    Sub ImportaExcel()

        Dim DS As DataSet
        Dim r As DataRow
        Dim rG As Row
        Dim s1 As String = ""       'stringa di tipo char
        Dim n1 As Double            'stringa di tipo numerico
        Dim codErog As Integer
        Dim codPerc As Integer
        Dim codErrore As Integer
        Dim t As T_Comandi
        Dim tutteIstruzioni As New List(Of T_Comandi)
        Dim conta As Integer = 0
        Dim nomeFile As String = Path.GetFileNameWithoutExtension(txtPercorso.Text)
        Dim f As New FeniceUC.frmAvanzamento
        ' A single command on the global connection is reused for every statement of the import.
        Dim cmd As SqlCommand = GetSQLcn(mdlMain.GlobConnString).CreateCommand()
        Dim dr As SqlDataReader = Nothing

        frmMain.Cursor = Cursors.WaitCursor

        Try
            'apertura del file di Excel 
            Dim cExcel As New clsExcel
            DS = cExcel.ApriExcel(txtPercorso.Text)

            LOGWrite(nomeFile, "IMPORTAZIONE FILE: " & txtPercorso.Text, True)
            LOGWrite(nomeFile, "CODICE SCHEMA: " & txtCodiceSchema.Text, False)
            LOGWrite(nomeFile, "NOME SCHEMA: " & txtNomeSchema.Text, False)
            LOGWrite(nomeFile, "", False)

            ' The progress bar is sized to the sheet row count and advanced once per row below.
            f.Init(Nothing, Nothing, DS.Tables(0).Rows.Count, 5, 0, "Importazione percipienti", "", Nothing, Nothing)

            For Each r In DS.Tables(0).Rows
                conta = conta + 1
                f.IncBar("P", 1, "Riga " & conta, "")
                ' Reset for each sheet row: erogante defaults to the current one, percipiente to
                ' 0, no error.
                codErog = mdlMain.CodErogante
                codPerc = 0
                codErrore = 0
                For Each rG In Grid1.Rows
                    ' Columns whose DP cell is blank or non-numeric are ignored.
                    If IsNumeric(rG("DP")) Then
                        ' Cases are tested in order, so each range keeps only what earlier cases
                        ' left. For example, DP 150 falls in "<= 250" and is inserted as text,
                        ' while DP 1500 is a checkbox.
                        Select Case rG("DP")
                            Case -2     'codice erogante
                                If IsNumeric(r.Item(rG("ChiaveXLS"))) Then
                                    codErog = r.Item(rG("ChiaveXLS"))
                                    Dim cEr As New clsAnagraficaEroganti
                                    ' A missing erogante gets its creation statement queued as -3,
                                    ' ahead of any percipiente statements for the row.
                                    If Not cEr.TestaEsistenzaErogante(codErog) Then
                                        t.CodErogante = codErog
                                        t.istruzione = cEr.CreaEroganteStringa(codErog)
                                        t.errore = -3    'inserimento erogante
                                        tutteIstruzioni.Add(t)
                                    End If
                                    cEr = Nothing
                                Else
                                    codErrore = rG("DP")
                                    t.istruzione = "Codice erogante non valido: " & r.Item(rG("ChiaveXLS")) & " - Riga Excel: " & conta & " - Riga schema: " & rG("Numero")
                                    t.errore = codErrore
                                    tutteIstruzioni.Add(t)
                                    ' Exit For stops scanning this sheet row; codErrore -2 then
                                    ' sends it down the log-only branch.
                                    Exit For
                                End If
                            Case -1     'codice percipiente
                                If IsNumeric(r.Item(rG("ChiaveXLS"))) Then
                                    codPerc = r.Item(rG("ChiaveXLS"))
                                    Dim cAnagPerc As New clsAnagraficaPercipiente
                                    ' The percipiente is deleted and then recreated, so an
                                    ' imported row replaces any existing one with the same codes;
                                    ' both statements are executed.
                                    t.istruzione = cAnagPerc.EliminaPercipienteStringa(codErog, codPerc)
                                    t.errore = 0
                                    tutteIstruzioni.Add(t)

                                    t.CodErogante = codErog
                                    t.CodPercipiente = codPerc
                                    t.istruzione = cAnagPerc.CreaPercipienteStringa(codErog, codPerc)
                                    t.errore = -4    'inserimento percipiente
                                    tutteIstruzioni.Add(t)
                                    cAnagPerc = Nothing
                                Else
                                    codErrore = rG("DP")
                                    t.istruzione = "Codice percipiente non valido: " & r.Item(rG("ChiaveXLS")) & " - Riga Excel: " & conta & " - Riga schema: " & rG("Numero")
                                    t.errore = codErrore
                                    tutteIstruzioni.Add(t)
                                    Exit For
                                End If
                            Case Is <= 100
                                ' Empty cells add nothing for the field.
                                s1 = Nz(r.Item(rG("ChiaveXLS")), "", True)
                                If s1 <> "" Then
                                    Dim cAnagPerc As New clsAnagraficaPercipiente
                                    Dim dp2 As clsCampiDP.T_CampiDP
                                    dp2 = New clsCampiDP.T_CampiDP
                                    dp2 = cCampiDP.CercaDP(rG("DP"))
                                    ' DP codes that CercaDP does not find (IDDP 0) are skipped
                                    ' silently.
                                    If dp2.IDDP <> 0 Then
                                        Dim sql As String = cAnagPerc.UpdateDPAnagraficaStringa(codErog, codPerc, dp2, s1)
                                        ' An empty string means the value was rejected; a log-only
                                        ' entry carrying the positive DP code is queued instead.
                                        If sql <> "" Then
                                            t.istruzione = sql
                                            t.errore = 0
                                            tutteIstruzioni.Add(t)
                                        Else
                                            codErrore = rG("DP")
                                            t.istruzione = "Valore DP non valido: " & s1 & " - Campo: " & dp2.Deco &
                                                            " - Riga Excel: " & conta & " - Riga schema: " & rG("Numero")
                                            t.errore = codErrore
                                            tutteIstruzioni.Add(t)
                                        End If
                                    End If
                                    dp2 = New clsCampiDP.T_CampiDP
                                    cAnagPerc = Nothing
                                End If
                            Case Is <= 250
                                ' As in the previous case, non-empty values are queued as text
                                ' inserts.
                                s1 = Nz(r.Item(rG("ChiaveXLS")), "", True)
                                If s1 <> "" Then
                                    t.istruzione = cCampiDP.InserisciDPStringa(codErog, codPerc, rG("DP"), s1)
                                    t.errore = 0
                                    tutteIstruzioni.Add(t)
                                End If
                            Case Is <= 300   'numerici
                                s1 = Nz(r.Item(rG("ChiaveXLS")), "", True)
                                If s1 <> "" Then
                                    t.istruzione = cCampiDP.InserisciDPStringa(codErog, codPerc, rG("DP"), s1)
                                    t.errore = 0
                                    tutteIstruzioni.Add(t)
                                End If
                            Case Is <= 2000   'checkbox
                                ' Checkbox columns: non-numeric and zero cells are skipped, so
                                ' only set boxes are inserted, and the Double is passed.
                                If IsNumeric(r.Item(rG("ChiaveXLS"))) Then
                                    n1 = r.Item(rG("ChiaveXLS"))
                                    If n1 <> 0 Then
                                        t.istruzione = cCampiDP.InserisciDPStringa(codErog, codPerc, rG("DP"), n1)
                                        t.errore = 0
                                        tutteIstruzioni.Add(t)
                                    End If
                                End If
                            Case Is <= 4000  'campi data, combo e codice numerico
                                Dim tipoDato As String
                                ' The field type decides handling: C and D are inserted as text, N
                                ' only when numeric and nonzero, and any other type adds nothing.
                                tipoDato = cCampiDP.CercaDP(rG("DP")).Tipo
                                Select Case tipoDato
                                    Case "C", "D"
                                        s1 = Nz(r.Item(rG("ChiaveXLS")), "", True)
                                        If s1 <> "" Then
                                            t.istruzione = cCampiDP.InserisciDPStringa(codErog, codPerc, rG("DP"), s1)
                                            t.errore = 0
                                            tutteIstruzioni.Add(t)
                                        End If
                                    Case "N"
                                        If IsNumeric(r.Item(rG("ChiaveXLS"))) Then
                                            n1 = r.Item(rG("ChiaveXLS"))
                                            If n1 <> 0 Then
                                                t.istruzione = cCampiDP.InserisciDPStringa(codErog, codPerc, rG("DP"), n1)
                                                t.errore = 0
                                                tutteIstruzioni.Add(t)
                                            End If
                                        End If
                                End Select
                            ' Codes above 4000 are logged, but unlike -2 and -1 the scan of the
                            ' row continues.
                            Case Else
                                codErrore = rG("DP")
                                t.istruzione = "Codice DP non valido: " & rG("DP") & " - " & rG("ChiaveXLS") & " - Riga Excel: " & conta & " - Riga schema: " & rG("Numero")
                                t.errore = codErrore
                                tutteIstruzioni.Add(t)
                        End Select
                    End If
                Next
                ' With an invalid erogante or percipiente nothing in the row is executed; every
                ' non-zero entry, including -3 or -4 creations queued earlier, is written to the
                ' log.
                If codErrore = -2 Or codErrore = -1 Then
                    '** scrive su file le righe non caricate
                    For Each scrt As T_Comandi In tutteIstruzioni
                        If scrt.errore <> 0 Then
                            LOGWrite(nomeFile, scrt.istruzione, False)
                        End If
                    Next
                Else
                    ' The closing call passes the current year and carries codErrore. If a field
                    ' error left a positive code, this EXEC is only logged; for example, a
                    ' rejected DP 45 value gives errore 45.
                    t.istruzione = "EXEC UP_IndirizziMigraDipendente " & codErog & ", " & codPerc & ", " & Year(Today)
                    t.errore = codErrore
                    tutteIstruzioni.Add(t)
                    Dim contaEseguite As Integer = 0
                    For Each scrt As T_Comandi In tutteIstruzioni
                        ' Positive entries are messages. Entries of 0, -3 and -4 are executed in
                        ' queue order, with plain SQL logged only when chkLogEsteso is checked.
                        If scrt.errore > 0 Then
                            LOGWrite(nomeFile, scrt.istruzione, False)
                        Else
                            Select Case scrt.errore
                                Case -3
                                    LOGWrite(nomeFile, "CREAZIONE EROGANTE " & scrt.CodErogante, False)
                                Case -4
                                    LOGWrite(nomeFile, "    CREAZIONE PERCIPIENTE " & scrt.CodPercipiente, False)
                                Case Else
                                    If chkLogEsteso.Checked Then
                                        LOGWrite(nomeFile, scrt.istruzione, False)
                                    End If
                            End Select
                            contaEseguite += 1
                            ' The reader is closed at once, because the shared connection can have
                            ' only one open reader when the next statement runs.
                            EseguiSQLRS(scrt.istruzione, dr, cmd)
                            dr.Close()
                        End If
                    Next
                End If
                ' The queue is emptied for each sheet row, so entries never carry over to the next
                ' one.
                tutteIstruzioni.Clear()
            Next
            f.Hide()
            ' Shown even when rows were skipped; the outcome per row is in the log. An exception
            ' stops all remaining rows.
            MsgBox("Importazione eseguita correttamente." & vbCrLf &
                    "Verificare il file di log per i risultati dell'importazione", vbInformation, "Importazione Excel")
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "in ImportaExcel", vbExclamation)
        End Try
        DS = Nothing
        f.Close()
        ' Runs after success or failure, on the same log name used by LOGWrite.
        LOGRead(nomeFile)
        frmMain.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the chosen DP code and description into columns 3 and 4 of the selected Grid1 row.
    ''' When attivaControlloDP is True, writing column 3 also fires CellChanged, which replaces
    ''' column 4 with CercaDP's description.
    ''' </summary>
    Private Sub ListaDP1_DoppioClick(ByVal DP As String, ByVal Descrizione As String) Handles ListaDP1.DoppioClick
        With Grid1
            .Item(.RowSel, 3) = DP
            .Item(.RowSel, 4) = Descrizione
            .AutoSizeCols()
        End With
    End Sub

    ''' <summary>
    ''' Deletes the stored schema for the current erogante and code, then saves each Grid1 row with
    ''' a numeric DP. If the deletion returns False nothing is saved; unmapped rows are never saved,
    ''' so a reload brings back only mapped columns.
    ''' </summary>
    Private Sub SalvaSchema()
        Dim clsTabPers As New clsTabPersonaliEx

        Try
            If txtCodiceSchema.Text <> "" Then
                If clsTabPers.EliminaSchema(mdlMain.CodErogante, txtCodiceSchema.Text) Then
                    For Each ritem As Row In Me.Grid1.Rows
                        If IsNumeric(ritem.Item("DP")) Then
                            clsTabPers.SalvaDati(ritem, mdlMain.CodErogante, txtCodiceSchema.Text, txtNomeSchema.Text)
                        End If
                    Next
                    MsgBox("Salvataggio avvenuto con successo!", vbInformation)
                Else
                    MsgBox("Salvataggio fallito!", vbExclamation)
                End If
            Else
                MsgBox("Inserire il codice dello schema da salvare!", vbExclamation)
            End If

        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "in SalvaSchema", vbExclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces Grid1 with the saved rows plus descriptions from CaricaDescrizioni. The flag stays
    ''' False while filling, so CellChanged does no lookup per added cell, and it is set True at the
    ''' end even after a failure. CInt throws on a non-numeric code, which the Catch reports.
    ''' </summary>
    Sub CaricaSchema()
        frmMain.Cursor = Cursors.WaitCursor
        attivaControlloDP = False
        Try
            If txtCodiceSchema.Text <> "" Then
                Grid1.Rows.Count = 1
                Dim clsTabPers As New clsTabPersonaliEx
                Dim decoDP As String
                Dim cCampiDP As New clsCampiDP
                Dim dr As SqlDataReader = clsTabPers.CaricaDati(mdlMain.CodErogante, CInt(txtCodiceSchema.Text), 1)

                'carica la struttura del foglio XLS
                '-------------------------------------
                While dr.Read
                    decoDP = cCampiDP.CaricaDescrizioni(dr("DP"))
                    Grid1.AddItem(vbTab & dr("Riga") & vbTab & dr("Descri") & vbTab & dr("DP") & vbTab & decoDP)
                End While
                dr.Close()
                Grid1.AutoSizeCols()
                Panel1.Visible = True
            Else
                MsgBox("Inserire il codice dello schema da caricare!", vbExclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "in CaricaSchema", vbExclamation)
        End Try
        frmMain.Cursor = Cursors.Default
        attivaControlloDP = True
    End Sub

    ''' <summary>
    ''' When enabled, typing a DP code in column 3 refreshes column 4 with its description; any
    ''' error is swallowed and the old description stays.
    ''' </summary>
    Private Sub Grid1_CellChanged(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.CellChanged
        Try
            If attivaControlloDP Then
                If e.Col = 3 Then
                    Dim dp2 As New clsCampiDP.T_CampiDP
                    dp2 = cCampiDP.CercaDP(Grid1(e.Row, e.Col))
                    Grid1(e.Row, e.Col + 1) = dp2.Deco
                    Grid1.AutoSizeCols()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves Grid2's selection to the sheet column whose position is stored in Grid1 column 1. For
    ''' example, a row with position 3 selects Grid2 column 3, since column 0 holds row numbers;
    ''' errors are ignored.
    ''' </summary>
    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles Grid1.Click, Grid1.SelChange
        Try
            Grid2.Col = Grid1(Grid1.CursorCell.r1, 1)
            Grid2.ColSel = Grid1(Grid1.CursorCell.r1, 1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes the first Grid1 row mapped to the clicked DP the current row; only numeric column 3
    ''' cells are compared.
    ''' </summary>
    Private Sub ListaDP1_SingleClick(ByVal DP As String, ByVal Descrizione As String) Handles ListaDP1.SingleClick
        Dim rG As Row
        Try
            For Each rG In Grid1.Rows
                If IsNumeric(rG(3)) Then
                    If rG(3) = DP Then
                        Grid1.Row = rG.Index
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds an empty mapping row whose position, key and DP must all be typed in by hand.
    ''' </summary>
    Private Sub btnAddRow_Click(sender As Object, e As EventArgs) Handles btnAddRow.Click
        Grid1.Rows.Add()
    End Sub
End Class
