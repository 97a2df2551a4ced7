' Edits the master data of one erogante, read from and written back as two entity records. Init
' stores the caller's parameters in Parametri and then shows the form, so Parametri is filled
' before Load reads it. Load sets up the buttons and combo lists, then CaricaDati fills ListaDati,
' binds it to the controls and applies the fiscal-code checks. The button bar routes save, close,
' new, delete and duplicate. New, delete and duplicate refresh the caller's selector control. The
' window can be closed only after allowClose has been set.
Imports ClosedXML
Imports System.IO
Imports QUARETROEntity.Models
Imports FeniceUCCore

Partial Public Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form


    ' ==========================================================================
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Chiudo la finestra consentendo il Close solo dopo aver 
        ' impostato la variabile allowClose a True.
        If Not allowClose Then
            ' Every close request is cancelled while allowClose is False, including the window's
            ' close box. In this file, allowClose is set only by the Chiudi button, just before it
            ' calls Close.
            e.Cancel = True
        End If
    End Sub
    ' ==========================================================================
    Public Sub Init(ByVal CodErogante As Integer, ByVal ConnStringLav As String, ByVal ConnStringGen As String,
                    ByVal ConnStringArch As String, ByVal IDUtente As Integer, ByVal cls_Abilitazioni As clsAbilitazioni,
                    ByVal NomeUtente As String, ByVal VersioneAPP As String, Optional APPEsterna As Boolean = False,
                    Optional ByVal Dialog As Boolean = False, Optional ByVal DescrErogante As String = "",
                    Optional LivelloUtente As Integer = 0, Optional ByVal Parent As Form = Nothing,
                    Optional ByRef SelErog As ucSelErog = Nothing)

        ' These values must be stored before Show or ShowDialog, because showing the form runs
        ' Frm_Load, which reads DescrErogante, the connection strings and cls_Abilitazioni from
        ' Parametri.
        With Parametri
            .CodErogante = CodErogante
            .ConnStringLav = ConnStringLav
            .ConnStringGen = ConnStringGen
            .ConnStringArch = ConnStringArch
            .IDUtente = IDUtente
            .APPEsterna = APPEsterna
            .DescrErogante = DescrErogante
            .LivelloUtente = LivelloUtente
            .NomeUtente = NomeUtente
            .VersioneAPP = VersioneAPP
            .Parent = Parent
            .cls_Abilitazioni = cls_Abilitazioni
            .SelErog = SelErog
        End With
        ' With Dialog True, ShowDialog blocks, so Init returns only after the form has closed.
        ' Otherwise Show returns at once and the caller continues while the form stays open.
        If Dialog Then : Me.ShowDialog()
        Else : Me.Show()
        End If
    End Sub
    ' ==========================================================================
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With the default empty DescrErogante, the title ends right after the colon.
        Me.Text = String.Format("Dati generali - Erogante: {0}", Parametri.DescrErogante)
        Me.WindowState = FormWindowState.Maximized
        Me.ShowIcon = False

        With Pulsantiera
            ' The first numbers, 1 to 5, are the values that Pulsantiera_TastoPremuto receives in
            ' its Select Case. Renumbering a button here means updating that handler too.
            .Configura(
                         New List(Of clsButtonProperty) From
                         {
                            New clsButtonProperty(1, "Conferma", 5, Nothing, "Conferma", "Salva le modifiche effettuate"),
                            New clsButtonProperty(2, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra"),
                            New clsButtonProperty(3, "Nuovo", 5, Nothing, "Nuovo", "Crea un nuovo erogante"),
                            New clsButtonProperty(4, "Elimina", 5, Nothing, "Elimina", "Elimina l'erogante selezionato"),
                            New clsButtonProperty(5, "Duplica", 5, Nothing, "Duplica", "Duplica l'erogante selezionato")
                         }, 91, 0, 51)
        End With

        ' These are fixed literals shown only as label text. String.Format uses the current
        ' culture, so the decimal separator depends on the machine's regional settings.
        lblCoeff1.Text = String.Format("(coefficiente {0})", 0.00670548)
        lblCoeff2.Text = String.Format("(coefficiente {0})", 0.01363699)
        lblCoeff3.Text = String.Format("(coefficiente {0})", 0.02056849)

        ' All three login buttons are handled by one method below, which picks the email field
        ' from the name of the button that was pressed.
        btnGestioneLogin.Init("Gestione Login", 5, Nothing, "Login#Genera o modifica la login per il servizio email", 95, 23)
        btnGestioneLogin2.Init("Gestione Login", 5, Nothing, "Login#Genera o modifica la login per il servizio email", 95, 23)
        btnGestioneLogin3.Init("Gestione Login", 5, Nothing, "Login#Genera o modifica la login per il servizio email", 95, 23)
        btnGestioneCrediti.Init("Gestione Crediti", 5, Nothing, "Gestione Crediti#Apre la finestra di Gestione Crediti F24", 105, 23)
        btnForza.Init("Forza", 5, Nothing, "Forza#Forza data e versione duplicazione automatica", 95, 23)
        ' Button1 to Button3 copy one group of fields onto another after a confirmation, in the
        ' handlers further down.
        Button1.Init("...", 5, Nothing, "Duplica#Partita IVA come Codice Fiscale", 23, 23)
        Button2.Init("...", 5, Nothing, "Duplica#Sede Fiscale come Sede Operativa", 23, 23)
        Button3.Init("...", 5, Nothing, "Duplica#Sede Legale come Sede Fiscale", 23, 23)

        ' The combo lists must be filled before CaricaDati, which assigns their data sources and
        ' selected values.
        Call InizializzaComboBox()
        ' Only the panel's visibility depends on the permission. CaricaDati still loads the logo
        ' into PictureBox1 either way.
        Me.PanelLogo.Visible = UtenteAbilitato(Parametri.cls_Abilitazioni.LogoCedolinoAzienda, False)

        '-----------------------------
        ' Inizializzo i valori
        '-----------------------------
        Call CaricaDati()
    End Sub
    ' ==========================================================================
    Private Sub InizializzaComboBox()
        ' Inizializzazione delle combo box

        CBCausSantoPatrono.Init(Parametri.ConnStringLav, Parametri.CodErogante)
        ' Most combos read fixed lists from ConnStringGen. CBCausSantoPatrono, CBn19 and CBn20
        ' also take the erogante code, so their contents depend on which erogante is open.
        CBSediINPS.Init(Parametri.ConnStringGen)
        CBSfsr.Init(Parametri.ConnStringGen, "cmbFondoSolidarieta")
        CBTipoFondo.Init(Parametri.ConnStringGen, "cmbTipoFondo")
        CBInquadramentoPrev.Init(Parametri.ConnStringGen, "cmbInquadramentoPrev")
        CBStato.Init(Parametri.ConnStringGen)
        CBNatGiu.Init(Parametri.ConnStringGen)
        CBSituaz.Init(Parametri.ConnStringGen)
        ' Three combos reuse the same cmbSiNo list, each as a separate Init call.
        CBRateaz.Init(Parametri.ConnStringGen, "cmbSiNo")
        CBIncludi1031.Init(Parametri.ConnStringGen, "cmbSiNo")
        CBRequisiti296.Init(Parametri.ConnStringGen, "cmbSiNo")
        CBTrattContr.Init(Parametri.ConnStringGen, "cmbHaNonHa", "Descrizione", 0)
        CBUniEMENS.Init(Parametri.ConnStringGen, "cmbSiNo", "Descrizione", 0)
        CBCodCar.Init(Parametri.ConnStringGen)
        CBCodContr.Init(Parametri.ConnStringGen)
        CBTipoPagamento.Init(Parametri.ConnStringGen, "cmbTipoPagamento", "Descrizione", 0)
        CBTipoTracciato.Init(Parametri.ConnStringGen, "cmbTipoTracciato", "Descrizione", 0)
        CBn19.Init(Parametri.ConnStringLav, Parametri.CodErogante)
        CBn20.Init(Parametri.ConnStringLav, Parametri.CodErogante)
    End Sub
    ' ==========================================================================
    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' Each Case value matches a button number configured in Frm_Load.
        Select Case Tasto
            Case 1 ' Salva 
                Call SalvaDati()
            Case 2 ' Chiudi
                ' The flag must be set before Close, otherwise FormClosing cancels the close.
                ' FormChiusa is raised after the Close call.
                allowClose = True
                Me.Close()
                RaiseEvent FormChiusa()
            Case 3 ' Crea Nuovo Erogante
                ' Parametri.CodErogante is not changed here, so this form keeps showing the
                ' previous record. The new code is passed only to the selector after its list has
                ' been reloaded.
                Dim ErogClass As New clsAnagraficaErogante(Parametri.ConnStringLav, Parametri.NomeUtente)
                Dim CodErogante As Integer = ErogClass.NuovoErogante(Parametri.VersioneAPP, Parametri.ConnStringGen, Parametri.IDUtente)
                Parametri.SelErog.CaricaDati(Parametri.ConnStringLav, Parametri.ConnStringGen, Parametri.IDUtente)
                Parametri.SelErog.EroganteSelezionato = CodErogante
            Case 4
                Dim ErogClass As New clsAnagraficaErogante(Parametri.ConnStringLav, Parametri.NomeUtente)
                ' The current erogante is deleted, the selector list is reloaded, and selection
                ' moves to code 1. This form's fields still hold the deleted record's data.
                ErogClass.EliminaErogante(Parametri.CodErogante, Parametri.VersioneAPP, Parametri.ConnStringGen, Parametri.IDUtente)
                Parametri.SelErog.CaricaDati(Parametri.ConnStringLav, Parametri.ConnStringGen, Parametri.IDUtente)
                Parametri.SelErog.EroganteSelezionato = 1
            Case 5
                Dim ErogClass As New clsAnagraficaErogante(Parametri.ConnStringLav, Parametri.NomeUtente)
                ' DuplicaErogante returns the new code, which is selected in the reloaded selector
                ' in the same way as for a new erogante.
                Dim CodErogante As Integer = ErogClass.DuplicaErogante(Parametri.CodErogante, Parametri.VersioneAPP, Parametri.ConnStringGen, Parametri.IDUtente)
                Parametri.SelErog.CaricaDati(Parametri.ConnStringLav, Parametri.ConnStringGen, Parametri.IDUtente)
                Parametri.SelErog.EroganteSelezionato = CodErogante
        End Select
    End Sub
    ' ==========================================================================
    Sub CaricaDati()
        Try
            ' Both records are loaded with the same erogante code and connection string.
            Dim ASG As GAnaErog = cTD.CaricaAnagrafica(Parametri.CodErogante, Parametri.ConnStringLav)
            Dim ASG2 As GAnaErog2 = cTD.CaricaAnagrafica2(Parametri.CodErogante, Parametri.ConnStringLav)

            ' The order matters. Index 0 is the GAnaErog record and index 1 is the GAnaErog2
            ' record. The logo code below and SalvaDati rely on these positions.
            ListaDati = New List(Of Object) From {ASG, ASG2}
            ' SalvaDati later saves these same ListaDati objects and copies nothing back from the
            ' controls in this file, so edits reach the database through these bound objects.
            cGestInput.CaricaDatiControlli(ListaDati, Me)

            ' The last argument differs by list: the text "False" for the yes/no-style combos, the
            ' text "0", the integer 0, or an empty string. It should stay consistent with each
            ' combo's list.
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBRateaz, "False")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBIncludi1031, "False")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBRequisiti296, "False")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBTrattContr, "False")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBUniEMENS, "False")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBTipoPagamento, "0")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBTipoTracciato, "0")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBSfsr, "0")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBTipoFondo, "0")
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBInquadramentoPrev, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBn19, 0)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBn20, 0)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBCodContr, 0)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBCausSantoPatrono, 0)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBSediINPS, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBStato, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBNatGiu, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBSituaz, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBCodCar, String.Empty)

            ' A missing or zero-length logo clears the picture, so a previously loaded image does
            ' not carry over.
            If ListaDati(0).Logo Is Nothing OrElse ListaDati(0).Logo.Length = 0 Then
                PictureBox1.Image = Nothing
            Else
                ' An image created with Image.FromStream needs its stream to stay open. Copying it
                ' into a new Bitmap lets both the stream and the source image be disposed here.
                Using ms As New MemoryStream(CType(ListaDati(0).Logo, Byte()))
                    Using img As Image = Image.FromStream(ms)
                        PictureBox1.Image = New Bitmap(img)
                    End Using
                End Using
            End If


            ' This runs after binding, so the highlight colours reflect the freshly loaded values
            ' rather than the earlier state.
            Call CancColorErog()

        Catch ex As Exception
            ' The error is reported and not rethrown. The form stays open with whatever was loaded
            ' before the failure.
            Call GestioneMessaggi.GestisciErrore(ex, "CaricaDati")
        End Try
    End Sub
    ' ==========================================================================
    Private Sub CancColorErog()
        ' TestaCF runs after CancColor, so the fiscal-code colours it sets are not wiped out by
        ' the colour reset.
        cGestInput.CancColor(Me, visMsgBoxStop)
        Call TestaCF()
    End Sub
    ' ==========================================================================
    Private Sub TestaCF()
        ' Each of the three fiscal-code fields is checked against its own surname, name, birth
        ' date, sex and a comune code looked up from the birth town and province. The returned
        ' colour becomes the field's background.
        CFPicf.BackColor = CodFisPIVA.TestCongruitaCF(CFPicf.Testo, TXRagn.Testo, TXReno.Testo, DTDnas.Testo, SXSess.Testo, EstraiCodiceComune(Parametri.ConnStringGen, TXCona.Testo, TXPrna.Testo))
        CFCfvf.BackColor = CodFisPIVA.TestCongruitaCF(CFCfvf.Testo, TXCovf.Testo, TXNovf.Testo, DTDnvf.Testo, SXSevf.Testo, EstraiCodiceComune(Parametri.ConnStringGen, TXCnvf.Testo, TXPnvf.Testo))
        CFCofr.BackColor = CodFisPIVA.TestCongruitaCF(CFCofr.Testo, TXColr.Testo, TXNolr.Testo, DTDnlr.Testo, SXSelr.Testo, EstraiCodiceComune(Parametri.ConnStringGen, TXCnlr.Testo, TXPnlr.Testo))

    End Sub
    ' ==========================================================================
    Private Sub SalvaDati()
        Try
            ' The two records are saved in sequence. If the first save throws, the second is not
            ' attempted. If the second throws, this method does not undo the first.
            cTD.SalvaAnagrafica(ListaDati(0), Parametri.ConnStringLav)
            cTD.SalvaAnagrafica2(ListaDati(1), Parametri.ConnStringLav)
            ' The colours are reset only when both saves succeeded. After an error, the modified
            ' highlights stay visible.
            Call CancColorErog()
        Catch ex As Exception
            Call GestioneMessaggi.GestisciErrore(ex, "SalvaDati")
        End Try
    End Sub
    ' ==========================================================================
    Private Sub Button1_TastoPremuto() Handles Button1.TastoPremuto
        ' The copy runs one way only, from the fiscal-code field into the VAT field, even though
        ' the prompt shows arrows both ways. The target is coloured as modified but not saved
        ' until Conferma.
        If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio($"Codice Fiscale <--> Partita IVA{vbCrLf}Si desidera veramente duplicare i dati?",
                                                     MsgBoxStyle.YesNo + MsgBoxStyle.Question, Me.Text).TastoPremuto Then
            PIPiva.Testo = CFPicf.Testo
            PIPiva.BackColor = clsControlliInput.GlobBackColorModified
        End If
    End Sub
    ' ==========================================================================
    Private Sub Button2_TastoPremuto() Handles Button2.TastoPremuto
        If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio($"Sede Operativa <--> Sede Fiscale{vbCrLf}Si desidera veramente duplicare i dati?",
                                                             MsgBoxStyle.YesNo + MsgBoxStyle.Question, Me.Text).TastoPremuto Then
            ' Five fields are copied from the operational address group into the fiscal address
            ' group, and each target is marked as modified.
            TXIndf.Testo = TXIndi.Testo
            TXComf.Testo = TXComu.Testo
            TXProf.Testo = TXProv.Testo
            TNCapf.Testo = TNCoap.Testo
            TXs31.Testo = TXs22.Testo

            TXIndf.BackColor = clsControlliInput.GlobBackColorModified
            TXComf.BackColor = clsControlliInput.GlobBackColorModified
            TXProf.BackColor = clsControlliInput.GlobBackColorModified
            TNCapf.BackColor = clsControlliInput.GlobBackColorModified
            TXs31.BackColor = clsControlliInput.GlobBackColorModified
        End If
    End Sub
    ' ==========================================================================
    Private Sub Button3_TastoPremuto() Handles Button3.TastoPremuto
        If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio($"Sede Fiscale <--> Sede Legale{vbCrLf}Si desidera veramente duplicare i dati?",
                                                     MsgBoxStyle.YesNo + MsgBoxStyle.Question, Me.Text).TastoPremuto Then
            ' The fiscal address group is copied into the legal address group. Running Button2
            ' first therefore carries the operational address through to the legal one.
            TXIndl.Testo = TXIndf.Testo
            TXComl.Testo = TXComf.Testo
            TXProl.Testo = TXProf.Testo
            TNCapl.Testo = TNCapf.Testo
            TXs32.Testo = TXs31.Testo

            TXIndl.BackColor = clsControlliInput.GlobBackColorModified
            TXComl.BackColor = clsControlliInput.GlobBackColorModified
            TXProl.BackColor = clsControlliInput.GlobBackColorModified
            TNCapl.BackColor = clsControlliInput.GlobBackColorModified
            TXs32.BackColor = clsControlliInput.GlobBackColorModified

        End If
    End Sub
    ' ==========================================================================
    Private Sub btnGestioneLogin_TastoPremuto(ByVal sender As Object) Handles btnGestioneLogin.TastoPremuto, btnGestioneLogin3.TastoPremuto, btnGestioneLogin2.TastoPremuto
        ' Only emptiness is checked here. A non-empty but incongruent fiscal code still opens the
        ' login window.
        If CFPicf.Testo <> String.Empty Then
            Dim IndEmail As String = String.Empty
            '   Chiamo funzione di gestione per login/password.
            Select Case sender.Name.ToLower
                Case "btnGestioneLogin".ToLower
                    IndEmail = EMEmai.Testo
                Case "btnGestioneLogin2".ToLower
                    IndEmail = EMEmai1.Testo
                Case "btnGestioneLogin3".ToLower
                    IndEmail = EMs66.Testo
            End Select
            ' The login window receives the erogante code, the fiscal code, the chosen email, the
            ' literal "E" and all three connection strings.
            Dim frm As New frmAnagPercipientiLogin
            Call frm.Init(Parametri.CodErogante, Nothing, CFPicf.Testo, IndEmail, "E",
            Parametri.ConnStringGen, Parametri.ConnStringArch, Parametri.ConnStringLav, Parametri.IDUtente)
        Else
            GestioneMessaggi.FinestraMessaggio("Inserire un codice fiscale valido!", MsgBoxStyle.Information, "Gestione Login")
        End If
    End Sub
    ' ==========================================================================
    Private Sub btnGestioneCrediti_TastoPremuto() Handles btnGestioneCrediti.TastoPremuto
        ' The credits window gets the current erogante code and both working and general
        ' connection strings. It is not tied to this form's unsaved edits.
        Dim Obj As New frmF24Crediti
        Call Obj.Init(Parametri.CodErogante, Parametri.ConnStringLav, Parametri.ConnStringGen, True)
    End Sub
    ' ==========================================================================
End Class
