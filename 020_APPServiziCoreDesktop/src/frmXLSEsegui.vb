' Maps the columns of an Excel sheet to DP field codes and imports every sheet row as SQL
' statements against the Lav database. When a file is picked, Grid1 gets one row per sheet column
' and Grid2 gets a preview of the first 20 rows. The user then sets a DP code per Grid1 row, by
' typing it or picking it from ListaDP1, and can save or reload that mapping as a named schema.
' ImportaExcel walks each sheet row through the numeric Grid1 rows and queues statements and error
' texts in a Comandi list. It then runs or only logs that list, and clears it before the next row.
' attivaControlloDP gates the DP description lookup while Grid1 is being refilled.
Imports System.IO
Imports MelviTro
Imports SyriVio
Imports SyriVio.Models
Imports APWUtilityCore
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore

Public Class frmXLSEsegui

    ''' <summary>
    ''' One queued entry of an import row: istruzione holds either SQL text or an error text, and
    ''' errore tells ImportaExcel which. 0 marks a statement to run, -3 and -4 mark erogante and
    ''' percipiente creation statements, and a rejected field stores its DP code; entries with a
    ''' positive code are written to the log and never run.
    ''' </summary>
    Private Structure Comandi

        Dim CodErogante As Integer
        Dim CodPercipiente As Integer
        Dim istruzione As String
        Dim errore As Integer

    End Structure

    ''' <summary>
    ''' Ids given to the Pulsantiera buttons in the Load handler and matched again in
    ''' Pulsantiera_TastoPremuto, so both places must use the same values.
    ''' </summary>
    Private Enum E_Tasti
        Importa = 1
        Chiudi = 2
        SalvaSchema = 3
        CaricaSchema = 4
    End Enum

    ''' <summary>
    ''' While False, Grid1_CellChanged does no DP lookup. It starts False, is reset when a file is
    ''' picked or a schema load begins, and is set True only at the end of CaricaSchema, so
    ''' description auto-fill works only after a schema load.
    ''' </summary>
    Private attivaControlloDP As Boolean = False
    ''' <summary>
    ''' Shared DP-definition helper built with the form's default erogante; the import uses it for
    ''' lookups and statement text even when a sheet row switches cCodErogante.
    ''' </summary>
    Private cCampiDP As New ClsCampiDP(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen)

    Private Sub FrmXLSEsegui_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            Dim lista As New List(Of clsButtonProperty) From
            {
                New clsButtonProperty(E_Tasti.Importa, "Importa", FeniceUCCore.clsButtonProperty.Tipo.Bottone, Nothing, "Importa", "Importa tracciato"),
                New clsButtonProperty(E_Tasti.Chiudi, "Chiudi", FeniceUCCore.clsButtonProperty.Tipo.Bottone, Nothing, "Chiudi", "Chiude la finestra"),
                New clsButtonProperty(E_Tasti.SalvaSchema, "Salva schema", FeniceUCCore.clsButtonProperty.Tipo.Bottone, Nothing, "Salva schema", "Salva lo schema"),
                New clsButtonProperty(E_Tasti.CaricaSchema, "Carica schema", FeniceUCCore.clsButtonProperty.Tipo.Bottone, Nothing, "Carica schema", "Carica uno schema salvato in precedenza")
            }

            Pulsantiera.Configura(lista, 112, 0, 51)

            RibbonLabel1.Text = "Utente: " & GlobParametri.Utente.Username & " - Server: " & GlobParametri.SVR & " - Database: " & GlobParametri.DBLAV

            ' The picker gets the same erogante and connection strings as cCampiDP, so codes
            ' chosen there are resolved by the same definitions during import.
            ListaDP1.Init(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen)

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "in Frm_Load of frmMainXLSEsegui")
        End Try

    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Select Case Tasto
            Case E_Tasti.Importa
                ImportaExcel()
            Case E_Tasti.Chiudi
                Me.Close()
            Case E_Tasti.SalvaSchema
                SalvaSchema()
            Case E_Tasti.CaricaSchema
                CaricaSchema()
        End Select

    End Sub

    Private Sub BtnSelezionePercorso_Click(sender As Object, e As EventArgs) Handles btnSelezionePercorso.Click

        ' Hides the mapping panel until both grids are refilled from the new file, and turns off
        ' DP lookups because Grid1 is about to be rewritten.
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

                ' Each of these two calls re-opens the file on its own and reads only its first
                ' table.
                CaricaStrutturaExcel()

                CaricaDatiExcel()

                Panel1.Visible = True

            End If

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds Grid1 as the mapping grid, with one row per sheet column. Column 1 holds the
    ''' 1-based column number and column 2 the header name; columns 3 and 4 are left for the DP code
    ''' and its description. For headers A, B, C the grid gets rows 1 A, 2 B, 3 C.
    ''' </summary>
    Public Sub CaricaStrutturaExcel()

        Dim dataSet As DataSet

        Dim contaCol As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        Try

            dataSet = New clsExcel().ApriExcel(txtPercorso.Text, True)

            ' Keeps only the header row, so the new columns replace any earlier mapping or loaded
            ' schema.
            Grid1.Rows.Count = 1

            For Each colonna As DataColumn In dataSet.Tables(0).Columns

                contaCol += 1

                ' The leading tab leaves grid column 0 empty; the counter becomes the number
                ' Grid1_Click uses to select the matching Grid2 column.
                Grid1.AddItem(vbTab & contaCol & vbTab & colonna.ColumnName)

            Next

            Grid1.AutoSizeCols()

            dataSet = Nothing

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & vbNewLine & "in CaricaStrutturaExcel", "", "")
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows the sheet in Grid2 as a preview: a header row of column names and at most the first 20
    ''' data rows, while the label reports the full row count.
    ''' </summary>
    Public Sub CaricaDatiExcel()

        Dim dataSet As DataSet
        Dim stringa As String
        Dim contaCol As Integer
        Dim contaRighe As Integer

        Me.Cursor = Cursors.WaitCursor

        Try

            dataSet = New clsExcel().ApriExcel(txtPercorso.Text, True)

            Grid2.Rows.Count = 0

            stringa = String.Empty

            contaCol = 0

            For Each colonna As DataColumn In dataSet.Tables(0).Columns

                contaCol += 1

                stringa &= vbTab & colonna.ColumnName

            Next

            ' One extra column holds the row number, so sheet column n lands in Grid2 column n;
            ' with 3 sheet columns the grid gets 4.
            Grid2.Cols.Count = contaCol + 1

            Grid2.AddItem(stringa)

            ' Marks the header row just added as fixed, so it stays in view and is kept apart from
            ' the data rows.
            Grid2.Rows.Fixed = 1

            contaRighe = 0

            For Each riga As DataRow In dataSet.Tables(0).Rows

                contaRighe += 1

                ' Rows past 20 are still counted for the label but not added, which keeps the
                ' preview small for large sheets.
                If contaRighe <= 20 Then

                    ' The row number fills column 0, lining up with the empty first cell of the
                    ' header string.
                    stringa = contaRighe

                    For Each item In riga.ItemArray

                        stringa &= vbTab & item

                    Next

                    Grid2.AddItem(stringa)

                End If

            Next

            lblContaRighe.Text = "Righe nel foglio: " & contaRighe

            Grid2.AutoSizeCols()

            dataSet = Nothing

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & vbNewLine & "in CaricaDatiExcel", "", "")
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Imports every sheet row. Each row starts with the form's default erogante and percipiente 0,
    ''' then Grid1 rows are visited in grid order. The erogante and percipiente rows must therefore
    ''' come before the field rows that use them. Each mapped cell becomes a queued statement or an
    ''' error text, and tipoCampo decides whether the queue is run or only logged.
    ''' </summary>
    Public Sub ImportaExcel()

        Dim dataSet As DataSet
        Dim contatoreRighe As Integer = 0
        Dim listaComandi As New List(Of Comandi)
        Dim cCodErogante As Integer
        Dim cCodPercipiente As Integer
        Dim valoreXLS_String As String
        Dim valoreXLS_Numero As Double
        Dim tipoDP As String
        Dim udativi As String
        Dim tipoCampo As Integer
        ' The log name comes from the sheet's file name, so imports of the same file write under
        ' the same log name.
        Dim logName As String = Path.GetFileNameWithoutExtension(txtPercorso.Text)
        Dim frmProgress As New FeniceUCCore.frmAvanzamento

        Me.Cursor = Cursors.WaitCursor

        Try

            dataSet = New clsExcel().ApriExcel(txtPercorso.Text, True)

            LOGWrite(logName, "IMPORTAZIONE FILE: " & txtPercorso.Text, True)
            LOGWrite(logName, "CODICE SCHEMA: " & txtCodiceSchema.Text, False)
            LOGWrite(logName, "NOME SCHEMA: " & txtNomeSchema.Text, False)
            LOGWrite(logName, String.Empty, False)

            ' The progress maximum is the number of sheet rows, and IncBar advances it by one per
            ' row.
            frmProgress.Init(Nothing, Nothing, dataSet.Tables(0).Rows.Count, 5, 0, "Importazione percipienti", "", Nothing, Nothing, Nothing)

            For Each dataRow As DataRow In dataSet.Tables(0).Rows

                contatoreRighe += 1

                frmProgress.IncBar("P", 1, "Riga " & contatoreRighe, "")

                cCodErogante = GlobParametri.CodErogante

                cCodPercipiente = 0

                ' tipoCampo stays 0 unless a mapped value is rejected; it then holds that DP code
                ' and decides below whether the row's queue runs.
                tipoCampo = 0

                For Each rowGrid1 As C1.Win.FlexGrid.Row In Grid1.Rows

                    ' Grid rows without a numeric DP, such as columns left unmapped, take no part
                    ' in the import.
                    If IsNumeric(rowGrid1("DP")) Then

                        Select Case rowGrid1("DP")

                            ' -2 marks the column holding the erogante code; a numeric value
                            ' replaces cCodErogante for the rest of this sheet row.
                            Case -2

                                If IsNumeric(dataRow.Item(rowGrid1("ChiaveXLS"))) Then 'Trattasi di DP codice erogante

                                    cCodErogante = dataRow.Item(rowGrid1("ChiaveXLS"))

                                    Dim cErogante As New clsAnagraficaErogante(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)

                                    ' A missing erogante is not created at once; its creation
                                    ' statement is queued with -3 and runs together with the rest
                                    ' of the row.
                                    If cErogante.TestaEsistenzaErogante(cCodErogante) = False Then

                                        With listaComandi

                                            Dim iptComando As New Comandi

                                            iptComando.CodErogante = cCodErogante
                                            iptComando.istruzione = cErogante.CreaEroganteStringa(cCodErogante)
                                            iptComando.errore = -3

                                            .Add(iptComando)

                                        End With

                                    End If

                                Else

                                    ' A non-numeric erogante code aborts the row: the grid loop
                                    ' exits and, because tipoCampo is -2, nothing queued for this
                                    ' row is run.
                                    tipoCampo = rowGrid1("DP")

                                    With listaComandi

                                        Dim iptComando As New Comandi

                                        iptComando.istruzione = "Codice erogante non valido: " & dataRow.Item(rowGrid1("ChiaveXLS")) & " - Riga Excel: " & contatoreRighe & " - Riga schema: " & rowGrid1("Numero")
                                        iptComando.errore = tipoCampo

                                        .Add(iptComando)

                                    End With

                                    Exit For

                                End If

                            Case -1 'Codice percipiente

                                ' A numeric value becomes the percipiente for all later field
                                ' rows. Existence is checked against cCodErogante as set so far,
                                ' before any queued creation statement has run.
                                If IsNumeric(dataRow.Item(rowGrid1("ChiaveXLS"))) Then

                                    cCodPercipiente = dataRow.Item(rowGrid1("ChiaveXLS"))

                                    Dim cPercipiente As New clsAnagraficaPercipiente(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)

                                    Dim testaEsistenza As Boolean = cPercipiente.TestaEsistenzaPercipiente(cCodErogante, cCodPercipiente)

                                    ' With the initialise option ticked, an existing percipiente
                                    ' is queued for deletion first, so the creation below rebuilds
                                    ' it from scratch.
                                    If chkInizializzaPercipienti.Checked Then

                                        If testaEsistenza Then

                                            With listaComandi

                                                Dim iptComando As New Comandi

                                                iptComando.istruzione = cPercipiente.EliminaPercipienteStringa(cCodErogante, cCodPercipiente)
                                                iptComando.errore = 0

                                                .Add(iptComando)

                                            End With

                                        End If

                                    End If

                                    ' Creation is queued when the check found no percipiente, or
                                    ' when an existing one was queued for deletion above.
                                    If Not testaEsistenza OrElse chkInizializzaPercipienti.Checked Then

                                        With listaComandi

                                            Dim iptComando As New Comandi

                                            iptComando.CodErogante = cCodErogante
                                            iptComando.CodPercipiente = cCodPercipiente
                                            iptComando.istruzione = cPercipiente.CreaPercipienteStringa(cCodErogante, cCodPercipiente)
                                            iptComando.errore = -4

                                            .Add(iptComando)

                                        End With

                                    End If

                                    cPercipiente = Nothing

                                Else

                                    ' Same abort as for the erogante: tipoCampo -1 stops the row,
                                    ' and its queue is only logged.
                                    tipoCampo = rowGrid1("DP")

                                    With listaComandi

                                        Dim iptComando As New Comandi

                                        iptComando.istruzione = "Codice percipiente non valido: " & dataRow.Item(rowGrid1("ChiaveXLS")) & " - Riga Excel: " & contatoreRighe & " - Riga schema: " & rowGrid1("Numero")
                                        iptComando.errore = tipoCampo

                                        .Add(iptComando)

                                    End With

                                    Exit For

                                End If

                            ' Select Case takes the first matching branch, so this branch gets
                            ' every code up to 100 except -2 and -1, which are handled above.
                            Case Is <= 100 'DP Stringa
                                valoreXLS_String = Nz(dataRow.Item(rowGrid1("ChiaveXLS")), "", True) 'Legge valore per il DP specifico dal file excel

                                If valoreXLS_String <> "" Then

                                    Dim cP As New clsAnagraficaPercipiente(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)

                                    Dim rec As ClsCampiDP.TCampiDP = New ClsCampiDP.TCampiDP

                                    rec = cCampiDP.CercaDP(rowGrid1("DP"))

                                    ' A code with no definition (IDDP 0) adds nothing, not even a
                                    ' log entry; an empty result from the update builder counts as
                                    ' a rejected value.
                                    If rec.IDDP <> 0 Then

                                        Dim crt As String = cP.UpdateDPAnagraficaStringa(cCodErogante, cCodPercipiente, rec, valoreXLS_String)
                                        If crt <> "" Then
                                            With listaComandi

                                                Dim iptComando As New Comandi

                                                iptComando.istruzione = crt
                                                iptComando.errore = 0

                                                .Add(iptComando)

                                            End With
                                        Else
                                            ' For a positive code this marks the row: the error
                                            ' text goes to the log, and the closing EXEC, which
                                            ' carries the same code, is written instead of run.
                                            tipoCampo = rowGrid1("DP")
                                            With listaComandi

                                                Dim iptComando As New Comandi

                                                iptComando.istruzione = "Valore DP non valido: " & valoreXLS_String & " - Campo: " & rec.Deco & " - Riga Excel: " & contatoreRighe & " - Riga schema: " & rowGrid1("Numero")
                                                iptComando.errore = tipoCampo

                                                .Add(iptComando)

                                            End With
                                        End If
                                    End If
                                    rec = Nothing
                                    cP = Nothing

                                End If

                            ' Codes 101 to 250 are passed as text and empty cells are skipped; the
                            ' 251 to 300 branch below does the same.
                            Case Is <= 250
                                valoreXLS_String = Nz(dataRow.Item(rowGrid1("ChiaveXLS")), "", True)

                                If valoreXLS_String <> "" Then

                                    With listaComandi

                                        Dim iptComando As New Comandi

                                        iptComando.istruzione = cCampiDP.InserisciDPStringa(cCodErogante, cCodPercipiente, rowGrid1("DP"), valoreXLS_String)
                                        iptComando.errore = 0

                                        .Add(iptComando)

                                    End With

                                End If

                            Case Is <= 300

                                valoreXLS_String = Nz(dataRow.Item(rowGrid1("ChiaveXLS")), "", True)

                                If valoreXLS_String <> "" Then

                                    With listaComandi

                                        Dim iptComando As New Comandi

                                        iptComando.istruzione = cCampiDP.InserisciDPStringa(cCodErogante, cCodPercipiente, rowGrid1("DP"), valoreXLS_String)
                                        iptComando.errore = 0

                                        .Add(iptComando)

                                    End With

                                End If

                            ' Codes 301 to 2000 take numbers only; non-numeric cells and zero are
                            ' skipped, so this path never writes a zero.
                            Case Is <= 2000
                                If IsNumeric(dataRow.Item(rowGrid1("ChiaveXLS"))) Then

                                    valoreXLS_Numero = dataRow.Item(rowGrid1("ChiaveXLS"))

                                    If valoreXLS_Numero <> 0 Then

                                        With listaComandi

                                            Dim iptComando As New Comandi

                                            iptComando.istruzione = cCampiDP.InserisciDPStringa(cCodErogante, cCodPercipiente, rowGrid1("DP"), valoreXLS_Numero)
                                            iptComando.errore = 0

                                            .Add(iptComando)

                                        End With

                                    End If

                                End If

                            ' Codes 2001 to 4000 choose text or number by the definition's Tipo: C
                            ' and D go as text, N as a non-zero number, and any other type is
                            ' skipped.
                            Case Is <= 4000
                                tipoDP = cCampiDP.CercaDP(rowGrid1("DP")).Tipo
                                Select Case tipoDP

                                    Case "C", "D"

                                        valoreXLS_String = Nz(dataRow.Item(rowGrid1("ChiaveXLS")), "", True)

                                        If valoreXLS_String <> "" Then

                                            With listaComandi

                                                Dim iptComando As New Comandi

                                                iptComando.istruzione = cCampiDP.InserisciDPStringa(cCodErogante, cCodPercipiente, rowGrid1("DP"), valoreXLS_String)
                                                iptComando.errore = 0

                                                .Add(iptComando)

                                            End With

                                        End If

                                    Case "N"

                                        If IsNumeric(dataRow.Item(rowGrid1("ChiaveXLS"))) Then

                                            valoreXLS_Numero = dataRow.Item(rowGrid1("ChiaveXLS"))

                                            If valoreXLS_Numero <> 0 Then

                                                With listaComandi

                                                    Dim iptComando As New Comandi

                                                    iptComando.istruzione = cCampiDP.InserisciDPStringa(cCodErogante, cCodPercipiente, rowGrid1("DP"), valoreXLS_Numero)
                                                    iptComando.errore = 0

                                                    .Add(iptComando)

                                                End With

                                            End If

                                        End If

                                End Select
                            ' Codes above 4000 are rejected; the positive code stops the row's
                            ' EXEC from running, but the loop still goes on with later grid rows.
                            Case Else

                                tipoCampo = rowGrid1("DP")

                                With listaComandi

                                    Dim iptComando As New Comandi

                                    iptComando.istruzione = "Codice DP non valido: " & rowGrid1("DP") & " - " & rowGrid1("ChiaveXLS") & " - Riga Excel: " & contatoreRighe & " - Riga schema: " & rowGrid1("Numero")
                                    iptComando.errore = tipoCampo

                                    .Add(iptComando)

                                End With

                        End Select

                    End If

                Next

                ' -1 and -2 mean the row was aborted. Only entries with a non-zero errore are
                ' logged, including any queued -3 creation statement, which is written as SQL text
                ' and not run.
                Select Case tipoCampo

                    Case -1, -2

                        For Each comando As Comandi In listaComandi
                            If comando.errore <> 0 Then
                                LOGWrite(logName, comando.istruzione, False)
                            End If
                        Next

                    Case Else

                        ' Appended last, so it runs after every field statement of the row, with
                        ' the current year as its third argument; for erogante 5 and percipiente
                        ' 12 the text is the procedure name followed by 5, 12 and that year.
                        udativi = "EXEC UP_IndirizziMigraDipendente " & cCodErogante & ", " & cCodPercipiente & ", " & Year(Today)

                        With listaComandi

                            Dim iptComando As New Comandi

                            iptComando.istruzione = udativi
                            iptComando.errore = tipoCampo

                            .Add(iptComando)

                        End With

                        Dim contatore As Integer = 0

                        For Each comando As Comandi In listaComandi

                            ' Positive codes are written verbatim and not run. The closing EXEC
                            ' carries tipoCampo, so it is written instead of run whenever a value
                            ' in this row was rejected. Every other statement is run.
                            If comando.errore > 0 Then

                                LOGWrite(logName, comando.istruzione, False)

                            Else

                                ' Creation entries are always logged with their codes; other
                                ' statements are logged only when the extended log option is
                                ' ticked.
                                Select Case comando.errore

                                    Case -3

                                        LOGWrite(logName, "CREAZIONE EROGANTE " & comando.CodErogante, False)

                                    Case -4

                                        LOGWrite(logName, "    " & "CREAZIONE PERCIPIENTE " & comando.CodPercipiente, False)

                                    Case Else

                                        If chkLogEsteso.Checked Then
                                            LOGWrite(logName, comando.istruzione, False)
                                        End If

                                End Select

                                ' Each statement opens its own connection and there is no shared
                                ' transaction. Statements already run stay applied if a later one
                                ' throws, and the exception leaves the outer Try, stopping the
                                ' import at that row.
                                Using cn As New Microsoft.Data.SqlClient.SqlConnection(GlobParametri.ConnStrings.Lav), cmd As New Microsoft.Data.SqlClient.SqlCommand(comando.istruzione, cn)
                                    cn.Open()
                                    cmd.ExecuteNonQuery()
                                End Using

                                contatore += 1

                            End If

                        Next

                End Select

                ' The queue belongs to one sheet row; clearing it keeps this row's statements and
                ' errors out of the next one.
                listaComandi.Clear()

            Next

            ' Reached only when every row has been processed; the success message then shows even
            ' if some rows were logged as rejected.
            frmProgress.Hide()

            Call New FeniceUCCore.frmMsgBox().Init("Importazione eseguita correttamente." & vbNewLine & "Verificare il file di log per i risultati dell'importazione", MsgBoxStyle.Information, "Importazione Excel", 0, 14.0F, True, False, "", "", "", "", "")

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & vbNewLine & "in ImportaExcel", "", "")
        End Try

        ' Runs after both success and failure: the progress window is closed and the log name is
        ' handed to LOGRead.
        frmProgress.Close()

        LOGRead(logName)

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills the selected Grid1 row with the picked DP code in column 3 and its description in
    ''' column 4, the cells that ImportaExcel and SalvaSchema read back.
    ''' </summary>
    Private Sub ListaDP1_DoppioClick(DP As String, Descrizione As String) Handles ListaDP1.DoppioClick

        With Grid1

            .Item(.RowSel, 3) = DP

            .Item(.RowSel, 4) = Descrizione

            .AutoSizeCols()

        End With

    End Sub

    ''' <summary>
    ''' Replaces a stored schema. All rows for this erogante and code are deleted first, and only
    ''' then is each Grid1 row with a numeric DP saved, so unmapped columns are dropped. If the
    ''' delete reports failure, nothing is written.
    ''' </summary>
    Private Sub SalvaSchema()

        Dim classeTP As New ClsTabPersonaliEx(GlobParametri.ConnStrings.Lav)
        Dim frmDialogMsgBox As New FeniceUCCore.frmMsgBox

        Try

            If txtCodiceSchema.Text <> String.Empty Then

                If classeTP.EliminaSchema(GlobParametri.CodErogante, txtCodiceSchema.Text) Then

                    For Each riga As C1.Win.FlexGrid.Row In Grid1.Rows

                        If IsNumeric(riga("DP")) Then
                            classeTP.SalvaDati(riga, GlobParametri.CodErogante, txtCodiceSchema.Text, txtNomeSchema.Text)
                        End If

                    Next

                    frmDialogMsgBox.Init("Salvataggio avvenuto con successo!", MsgBoxStyle.Information, "Salvataggio schema", 0, 14.0F, True, False, "", "", "", "", "")

                Else

                    Utilità.StampaErr(0, "Salvataggio fallito!", "", "")

                End If

            Else

                Utilità.StampaErr(0, "Inserire il codice dello schema da salvare!", "", "")

            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in SalvaSchema", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Replaces Grid1 with the saved rows of the schema code, ordered by DP. This puts the erogante
    ''' (-2) and percipiente (-1) rows ahead of the field rows that ImportaExcel resolves against
    ''' them. Each description is rebuilt from the current DP definitions, not taken from the saved
    ''' row.
    ''' </summary>
    Public Sub CaricaSchema()

        Dim caricaManualeDescrizioni As String
        Dim listaTabelle As List(Of ZTabPersonaliEx)

        Me.Cursor = Cursors.WaitCursor

        ' Kept False while rows are added so Grid1_CellChanged does not look each code up again;
        ' it is set True at the end whether or not the load succeeded.
        attivaControlloDP = False

        Try

            If Me.txtCodiceSchema.Text <> String.Empty Then

                Grid1.Rows.Count = 1

                Using context As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)

                    listaTabelle = (From x In context.ZTabPersonaliExes
                                                Where x.CodErogante = GlobParametri.CodErogante And
                                                x.Idtab = txtCodiceSchema.Text).OrderBy(Function(y) y.Dp).ToList

                    For Each TP In listaTabelle

                        caricaManualeDescrizioni = cCampiDP.CaricaDescrizioni(CType(TP.Dp, Integer))

                        ' Saved rows go back into the same columns CaricaStrutturaExcel uses, so
                        ' the saved column number in column 1 still drives Grid1_Click and the
                        ' sheet lookup.
                        Grid1.AddItem(vbTab & TP.Riga & vbTab & TP.Descri & vbTab & TP.Dp & vbTab & caricaManualeDescrizioni)

                    Next

                End Using

                Grid1.AutoSizeCols()

                Panel1.Visible = True

            Else

                Utilità.StampaErr(0, "Inserire il codice dello schema da caricare!", "", "")

            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in CaricaSchema", "", "")
        End Try

        Me.Cursor = Cursors.Default

        attivaControlloDP = True

    End Sub


    ''' <summary>
    ''' Editing a DP code in column 3 refreshes the description in column 4 from cCampiDP; edits to
    ''' other columns, and any edit made while attivaControlloDP is False, are ignored.
    ''' </summary>
    Private Sub Grid1_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles Grid1.CellChanged

        Try

            If attivaControlloDP Then

                If e.Col = 3 Then

                    Dim recDP As New ClsCampiDP.TCampiDP

                    recDP = cCampiDP.CercaDP(Grid1(e.Row, e.Col))

                    Grid1(e.Row, e.Col + 1) = recDP.Deco

                    Grid1.AutoSizeCols()

                End If

            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in Grid1_CellChanged", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Moves Grid2's selection to the sheet column numbered in column 1 of the current Grid1 row;
    ''' number 3 selects Grid2 column 3, because Grid2 column 0 holds row numbers. Errors from rows
    ''' without a usable number are swallowed.
    ''' </summary>
    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles Grid1.Click, Grid1.SelChange

        Try

            Grid2.Col = Grid1(Grid1.CursorCell.r1, 1)
            Grid2.ColSel = Grid1(Grid1.CursorCell.r1, 1)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Selects the first Grid1 row whose DP code matches the clicked one and stops there; with no
    ''' match the selection stays as it was.
    ''' </summary>
    Private Sub ListaDP1_SingleClick(DP As String, Descrizione As String) Handles ListaDP1.SingleClick

        Try

            For Each rowGrid1 As C1.Win.FlexGrid.Row In Grid1.Rows

                If IsNumeric(rowGrid1(3)) Then

                    If rowGrid1(3) = DP Then

                        Grid1.Row = rowGrid1.Index

                        Exit Sub

                    End If

                End If

            Next

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in ListaDP1_SingleClick", "", "")
        End Try

    End Sub

    Private Sub BtnAddRow_Click(sender As Object, e As EventArgs) Handles btnAddRow.Click

        ' Adds an empty mapping row; import and save ignore it until a numeric DP is entered.
        Grid1.Rows.Add()

    End Sub
End Class
