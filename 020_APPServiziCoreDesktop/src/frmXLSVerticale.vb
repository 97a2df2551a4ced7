' Imports spreadsheet rows of employer code, recipient code, DP code and value into the recipient
' tables through Entity Framework Core. Choosing a file loads the first sheet into lDatiImport and
' shows it in Grid1. The Import button then runs ImportaDati, which groups the rows by employer
' and then by recipient. For each employer it loads that employer's recipient, address, text-DP
' and numeric-DP rows into form fields. Each row is sent by its DP-code range to a property setter
' or to InserisciTestiDP/InserisciNumDP, which fill pending insert and delete lists, and one
' SaveChanges per employer writes everything. The two check boxes decide whether missing employers
' are created and whether recipients are reset before their rows are applied.
Imports MelviTro
Imports SyriVio
Imports SyriVio.Models
Imports C1.Win.FlexGrid
Imports QuaneLix
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports Serilog
Imports System.Text.RegularExpressions

Public Class frmXLSVerticale
    ''' <summary>
    ''' Rows read from the spreadsheet, in file order. CaricaExcelInLista fills this list and
    ''' ImportaDati reads it; Pulsantiera_TastoPremuto refuses to start the import while it is
    ''' empty.
    ''' </summary>
    Private lDatiImport As New List(Of DatiImport)
    ''' <summary>
    ''' Per-employer caches. lTestiDP and lNumDP hold the text and numeric DP rows loaded from the
    ''' context, and the New/Del lists collect entities to add or remove at that employer's
    ''' SaveChanges. ImportaDati reloads or clears all of them at the start of each employer, so
    ''' InserisciTestiDP and InserisciNumDP must only run after that setup.
    ''' </summary>
    Private lTestiDP As New List(Of ZTestiDpPer)
    Private lTestiDPNew As New List(Of ZTestiDpPer)
    Private lTestiDPDel As New List(Of ZTestiDpPer)
    Private lNumDP As New List(Of ZNumDpPer)
    Private lNumDPNew As New List(Of ZNumDpPer)
    Private lNumDPDel As New List(Of ZNumDpPer)
    ''' <summary>
    ''' Recipient, address and family rows loaded for the current employer; the matching New lists
    ''' gather rows created during this import. Loaded rows are tracked by the context, so
    ''' SaveChanges writes property changes made to them without adding them again.
    ''' </summary>
    Private lAnaDP As List(Of ZAnaDp)
    Private lAnaDPNew As New List(Of ZAnaDp)
    Private lResidenza As List(Of ZAnaIndirizzi)
    Private lResidenzaNew As New List(Of ZAnaIndirizzi)
    Private lFamiliari As List(Of ZAnaFami)
    Private lFamiliariNew As New List(Of ZAnaFami)

    ''' <summary>
    ''' Accepts only dd/mm/yyyy with a two-digit day 01-31, a two-digit month 01-12 and a year
    ''' 0000-2100. It checks digits, not calendar validity, so 31/02/2020 passes while 1/2/2020 or
    ''' 2020-02-01 fails.
    ''' </summary>
    Private Const RegExDate As String = "^(0[1-9]|[12][0-9]|3[01])/(0[1-9]|1[0-2])/([0-1][0-9]{3}|20[0-9]{2}|2100)$"
    ''' <summary>
    ''' Column indexes of Grid1. The sizing loop in CaricaExcelInLista runs from NRecord to Valore,
    ''' so a new column must go at the end of the range or the loop bounds must change.
    ''' </summary>
    Private Enum EColonne
        NRecord = 0
        CodErogante = 1
        CodPercipiente = 2
        CodDP = 3
        Valore = 4
    End Enum
    ''' <summary>
    ''' One spreadsheet row. Valore stays a string and is checked against its DP type only during
    ''' ImportaDati.
    ''' </summary>
    Private Class DatiImport
        Public CodErogante As Integer
        Public CodDipendente As Integer
        Public CodDP As Integer
        Public Valore As String
    End Class
#Region "Form"
    Private Sub frmXLSVerticale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim lButton As List(Of clsButtonProperty)
            ' Button ids 1 and 2 are the values that Pulsantiera_TastoPremuto switches on.
            lButton = New List(Of clsButtonProperty) From {
                                New clsButtonProperty(1, "Importa", 5, Nothing, "Importa", "Importa tracciato"),
                                New clsButtonProperty(2, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra")
                            }
            Pulsantiera.Configura(lButton, 112, 0, 51)
            RibbonLabel1.Text = "Utente: " & GlobParametri.Utente.Username & " - Server: " & GlobParametri.SVR & " - Database: " & GlobParametri.DBLAV
            Dim x As New clsToolTip
            x.SetToolTip(chkInizializzaPerc, "Inizializzazione percipienti" & "#" & "Se selezionato, tutti i dati dei percipienti da importare vengono eliminati prima dell'importazione." & "§" & "Se non selezionato i dati dei percipienti vengono inseriti o aggiornati con quelli presenti nel file Excel." & "§" & "Eventuali dati già presenti non oggetto di importazione, vengono lasciati inalterati.")
            x.SetToolTip(chkCreaEroganti, "Creazione automatica eroganti" & "#" & "Crea automaticamente gli eroganti se non già presenti in anagrafica" & "§" & "duplicando le tabelle generali partendo dalla ditta base.")
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & vbCrLf & "in frmXLSVerticale_Load of frmXLSVerticale")
        End Try
    End Sub
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                ' An empty list also covers a file that failed to parse, because
                ' CaricaExcelInLista empties the list on any error.
                If lDatiImport.Any Then
                    ImportaDati()
                Else
                    APWUtilityCore.Utilità.StampaErr(0, "Non ci sono dati da importare!")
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
            If .ShowDialog() = DialogResult.OK Then
                txtPercorso.Text = .FileName
            End If
        End With
        ' The file is loaded even when the dialog is cancelled, so the path already in txtPercorso
        ' is read again. An empty or invalid path ends in the error message from
        ' CaricaExcelInLista.
        CaricaExcelInLista()
    End Sub
#End Region
    Private Sub CaricaExcelInLista()
        Me.Cursor = Cursors.WaitCursor
        ' Both the list and the grid are emptied first, so a failed load leaves nothing importable
        ' behind.
        lDatiImport.Clear()
        Me.Grid1.Clear()
        Try
            ' Only the first table of the returned DataSet is read, and each of its rows becomes
            ' one DatiImport.
            Dim ds As DataSet = (New clsExcel).ApriExcel(txtPercorso.Text, True)
            Dim n As Integer = 0
            For Each r As DataRow In ds.Tables(0).Rows
                ' Cells are converted to Integer by position: employer, recipient, DP, value. A
                ' non-numeric code throws, and lDatiImport is emptied so that a partial file
                ' cannot be imported.
                Dim x As New DatiImport With {
                    .CodErogante = r.Item(0),
                    .CodDipendente = r.Item(1),
                    .CodDP = r.Item(2),
                    .Valore = APWUtilityCore.Utilità.Nz(r.Item(3), "", True)
                }
                lDatiImport.Add(x)
                n += 1
                ' Cells are tab-separated in EColonne order. n gives the 1-based position shown in
                ' the Riga column.
                Me.Grid1.AddItem(n & vbTab & x.CodErogante & vbTab & x.CodDipendente & vbTab & x.CodDP & vbTab & x.Valore)
            Next
            ds = Nothing
            ' Header texts go into row 0 after the data rows are added, and each column is then
            ' sized to its content.
            With Me.Grid1
                .Item(0, EColonne.NRecord) = "Riga"
                .Item(0, EColonne.CodErogante) = "Cod. Erogante"
                .Item(0, EColonne.CodPercipiente) = "Cod. Percip."
                .Item(0, EColonne.CodDP) = "DP"
                .Item(0, EColonne.Valore) = "Valore"
                For Col As EColonne = EColonne.NRecord To EColonne.Valore
                    .AutoSizeCol(Col)
                Next
            End With
        Catch ex As Exception
            lDatiImport.Clear()
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & " in CaricaExcelInLista")
        End Try
        ' Reached on both success and error, because the catch does not rethrow.
        Me.Cursor = Cursors.Default
    End Sub
#Region "Importazione"
    ''' <summary>
    ''' Applies lDatiImport to the database one employer at a time. Each employer gets its own
    ''' context and its own SaveChanges, so employers saved before an exception stay written, while
    ''' the failing employer and those after it are not. The success box appears only when the loop
    ''' ends without an exception.
    ''' </summary>
    Private Sub ImportaDati()
        Dim CodErogante As Integer = 0
        Dim CodDipendente As Integer = 0
        Dim dbAna As New clsAnagraficaErogante(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)
        Dim dbAP As New clsAnagraficaPercipiente(GlobParametri.ConnStrings.Lav, GlobParametri.Utente.Username)
        ' Counter for the progress bar and log messages. It starts at 1 and is incremented before
        ' each row, so the first processed row is reported as 2. It follows group order, not the
        ' grid's Riga column: with employers 5, 7, 5 in file order, the third file row is
        ' processed second.
        Dim n As Integer = 1
        Dim Avanzamento As New frmAvanzamento

        Me.Cursor = Cursors.WaitCursor
        Log.Information("Inizio Importazione Dati Percipiente da File Excel")
        Try
            Avanzamento.Init(My.Resources.Splash, Nothing, lDatiImport.Count, 5, 0, "Importazione dati da Excel")

            ' GroupBy keeps keys in order of first appearance and keeps the rows inside each group
            ' in file order.
            Dim groupedData = lDatiImport _
              .GroupBy(Function(x) x.CodErogante) _
              .ToList()

            For Each gCodErogante In groupedData
                Using db As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                    CodErogante = gCodErogante.Key
                    ' When automatic creation is selected, the employer is created before its
                    ' tables are read; otherwise an unknown employer is logged and its rows skipped.
                    If Not dbAna.TestaEsistenzaErogante(CodErogante) Then
                        If chkCreaEroganti.Checked Then
                            dbAna.CreaErogante(CodErogante, 0, String.Empty, db)
                        Else
                            Log.Error(String.Format("Erogante: {0} non presente in anagrafica - righe non importate", CodErogante))
                            ' Continue For leaves the Using block, so this context is disposed
                            ' before the next employer starts.
                            Continue For
                        End If
                    End If
                    Log.Information("Inizio Importazione Erogante n." & CodErogante)
                    ' DP is late-bound. CercaDP returns a TCampiDP whose Campo names the entity
                    ' property for a code and whose Tipo is tested below; a Campo of Nothing marks
                    ' a code with no mapping, and such rows are logged.
                    Dim DP As Object = New ClsCampiDP(CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen)
                    ' The caches are reloaded per employer because the insert methods search them
                    ' by employer, recipient and DP code. The pending lists are cleared so that
                    ' nothing queued for the previous employer is applied again.
                    lNumDP = db.ZNumDpPers.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList
                    lTestiDP = db.ZTestiDpPers.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList
                    lAnaDPNew.Clear()
                    lNumDPDel.Clear()
                    lNumDPNew.Clear()
                    lTestiDPDel.Clear()
                    lTestiDPNew.Clear()
                    lResidenzaNew.Clear()
                    lFamiliariNew.Clear()
                    lAnaDP = db.ZAnaDps.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList
                    lResidenza = db.ZAnaIndirizzis.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList
                    lFamiliari = db.ZAnaFamis.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList

                    Dim GRecord As List(Of DatiImport) = gCodErogante.ToList
                    Dim groupedDataNew = GRecord _
                                            .GroupBy(Function(x) x.CodDipendente) _
                                            .ToList()
                    For Each gCodDipendente In groupedDataNew
                        CodDipendente = gCodDipendente.Key
                        ' With initialisation selected, InizializzaPercipiente runs on this
                        ' context, and the recipient's rows are dropped from the caches. Rows that
                        ' follow then create new recipient, text and numeric entities instead of
                        ' updating the loaded ones. Removing entities from these lists does not
                        ' detach them from the context.
                        If chkInizializzaPerc.Checked Then
                            dbAP.InizializzaPercipiente(CodErogante, gCodDipendente.Key, db)
                            Dim zap = lAnaDP.FirstOrDefault(Function(x) x.CodDipendente.Equals(CodDipendente))
                            If Not IsNothing(zap) Then lAnaDP.Remove(zap)
                            Dim xNum As List(Of ZNumDpPer) = lNumDP.Where(Function(x) x.CodDipendente.Equals(CodDipendente)).ToList
                            If xNum.Any Then lNumDP.RemoveAll(Function(y) xNum.Contains(y))
                            Dim xx = lTestiDP.Where(Function(x) x.CodDipendente.Equals(CodDipendente))
                            If xx.Any Then lTestiDP.RemoveAll(Function(y) xx.Contains(y))
                        End If

                        ' An existing recipient is reused; otherwise CreaPercipiente builds one
                        ' that is inserted at save time. Codes 1-100 and 10001-10200 set fields on
                        ' this object.
                        Dim AnaDP = lAnaDP.FirstOrDefault(Function(x) x.CodDipendente.Equals(CodDipendente))
                        If IsNothing(AnaDP) Then
                            AnaDP = dbAP.CreaPercipiente(CodErogante, CodDipendente)
                            lAnaDPNew.Add(AnaDP)
                        End If
                        Log.Information("Inizio Importazione Percipiente n." & CodDipendente)
                        For Each Riga In gCodDipendente.ToList
                            n += 1
                            Avanzamento.IncBar("P", 1, "Riga " & n, "")

                            With Riga
                                ' VB names are not case-sensitive, so .CodDp here is the CodDP
                                ' field of DatiImport.
                                If IsNumeric(.CodDp) Then
                                    ' Code ranges: 1-100 and 10001-10200 go to the recipient
                                    ' record, 10201-10300 to the address, 101-250 to text values,
                                    ' 251-300 to dates, 301-2000 to numbers, 2001-4000 follow the
                                    ' DP type, and 4001-10000, 0 and below, and 10301 and above
                                    ' are logged.
                                    Select Case .CodDp
                                        Case Is < 10301  '<---- ******       Fine Dati Percipienti
                                            If .CodDp >= 10201 Then '<---- Residenza *********************************************************************************************************
                                                Dim DPiden As ClsCampiDP.TCampiDP = DP.CercaDP(.CodDp)
                                                If Not IsNothing(DPiden.Campo) Then
                                                    ' Lookup order is the loaded address, then an
                                                    ' address already created for this recipient in this
                                                    ' run, then a new one. All address codes of one
                                                    ' recipient therefore fill a single address entity.
                                                    Dim Residenza = lResidenza.FirstOrDefault(Function(x) x.CodDipendente.Equals(CodDipendente))
                                                    If IsNothing(Residenza) Then
                                                        Residenza = lResidenzaNew.FirstOrDefault(Function(x) x.CodDipendente.Equals(CodDipendente))
                                                        If IsNothing(Residenza) Then
                                                            Residenza = dbAP.CreaIndirizzo(CodErogante, CodDipendente)
                                                            lResidenzaNew.Add(Residenza)
                                                        End If
                                                    End If
                                                    QuaneLix.Database.SetPropertyValue(Residenza, DPiden.Campo, .Valore)
                                                Else
                                                    Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - DP({3}) non gestito", n, .CodErogante, .CodDipendente, .CodDP))
                                                End If
                                            ElseIf .CodDp >= 10001 Then 'Fine Anagrafica Percipiente +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                                                '<---- ++++++        Anagrafica Percipienti
                                                Dim DPiden As ClsCampiDP.TCampiDP = DP.CercaDP(.CodDp)
                                                If Not IsNothing(DPiden.Campo) Then
                                                    QuaneLix.Database.SetPropertyValue(AnaDP, DPiden.Campo, .Valore)
                                                Else
                                                    Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - DP({3}) non gestito", n, .CodErogante, .CodDipendente, .CodDP))
                                                End If

                                            ElseIf .CodDp > 4000 Then '****     Dati imprese
                                                Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - DP({3}) non gestito", n, .CodErogante, .CodDipendente, .CodDP))
                                            ElseIf .CodDp > 2000 Then ' Titoli di studio e Lingue
                                                ' For codes 2001-4000 the DP type picks the storage:
                                                ' C is stored as text without checks, D as text
                                                ' after the date pattern, and N as a number after
                                                ' IsNumeric. Any other type leaves the row unsaved
                                                ' and writes no log entry.
                                                Select Case CType(DP.CercaDP(.CodDp), ClsCampiDP.TCampiDP).Tipo
                                                    Case "C" 'Testo
                                                        InserisciTestiDP(.CodErogante, .CodDipendente, .CodDp, .Valore)
                                                    Case "D" 'Data
                                                        If Regex.IsMatch(.Valore, RegExDate) Then
                                                            InserisciTestiDP(.CodErogante, .CodDipendente, .CodDp, .Valore)
                                                        Else
                                                            Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - Errore in formato data del DP({3})", n, .CodErogante, .CodDipendente, .CodDp))
                                                        End If
                                                    Case "N" 'Numero
                                                        If IsNumeric(.Valore) Then
                                                            InserisciNumDP(.CodErogante, .CodDipendente, .CodDp, .Valore)
                                                        Else
                                                            Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - Errore in formato numero del DP({3})", n, .CodErogante, .CodDipendente, .CodDp))
                                                        End If
                                                End Select
                                            ' Example: code 350 with value "12" passes IsNumeric
                                            ' and goes to InserisciNumDP, while "abc" is only
                                            ' logged.
                                            ElseIf .CodDp >= 301 Then 'Coefficienti       ***
                                                If IsNumeric(.Valore) Then
                                                    InserisciNumDP(.CodErogante, .CodDipendente, .CodDp, .Valore)
                                                Else
                                                    Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - Errore in formato numero del DP({3})", n, .CodErogante, .CodDipendente, .CodDp))
                                                End If
                                            ElseIf .CodDp >= 251 Then 'Date ricorrenti     **
                                                ' A date that fails the pattern, such as 2020-01-05,
                                                ' is logged and not stored. Dates that pass are kept
                                                ' as text.
                                                If Regex.IsMatch(.Valore, RegExDate) Then
                                                    InserisciTestiDP(.CodErogante, .CodDipendente, .CodDp, .Valore)
                                                Else
                                                    Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - Errore in formato data del DP({3})", n, .CodErogante, .CodDipendente, .CodDp))
                                                End If
                                            ElseIf .CodDp >= 101 Then 'Indicizzati         **
                                                InserisciTestiDP(.CodErogante, .CodDipendente, .CodDp, .Valore)
                                            ElseIf .CodDp >= 1 Then  'Fissi              ***                '<---- Dati sempre presenti ---
                                                Dim DPiden As ClsCampiDP.TCampiDP = DP.CercaDP(.CodDp)
                                                If Not IsNothing(DPiden.Campo) Then
                                                    QuaneLix.Database.SetPropertyValue(AnaDP, DPiden.Campo, .Valore)
                                                Else
                                                    Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - DP({3}) non gestito", n, .CodErogante, .CodDipendente, .CodDp))
                                                End If
                                            Else
                                                Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - DP({3}) non gestito", n, .CodErogante, .CodDipendente, .CodDp))
                                            End If

                                        Case Else
                                            Log.Error(String.Format("Riga: {0} - Erogante: {1} - Percipiente {2} - DP({3}) non gestito", n, .CodErogante, .CodDipendente, .CodDp))
                                    End Select
                                End If
                            End With
                        Next
                    Next
                    ' The pending lists are applied only here: inserts for new recipients,
                    ' addresses and DP rows, and removals for DP rows the file emptied.
                    ' SaveChanges also writes the changes made to tracked loaded entities.
                    db.ZAnaDps.AddRange(lAnaDPNew)
                    db.ZAnaIndirizzis.AddRange(lResidenzaNew)
                    db.ZTestiDpPers.AddRange(lTestiDPNew)
                    db.ZTestiDpPers.RemoveRange(lTestiDPDel)
                    db.ZNumDpPers.AddRange(lNumDPNew)
                    db.ZNumDpPers.RemoveRange(lNumDPDel)
                    db.SaveChanges()
                End Using
            Next

            ' Shown after all employers were processed, including those skipped as unknown, which
            ' appear only in the log.
            Dim msg As New frmMsgBox
            msg.Init("Importazione avvenuta con successo!", MsgBoxStyle.Information)
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & " in ImportaDati")

        End Try
        ' Runs after success or error, closing the progress window and restoring the cursor.
        Avanzamento.Close()
        Avanzamento = Nothing
        Log.Information("Fine Importazione Dati Percipiente da File Excel")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Looks for the row only in lTestiDP. A non-empty value updates the loaded entity, and an
    ''' empty one queues it for removal. With no match, a non-empty value queues a new entity, and
    ''' an empty one is ignored. lTestiDPNew is not searched, so two file rows with the same codes
    ''' and no stored row both queue an insert.
    ''' </summary>
    Private Sub InserisciTestiDP(CodErogante As Integer, CodDipendente As Integer, CodDP As Integer, Valore As String)
        Try
            Dim xTest As ZTestiDpPer = lTestiDP.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodDipendente) And x.CodDp.Equals(CodDP))
            If Not IsNothing(xTest) Then
                If Valore <> String.Empty Then
                    xTest.ValoreDp = Valore
                Else
                    lTestiDPDel.Add(xTest)
                End If
            Else
                If Valore <> String.Empty Then
                    lTestiDPNew.Add(InsDPTesto(CodErogante, CodDipendente, CodDP, Valore))
                End If
            End If
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & " in InserisciDP (Testo)")
        End Try
    End Sub
    ''' <summary>
    ''' Follows the pattern of InserisciTestiDP, with zero in place of empty. Valore is compared
    ''' with 0 as a number, so "0" or "0.00" deletes a stored row or skips a new one. Any other
    ''' numeric text is converted to Double when assigned or passed to InsDPNum; callers check
    ''' IsNumeric first.
    ''' </summary>
    Private Sub InserisciNumDP(CodErogante As Integer, CodDipendente As Integer, CodDP As Integer, Valore As String)
        Try
            Dim xTest As ZNumDpPer = lNumDP.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodDipendente) And x.CodDp.Equals(CodDP))
            If Not IsNothing(xTest) Then
                If Valore <> 0 Then
                    xTest.ValoreDp = Valore
                Else
                    lNumDPDel.Add(xTest)
                End If
            Else
                If Valore <> 0 Then
                    lNumDPNew.Add(InsDPNum(CodErogante, CodDipendente, CodDP, Valore))
                End If
            End If
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & " in InserisciDP (Numero)")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Builds a detached entity. It reaches the database only through lTestiDPNew and the AddRange
    ''' in ImportaDati.
    ''' </summary>
    Private Function InsDPTesto(CodErogante As Integer, CodDipendente As Integer, CodDP As Integer, Valore As String) As ZTestiDpPer
        Dim xx As New ZTestiDpPer
        Try
            xx.CodErogante = CodErogante
            xx.CodDipendente = CodDipendente
            xx.CodDp = CodDP
            xx.ValoreDp = Valore
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & " in InsDPTesto")
        End Try
        Return xx
    End Function

    ''' <summary>
    ''' Numeric counterpart of InsDPTesto. Valore arrives as the row's string and is converted to
    ''' Double at the call.
    ''' </summary>
    Private Function InsDPNum(CodErogante As Integer, CodDipendente As Integer, CodDP As Integer, Valore As Double) As ZNumDpPer
        Dim xx As New ZNumDpPer
        Try
            xx.CodErogante = CodErogante
            xx.CodDipendente = CodDipendente
            xx.CodDp = CodDP
            xx.ValoreDp = Valore
        Catch ex As Exception
            APWUtilityCore.Utilità.StampaErr(0, ex.Message & " in InsDPNum")
        End Try
        Return xx
    End Function
End Class
