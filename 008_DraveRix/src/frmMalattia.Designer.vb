Partial Class frmMalattia
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.SelDip = New DraveRix.ucSelPerc()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CHScaricoDati = New FeniceUCCore.ucCheckBox()
        Me.TXQualifica = New FeniceUCCore.ucTX()
        Me.UchkCaricaDaElaborato = New FeniceUCCore.ucCheckBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.UCGGTot = New FeniceUCCore.ucNI()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.UCInizioOrigine = New FeniceUCCore.ucDT()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TNTN40 = New FeniceUCCore.ucNI()
        Me.btnSalvaTipoCopertura = New FeniceUCCore.ucPulsante()
        Me.lblTipoCoperturaGiorn = New System.Windows.Forms.Label()
        Me.Grid1 = New FeniceUCCore.ucGriglia()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.NDND61 = New FeniceUCCore.ucND()
        Me.CHRicalcola = New FeniceUCCore.ucCheckBox()
        Me.CHFamCar = New FeniceUCCore.ucCheckBox()
        Me.fr_Precedente = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TNTN29 = New FeniceUCCore.ucNI()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.DTDT45 = New FeniceUCCore.ucDT()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.DTDT44 = New FeniceUCCore.ucDT()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TNTN28 = New FeniceUCCore.ucNI()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TXTX04 = New FeniceUCCore.ucTX()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TNTN01 = New FeniceUCCore.ucNI()
        Me.CBAnno = New C1.Win.Input.C1ComboBox()
        Me.CBMese = New DraveRix.ucComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CFCFis = New FeniceUCCore.ucCF()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.DTDT17 = New FeniceUCCore.ucDT()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TXAnnotazioni = New FeniceUCCore.ucTX()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.NDND42 = New FeniceUCCore.ucND()
        Me.NDND43 = New FeniceUCCore.ucND()
        Me.NDND46 = New FeniceUCCore.ucND()
        Me.NDND45 = New FeniceUCCore.ucND()
        Me.NDND44 = New FeniceUCCore.ucND()
        Me.NDND41 = New FeniceUCCore.ucND()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.NDND51 = New FeniceUCCore.ucND()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.NDND60 = New FeniceUCCore.ucND()
        Me.NDND59 = New FeniceUCCore.ucND()
        Me.NDND54 = New FeniceUCCore.ucND()
        Me.TNTN39 = New FeniceUCCore.ucNI()
        Me.DTDT59 = New FeniceUCCore.ucDT()
        Me.DTDT58 = New FeniceUCCore.ucDT()
        Me.NDND58 = New FeniceUCCore.ucND()
        Me.NDND57 = New FeniceUCCore.ucND()
        Me.NDND53 = New FeniceUCCore.ucND()
        Me.TNTN38 = New FeniceUCCore.ucNI()
        Me.DTDT57 = New FeniceUCCore.ucDT()
        Me.DTDT56 = New FeniceUCCore.ucDT()
        Me.NDND56 = New FeniceUCCore.ucND()
        Me.NDND55 = New FeniceUCCore.ucND()
        Me.NDND52 = New FeniceUCCore.ucND()
        Me.TNTN37 = New FeniceUCCore.ucNI()
        Me.DTDT55 = New FeniceUCCore.ucDT()
        Me.DTDT54 = New FeniceUCCore.ucDT()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.NDND40 = New FeniceUCCore.ucND()
        Me.NDND39 = New FeniceUCCore.ucND()
        Me.NDND50 = New FeniceUCCore.ucND()
        Me.TNTN36 = New FeniceUCCore.ucNI()
        Me.DTDT53 = New FeniceUCCore.ucDT()
        Me.DTDT52 = New FeniceUCCore.ucDT()
        Me.NDND38 = New FeniceUCCore.ucND()
        Me.NDND37 = New FeniceUCCore.ucND()
        Me.NDND49 = New FeniceUCCore.ucND()
        Me.TNTN34 = New FeniceUCCore.ucNI()
        Me.DTDT51 = New FeniceUCCore.ucDT()
        Me.DTDT50 = New FeniceUCCore.ucDT()
        Me.NDND36 = New FeniceUCCore.ucND()
        Me.NDND35 = New FeniceUCCore.ucND()
        Me.NDND48 = New FeniceUCCore.ucND()
        Me.TNTN32 = New FeniceUCCore.ucNI()
        Me.DTDT49 = New FeniceUCCore.ucDT()
        Me.DTDT48 = New FeniceUCCore.ucDT()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TNTN31 = New FeniceUCCore.ucNI()
        Me.NDND34 = New FeniceUCCore.ucND()
        Me.NDND33 = New FeniceUCCore.ucND()
        Me.NDND47 = New FeniceUCCore.ucND()
        Me.TNTN30 = New FeniceUCCore.ucNI()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.DTDT47 = New FeniceUCCore.ucDT()
        Me.DTDT46 = New FeniceUCCore.ucDT()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.NDND32 = New FeniceUCCore.ucND()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TXTX02 = New FeniceUCCore.ucTX()
        Me.TXTX01 = New FeniceUCCore.ucTX()
        Me.NDND31 = New FeniceUCCore.ucND()
        Me.NDND30 = New FeniceUCCore.ucND()
        Me.DTDT43 = New FeniceUCCore.ucDT()
        Me.DTDT41 = New FeniceUCCore.ucDT()
        Me.DTDT42 = New FeniceUCCore.ucDT()
        Me.DTDT40 = New FeniceUCCore.ucDT()
        Me.TNTN27 = New FeniceUCCore.ucNI()
        Me.TNTN25 = New FeniceUCCore.ucNI()
        Me.TNTN26 = New FeniceUCCore.ucNI()
        Me.TNTN24 = New FeniceUCCore.ucNI()
        Me.NDND29 = New FeniceUCCore.ucND()
        Me.NDND28 = New FeniceUCCore.ucND()
        Me.NDND27 = New FeniceUCCore.ucND()
        Me.NDND26 = New FeniceUCCore.ucND()
        Me.NDND25 = New FeniceUCCore.ucND()
        Me.NDND24 = New FeniceUCCore.ucND()
        Me.NDND23 = New FeniceUCCore.ucND()
        Me.NDND22 = New FeniceUCCore.ucND()
        Me.NDND21 = New FeniceUCCore.ucND()
        Me.NDND20 = New FeniceUCCore.ucND()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.NDND19 = New FeniceUCCore.ucND()
        Me.DTDT39 = New FeniceUCCore.ucDT()
        Me.DTDT37 = New FeniceUCCore.ucDT()
        Me.DTDT35 = New FeniceUCCore.ucDT()
        Me.DTDT33 = New FeniceUCCore.ucDT()
        Me.DTDT31 = New FeniceUCCore.ucDT()
        Me.DTDT29 = New FeniceUCCore.ucDT()
        Me.DTDT27 = New FeniceUCCore.ucDT()
        Me.DTDT25 = New FeniceUCCore.ucDT()
        Me.DTDT23 = New FeniceUCCore.ucDT()
        Me.DTDT21 = New FeniceUCCore.ucDT()
        Me.DTDT19 = New FeniceUCCore.ucDT()
        Me.DTDT38 = New FeniceUCCore.ucDT()
        Me.DTDT36 = New FeniceUCCore.ucDT()
        Me.DTDT34 = New FeniceUCCore.ucDT()
        Me.DTDT32 = New FeniceUCCore.ucDT()
        Me.DTDT30 = New FeniceUCCore.ucDT()
        Me.DTDT28 = New FeniceUCCore.ucDT()
        Me.DTDT26 = New FeniceUCCore.ucDT()
        Me.DTDT24 = New FeniceUCCore.ucDT()
        Me.DTDT22 = New FeniceUCCore.ucDT()
        Me.DTDT20 = New FeniceUCCore.ucDT()
        Me.DTDT18 = New FeniceUCCore.ucDT()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TNTN23 = New FeniceUCCore.ucNI()
        Me.TNTN21 = New FeniceUCCore.ucNI()
        Me.TNTN19 = New FeniceUCCore.ucNI()
        Me.TNTN17 = New FeniceUCCore.ucNI()
        Me.TNTN15 = New FeniceUCCore.ucNI()
        Me.TNTN13 = New FeniceUCCore.ucNI()
        Me.TNTN11 = New FeniceUCCore.ucNI()
        Me.TNTN09 = New FeniceUCCore.ucNI()
        Me.TNTN07 = New FeniceUCCore.ucNI()
        Me.TNTN05 = New FeniceUCCore.ucNI()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TNTN03 = New FeniceUCCore.ucNI()
        Me.TNTN22 = New FeniceUCCore.ucNI()
        Me.TNTN20 = New FeniceUCCore.ucNI()
        Me.TNTN18 = New FeniceUCCore.ucNI()
        Me.TNTN16 = New FeniceUCCore.ucNI()
        Me.TNTN14 = New FeniceUCCore.ucNI()
        Me.TNTN12 = New FeniceUCCore.ucNI()
        Me.TNTN10 = New FeniceUCCore.ucNI()
        Me.TNTN08 = New FeniceUCCore.ucNI()
        Me.TNTN06 = New FeniceUCCore.ucNI()
        Me.TNTN04 = New FeniceUCCore.ucNI()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TNTN02 = New FeniceUCCore.ucNI()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.NDND18 = New FeniceUCCore.ucND()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.NDND17 = New FeniceUCCore.ucND()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.NDND14 = New FeniceUCCore.ucND()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.NDND11 = New FeniceUCCore.ucND()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NDND16 = New FeniceUCCore.ucND()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.NDND13 = New FeniceUCCore.ucND()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.NDND10 = New FeniceUCCore.ucND()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NDND15 = New FeniceUCCore.ucND()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NDND12 = New FeniceUCCore.ucND()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NDND09 = New FeniceUCCore.ucND()
        Me.NDND08 = New FeniceUCCore.ucND()
        Me.NDND07 = New FeniceUCCore.ucND()
        Me.TXTX03 = New FeniceUCCore.ucTX()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NDND06 = New FeniceUCCore.ucND()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NDND05 = New FeniceUCCore.ucND()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.NDND04 = New FeniceUCCore.ucND()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.NDND03 = New FeniceUCCore.ucND()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.NDND02 = New FeniceUCCore.ucND()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NDND01 = New FeniceUCCore.ucND()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DTDT16 = New FeniceUCCore.ucDT()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DTDT15 = New FeniceUCCore.ucDT()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DTDT14 = New FeniceUCCore.ucDT()
        Me.DTDT12 = New FeniceUCCore.ucDT()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DTDT10 = New FeniceUCCore.ucDT()
        Me.DTDT08 = New FeniceUCCore.ucDT()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DTDT13 = New FeniceUCCore.ucDT()
        Me.DTDT11 = New FeniceUCCore.ucDT()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CBFineEvento = New DraveRix.ucComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CBTipoEvento = New DraveRix.ucComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CBCodEvento = New DraveRix.ucComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBPratiche = New System.Windows.Forms.ComboBox()
        Me.TXTX11 = New FeniceUCCore.ucTX()
        Me.TXTX10 = New FeniceUCCore.ucTX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DTDT09 = New FeniceUCCore.ucDT()
        Me.DTDT07 = New FeniceUCCore.ucDT()
        Me.DTDT04 = New FeniceUCCore.ucDT()
        Me.DTDT02 = New FeniceUCCore.ucDT()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTDT06 = New FeniceUCCore.ucDT()
        Me.DTDT05 = New FeniceUCCore.ucDT()
        Me.DTDT03 = New FeniceUCCore.ucDT()
        Me.DTDT01 = New FeniceUCCore.ucDT()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TNIDPratica = New FeniceUCCore.ucNI()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNoPratiche = New System.Windows.Forms.Label()
        Me.PanelScaricoDati = New System.Windows.Forms.Panel()
        Me.PulsantieraScarico = New FeniceUCCore.ucPulsantiera()
        Me.LabelScaricoDati = New System.Windows.Forms.Label()
        Me.GridScaricoDati = New FeniceUCCore.ucGriglia()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.fr_Precedente.SuspendLayout()
        CType(Me.CBAnno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelScaricoDati.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 1008)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(1702, 53)
        Me.Pulsantiera.TabIndex = 1
        '
        'SelDip
        '
        Me.SelDip.Location = New System.Drawing.Point(7, 4)
        Me.SelDip.Name = "SelDip"
        Me.SelDip.Size = New System.Drawing.Size(368, 26)
        Me.SelDip.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CHScaricoDati)
        Me.Panel1.Controls.Add(Me.TXQualifica)
        Me.Panel1.Controls.Add(Me.UchkCaricaDaElaborato)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.btnSalvaTipoCopertura)
        Me.Panel1.Controls.Add(Me.lblTipoCoperturaGiorn)
        Me.Panel1.Controls.Add(Me.Grid1)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.Label92)
        Me.Panel1.Controls.Add(Me.Label93)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.Label91)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.Label86)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Controls.Add(Me.NDND61)
        Me.Panel1.Controls.Add(Me.CHRicalcola)
        Me.Panel1.Controls.Add(Me.CHFamCar)
        Me.Panel1.Controls.Add(Me.fr_Precedente)
        Me.Panel1.Controls.Add(Me.Label78)
        Me.Panel1.Controls.Add(Me.TXTX04)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.TNTN01)
        Me.Panel1.Controls.Add(Me.CBAnno)
        Me.Panel1.Controls.Add(Me.CBMese)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.CFCFis)
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.DTDT17)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.TXAnnotazioni)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.NDND42)
        Me.Panel1.Controls.Add(Me.NDND43)
        Me.Panel1.Controls.Add(Me.NDND46)
        Me.Panel1.Controls.Add(Me.NDND45)
        Me.Panel1.Controls.Add(Me.NDND44)
        Me.Panel1.Controls.Add(Me.NDND41)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.NDND51)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.NDND60)
        Me.Panel1.Controls.Add(Me.NDND59)
        Me.Panel1.Controls.Add(Me.NDND54)
        Me.Panel1.Controls.Add(Me.TNTN39)
        Me.Panel1.Controls.Add(Me.DTDT59)
        Me.Panel1.Controls.Add(Me.DTDT58)
        Me.Panel1.Controls.Add(Me.NDND58)
        Me.Panel1.Controls.Add(Me.NDND57)
        Me.Panel1.Controls.Add(Me.NDND53)
        Me.Panel1.Controls.Add(Me.TNTN38)
        Me.Panel1.Controls.Add(Me.DTDT57)
        Me.Panel1.Controls.Add(Me.DTDT56)
        Me.Panel1.Controls.Add(Me.NDND56)
        Me.Panel1.Controls.Add(Me.NDND55)
        Me.Panel1.Controls.Add(Me.NDND52)
        Me.Panel1.Controls.Add(Me.TNTN37)
        Me.Panel1.Controls.Add(Me.DTDT55)
        Me.Panel1.Controls.Add(Me.DTDT54)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.NDND40)
        Me.Panel1.Controls.Add(Me.NDND39)
        Me.Panel1.Controls.Add(Me.NDND50)
        Me.Panel1.Controls.Add(Me.TNTN36)
        Me.Panel1.Controls.Add(Me.DTDT53)
        Me.Panel1.Controls.Add(Me.DTDT52)
        Me.Panel1.Controls.Add(Me.NDND38)
        Me.Panel1.Controls.Add(Me.NDND37)
        Me.Panel1.Controls.Add(Me.NDND49)
        Me.Panel1.Controls.Add(Me.TNTN34)
        Me.Panel1.Controls.Add(Me.DTDT51)
        Me.Panel1.Controls.Add(Me.DTDT50)
        Me.Panel1.Controls.Add(Me.NDND36)
        Me.Panel1.Controls.Add(Me.NDND35)
        Me.Panel1.Controls.Add(Me.NDND48)
        Me.Panel1.Controls.Add(Me.TNTN32)
        Me.Panel1.Controls.Add(Me.DTDT49)
        Me.Panel1.Controls.Add(Me.DTDT48)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.TNTN31)
        Me.Panel1.Controls.Add(Me.NDND34)
        Me.Panel1.Controls.Add(Me.NDND33)
        Me.Panel1.Controls.Add(Me.NDND47)
        Me.Panel1.Controls.Add(Me.TNTN30)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.DTDT47)
        Me.Panel1.Controls.Add(Me.DTDT46)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.NDND32)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.TXTX02)
        Me.Panel1.Controls.Add(Me.TXTX01)
        Me.Panel1.Controls.Add(Me.NDND31)
        Me.Panel1.Controls.Add(Me.NDND30)
        Me.Panel1.Controls.Add(Me.DTDT43)
        Me.Panel1.Controls.Add(Me.DTDT41)
        Me.Panel1.Controls.Add(Me.DTDT42)
        Me.Panel1.Controls.Add(Me.DTDT40)
        Me.Panel1.Controls.Add(Me.TNTN27)
        Me.Panel1.Controls.Add(Me.TNTN25)
        Me.Panel1.Controls.Add(Me.TNTN26)
        Me.Panel1.Controls.Add(Me.TNTN24)
        Me.Panel1.Controls.Add(Me.NDND29)
        Me.Panel1.Controls.Add(Me.NDND28)
        Me.Panel1.Controls.Add(Me.NDND27)
        Me.Panel1.Controls.Add(Me.NDND26)
        Me.Panel1.Controls.Add(Me.NDND25)
        Me.Panel1.Controls.Add(Me.NDND24)
        Me.Panel1.Controls.Add(Me.NDND23)
        Me.Panel1.Controls.Add(Me.NDND22)
        Me.Panel1.Controls.Add(Me.NDND21)
        Me.Panel1.Controls.Add(Me.NDND20)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.NDND19)
        Me.Panel1.Controls.Add(Me.DTDT39)
        Me.Panel1.Controls.Add(Me.DTDT37)
        Me.Panel1.Controls.Add(Me.DTDT35)
        Me.Panel1.Controls.Add(Me.DTDT33)
        Me.Panel1.Controls.Add(Me.DTDT31)
        Me.Panel1.Controls.Add(Me.DTDT29)
        Me.Panel1.Controls.Add(Me.DTDT27)
        Me.Panel1.Controls.Add(Me.DTDT25)
        Me.Panel1.Controls.Add(Me.DTDT23)
        Me.Panel1.Controls.Add(Me.DTDT21)
        Me.Panel1.Controls.Add(Me.DTDT19)
        Me.Panel1.Controls.Add(Me.DTDT38)
        Me.Panel1.Controls.Add(Me.DTDT36)
        Me.Panel1.Controls.Add(Me.DTDT34)
        Me.Panel1.Controls.Add(Me.DTDT32)
        Me.Panel1.Controls.Add(Me.DTDT30)
        Me.Panel1.Controls.Add(Me.DTDT28)
        Me.Panel1.Controls.Add(Me.DTDT26)
        Me.Panel1.Controls.Add(Me.DTDT24)
        Me.Panel1.Controls.Add(Me.DTDT22)
        Me.Panel1.Controls.Add(Me.DTDT20)
        Me.Panel1.Controls.Add(Me.DTDT18)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.TNTN23)
        Me.Panel1.Controls.Add(Me.TNTN21)
        Me.Panel1.Controls.Add(Me.TNTN19)
        Me.Panel1.Controls.Add(Me.TNTN17)
        Me.Panel1.Controls.Add(Me.TNTN15)
        Me.Panel1.Controls.Add(Me.TNTN13)
        Me.Panel1.Controls.Add(Me.TNTN11)
        Me.Panel1.Controls.Add(Me.TNTN09)
        Me.Panel1.Controls.Add(Me.TNTN07)
        Me.Panel1.Controls.Add(Me.TNTN05)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.TNTN03)
        Me.Panel1.Controls.Add(Me.TNTN22)
        Me.Panel1.Controls.Add(Me.TNTN20)
        Me.Panel1.Controls.Add(Me.TNTN18)
        Me.Panel1.Controls.Add(Me.TNTN16)
        Me.Panel1.Controls.Add(Me.TNTN14)
        Me.Panel1.Controls.Add(Me.TNTN12)
        Me.Panel1.Controls.Add(Me.TNTN10)
        Me.Panel1.Controls.Add(Me.TNTN08)
        Me.Panel1.Controls.Add(Me.TNTN06)
        Me.Panel1.Controls.Add(Me.TNTN04)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.TNTN02)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.NDND18)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.NDND17)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.NDND14)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.NDND11)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.NDND16)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.NDND13)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.NDND10)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.NDND15)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.NDND12)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.NDND09)
        Me.Panel1.Controls.Add(Me.NDND08)
        Me.Panel1.Controls.Add(Me.NDND07)
        Me.Panel1.Controls.Add(Me.TXTX03)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.NDND06)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.NDND05)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.NDND04)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.NDND03)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.NDND02)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.NDND01)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.DTDT16)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.DTDT15)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.DTDT14)
        Me.Panel1.Controls.Add(Me.DTDT12)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.DTDT10)
        Me.Panel1.Controls.Add(Me.DTDT08)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.DTDT13)
        Me.Panel1.Controls.Add(Me.DTDT11)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.CBFineEvento)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.CBTipoEvento)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.CBCodEvento)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.CBPratiche)
        Me.Panel1.Controls.Add(Me.TXTX11)
        Me.Panel1.Controls.Add(Me.TXTX10)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.DTDT09)
        Me.Panel1.Controls.Add(Me.DTDT07)
        Me.Panel1.Controls.Add(Me.DTDT04)
        Me.Panel1.Controls.Add(Me.DTDT02)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.DTDT06)
        Me.Panel1.Controls.Add(Me.DTDT05)
        Me.Panel1.Controls.Add(Me.DTDT03)
        Me.Panel1.Controls.Add(Me.DTDT01)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TNIDPratica)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1702, 966)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Visible = False
        '
        'CHScaricoDati
        '
        Me.CHScaricoDati.CheckBoxText = "Scarico Dati eseguito"
        Me.CHScaricoDati.Checked = False
        Me.CHScaricoDati.DataMember = "ScaricoDati"
        Me.CHScaricoDati.DataSourceIndex = 0
        Me.CHScaricoDati.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHScaricoDati.Location = New System.Drawing.Point(740, 401)
        Me.CHScaricoDati.Name = "CHScaricoDati"
        Me.CHScaricoDati.Size = New System.Drawing.Size(140, 20)
        Me.CHScaricoDati.TabIndex = 288
        Me.CHScaricoDati.Tooltip = Nothing
        Me.CHScaricoDati.TooltipIntestazione = Nothing
        '
        'TXQualifica
        '
        Me.TXQualifica.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXQualifica.DataMember = "Qualifica"
        Me.TXQualifica.DataSource = Nothing
        Me.TXQualifica.DataSourceIndex = 0
        Me.TXQualifica.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXQualifica.Location = New System.Drawing.Point(550, 3)
        Me.TXQualifica.MaxLength = 32767
        Me.TXQualifica.Name = "TXQualifica"
        Me.TXQualifica.Size = New System.Drawing.Size(187, 23)
        Me.TXQualifica.TabIndex = 3
        Me.TXQualifica.Tag = Nothing
        Me.TXQualifica.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXQualifica.TooltipIntestazione = Nothing
        Me.TXQualifica.TooltipTesto = Nothing
        '
        'UchkCaricaDaElaborato
        '
        Me.UchkCaricaDaElaborato.CheckBoxText = "Carica Dati da Elaborati"
        Me.UchkCaricaDaElaborato.Checked = False
        Me.UchkCaricaDaElaborato.DataMember = ""
        Me.UchkCaricaDaElaborato.DataSourceIndex = 0
        Me.UchkCaricaDaElaborato.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UchkCaricaDaElaborato.Location = New System.Drawing.Point(740, 378)
        Me.UchkCaricaDaElaborato.Name = "UchkCaricaDaElaborato"
        Me.UchkCaricaDaElaborato.Size = New System.Drawing.Size(178, 20)
        Me.UchkCaricaDaElaborato.TabIndex = 287
        Me.UchkCaricaDaElaborato.Tooltip = Nothing
        Me.UchkCaricaDaElaborato.TooltipIntestazione = Nothing
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(740, 221)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(178, 20)
        Me.Label96.TabIndex = 285
        Me.Label96.Text = "PRATICA ORIGINE"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label97)
        Me.Panel2.Controls.Add(Me.UCGGTot)
        Me.Panel2.Controls.Add(Me.Label99)
        Me.Panel2.Controls.Add(Me.UCInizioOrigine)
        Me.Panel2.Controls.Add(Me.Label100)
        Me.Panel2.Controls.Add(Me.TNTN40)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(740, 244)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(178, 106)
        Me.Panel2.TabIndex = 284
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label97.Location = New System.Drawing.Point(3, 56)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(77, 44)
        Me.Label97.TabIndex = 113
        Me.Label97.Text = "GIORNI PRECEDENTI"
        '
        'UCGGTot
        '
        Me.UCGGTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.UCGGTot.DataMember = ""
        Me.UCGGTot.DataSource = Nothing
        Me.UCGGTot.DataSourceIndex = 0
        Me.UCGGTot.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.UCGGTot.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.UCGGTot.Location = New System.Drawing.Point(86, 56)
        Me.UCGGTot.MaxLength = 32767
        Me.UCGGTot.Name = "UCGGTot"
        Me.UCGGTot.Size = New System.Drawing.Size(76, 23)
        Me.UCGGTot.TabIndex = 112
        Me.UCGGTot.Tag = Nothing
        Me.UCGGTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.UCGGTot.TooltipIntestazione = Nothing
        Me.UCGGTot.TooltipTesto = Nothing
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label99.Location = New System.Drawing.Point(3, 31)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(36, 14)
        Me.Label99.TabIndex = 109
        Me.Label99.Text = "Inizio"
        '
        'UCInizioOrigine
        '
        Me.UCInizioOrigine.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UCInizioOrigine.DataMember = ""
        Me.UCInizioOrigine.DataSource = Nothing
        Me.UCInizioOrigine.DataSourceIndex = 0
        Me.UCInizioOrigine.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UCInizioOrigine.Location = New System.Drawing.Point(86, 27)
        Me.UCInizioOrigine.MaxLength = 10
        Me.UCInizioOrigine.Name = "UCInizioOrigine"
        Me.UCInizioOrigine.Size = New System.Drawing.Size(76, 23)
        Me.UCInizioOrigine.TabIndex = 108
        Me.UCInizioOrigine.Tag = Nothing
        Me.UCInizioOrigine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UCInizioOrigine.TooltipIntestazione = "DATA"
        Me.UCInizioOrigine.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label100.Location = New System.Drawing.Point(3, 7)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(51, 14)
        Me.Label100.TabIndex = 107
        Me.Label100.Text = "Numero"
        '
        'TNTN40
        '
        Me.TNTN40.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN40.DataMember = "TN40"
        Me.TNTN40.DataSource = Nothing
        Me.TNTN40.DataSourceIndex = 0
        Me.TNTN40.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN40.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN40.Location = New System.Drawing.Point(86, 3)
        Me.TNTN40.MaxLength = 32767
        Me.TNTN40.Name = "TNTN40"
        Me.TNTN40.Size = New System.Drawing.Size(76, 23)
        Me.TNTN40.TabIndex = 264
        Me.TNTN40.Tag = Nothing
        Me.TNTN40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTN40.TooltipIntestazione = Nothing
        Me.TNTN40.TooltipTesto = Nothing
        '
        'btnSalvaTipoCopertura
        '
        Me.btnSalvaTipoCopertura.Location = New System.Drawing.Point(1155, 52)
        Me.btnSalvaTipoCopertura.Name = "btnSalvaTipoCopertura"
        Me.btnSalvaTipoCopertura.Size = New System.Drawing.Size(58, 53)
        Me.btnSalvaTipoCopertura.TabIndex = 283
        '
        'lblTipoCoperturaGiorn
        '
        Me.lblTipoCoperturaGiorn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTipoCoperturaGiorn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCoperturaGiorn.ForeColor = System.Drawing.Color.White
        Me.lblTipoCoperturaGiorn.Location = New System.Drawing.Point(928, 29)
        Me.lblTipoCoperturaGiorn.Name = "lblTipoCoperturaGiorn"
        Me.lblTipoCoperturaGiorn.Size = New System.Drawing.Size(285, 20)
        Me.lblTipoCoperturaGiorn.TabIndex = 282
        Me.lblTipoCoperturaGiorn.Text = "Gestito via codice"
        Me.lblTipoCoperturaGiorn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Grid1
        '
        Me.Grid1.AllowEditing = True
        Me.Grid1.Allowfiltering = True
        Me.Grid1.Location = New System.Drawing.Point(928, 52)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RowSel = -2
        Me.Grid1.Size = New System.Drawing.Size(231, 395)
        Me.Grid1.TabIndex = 281
        Me.Grid1.ToolTip = ""
        Me.Grid1.TopRow = -1
        Me.Grid1.VisualizzaMenuContestuale = False
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(740, 29)

        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub


End Class
