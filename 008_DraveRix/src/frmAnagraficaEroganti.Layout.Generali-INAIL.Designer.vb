Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in PROGETTAZIONE WINDOWS FORM.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        'Label22
        '
        Me.Label22.Size = New System.Drawing.Size(92, 15)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "Sede Operativa"
        '
        'TXs22
        '
        Me.TXs22.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs22.DataMember = "s22"
        Me.TXs22.DataSource = Nothing
        Me.TXs22.DataSourceIndex = 0
        Me.TXs22.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs22.Location = New System.Drawing.Point(115, 413)
        Me.TXs22.MaxLength = 40
        Me.TXs22.Name = "TXs22"
        Me.TXs22.Size = New System.Drawing.Size(71, 23)
        Me.TXs22.TabIndex = 89
        Me.TXs22.Tag = "codice"
        Me.TXs22.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs22.TooltipIntestazione = "TABELLA COMUNI"
        Me.TXs22.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 416)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 15)
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "Codice comune"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(229, 387)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 15)
        Me.Label20.TabIndex = 88
        Me.Label20.Text = "CAP"
        '
        'TNCoap
        '
        Me.TNCoap.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNCoap.DataMember = "Coap"
        Me.TNCoap.DataSource = Nothing
        Me.TNCoap.DataSourceIndex = 0
        Me.TNCoap.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCoap.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCoap.Location = New System.Drawing.Point(265, 384)
        Me.TNCoap.MaxLength = 32767
        Me.TNCoap.Name = "TNCoap"
        Me.TNCoap.Size = New System.Drawing.Size(69, 23)
        Me.TNCoap.TabIndex = 87
        Me.TNCoap.Tag = "cap"
        Me.TNCoap.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNCoap.TooltipIntestazione = "TABELLA COMUNI"
        Me.TNCoap.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        '
        'TXProv
        '
        Me.TXProv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXProv.DataMember = "Prov"
        Me.TXProv.DataSource = Nothing
        Me.TXProv.DataSourceIndex = 0
        Me.TXProv.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXProv.Location = New System.Drawing.Point(115, 384)
        Me.TXProv.MaxLength = 40
        Me.TXProv.Name = "TXProv"
        Me.TXProv.Size = New System.Drawing.Size(48, 23)
        Me.TXProv.TabIndex = 85
        Me.TXProv.Tag = "PROVINCIA"
        Me.TXProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXProv.TooltipIntestazione = "TABELLA COMUNI"
        Me.TXProv.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 387)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 15)
        Me.Label19.TabIndex = 86
        Me.Label19.Text = "Provincia"
        '
        'TXComu
        '
        Me.TXComu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXComu.DataMember = "Comu"
        Me.TXComu.DataSource = Nothing
        Me.TXComu.DataSourceIndex = 0
        Me.TXComu.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXComu.Location = New System.Drawing.Point(115, 355)
        Me.TXComu.MaxLength = 40
        Me.TXComu.Name = "TXComu"
        Me.TXComu.Size = New System.Drawing.Size(219, 23)
        Me.TXComu.TabIndex = 83
        Me.TXComu.Tag = "comune"
        Me.TXComu.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXComu.TooltipIntestazione = "TABELLA COMUNI"
        Me.TXComu.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 358)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 15)
        Me.Label18.TabIndex = 84
        Me.Label18.Text = "Comune"
        '
        'TXIndi
        '
        Me.TXIndi.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXIndi.DataMember = "Indi"
        Me.TXIndi.DataSource = Nothing
        Me.TXIndi.DataSourceIndex = 0
        Me.TXIndi.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXIndi.Location = New System.Drawing.Point(115, 326)
        Me.TXIndi.MaxLength = 40
        Me.TXIndi.Name = "TXIndi"
        Me.TXIndi.Size = New System.Drawing.Size(219, 23)
        Me.TXIndi.TabIndex = 81
        Me.TXIndi.Tag = Nothing
        Me.TXIndi.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXIndi.TooltipIntestazione = Nothing
        Me.TXIndi.TooltipTesto = Nothing
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 329)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 15)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "Indirizzo"
        '
        'LineaControl1
        '
        Me.LineaControl1.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl1.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl1.Location = New System.Drawing.Point(4, 296)
        Me.LineaControl1.Name = "LineaControl1"
        Me.LineaControl1.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl1.Size = New System.Drawing.Size(815, 1)
        Me.LineaControl1.SpessoreLinea = 1
        Me.LineaControl1.TabIndex = 80
        Me.LineaControl1.Text = "LineaControl1"
        '
        'TXSDI
        '
        Me.TXSDI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXSDI.DataMember = ""
        Me.TXSDI.DataSource = Nothing
        Me.TXSDI.DataSourceIndex = 1
        Me.TXSDI.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXSDI.Location = New System.Drawing.Point(671, 267)
        Me.TXSDI.MaxLength = 40
        Me.TXSDI.Name = "TXSDI"
        Me.TXSDI.Size = New System.Drawing.Size(130, 23)
        Me.TXSDI.TabIndex = 67
        Me.TXSDI.Tag = Nothing
        Me.TXSDI.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXSDI.TooltipIntestazione = Nothing
        Me.TXSDI.TooltipTesto = Nothing
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(447, 270)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(206, 15)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "Codice destinatario fattura elettronica"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 270)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 15)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "PEC"
        '
        'EMPEC
        '
        Me.EMPEC.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.EMPEC.DataMember = "PEC"
        Me.EMPEC.DataSource = Nothing
        Me.EMPEC.DataSourceIndex = 0
        Me.EMPEC.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.EMPEC.Location = New System.Drawing.Point(115, 267)
        Me.EMPEC.MaxLength = 50
        Me.EMPEC.Name = "EMPEC"
        Me.EMPEC.Size = New System.Drawing.Size(278, 23)
        Me.EMPEC.TabIndex = 65
        Me.EMPEC.Tag = Nothing
        Me.EMPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.EMPEC.TooltipIntestazione = Nothing
        Me.EMPEC.TooltipTesto = Nothing
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 241)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 15)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "Indirizzo e-mail 3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 212)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 15)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Indirizzo e-mail 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 15)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Indirizzo e-mail 1"
        '
        'EMs66
        '
        Me.EMs66.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.EMs66.DataMember = "s66"
        Me.EMs66.DataSource = Nothing
        Me.EMs66.DataSourceIndex = 0
        Me.EMs66.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.EMs66.Location = New System.Drawing.Point(115, 238)
        Me.EMs66.MaxLength = 50
        Me.EMs66.Name = "EMs66"
        Me.EMs66.Size = New System.Drawing.Size(278, 23)
        Me.EMs66.TabIndex = 61
        Me.EMs66.Tag = Nothing
        Me.EMs66.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.EMs66.TooltipIntestazione = Nothing
        Me.EMs66.TooltipTesto = Nothing
        '
        'EMEmai1
        '
        Me.EMEmai1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.EMEmai1.DataMember = "Emai1"
        Me.EMEmai1.DataSource = Nothing
        Me.EMEmai1.DataSourceIndex = 0
        Me.EMEmai1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.EMEmai1.Location = New System.Drawing.Point(115, 209)
        Me.EMEmai1.MaxLength = 50
        Me.EMEmai1.Name = "EMEmai1"
        Me.EMEmai1.Size = New System.Drawing.Size(278, 23)
        Me.EMEmai1.TabIndex = 60
        Me.EMEmai1.Tag = Nothing
        Me.EMEmai1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.EMEmai1.TooltipIntestazione = Nothing
        Me.EMEmai1.TooltipTesto = Nothing
        '
        'EMEmai
        '
        Me.EMEmai.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.EMEmai.DataMember = "Emai"
        Me.EMEmai.DataSource = Nothing
        Me.EMEmai.DataSourceIndex = 0
        Me.EMEmai.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.EMEmai.Location = New System.Drawing.Point(115, 180)
        Me.EMEmai.MaxLength = 50
        Me.EMEmai.Name = "EMEmai"
        Me.EMEmai.Size = New System.Drawing.Size(278, 23)
        Me.EMEmai.TabIndex = 59
        Me.EMEmai.Tag = Nothing
        Me.EMEmai.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.EMEmai.TooltipIntestazione = Nothing
        Me.EMEmai.TooltipTesto = Nothing
        '
        'TXNfax
        '
        Me.TXNfax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXNfax.DataMember = "Nfax"
        Me.TXNfax.DataSource = Nothing
        Me.TXNfax.DataSourceIndex = 0
        Me.TXNfax.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNfax.Location = New System.Drawing.Point(399, 151)
        Me.TXNfax.MaxLength = 40
        Me.TXNfax.Name = "TXNfax"
        Me.TXNfax.Size = New System.Drawing.Size(219, 23)
        Me.TXNfax.TabIndex = 57
        Me.TXNfax.Tag = Nothing
        Me.TXNfax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXNfax.TooltipIntestazione = Nothing
        Me.TXNfax.TooltipTesto = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(369, 154)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 15)
        Me.Label11.TabIndex = 58
        Me.Label11.Text = "Fax"
        '
        'TXNtel
        '
        Me.TXNtel.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXNtel.DataMember = "Ntel"
        Me.TXNtel.DataSource = Nothing
        Me.TXNtel.DataSourceIndex = 0
        Me.TXNtel.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNtel.Location = New System.Drawing.Point(115, 151)
        Me.TXNtel.MaxLength = 40
        Me.TXNtel.Name = "TXNtel"
        Me.TXNtel.Size = New System.Drawing.Size(219, 23)
        Me.TXNtel.TabIndex = 55
        Me.TXNtel.Tag = Nothing
        Me.TXNtel.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXNtel.TooltipIntestazione = Nothing
        Me.TXNtel.TooltipTesto = Nothing
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 154)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 15)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Telefono"
        '
        'TXCona
        '
        Me.TXCona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXCona.DataMember = "Cona"
        Me.TXCona.DataSource = Nothing
        Me.TXCona.DataSourceIndex = 0
        Me.TXCona.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCona.Location = New System.Drawing.Point(115, 122)
        Me.TXCona.MaxLength = 40
        Me.TXCona.Name = "TXCona"
        Me.TXCona.Size = New System.Drawing.Size(317, 23)
        Me.TXCona.TabIndex = 53
        Me.TXCona.Tag = "comune"
        Me.TXCona.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXCona.TooltipIntestazione = Nothing
        Me.TXCona.TooltipTesto = Nothing
        '
        'lblCona
        '
        Me.lblCona.AutoSize = True
        Me.lblCona.Location = New System.Drawing.Point(4, 125)
        Me.lblCona.Name = "lblCona"
        Me.lblCona.Size = New System.Drawing.Size(106, 15)
        Me.lblCona.TabIndex = 54
        Me.lblCona.Text = "Comune di nascita"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(357, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 15)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Sesso"
        '
        'SXSess
        '
        Me.SXSess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SXSess.DataMember = "Sess"
        Me.SXSess.DataSource = Nothing
        Me.SXSess.DataSourceIndex = 0
        Me.SXSess.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SXSess.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.SXSess.Location = New System.Drawing.Point(399, 93)
        Me.SXSess.MaxLength = 1
        Me.SXSess.Name = "SXSess"
        Me.SXSess.Size = New System.Drawing.Size(33, 23)
        Me.SXSess.TabIndex = 51
        Me.SXSess.Tag = Nothing
        Me.SXSess.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SXSess.TooltipIntestazione = "SESSO"
        Me.SXSess.TooltipTesto = "Accetta valori <b>M</b> o <b>F</b>§Doppio Click per compilazione automatica"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 15)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Data di nascita"
        '
        'DTDnas
        '
        Me.DTDnas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDnas.DataMember = "Dnas"
        Me.DTDnas.DataSource = Nothing
        Me.DTDnas.DataSourceIndex = 0
        Me.DTDnas.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDnas.Location = New System.Drawing.Point(115, 93)
        Me.DTDnas.MaxLength = 10
        Me.DTDnas.Name = "DTDnas"
        Me.DTDnas.Size = New System.Drawing.Size(130, 23)
        Me.DTDnas.TabIndex = 49
        Me.DTDnas.Tag = Nothing
        Me.DTDnas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDnas.TooltipIntestazione = "DATA"
        Me.DTDnas.TooltipTesto = Nothing
        '
        'TXReno
        '
        Me.TXReno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXReno.DataMember = "Reno"
        Me.TXReno.DataSource = Nothing
        Me.TXReno.DataSourceIndex = 0
        Me.TXReno.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXReno.Location = New System.Drawing.Point(399, 64)
        Me.TXReno.MaxLength = 40
        Me.TXReno.Name = "TXReno"
        Me.TXReno.Size = New System.Drawing.Size(219, 23)
        Me.TXReno.TabIndex = 47
        Me.TXReno.Tag = Nothing
        Me.TXReno.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXReno.TooltipIntestazione = Nothing
        Me.TXReno.TooltipTesto = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(353, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 15)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Nome"
        '
        'TXRagn
        '
        Me.TXRagn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXRagn.DataMember = "Ragn"
        Me.TXRagn.DataSource = Nothing
        Me.TXRagn.DataSourceIndex = 0
        Me.TXRagn.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXRagn.Location = New System.Drawing.Point(115, 64)
        Me.TXRagn.MaxLength = 40
        Me.TXRagn.Name = "TXRagn"
        Me.TXRagn.Size = New System.Drawing.Size(219, 23)
        Me.TXRagn.TabIndex = 45
        Me.TXRagn.Tag = Nothing
        Me.TXRagn.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXRagn.TooltipIntestazione = Nothing
        Me.TXRagn.TooltipTesto = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 15)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Cognome"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(616, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "P. IVA"
        '
        'PIPiva
        '
        Me.PIPiva.Avviso = FeniceUCCore.ucCF.EAvviso.Minimo
        Me.PIPiva.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PIPiva.DataMember = "Piva"
        Me.PIPiva.DataSource = Nothing
        Me.PIPiva.DataSourceIndex = 0
        Me.PIPiva.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PIPiva.Location = New System.Drawing.Point(671, 35)
        Me.PIPiva.MaxLength = 11
        Me.PIPiva.MinLength = 11
        Me.PIPiva.Name = "PIPiva"
        Me.PIPiva.Size = New System.Drawing.Size(132, 23)
        Me.PIPiva.TabIndex = 43
        Me.PIPiva.Tag = Nothing
        Me.PIPiva.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.PIPiva.Tooltip = "PARTITA IVA#Accetta valori congrui di 11 caratteri"
        '
        'CFPicf
        '
        Me.CFPicf.Avviso = FeniceUCCore.ucCF.EAvviso.Minimo
        Me.CFPicf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFPicf.DataMember = "Picf"
        Me.CFPicf.DataSource = Nothing
        Me.CFPicf.DataSourceIndex = 0
        Me.CFPicf.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFPicf.Location = New System.Drawing.Point(399, 35)
        Me.CFPicf.MaxLength = 16
        Me.CFPicf.MinLength = 11
        Me.CFPicf.Name = "CFPicf"
        Me.CFPicf.Size = New System.Drawing.Size(187, 23)
        Me.CFPicf.TabIndex = 40
        Me.CFPicf.Tag = Nothing
        Me.CFPicf.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFPicf.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFPicf.TooltipIntestazione = Nothing
        Me.CFPicf.TooltipTesto = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(311, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 15)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Codice Fiscale"
        '
        'TXDebr
        '
        Me.TXDebr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXDebr.DataMember = "Debr"
        Me.TXDebr.DataSource = Nothing
        Me.TXDebr.DataSourceIndex = 0
        Me.TXDebr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXDebr.Location = New System.Drawing.Point(115, 35)
        Me.TXDebr.MaxLength = 40
        Me.TXDebr.Name = "TXDebr"
        Me.TXDebr.Size = New System.Drawing.Size(190, 23)
        Me.TXDebr.TabIndex = 37
        Me.TXDebr.Tag = Nothing
        Me.TXDebr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXDebr.TooltipIntestazione = Nothing
        Me.TXDebr.TooltipTesto = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 15)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Descrizione breve"
        '
        'TXRags
        '
        Me.TXRags.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXRags.DataMember = "Rags"
        Me.TXRags.DataSource = Nothing
        Me.TXRags.DataSourceIndex = 0
        Me.TXRags.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXRags.Location = New System.Drawing.Point(115, 6)
        Me.TXRags.MaxLength = 100
        Me.TXRags.Name = "TXRags"
        Me.TXRags.Size = New System.Drawing.Size(471, 23)
        Me.TXRags.TabIndex = 35
        Me.TXRags.Tag = Nothing
        Me.TXRags.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXRags.TooltipIntestazione = Nothing
        Me.TXRags.TooltipTesto = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 15)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Ragione sociale"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CBRequisiti296)
        Me.TabPage2.Controls.Add(Me.Label115)
        Me.TabPage2.Controls.Add(Me.CBIncludi1031)
        Me.TabPage2.Controls.Add(Me.Label114)
        Me.TabPage2.Controls.Add(Me.CBRateaz)
        Me.TabPage2.Controls.Add(Me.Label113)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.NDn12)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.TNs12)
        Me.TabPage2.Controls.Add(Me.LineaControl5)
        Me.TabPage2.Controls.Add(Me.LineaControl4)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.TNs27)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.TNs26)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.TNs21)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.TNMail)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.LineaControl3)
        Me.TabPage2.Controls.Add(Me.lblCoeff3)
        Me.TabPage2.Controls.Add(Me.lblCoeff2)
        Me.TabPage2.Controls.Add(Me.lblCoeff1)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.NDn11)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.NDn10)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.NDn09)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.NDn08)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.NDn07)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.NDn06)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.NDn05)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.NDn01)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.TNs11)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.TNCsin)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "INAIL"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CBRequisiti296
        '
        Me.CBRequisiti296.DataMember = "o8"
        Me.CBRequisiti296.DataSource = Nothing
        Me.CBRequisiti296.DataSourceIndex = 0
        Me.CBRequisiti296.Descrizione = Nothing
        Me.CBRequisiti296.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBRequisiti296.ItemsDataSource = Nothing
        Me.CBRequisiti296.Location = New System.Drawing.Point(126, 163)
        Me.CBRequisiti296.Name = "CBRequisiti296"
        Me.CBRequisiti296.Size = New System.Drawing.Size(46, 23)
        Me.CBRequisiti296.TabIndex = 162
        Me.CBRequisiti296.Tooltip = Nothing
        Me.CBRequisiti296.TooltipIntestazione = "REQUISITI L.296"
        Me.CBRequisiti296.TooltipTesto = "Certifico di essere in possesso dei requisiti ex lege 296/2006, art. 1, commi 780" &
    " e 781"
        Me.CBRequisiti296.Valore = Nothing
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(6, 168)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(85, 15)
        Me.Label115.TabIndex = 161
        Me.Label115.Text = "Requisiti L. 296"
        '
        'CBIncludi1031
        '
        Me.CBIncludi1031.DataMember = "Scoi"
        Me.CBIncludi1031.DataSource = Nothing
        Me.CBIncludi1031.DataSourceIndex = 0
        Me.CBIncludi1031.Descrizione = Nothing
        Me.CBIncludi1031.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBIncludi1031.ItemsDataSource = Nothing
        Me.CBIncludi1031.Location = New System.Drawing.Point(126, 134)
        Me.CBIncludi1031.Name = "CBIncludi1031"
        Me.CBIncludi1031.Size = New System.Drawing.Size(46, 23)
        Me.CBIncludi1031.TabIndex = 160
        Me.CBIncludi1031.Tooltip = Nothing
        Me.CBIncludi1031.TooltipIntestazione = Nothing
        Me.CBIncludi1031.Valore = Nothing
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(6, 139)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(83, 15)
        Me.Label114.TabIndex = 159
        Me.Label114.Text = "Includi in 1031"
        '
        'CBRateaz
        '
        Me.CBRateaz.DataMember = "Rara"
        Me.CBRateaz.DataSource = Nothing
        Me.CBRateaz.DataSourceIndex = 0
        Me.CBRateaz.Descrizione = Nothing
        Me.CBRateaz.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBRateaz.ItemsDataSource = Nothing
        Me.CBRateaz.Location = New System.Drawing.Point(126, 105)
        Me.CBRateaz.Name = "CBRateaz"
        Me.CBRateaz.Size = New System.Drawing.Size(46, 23)
        Me.CBRateaz.TabIndex = 158
        Me.CBRateaz.Tooltip = Nothing
        Me.CBRateaz.TooltipIntestazione = "RATEAZIONE PREMIO"
        Me.CBRateaz.TooltipTesto = "Rateazione ai sensi della L. 449/97 (art. 59, comma 19) e della L. 144/99 (art. 5" &
    "5, comma 5)"
        Me.CBRateaz.Valore = Nothing
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(6, 110)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(91, 15)
        Me.Label113.TabIndex = 157
        Me.Label113.Text = "Reateaz. premio"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(579, 291)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(50, 15)
        Me.Label46.TabIndex = 156
        Me.Label46.Text = "Importo"
        '
        'NDn12
        '
        Me.NDn12.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn12.DataMember = "n12"
        Me.NDn12.DataSource = Nothing
        Me.NDn12.DataSourceIndex = 0
        Me.NDn12.Enabled = False
        Me.NDn12.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn12.Location = New System.Drawing.Point(635, 291)
        Me.NDn12.MaxLength = 32767
        Me.NDn12.Name = "NDn12"
        Me.NDn12.NumDecimali = 2
        Me.NDn12.Size = New System.Drawing.Size(112, 23)
        Me.NDn12.TabIndex = 155
        Me.NDn12.Tag = Nothing
        Me.NDn12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn12.TooltipIntestazione = Nothing
        Me.NDn12.TooltipTesto = Nothing
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(537, 323)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(94, 15)
        Me.Label45.TabIndex = 154
        Me.Label45.Text = "N. di riferimento"
        '
        'TNs12
        '
        Me.TNs12.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs12.DataMember = "s12"
        Me.TNs12.DataSource = Nothing
        Me.TNs12.DataSourceIndex = 0
        Me.TNs12.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs12.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs12.Location = New System.Drawing.Point(635, 320)
        Me.TNs12.MaxLength = 32767
        Me.TNs12.Name = "TNs12"
        Me.TNs12.Size = New System.Drawing.Size(112, 23)
        Me.TNs12.TabIndex = 153
        Me.TNs12.Tag = Nothing
        Me.TNs12.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs12.TooltipIntestazione = Nothing
        Me.TNs12.TooltipTesto = Nothing
        '
        'LineaControl5
        '
        Me.LineaControl5.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl5.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl5.Location = New System.Drawing.Point(6, 356)
        Me.LineaControl5.Name = "LineaControl5"
        Me.LineaControl5.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl5.Size = New System.Drawing.Size(741, 1)
        Me.LineaControl5.SpessoreLinea = 1
        Me.LineaControl5.TabIndex = 152
        Me.LineaControl5.Text = "LineaControl5"
        '
        'LineaControl4
        '
        Me.LineaControl4.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl4.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl4.Location = New System.Drawing.Point(460, 215)
        Me.LineaControl4.Name = "LineaControl4"
        Me.LineaControl4.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Verticale
        Me.LineaControl4.Size = New System.Drawing.Size(1, 142)
        Me.LineaControl4.SpessoreLinea = 1
        Me.LineaControl4.TabIndex = 151
        Me.LineaControl4.Text = "LineaControl4"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(467, 229)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(220, 15)
        Me.Label44.TabIndex = 150
        Me.Label44.Text = "ADDIZIONALE INAIL ANNI 2003-2004"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(307, 262)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 15)
        Me.Label43.TabIndex = 149
        Me.Label43.Text = "Silicosi/asbestosi"
        '
        'TNs27
        '
        Me.TNs27.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs27.DataMember = "s27"
        Me.TNs27.DataSource = Nothing
        Me.TNs27.DataSourceIndex = 0
        Me.TNs27.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs27.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs27.Location = New System.Drawing.Point(417, 262)
        Me.TNs27.MaxLength = 32767
        Me.TNs27.Name = "TNs27"
        Me.TNs27.Size = New System.Drawing.Size(31, 23)
        Me.TNs27.TabIndex = 148
        Me.TNs27.Tag = Nothing
        Me.TNs27.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs27.TooltipIntestazione = "SILICOSI/ASBESTOSI"
        Me.TNs27.TooltipTesto = "Doppio click per impostare il valore S"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 323)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 15)
        Me.Label42.TabIndex = 147
        Me.Label42.Text = "Gestione inquadram."
        '
        'TNs26
        '
        Me.TNs26.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs26.DataMember = "s26"
        Me.TNs26.DataSource = Nothing
        Me.TNs26.DataSourceIndex = 0
        Me.TNs26.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs26.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs26.Location = New System.Drawing.Point(126, 320)
        Me.TNs26.MaxLength = 32767
        Me.TNs26.Name = "TNs26"
        Me.TNs26.Size = New System.Drawing.Size(32, 23)
        Me.TNs26.TabIndex = 146
        Me.TNs26.Tag = Nothing
        Me.TNs26.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs26.TooltipIntestazione = Nothing
        Me.TNs26.TooltipTesto = Nothing
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 291)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(79, 15)
        Me.Label41.TabIndex = 145
        Me.Label41.Text = "Voce di tariffa"
        '
        'TNs21
        '
        Me.TNs21.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs21.DataMember = "s21"
        Me.TNs21.DataSource = Nothing
        Me.TNs21.DataSourceIndex = 0
        Me.TNs21.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs21.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs21.Location = New System.Drawing.Point(126, 291)
        Me.TNs21.MaxLength = 32767
        Me.TNs21.Name = "TNs21"
        Me.TNs21.Size = New System.Drawing.Size(46, 23)
        Me.TNs21.TabIndex = 144
        Me.TNs21.Tag = Nothing
        Me.TNs21.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs21.TooltipIntestazione = Nothing
        Me.TNs21.TooltipTesto = Nothing
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 262)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(104, 15)
        Me.Label40.TabIndex = 143
        Me.Label40.Text = "Numero posizione"
        '
        'TNMail
        '
        Me.TNMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNMail.DataMember = "Mail"
        Me.TNMail.DataSource = Nothing
        Me.TNMail.DataSourceIndex = 0
        Me.TNMail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNMail.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNMail.Location = New System.Drawing.Point(126, 262)
        Me.TNMail.MaxLength = 32767
        Me.TNMail.Name = "TNMail"
        Me.TNMail.Size = New System.Drawing.Size(106, 23)
        Me.TNMail.TabIndex = 142
        Me.TNMail.Tag = Nothing
        Me.TNMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNMail.TooltipIntestazione = Nothing
        Me.TNMail.TooltipTesto = Nothing
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(6, 229)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(318, 15)
        Me.Label39.TabIndex = 141
        Me.Label39.Text = "DATI POSIZIONE ASSICURATIVA TERRITORIALE (PAT)"
        '
        'LineaControl3
        '
        Me.LineaControl3.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl3.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl3.Location = New System.Drawing.Point(8, 215)
        Me.LineaControl3.Name = "LineaControl3"
        Me.LineaControl3.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl3.Size = New System.Drawing.Size(739, 1)
        Me.LineaControl3.SpessoreLinea = 1
        Me.LineaControl3.TabIndex = 140
        Me.LineaControl3.Text = "LineaControl3"
        '
        'lblCoeff3
        '
        Me.lblCoeff3.AutoSize = True
        Me.lblCoeff3.Location = New System.Drawing.Point(763, 168)
        Me.lblCoeff3.Name = "lblCoeff3"
        Me.lblCoeff3.Size = New System.Drawing.Size(40, 15)
        Me.lblCoeff3.TabIndex = 139
        Me.lblCoeff3.Text = "coeff3"
        '
        'lblCoeff2
        '
        Me.lblCoeff2.AutoSize = True
        Me.lblCoeff2.Location = New System.Drawing.Point(763, 139)
        Me.lblCoeff2.Name = "lblCoeff2"
        Me.lblCoeff2.Size = New System.Drawing.Size(40, 15)
        Me.lblCoeff2.TabIndex = 138
        Me.lblCoeff2.Text = "coeff2"
        '
        'lblCoeff1
        '
        Me.lblCoeff1.AutoSize = True
        Me.lblCoeff1.Location = New System.Drawing.Point(763, 110)
        Me.lblCoeff1.Name = "lblCoeff1"
        Me.lblCoeff1.Size = New System.Drawing.Size(40, 15)
        Me.lblCoeff1.TabIndex = 137
        Me.lblCoeff1.Text = "coeff1"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(539, 168)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 15)
        Me.Label32.TabIndex = 136
        Me.Label32.Text = "di cui x interessi"
        '
        'NDn11
        '
        Me.NDn11.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn11.DataMember = "n11"
        Me.NDn11.DataSource = Nothing
        Me.NDn11.DataSourceIndex = 0
        Me.NDn11.Enabled = False
        Me.NDn11.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn11.Location = New System.Drawing.Point(635, 163)
        Me.NDn11.MaxLength = 32767
        Me.NDn11.Name = "NDn11"
        Me.NDn11.NumDecimali = 2
        Me.NDn11.Size = New System.Drawing.Size(112, 23)
        Me.NDn11.TabIndex = 135
        Me.NDn11.Tag = Nothing
        Me.NDn11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn11.TooltipIntestazione = Nothing
        Me.NDn11.TooltipTesto = Nothing
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(539, 139)
        Me.Label33.Name = "Label33"
        'End InitializeComponentPart2
    End Sub

End Class
