' Loads a vertical Excel sheet, with one row per employer, fiscal code, module, section, field and
' value, into a list and a preview grid, then writes those values to the ModCus table. The import
' groups rows by employer, then by fiscal code, then by module with module 1 first. For each
' recipient it loads the existing records into lMODCU. InserisciCampoCU and InserisciNoteCU then
' either edit those records in place or queue records in lMODCUNew and lMODCUDel, and one
' SaveChanges per recipient writes them. The sheet must be loaded before importing, because the
' Import button refuses an empty list.
Imports System.IO
Imports MelviTro
Imports SyriVio
Imports SyriVio.Models
Imports APWUtilityCore
Imports ClsOggettiGlobali
Imports QuaneLix
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports Serilog

Public Class frmXLSCUVerticale
    ''' <summary>
    ''' One spreadsheet row. Campo already carries the "00" prefix, so section plus field gives an
    ''' eight-character code: field "1074" in section "DC" becomes "DC001074".
    ''' </summary>
    Private Class DatiImport
        Public CodErogante As Integer
        Public CodFisc As String
        Public Modulo As Integer
        Public Sezione As String
        Public Campo As String
        Public Valore As String
    End Class
    ''' <summary>
    ''' Grid column indexes. NRecord is the running row counter added by CaricaExcelInLista, and the
    ''' rest follow the DatiImport fields.
    ''' </summary>
    Private Enum EColonne
        NRecord = 0
        CodErogante = 1
        CodFisc = 2
        Modulo = 3
        Sezione = 4
        Campo = 5
        Valore = 6
    End Enum
    ''' <summary>
    ''' Flags set while one module's rows are read. After the module they decide whether the
    ''' DB000000 and AU000000 header records are written.
    ''' </summary>
    Private Class TSezioni
        Public LD As Boolean = False
        Public AU As Boolean = False
    End Class
    ''' <summary>
    ''' Rows read from the sheet, refilled on every load. ImportaDati reads them without changing
    ''' them.
    ''' </summary>
    Private lDatiImport As New List(Of DatiImport)
    ''' <summary>
    ''' Records already stored for the current year, employer and fiscal code. They are reloaded for
    ''' each recipient, and both Inserisci methods search them first.
    ''' </summary>
    Private lMODCU As New List(Of ModCu)
    ''' <summary>
    ''' Records built during the current recipient and not yet saved. They are cleared per recipient
    ''' and added to the context just before SaveChanges.
    ''' </summary>
    Private lMODCUNew As New List(Of ModCu)
    ''' <summary>
    ''' Existing records whose imported value is empty. They are removed from the context in the
    ''' same save.
    ''' </summary>
    Private lMODCUDel As New List(Of ModCu)
    Private Const RegExDate As String = "^(0[0-9]|[12][0-9]|3[01])/(0[0-9]|1[0-2])/([0-1][0-9]{3}|20[0-9]{2}|2100)$"
    ''' <summary>
    ''' Button ids 1 and 2 are the values Pulsantiera_TastoPremuto switches on.
    ''' </summary>
    Private Sub frmXLSVerticale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim btns As New List(Of clsButtonProperty) From {New clsButtonProperty(1, "Importa", 5, Nothing, "Importa", "Importa tracciato"), New clsButtonProperty(2, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra")}
            Pulsantiera.Configura(btns, 112, 0, 51)

            RibbonLabel1.Text = "Utente: " & GlobParametri.Utente.Username & " - Server: " & GlobParametri.SVR & " - Database: " & GlobParametri.DBLAV

            Dim toolTipFenice As New clsToolTip
            toolTipFenice.SetToolTip(chkInizializzaPerc, "Inizializzazione percipienti#Se selezionato, tutti i dati dei percipienti da importare vengono eliminati prima dell'importazione.§Se non selezionato i dati dei percipienti vengono inseriti o aggiornati con quelli presenti nel file Excel.§Eventuali dati già presenti non oggetto di importazione, vengono lasciati inalterati.")
            toolTipFenice.SetToolTip(chkCreaEroganti, "Creazione automatica eroganti#Crea automaticamente gli eroganti se non già presenti in anagrafica§duplicando le tabelle generali partendo dalla ditta base.")

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & vbCrLf & "in frmXLSVerticale_Load of frmXLSVerticale")
        End Try
    End Sub
    ''' <summary>
    ''' Import runs only when a sheet has filled lDatiImport.
    ''' </summary>
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                If lDatiImport.Any Then
                    ImportaDati()
                Else
                    Utilità.StampaErr(0, "Non ci sono dati da importare!")
                End If
            Case 2
                Me.Close()
        End Select
    End Sub
    Private Sub BtnSelezionePercorso_Click(sender As Object, e As EventArgs) Handles btnSelezionePercorso.Click

        With OpenFileDialog1
            .Title = "Apri file"
            .InitialDirectory = "C:"
            .Filter = "Excel (*.xlsx)|*.xlsx|Excel (*.xls)|*.xls|All files (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtPercorso.Text = .FileName
            End If
        End With

        ' Runs even when the dialog is cancelled, reloading from whatever path is already in the
        ' text box.
        CaricaExcelInLista()


    End Sub
    ''' <summary>
    ''' Rebuilds lDatiImport and the preview grid from the file named in txtPercorso. Any failure
    ''' leaves both empty, so Import then reports that there is nothing to import.
    ''' </summary>
    Sub CaricaExcelInLista()
        Me.Cursor = Cursors.WaitCursor
        lDatiImport.Clear()
        Me.Grid1.Clear()

        Try
            Dim dsexcel As DataSet = New clsExcel().ApriExcel(txtPercorso.Text, True)

            Dim i As Integer = 0
            ' Only the first sheet is read. The columns are employer, fiscal code, module,
            ' section, field, value. A non-numeric employer or module throws, and the list and
            ' the grid are then emptied.
            For Each r1 As DataRow In dsexcel.Tables(0).Rows
                Dim dati As New DatiImport
                With dati
                    .CodErogante = CInt(r1(0))
                    .CodFisc = CStr(r1(1))
                    .Sezione = CStr(r1(3))
                    .Modulo = CInt(r1(2))
                    ' Prefixes the field with "00": a cell holding 1074 gives "001074".
                    .Campo = CStr("00" & r1(4))
                    ' An empty cell becomes an empty string. An empty value later tells
                    ' InserisciCampoCU to delete an existing record.
                    .Valore = CStr(Utilità.Nz(r1(5), "", True))

                    lDatiImport.Add(dati)

                    i += 1
                    Me.Grid1.AddItem(i & vbTab & .CodErogante & vbTab & .CodFisc & vbTab & .Modulo & vbTab & .Sezione & vbTab & .Campo & vbTab & .Valore)
                End With
            Next

            ' Header captions are written to grid row 0 after the data rows have been added.
            dsexcel = Nothing
            With Me.Grid1
                .Item(0, EColonne.NRecord) = "Riga"
                .Item(0, EColonne.CodErogante) = "Cod. Erogante"
                .Item(0, EColonne.CodFisc) = "Cod. Fisc."
                .Item(0, EColonne.Modulo) = "Modulo"
                .Item(0, EColonne.Sezione) = "Sezione"
                .Item(0, EColonne.Campo) = "Campo"
                .Item(0, EColonne.Valore) = "Valore"

                For c As EColonne = EColonne.NRecord To EColonne.Valore
                    .AutoSizeCol(c)
                Next

            End With

        Catch ex As Exception
            lDatiImport.Clear()
            Me.Grid1.Clear()
            Utilità.StampaErr(0, ex.Message & " in CaricaExcelInLista")
        End Try

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Writes lDatiImport to the database. For each recipient it adds employer data to module 1,
    ''' applies each row, writes the header records, then saves. Each recipient is committed on its
    ''' own, so an exception stops the run but keeps the recipients already saved.
    ''' </summary>
    Private Sub ImportaDati()
        Dim CodErog As Integer = 0
        Dim ModAppo As Integer = 0
        Dim CodFiscAppo As String

        Dim anagraficaerogante As clsAnagraficaErogante = New clsAnagraficaErogante(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)
        Dim anagraficaPercipiente As clsAnagraficaPercipiente = New clsAnagraficaPercipiente(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)

        ' Counter used in progress and error messages. It is incremented before each row, so the
        ' first row reported is 2, and it follows processing order, not grid order.
        Dim i As Integer = 1
        Dim frmavanz As frmAvanzamento = New frmAvanzamento()
        Me.Cursor = Cursors.WaitCursor
        Log.Information("Inizio Importazione Dati Percipiente da File Excel")
        Try
            ' The progress bar total is the row count, and IncBar advances it once per row.
            frmavanz.Init(My.Resources.Splash, Nothing, lDatiImport.Count, 5, 0, "Importazione dati da Excel", "")

            For Each GruppoErog As IGrouping(Of Integer, DatiImport) In lDatiImport.GroupBy(Function(x) x.CodErogante).ToList
                ' One context per employer, shared by every recipient of that employer and
                ' disposed when the employer is done.
                Using dbLAV As APWCORRENTEContext = New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                    CodErog = GruppoErog.Key

                    ' A missing employer is created before its recipients are written, but only
                    ' when the check box is ticked.
                    If chkCreaEroganti.Checked AndAlso Not anagraficaerogante.TestaEsistenzaErogante(CodErog) Then
                        anagraficaerogante.CreaErogante(CodErog, 0, String.Empty, dbLAV)

                    End If

                    Log.Information("Inizio Importazione Erogante n." & CodErog)

                    For Each GruppoCF As IGrouping(Of String, DatiImport) In GruppoErog.ToList.GroupBy(Function(x) x.CodFisc).ToList
                        CodFiscAppo = GruppoCF.Key
                        Dim CogAppo As String = String.Empty
                        Dim NomeAppo As String = String.Empty
                        Log.Information("Inizio Importazione Percipiente " & CodFiscAppo)

                        ' Runs before lMODCU is loaded, so the lookups below see whatever the
                        ' initialization leaves in the table.
                        If chkInizializzaPerc.Checked Then
                            'Inizializzo la anagrafica Percipienti
                            anagraficaPercipiente.InizializzaPercipienteCU(CodErog, CodFiscAppo, dbLAV, GlobParametri.Anno)
                        End If

                        lMODCU = (From x As ModCu In dbLAV.ModCus
                              Where x.Anno.Equals(GlobParametri.Anno) And
                                  x.CodErogante.Equals(CodErog) And
                                  x.CodFisc.Equals(CodFiscAppo)).ToList()

                        ' The pending lists are emptied for each recipient, so changes never carry
                        ' over to the next fiscal code.
                        lMODCUNew.Clear()
                        lMODCUDel.Clear()

                        ' The sort key is False for module 1 and True for the rest, and False
                        ' sorts first. Keys 3, 1, 2 become 1, 3, 2, since OrderBy keeps the
                        ' original order for equal keys.
                        For Each GruppoMod As IGrouping(Of Integer, DatiImport) In GruppoCF.ToList.GroupBy(Function(x) x.Modulo).OrderBy(Function(g) g.Key <> 1).ToList
                            ModAppo = GruppoMod.Key
                            Dim Tsez As New TSezioni
                            If ModAppo = 1 Then
                                ' Module 1 gets the employer's own data, passed with row number 0
                                ' because it does not come from the sheet. The sheet rows follow,
                                ' so a sheet row for one of these fields overwrites an existing
                                ' record, but is reported as a duplicate when the field is new.
                                Dim datierog As GAnaErog = dbLAV.GAnaErogs.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErog))
                                If Not IsNothing(datierog) Then
                                    With datierog
                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001001", Utilità.Nz(.PiCf, "", True), 0)
                                        ' A 16-character value takes the other branch. Then
                                        ' DA001002 and DA001003 come from Ragn and Reno instead of
                                        ' Rags alone.
                                        If Len(Trim(Utilità.Nz(.PiCf, "", True))) <> 16 Then
                                            'non ho il codice fisc
                                            InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001002", Utilità.Nz(.Rags, "", True), 0)
                                        Else
                                            'Ho il codice fisc e quindi la ragione sociale è quella considerata nome
                                            InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001002", Utilità.Nz(.Ragn, "", True), 0)
                                            InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001003", Utilità.Nz(.Reno, "", True), 0)
                                        End If

                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001004", Utilità.Nz(.Comf, "", True), 0)
                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001005", Utilità.Nz(.Prof, "", True), 0)
                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001006", Utilità.Nz(.Capf, "", True), 0)
                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001007", Utilità.Nz(.Indf, "", True), 0)

                                        ' A phone value that is not numeric is skipped entirely.
                                        If IsNumeric(.Ntel) Then
                                            InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001008", Utilità.Nz(.Ntel, "", True), 0)
                                        End If
                                        ' Pec wins when it is not blank. Otherwise Emai fills the
                                        ' same field.
                                        If Not UCase(Trim(Utilità.Nz(.Pec, "", True))) = String.Empty Then
                                            InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001009", Utilità.Nz(.Pec, "", True), 0)
                                        Else
                                            InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001009", Utilità.Nz(.Emai, "", True), 0)
                                        End If
                                        ' Dots are stripped: "12.34.56" is stored as "123456".
                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001010", Replace(Utilità.Nz(.Atti, "", True), ".", String.Empty), 0)

                                    End With

                                    ' DA001012 is written only when the second employer table has
                                    ' a non-empty value, and it is upper-cased.
                                    Dim datierog2 As GAnaErog2 = dbLAV.GAnaErog2s.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErog))
                                    If Not IsNothing(datierog2) Then
                                        With datierog2
                                            If Utilità.Nz(.Cfsubentrante, "", True) <> String.Empty Then
                                                InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, "DA001012", UCase(Utilità.Nz(.Cfsubentrante, "", True)), 0)
                                            End If
                                        End With
                                    End If

                                End If

                            End If

                            For Each riga As DatiImport In GruppoMod.ToList
                                i += 1

                                frmavanz.IncBar("P", 1, "Riga " & i)
                                With riga

                                    ' Rows are routed by section: ZZ rows become notes, DA rows
                                    ' are fields of module 1, and every other section, AU
                                    ' included, is written as a plain field.
                                    Select Case .Sezione
                                        Case "ZZ"
                                            ' Every ZZ row lands on the single DN001100 record,
                                            ' whatever its own field code.
                                            InserisciNoteCU(.CodErogante, CodFiscAppo, ModAppo, .Sezione & .Campo, .Valore, i)
                                        Case "DA"
                                            ' DA rows in modules other than 1 are dropped without
                                            ' a message.
                                            If ModAppo = 1 Then

                                                Select Case .Sezione & .Campo
                                                    Case "DA002002"
                                                        ' The surname and name feed every header value
                                                        ' below. They are reset per recipient, and module 1
                                                        ' is processed first, so the other modules get its
                                                        ' values. Example:
                                                        ' "ROSSI" and "MARIO" give "ROSSI MARIO".
                                                        CogAppo = .Valore
                                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, .Sezione & .Campo, .Valore, i)
                                                    Case "DA002003"
                                                        NomeAppo = .Valore
                                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, .Sezione & .Campo, .Valore, i)
                                                    Case Else
                                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, .Sezione & .Campo, .Valore, i)
                                                End Select

                                            End If

                                        Case Else 'DB, DN, DC, DF

                                            Select Case .Sezione & .Campo
                                                Case "DC001074", "DC001075"
                                                    ' Data
                                                    ' certificazoni sanitarie, anzianità spese sanitarie o attività educative, assistenziali e ricreative svolte nell'anno
                                                    If .Valore.Length >= 4 Then
                                                        ' Splits the first four characters into two pairs:
                                                        ' "0305" is stored as "03/05".
                                                        InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, .Sezione & .Campo, Mid(.Valore, 1, 2) & "/" & Mid(.Valore, 3, 2), i)
                                                    Else
                                                        Log.Error("Lunghezza campo " & .Sezione & .Campo & " non corretta")
                                                    End If

                                                Case Else
                                                    InserisciCampoCU(.CodErogante, CodFiscAppo, ModAppo, .Sezione & .Campo, .Valore, i)
                                            End Select

                                            ' Tsez is created once per module, so only a module
                                            ' with a DB, DC, DF or DN row gets a DB000000
                                            ' header.
                                            Select Case .Sezione
                                                Case "DB", "DC", "DF", "DN"
                                                    Tsez.LD = True
                                                Case "AU"
                                                    Tsez.AU = True
                                            End Select

                                    End Select

                                End With

                            Next

                            'Effettuo la insert della testata del modulo
                            If ModAppo = 1 Then
                                Dim mCU As ModCu = lMODCU.FirstOrDefault(Function(x) x.CodFisc.Equals(CodFiscAppo) And
                                          x.Campo.Equals("DA000000") And
                                          x.Modulo.Equals(ModAppo)
                                          )
                                If IsNothing(mCU) Then
                                    mCU = InsCampoCU(CodErog, CodFiscAppo, ModAppo, "DA000000", (CogAppo) & " " & (NomeAppo))
                                    lMODCUNew.Add(mCU)
                                Else
                                    mCU.Valore = (CogAppo) & " " & (NomeAppo)
                                End If
                            End If

                            ' Uses the surname and name kept from module 1, because those
                            ' variables are set only while module 1 rows are read.
                            If Tsez.LD Then
                                Dim mCU As ModCu = lMODCU.FirstOrDefault(Function(x) x.CodFisc.Equals(CodFiscAppo) And
                                          x.Campo.Equals("DB000000") And
                                          x.Modulo.Equals(ModAppo)
                                          )
                                If IsNothing(mCU) Then
                                    mCU = InsCampoCU(CodErog, CodFiscAppo, ModAppo, "DB000000", (CogAppo) & " " & (NomeAppo))
                                    lMODCUNew.Add(mCU)
                                Else
                                    mCU.Valore = (CogAppo) & " " & (NomeAppo)
                                End If
                            End If

                            If Tsez.AU Then
                                Dim mCU As ModCu = lMODCU.FirstOrDefault(Function(x) x.CodFisc.Equals(CodFiscAppo) And
                                          x.Campo.Equals("AU000000") And
                                          x.Modulo.Equals(ModAppo)
                                          )
                                If IsNothing(mCU) Then
                                    mCU = InsCampoCU(CodErog, CodFiscAppo, ModAppo, "AU000000", (CogAppo) & " " & (NomeAppo))
                                    lMODCUNew.Add(mCU)
                                Else
                                    mCU.Valore = (CogAppo) & " " & (NomeAppo)
                                End If
                            End If

                        Next
                        ' Inserts and deletions are applied together, and edits to records in
                        ' lMODCU are tracked by the context, so one SaveChanges writes the whole
                        ' recipient.
                        dbLAV.ModCus.AddRange(lMODCUNew)
                        dbLAV.ModCus.RemoveRange(lMODCUDel)
                        dbLAV.SaveChanges()
                        Log.Information("Importazione Percipiente " & CodFiscAppo & " completata")
                    Next


                End Using

            Next

            ' Shown only when every employer completed without an exception.
            Dim frmmsgbox As frmMsgBox = New frmMsgBox()
            frmmsgbox.Init("Importazione avvenuta con successo!", MsgBoxStyle.Information)

        Catch ex As Exception
            Log.Error("Errore " & ex.Message & " in ImportaDati")
            Utilità.StampaErr(0, ex.Message & " in ImportaDati")
        End Try

        ' Runs after an error too, so the progress window and the cursor are always restored.
        frmavanz.Close()
        frmavanz = Nothing
        Log.Information("Fine Importazione Dati Percipiente da File Excel")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Updates, queues or deletes one field for the current recipient. An existing record gets the
    ''' new value, or is queued for deletion when the value is empty. A new field is queued only
    ''' when not empty. A second new row for the same field is reported as a duplicate and returns
    ''' False. The import ignores the result and goes on.
    ''' </summary>
    Private Function InserisciCampoCU(CodErogante As Integer, CodFisc As String, Modulo As Integer, Campo As String, Valore As String, Riga As Integer) As Boolean
        Dim Ritorno As Boolean = True

        Dim Errore As String = ""

        Try
            ' lMODCU already holds only this year, employer and fiscal code, so in practice the
            ' match rests on module and field.
            Dim mCU As ModCu = lMODCU.FirstOrDefault(Function(x) x.Anno.Equals(GlobParametri.Anno) And
                             x.CodErogante.Equals(CodErogante) And
                             x.Modulo.Equals(Modulo) And
                             x.CodFisc.Equals(CodFisc) And
                             x.Campo.Equals(Campo)
                             )

            If Not IsNothing(mCU) Then
                If Valore <> String.Empty Then
                    mCU.Valore = Valore
                Else
                    lMODCUDel.Add(mCU)
                End If
            Else

            'Insert
                If IsNothing(lMODCUNew.FirstOrDefault(Function(x) x.Anno.Equals(GlobParametri.Anno) And
                              x.CodErogante.Equals(CodErogante) And
                              x.Modulo.Equals(Modulo) And
                              x.CodFisc.Equals(CodFisc) And
                              x.Campo.Equals(Campo)
                             )) Then
                    If Valore <> String.Empty Then lMODCUNew.Add(InsCampoCU(CodErogante, CodFisc, Modulo, Campo, Valore))
                Else
                    Errore = "Errore in Campo " & Campo & " - Valore: " & Valore & " - Riga: " & Riga & " - Campo duplicato"
                    Log.Error(Errore)
                    Utilità.StampaErr(0, Errore)
                    Ritorno = False
                End If
            End If
        Catch ex As Exception
            Ritorno = False
            Log.Error("Errore " & ex.Message & " in InserisciCampoCU su Campo " & Campo & " - Riga: " & Riga)
            Utilità.StampaErr(0, ex.Message & " in InserisciCampoCU su Campo " & Campo & " - Riga: " & Riga)
        End Try

        Return Ritorno
    End Function
    ''' <summary>
    ''' Gathers ZZ rows into the Note of the module's DN001100 record, joined with line breaks. With
    ''' no record yet, the first value opens a new one with an empty Valore. Later values append, so
    ''' rows "A" and "B" give "A", a line break, then "B".
    ''' </summary>
    Private Function InserisciNoteCU(CodErogante As Integer, CodFisc As String, Modulo As Integer, Campo As String, Valore As String, Riga As Integer) As Boolean
        Dim Ritorno As Boolean = True

        Try
            Dim mCU As ModCu = lMODCU.FirstOrDefault(Function(x) x.Anno.Equals(GlobParametri.Anno) And
                             x.CodErogante.Equals(CodErogante) And
                             x.Modulo.Equals(Modulo) And
                             x.CodFisc.Equals(CodFisc) And
                             x.Campo.Equals("DN001100")
                             )

            If Not IsNothing(mCU) Then
                If Valore <> String.Empty Then
                    ' Appends to the stored note, so importing the same note again adds it a
                    ' second time.
                    mCU.Note = mCU.Note & vbCrLf & Valore
                Else
                    ' An empty note row deletes the whole existing DN001100 record, not just its
                    ' note.
                    lMODCUDel.Add(mCU)
                End If
            Else
                Dim mCU2 As ModCu = lMODCUNew.FirstOrDefault(Function(x) x.Anno.Equals(GlobParametri.Anno) And
                                 x.CodErogante.Equals(CodErogante) And
                                 x.Modulo.Equals(Modulo) And
                                 x.CodFisc.Equals(CodFisc) And
                                 x.Campo.Equals("DN001100")
                                 )
                If Not IsNothing(mCU2) Then
                    If Valore <> String.Empty Then mCU2.Note = mCU2.Note & vbCrLf & Valore
                Else
                    If Valore <> String.Empty Then lMODCUNew.Add(InsCampoCU(CodErogante, CodFisc, Modulo, "DN001100", String.Empty, Valore))
                End If
            End If
        Catch ex As Exception
            Ritorno = False
            Log.Error("Errore " & ex.Message & " in InserisciNoteCU - Riga: " & Riga)
            Utilità.StampaErr(0, ex.Message & " in InserisciNoteCU - Riga: " & Riga)
        End Try

        Return Ritorno

    End Function
    ''' <summary>
    ''' Builds an unsaved record for the current year with fixed Bis, Tipo and Importa values. The
    ''' callers decide whether it is added to lMODCUNew.
    ''' </summary>
    Private Function InsCampoCU(CodErogante As Integer, CodFisc As String, Modulo As Integer, Campo As String, Valore As String, Optional Note As String = "") As ModCu
        'Inserisce un campo nell'FRM (modulo x)

        Dim CampoCU As New ModCu
        Try
            With CampoCU
                .Anno = GlobParametri.Anno

                .CodErogante = CodErogante
                .Modulo = Modulo
                .Campo = Campo
                .Bis = 0
                .Tipo = "C"
                .CodFisc = CodFisc
                .Valore = Valore
                ' Note is assigned only when given, so otherwise the entity keeps its default.
                If Note <> String.Empty Then .Note = Note
                .Importa = True

            End With

        Catch ex As Exception
            Log.Error("Errore " & ex.Message & " in InsCampoCU")
            Utilità.StampaErr(0, ex.Message & " in InsCampoCU")
        End Try

        Return CampoCU
    End Function

End Class
