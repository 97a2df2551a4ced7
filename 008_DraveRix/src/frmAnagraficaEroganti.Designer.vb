Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Pulsantiera = New FeniceUCCore.ucPulsantiera()
        SSTab = New TabControl()
        TabPage1 = New TabPage()
        Button3 = New FeniceUCCore.ucPulsante()
        Button2 = New FeniceUCCore.ucPulsante()
        Button1 = New FeniceUCCore.ucPulsante()
        TXPrna = New FeniceUCCore.ucTX()
        lblPrna = New Label()
        btnGestioneLogin3 = New FeniceUCCore.ucPulsante()
        btnGestioneLogin2 = New FeniceUCCore.ucPulsante()
        btnGestioneLogin = New FeniceUCCore.ucPulsante()
        Label35 = New Label()
        CBCausSantoPatrono = New cmbCausaliPresenze()
        Label25 = New Label()
        DTSantoPatrono = New FeniceUCCore.ucDT()
        Label24 = New Label()
        LineaControl2 = New FeniceUCCore.LineaControl()
        Label29 = New Label()
        TXs32 = New FeniceUCCore.ucTX()
        TNCapl = New FeniceUCCore.ucTN()
        TXProl = New FeniceUCCore.ucTX()
        TXComl = New FeniceUCCore.ucTX()
        TXIndl = New FeniceUCCore.ucTX()
        Label23 = New Label()
        TXs31 = New FeniceUCCore.ucTX()
        TNCapf = New FeniceUCCore.ucTN()
        TXProf = New FeniceUCCore.ucTX()
        TXComf = New FeniceUCCore.ucTX()
        TXIndf = New FeniceUCCore.ucTX()
        Label22 = New Label()
        TXs22 = New FeniceUCCore.ucTX()
        Label21 = New Label()
        Label20 = New Label()
        TNCoap = New FeniceUCCore.ucTN()
        TXProv = New FeniceUCCore.ucTX()
        Label19 = New Label()
        TXComu = New FeniceUCCore.ucTX()
        Label18 = New Label()
        TXIndi = New FeniceUCCore.ucTX()
        Label17 = New Label()
        LineaControl1 = New FeniceUCCore.LineaControl()
        TXSDI = New FeniceUCCore.ucTX()
        Label16 = New Label()
        Label15 = New Label()
        EMPEC = New FeniceUCCore.ucEM()
        Label14 = New Label()
        Label13 = New Label()
        Label12 = New Label()
        EMs66 = New FeniceUCCore.ucEM()
        EMEmai1 = New FeniceUCCore.ucEM()
        EMEmai = New FeniceUCCore.ucEM()
        TXNfax = New FeniceUCCore.ucTX()
        Label11 = New Label()
        TXNtel = New FeniceUCCore.ucTX()
        Label10 = New Label()
        TXCona = New FeniceUCCore.ucTX()
        lblCona = New Label()
        Label8 = New Label()
        SXSess = New FeniceUCCore.ucSX()
        Label7 = New Label()
        DTDnas = New FeniceUCCore.ucDT()
        TXReno = New FeniceUCCore.ucTX()
        Label6 = New Label()
        TXRagn = New FeniceUCCore.ucTX()
        Label5 = New Label()
        Label4 = New Label()
        PIPiva = New FeniceUCCore.ucPI()
        CFPicf = New FeniceUCCore.ucCF()
        Label3 = New Label()
        TXDebr = New FeniceUCCore.ucTX()
        Label2 = New Label()
        TXRags = New FeniceUCCore.ucTX()
        Label1 = New Label()
        TabPage2 = New TabPage()
        CBRequisiti296 = New ucComboBox()
        Label115 = New Label()
        CBIncludi1031 = New ucComboBox()
        Label114 = New Label()
        CBRateaz = New ucComboBox()
        Label113 = New Label()
        Label46 = New Label()
        NDn12 = New FeniceUCCore.ucND()
        Label45 = New Label()
        TNs12 = New FeniceUCCore.ucTN()
        LineaControl5 = New FeniceUCCore.LineaControl()
        LineaControl4 = New FeniceUCCore.LineaControl()
        Label44 = New Label()
        Label43 = New Label()
        TNs27 = New FeniceUCCore.ucTN()
        Label42 = New Label()
        TNs26 = New FeniceUCCore.ucTN()
        Label41 = New Label()
        TNs21 = New FeniceUCCore.ucTN()
        Label40 = New Label()
        TNMail = New FeniceUCCore.ucTN()
        Label39 = New Label()
        LineaControl3 = New FeniceUCCore.LineaControl()
        lblCoeff3 = New Label()
        lblCoeff2 = New Label()
        lblCoeff1 = New Label()
        Label32 = New Label()
        NDn11 = New FeniceUCCore.ucND()
        Label33 = New Label()
        NDn10 = New FeniceUCCore.ucND()
        Label34 = New Label()
        NDn09 = New FeniceUCCore.ucND()
        Label31 = New Label()
        NDn08 = New FeniceUCCore.ucND()
        Label30 = New Label()
        NDn07 = New FeniceUCCore.ucND()
        Label28 = New Label()
        NDn06 = New FeniceUCCore.ucND()
        Label27 = New Label()
        NDn05 = New FeniceUCCore.ucND()
        Label26 = New Label()
        NDn01 = New FeniceUCCore.ucND()
        Label38 = New Label()
        TNs11 = New FeniceUCCore.ucTN()
        Label37 = New Label()
        TNCsin = New FeniceUCCore.ucTN()
        Label36 = New Label()
        TabPage3 = New TabPage()
        CBTipoFondo = New ucComboBox()
        CBSfsr = New ucComboBox()
        Label224 = New Label()
        CBUniEMENS = New ucComboBox()
        Label117 = New Label()
        CBTrattContr = New ucComboBox()
        Label116 = New Label()
        TXs50 = New FeniceUCCore.ucTX()
        Label98 = New Label()
        Label97 = New Label()
        DTs49 = New FeniceUCCore.ucDT()
        Label96 = New Label()
        DTs48 = New FeniceUCCore.ucDT()
        Label95 = New Label()
        LineaControl14 = New FeniceUCCore.LineaControl()
        LineaControl13 = New FeniceUCCore.LineaControl()
        LineaControl12 = New FeniceUCCore.LineaControl()
        Label94 = New Label()
        CBInquadramentoPrev = New ucComboBox()
        CFCfir = New FeniceUCCore.ucCF()
        Label93 = New Label()
        TXCois = New FeniceUCCore.ucTX()
        Label92 = New Label()
        Label91 = New Label()
        CBSediINPS = New cmbSediINPS()
        CHEscludiDaMediaOcc = New FeniceUCCore.ucCheckBox()
        TXCoau = New FeniceUCCore.ucTX()
        Label52 = New Label()
        Label51 = New Label()
        TNCsc1 = New FeniceUCCore.ucTN()
        TXFila = New FeniceUCCore.ucTX()
        Label50 = New Label()
        Label49 = New Label()
        TNMain = New FeniceUCCore.ucTN()
        TXTiat = New FeniceUCCore.ucTX()
        Label48 = New Label()
        TXNagi = New FeniceUCCore.ucTX()
        Label47 = New Label()
        TabPage4 = New TabPage()
        Label65 = New Label()
        TNInpd = New FeniceUCCore.ucTN()
        Label64 = New Label()
        LineaControl6 = New FeniceUCCore.LineaControl()
        CHo9 = New FeniceUCCore.ucCheckBox()
        Label63 = New Label()
        EMs74 = New FeniceUCCore.ucEM()
        Label62 = New Label()
        TXChpe = New FeniceUCCore.ucTX()
        Label61 = New Label()
        TXNupr = New FeniceUCCore.ucTX()
        Label60 = New Label()
        TXs40 = New FeniceUCCore.ucTX()
        Label59 = New Label()
        Label58 = New Label()
        TNs16 = New FeniceUCCore.ucTN()
        TXCsen = New FeniceUCCore.ucTX()
        Label57 = New Label()
        TXFoso = New FeniceUCCore.ucTX()
        Label56 = New Label()
        Label55 = New Label()
        TNCaim = New FeniceUCCore.ucTN()
        Label54 = New Label()
        TNMaen = New FeniceUCCore.ucTN()
        Label53 = New Label()
        TabPage5 = New TabPage()
        btnGestioneCrediti = New FeniceUCCore.ucPulsante()
        CFCfvf = New FeniceUCCore.ucCF()
        Label107 = New Label()
        TXPnvf = New FeniceUCCore.ucTX()
        Label106 = New Label()
        TXCnvf = New FeniceUCCore.ucTX()
        Label103 = New Label()
        Label104 = New Label()
        SXSevf = New FeniceUCCore.ucSX()
        DTDnvf = New FeniceUCCore.ucDT()
        Label102 = New Label()
        TXNovf = New FeniceUCCore.ucTX()
        Label100 = New Label()
        TXCovf = New FeniceUCCore.ucTX()
        Label101 = New Label()
        Label99 = New Label()
        LineaControl15 = New FeniceUCCore.LineaControl()
        DTs73 = New FeniceUCCore.ucDT()
        DTs72 = New FeniceUCCore.ucDT()
        Label87 = New Label()
        DTs71 = New FeniceUCCore.ucDT()
        Label86 = New Label()
        TXs70 = New FeniceUCCore.ucTX()
        Label83 = New Label()
        TXs69 = New FeniceUCCore.ucTX()
        Label84 = New Label()
        TXs68 = New FeniceUCCore.ucTX()
        Label85 = New Label()
        Label82 = New Label()
        LineaControl11 = New FeniceUCCore.LineaControl()
        LineaControl10 = New FeniceUCCore.LineaControl()
        TXs59 = New FeniceUCCore.ucTX()
        Label78 = New Label()
        TXs58 = New FeniceUCCore.ucTX()
        Label79 = New Label()
        TXVadf = New FeniceUCCore.ucTX()
        Label80 = New Label()
        Label81 = New Label()
        TXs61 = New FeniceUCCore.ucTX()
        Label77 = New Label()
        TXs60 = New FeniceUCCore.ucTX()
        Label76 = New Label()
        TXCods = New FeniceUCCore.ucTX()
        Label75 = New Label()
        Label74 = New Label()
        LineaControl9 = New FeniceUCCore.LineaControl()
        Label73 = New Label()
        Label72 = New Label()
        NDn04 = New FeniceUCCore.ucND()
        Label71 = New Label()
        NDn03 = New FeniceUCCore.ucND()
        Label70 = New Label()
        NDn02 = New FeniceUCCore.ucND()
        Label69 = New Label()
        LineaControl8 = New FeniceUCCore.LineaControl()
        Label68 = New Label()
        NDCrim = New FeniceUCCore.ucND()
        Label67 = New Label()
        LineaControl7 = New FeniceUCCore.LineaControl()
        CHInvioFiscoOnLine = New FeniceUCCore.ucCheckBox()
        CHInas = New FeniceUCCore.ucCheckBox()
        Label66 = New Label()
        TabPage6 = New TabPage()
        CFCFSubentrante = New FeniceUCCore.ucCF()
        Label132 = New Label()
        LineaControl21 = New FeniceUCCore.LineaControl()
        TXs67 = New FeniceUCCore.ucTX()
        Label131 = New Label()
        Label127 = New Label()
        LineaControl20 = New FeniceUCCore.LineaControl()
        Label126 = New Label()
        Label130 = New Label()
        LineaControl19 = New FeniceUCCore.LineaControl()
        TXFiel = New FeniceUCCore.ucTX()
        Label129 = New Label()
        LineaControl18 = New FeniceUCCore.LineaControl()
        TXs02 = New FeniceUCCore.ucTX()
        TXAnnotazioneZZCU = New FeniceUCCore.ucTX()
        Label128 = New Label()
        DTd02 = New FeniceUCCore.ucDT()
        Label125 = New Label()
        Label124 = New Label()
        LineaControl17 = New FeniceUCCore.LineaControl()
        NDn13 = New FeniceUCCore.ucND()
        Label123 = New Label()
        NDIacc = New FeniceUCCore.ucND()
        Label122 = New Label()
        Label121 = New Label()
        NDImcr = New FeniceUCCore.ucND()
        NDCrut = New FeniceUCCore.ucND()
        Label120 = New Label()
        Label119 = New Label()
        Label118 = New Label()
        LineaControl16 = New FeniceUCCore.LineaControl()
        CBSituaz = New cmbTabSituaz()
        Label112 = New Label()
        Label111 = New Label()
        CBNatGiu = New cmbTabNatGiu()
        Label110 = New Label()
        CBStato = New cmb770Stati()
        TXAtti = New FeniceUCCore.ucTX()
        Label109 = New Label()
        Label108 = New Label()
        TabPage7 = New TabPage()
        TXCNEL = New FeniceUCCore.ucTX()
        Label164 = New Label()
        TXs62 = New FeniceUCCore.ucTX()
        Label163 = New Label()
        Label162 = New Label()
        LineaControl25 = New FeniceUCCore.LineaControl()
        TXd07 = New FeniceUCCore.ucTX()
        btnForza = New FeniceUCCore.ucPulsante()
        CBo10 = New FeniceUCCore.ucCheckBox()
        CBRieu = New FeniceUCCore.ucCheckBox()
        Label161 = New Label()
        NDAtfr = New FeniceUCCore.ucND()
        TXs57 = New FeniceUCCore.ucTX()
        Label160 = New Label()
        TXs07 = New FeniceUCCore.ucTX()
        Label159 = New Label()
        LineaControl24 = New FeniceUCCore.LineaControl()
        Label158 = New Label()
        CBTipoPagamento = New ucComboBox()
        Label157 = New Label()
        CBCodContr = New cmbTabContratti()
        Label156 = New Label()
        LineaControl23 = New FeniceUCCore.LineaControl()
        CHo11 = New FeniceUCCore.ucCheckBox()
        CHo4 = New FeniceUCCore.ucCheckBox()
        TXs03 = New FeniceUCCore.ucTX()
        Label155 = New Label()
        LineaControl22 = New FeniceUCCore.LineaControl()
        TXFiel1 = New FeniceUCCore.ucTX()
        Label154 = New Label()
        CFs56 = New FeniceUCCore.ucCF()
        Label153 = New Label()
        TXs55 = New FeniceUCCore.ucTX()
        Label152 = New Label()
        TXs54 = New FeniceUCCore.ucTX()
        Label151 = New Label()
        TXs53 = New FeniceUCCore.ucTX()
        Label150 = New Label()
        TXs52 = New FeniceUCCore.ucTX()
        Label149 = New Label()
        TXs51 = New FeniceUCCore.ucTX()
        Label144 = New Label()
        Label145 = New Label()
        TNCplr = New FeniceUCCore.ucTN()
        TXPrlr = New FeniceUCCore.ucTX()
        Label146 = New Label()
        TXCrlr = New FeniceUCCore.ucTX()
        Label147 = New Label()
        TXInlr = New FeniceUCCore.ucTX()
        Label148 = New Label()
        Label143 = New Label()
        CBCodCar = New cmbTabCodCar()
        TXTelr = New FeniceUCCore.ucTX()
        Label141 = New Label()
        CFCofr = New FeniceUCCore.ucCF()
        Label142 = New Label()
        Label140 = New Label()
        DTDapr = New FeniceUCCore.ucDT()
        TXPnlr = New FeniceUCCore.ucTX()
        Label134 = New Label()
        TXCnlr = New FeniceUCCore.ucTX()
        Label135 = New Label()
        Label136 = New Label()
        SXSelr = New FeniceUCCore.ucSX()
        Label137 = New Label()
        DTDnlr = New FeniceUCCore.ucDT()
        TXNolr = New FeniceUCCore.ucTX()
        Label138 = New Label()
        TXColr = New FeniceUCCore.ucTX()
        Label139 = New Label()
        Label133 = New Label()
        TabPage8 = New TabPage()
        Label174 = New Label()
        DTp09 = New FeniceUCCore.ucDT()
        TXp08 = New FeniceUCCore.ucTX()
        Label173 = New Label()
        TXp07 = New FeniceUCCore.ucTX()
        Label172 = New Label()
        TXp06 = New FeniceUCCore.ucTX()
        Label171 = New Label()
        TXp05 = New FeniceUCCore.ucTX()
        Label170 = New Label()
        TXp04 = New FeniceUCCore.ucTX()
        Label169 = New Label()
        TXp03 = New FeniceUCCore.ucTX()
        Label168 = New Label()
        TXp02 = New FeniceUCCore.ucTX()
        Label167 = New Label()
        Label166 = New Label()
        TXp01 = New FeniceUCCore.ucTX()
        Label165 = New Label()
        TabPage9 = New TabPage()
        NIn15 = New FeniceUCCore.ucNI()
        NICDP8 = New FeniceUCCore.ucNI()
        NICDP7 = New FeniceUCCore.ucNI()
        NICDP6 = New FeniceUCCore.ucNI()
        NICDP5 = New FeniceUCCore.ucNI()
        NICDP4 = New FeniceUCCore.ucNI()
        NICDP18 = New FeniceUCCore.ucNI()
        NICDP14 = New FeniceUCCore.ucNI()
        NICDP13 = New FeniceUCCore.ucNI()
        NICDP12 = New FeniceUCCore.ucNI()
        NICDP11 = New FeniceUCCore.ucNI()
        NICDP10 = New FeniceUCCore.ucNI()
        NICDP9 = New FeniceUCCore.ucNI()
        NICDP1 = New FeniceUCCore.ucNI()
        NICDP3 = New FeniceUCCore.ucNI()
        NICDP2 = New FeniceUCCore.ucNI()
        PanelLogo = New Panel()
        Label88 = New Label()
        btnLogoElimina = New Button()
        PictureBox1 = New PictureBox()
        btnLogoCarica = New Button()
        LineaControl29 = New FeniceUCCore.LineaControl()
        CHo14 = New FeniceUCCore.ucCheckBox()
        CHDichiarazioneInCalce = New FeniceUCCore.ucCheckBox()
        CHo12 = New FeniceUCCore.ucCheckBox()
        CHo15 = New FeniceUCCore.ucCheckBox()
        CHRieu = New FeniceUCCore.ucCheckBox()
        TXs39 = New FeniceUCCore.ucTX()
        Label9 = New Label()
        CHo6 = New FeniceUCCore.ucCheckBox()
        Label213 = New Label()
        Label210 = New Label()
        TNs46 = New FeniceUCCore.ucTN()
        Label211 = New Label()
        DTs45 = New FeniceUCCore.ucDT()
        TXs44 = New FeniceUCCore.ucTX()
        Label212 = New Label()
        Label209 = New Label()
        Label205 = New Label()
        TNs43 = New FeniceUCCore.ucTN()
        Label206 = New Label()
        DTs42 = New FeniceUCCore.ucDT()
        TXs41 = New FeniceUCCore.ucTX()
        Label207 = New Label()
        Label208 = New Label()
        Label204 = New Label()
        TNs35 = New FeniceUCCore.ucTN()
        Label203 = New Label()
        DTs34 = New FeniceUCCore.ucDT()
        TXs33 = New FeniceUCCore.ucTX()
        Label202 = New Label()
        Label201 = New Label()
        CHEscludiFilePerc = New FeniceUCCore.ucCheckBox()
        CHAbilitaArchWEB = New FeniceUCCore.ucCheckBox()
        LineaControl28 = New FeniceUCCore.LineaControl()
        LineaControl27 = New FeniceUCCore.LineaControl()
        Label200 = New Label()
        Label199 = New Label()
        Label198 = New Label()
        LineaControl26 = New FeniceUCCore.LineaControl()
        CHo2 = New FeniceUCCore.ucCheckBox()
        Label197 = New Label()
        TNs30 = New FeniceUCCore.ucTN()
        Label196 = New Label()
        TNs29 = New FeniceUCCore.ucTN()
        Label195 = New Label()
        TNs28 = New FeniceUCCore.ucTN()
        TXCDP17 = New FeniceUCCore.ucTX()
        Label194 = New Label()
        TXCDP16 = New FeniceUCCore.ucTX()
        Label193 = New Label()
        Label192 = New Label()
        TXCDP15 = New FeniceUCCore.ucTX()
        Label191 = New Label()
        Label190 = New Label()
        Label189 = New Label()
        Label188 = New Label()
        Label187 = New Label()
        Label186 = New Label()
        Label185 = New Label()
        Label184 = New Label()
        Label183 = New Label()
        Label182 = New Label()
        Label181 = New Label()
        Label180 = New Label()
        Label179 = New Label()
        Label178 = New Label()
        Label177 = New Label()
        Label176 = New Label()
        Label175 = New Label()
        TabPage10 = New TabPage()
        GroupBox3 = New GroupBox()
        CBn20 = New cmbCausaliPresenze()
        CBn19 = New cmbCausaliPresenze()
        Label223 = New Label()
        Label222 = New Label()
        CHo13 = New FeniceUCCore.ucCheckBox()
        Label221 = New Label()
        NDn18 = New FeniceUCCore.ucND()
        Label220 = New Label()
        NDn17 = New FeniceUCCore.ucND()
        CHo7 = New FeniceUCCore.ucCheckBox()
        GBTracciati = New GroupBox()
        GBParametriAssenze = New GroupBox()
        NIAssenzeRigaIntestazione = New FeniceUCCore.ucNI()
        TXAssenzeCol7 = New FeniceUCCore.ucTX()
        Label219 = New Label()
        TXAssenzeCol6 = New FeniceUCCore.ucTX()
        Label218 = New Label()
        TXAssenzeCol5 = New FeniceUCCore.ucTX()
        Label217 = New Label()
        TXAssenzeCol4 = New FeniceUCCore.ucTX()
        Label216 = New Label()
        TXAssenzeCol3 = New FeniceUCCore.ucTX()
        Label215 = New Label()
        TXAssenzeCol2 = New FeniceUCCore.ucTX()
        Label214 = New Label()
        TXAssenzeCol1 = New FeniceUCCore.ucTX()
        Label105 = New Label()
        Label90 = New Label()
        Label89 = New Label()
        CHUsaCodExtDip = New FeniceUCCore.ucCheckBox()
        CBTipoTracciato = New ucComboBox()
        Ucnd1 = New FeniceUCCore.ucND()
        SSTab.SuspendLayout()
        TabPage1.SuspendLayout()
        TabPage2.SuspendLayout()
        TabPage3.SuspendLayout()
        TabPage4.SuspendLayout()
        TabPage5.SuspendLayout()
        TabPage6.SuspendLayout()
        TabPage7.SuspendLayout()
        TabPage8.SuspendLayout()
        TabPage9.SuspendLayout()
        PanelLogo.SuspendLayout()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage10.SuspendLayout()
        GroupBox3.SuspendLayout()
        GBTracciati.SuspendLayout()
        GBParametriAssenze.SuspendLayout()
        SuspendLayout()
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Dock = DockStyle.Bottom
        Pulsantiera.Location = New Point(0, 671)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(1097, 51)
        Pulsantiera.TabIndex = 35
        ' 
        ' SSTab
        ' 
        SSTab.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) Or AnchorStyles.Left) Or AnchorStyles.Right), AnchorStyles)
        SSTab.Controls.Add(TabPage1)
        SSTab.Controls.Add(TabPage2)
        SSTab.Controls.Add(TabPage3)
        SSTab.Controls.Add(TabPage4)
        SSTab.Controls.Add(TabPage5)
        SSTab.Controls.Add(TabPage6)
        SSTab.Controls.Add(TabPage7)
        SSTab.Controls.Add(TabPage8)
        SSTab.Controls.Add(TabPage9)
        SSTab.Controls.Add(TabPage10)
        SSTab.Location = New Point(0, 3)
        SSTab.Name = "SSTab"
        SSTab.SelectedIndex = 0
        SSTab.Size = New Size(1097, 667)
        SSTab.TabIndex = 36
        ' 
        ' TabPage1
        ' 
        TabPage1.Controls.Add(Ucnd1)
        TabPage1.Controls.Add(Button3)
        TabPage1.Controls.Add(Button2)
        TabPage1.Controls.Add(Button1)
        TabPage1.Controls.Add(TXPrna)
        TabPage1.Controls.Add(lblPrna)
        TabPage1.Controls.Add(btnGestioneLogin3)
        TabPage1.Controls.Add(btnGestioneLogin2)
        TabPage1.Controls.Add(btnGestioneLogin)
        TabPage1.Controls.Add(Label35)
        TabPage1.Controls.Add(CBCausSantoPatrono)
        TabPage1.Controls.Add(Label25)
        TabPage1.Controls.Add(DTSantoPatrono)
        TabPage1.Controls.Add(Label24)
        TabPage1.Controls.Add(LineaControl2)
        TabPage1.Controls.Add(Label29)
        TabPage1.Controls.Add(TXs32)
        TabPage1.Controls.Add(TNCapl)
        TabPage1.Controls.Add(TXProl)
        TabPage1.Controls.Add(TXComl)
        TabPage1.Controls.Add(TXIndl)
        TabPage1.Controls.Add(Label23)
        TabPage1.Controls.Add(TXs31)
        TabPage1.Controls.Add(TNCapf)
        TabPage1.Controls.Add(TXProf)
        TabPage1.Controls.Add(TXComf)
        TabPage1.Controls.Add(TXIndf)
        TabPage1.Controls.Add(Label22)
        TabPage1.Controls.Add(TXs22)
        TabPage1.Controls.Add(Label21)
        TabPage1.Controls.Add(Label20)
        TabPage1.Controls.Add(TNCoap)
        TabPage1.Controls.Add(TXProv)
        TabPage1.Controls.Add(Label19)
        TabPage1.Controls.Add(TXComu)
        TabPage1.Controls.Add(Label18)
        TabPage1.Controls.Add(TXIndi)
        TabPage1.Controls.Add(Label17)
        TabPage1.Controls.Add(LineaControl1)
        TabPage1.Controls.Add(TXSDI)
        TabPage1.Controls.Add(Label16)
        TabPage1.Controls.Add(Label15)
        TabPage1.Controls.Add(EMPEC)
        TabPage1.Controls.Add(Label14)
        TabPage1.Controls.Add(Label13)
        TabPage1.Controls.Add(Label12)
        TabPage1.Controls.Add(EMs66)
        TabPage1.Controls.Add(EMEmai1)
        TabPage1.Controls.Add(EMEmai)
        TabPage1.Controls.Add(TXNfax)
        TabPage1.Controls.Add(Label11)
        TabPage1.Controls.Add(TXNtel)
        TabPage1.Controls.Add(Label10)
        TabPage1.Controls.Add(TXCona)
        TabPage1.Controls.Add(lblCona)
        TabPage1.Controls.Add(Label8)
        TabPage1.Controls.Add(SXSess)
        TabPage1.Controls.Add(Label7)
        TabPage1.Controls.Add(DTDnas)
        TabPage1.Controls.Add(TXReno)
        TabPage1.Controls.Add(Label6)
        TabPage1.Controls.Add(TXRagn)
        TabPage1.Controls.Add(Label5)
        TabPage1.Controls.Add(Label4)
        TabPage1.Controls.Add(PIPiva)
        TabPage1.Controls.Add(CFPicf)
        TabPage1.Controls.Add(Label3)
        TabPage1.Controls.Add(TXDebr)
        TabPage1.Controls.Add(Label2)
        TabPage1.Controls.Add(TXRags)
        TabPage1.Controls.Add(Label1)
        TabPage1.Location = New Point(4, 24)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New Padding(3)
        TabPage1.Size = New Size(1089, 639)
        TabPage1.TabIndex = 0
        TabPage1.Text = "Generali"
        TabPage1.UseVisualStyleBackColor = True
        ' 
        ' Button3
        ' 
        Button3.Location = New Point(773, 411)
        Button3.Name = "Button3"
        Button3.Size = New Size(28, 25)
        Button3.TabIndex = 133
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(542, 411)
        Button2.Name = "Button2"
        Button2.Size = New Size(28, 25)
        Button2.TabIndex = 132
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(809, 33)
        Button1.Name = "Button1"
        Button1.Size = New Size(28, 25)
        Button1.TabIndex = 131
        ' 
        ' TXPrna
        ' 
        TXPrna.CharacterCasing = CharacterCasing.Upper
        TXPrna.DataMember = "Prna"
        TXPrna.DataSource = Nothing
        TXPrna.DataSourceIndex = 0
        TXPrna.ImpostaFont = New Font("Segoe UI", 9F)
        TXPrna.Location = New Point(582, 122)
        TXPrna.MaxLength = 40
        TXPrna.Name = "TXPrna"
        TXPrna.Size = New Size(36, 23)
        TXPrna.TabIndex = 129
        TXPrna.Tag = "PROVINCIA"
        TXPrna.TextAlign = HorizontalAlignment.Left
        TXPrna.TooltipIntestazione = Nothing
        TXPrna.TooltipTesto = Nothing
        ' 
        ' lblPrna
        ' 
        lblPrna.AutoSize = True
        lblPrna.Location = New Point(467, 125)
        lblPrna.Name = "lblPrna"
        lblPrna.Size = New Size(109, 15)
        lblPrna.TabIndex = 130
        lblPrna.Text = "Provincia di nascita"
        ' 
        ' btnGestioneLogin3
        ' 
        btnGestioneLogin3.Location = New Point(416, 241)
        btnGestioneLogin3.Name = "btnGestioneLogin3"
        btnGestioneLogin3.Size = New Size(94, 18)
        btnGestioneLogin3.TabIndex = 128
        ' 
        ' btnGestioneLogin2
        ' 
        btnGestioneLogin2.Location = New Point(416, 212)
        btnGestioneLogin2.Name = "btnGestioneLogin2"
        btnGestioneLogin2.Size = New Size(94, 18)
        btnGestioneLogin2.TabIndex = 127
        ' 
        ' btnGestioneLogin
        ' 
        btnGestioneLogin.Location = New Point(416, 180)
        btnGestioneLogin.Name = "btnGestioneLogin"
        btnGestioneLogin.Size = New Size(95, 25)
        btnGestioneLogin.TabIndex = 126
        ' 
        ' Label35
        ' 
        Label35.AutoSize = True
        Label35.Location = New Point(5, 498)
        Label35.Name = "Label35"
        Label35.Size = New Size(48, 15)
        Label35.TabIndex = 119
        Label35.Text = "Causale"
        ' 
        ' CBCausSantoPatrono
        ' 
        CBCausSantoPatrono.DataMember = "CausSantoPatrono"
        CBCausSantoPatrono.DataSource = Nothing
        CBCausSantoPatrono.DataSourceIndex = 1
        CBCausSantoPatrono.Descrizione = Nothing
        CBCausSantoPatrono.ImpostaFont = New Font("Segoe UI", 9F)
        CBCausSantoPatrono.ItemsDataSource = Nothing
        CBCausSantoPatrono.Location = New Point(115, 493)
        CBCausSantoPatrono.Name = "CBCausSantoPatrono"
        CBCausSantoPatrono.Size = New Size(325, 23)
        CBCausSantoPatrono.TabIndex = 118
        CBCausSantoPatrono.Tooltip = Nothing
        CBCausSantoPatrono.Valore = Nothing
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Location = New Point(4, 469)
        Label25.Name = "Label25"
        Label25.Size = New Size(82, 15)
        Label25.TabIndex = 117
        Label25.Text = "Santo Patrono"
        ' 
        ' DTSantoPatrono
        ' 
        DTSantoPatrono.CharacterCasing = CharacterCasing.Upper
        DTSantoPatrono.DataMember = "SantoPatrono"
        DTSantoPatrono.DataSource = Nothing
        DTSantoPatrono.DataSourceIndex = 1
        DTSantoPatrono.ImpostaFont = New Font("Segoe UI", 9F)
        DTSantoPatrono.Location = New Point(115, 464)
        DTSantoPatrono.MaxLength = 10
        DTSantoPatrono.Name = "DTSantoPatrono"
        DTSantoPatrono.Size = New Size(130, 23)
        DTSantoPatrono.TabIndex = 116
        DTSantoPatrono.Tag = Nothing
        DTSantoPatrono.TextAlign = HorizontalAlignment.Center
        DTSantoPatrono.TooltipIntestazione = "DATA"
        DTSantoPatrono.TooltipTesto = Nothing
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Font = New Font("Arial", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label24.ForeColor = Color.Blue
        Label24.Location = New Point(4, 446)
        Label24.Name = "Label24"
        Label24.Size = New Size(108, 15)
        Label24.TabIndex = 115
        Label24.Text = "SANTO PATRONO"
        ' 
        ' LineaControl2
        ' 
        LineaControl2.BackColor = Color.Transparent
        LineaControl2.ColoreLinea = Color.Black
        LineaControl2.Location = New Point(4, 442)
        LineaControl2.Name = "LineaControl2"
        LineaControl2.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        LineaControl2.Size = New Size(815, 1)
        LineaControl2.SpessoreLinea = 1
        LineaControl2.TabIndex = 114
        LineaControl2.Text = "LineaControl2"
        ' 
        ' Label29
        ' 
        Label29.AutoSize = True
        Label29.Font = New Font("Arial", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label29.ForeColor = Color.Blue
        Label29.Location = New Point(647, 308)
        Label29.Name = "Label29"
        Label29.Size = New Size(77, 15)
        Label29.TabIndex = 113
        Label29.Text = "Sede Legale"
        ' 
        ' TXs32
        ' 
        TXs32.CharacterCasing = CharacterCasing.Upper
        TXs32.DataMember = "s32"
        TXs32.DataSource = Nothing
        TXs32.DataSourceIndex = 0
        TXs32.ImpostaFont = New Font("Segoe UI", 9F)
        TXs32.Location = New Point(582, 413)
        TXs32.MaxLength = 40
        TXs32.Name = "TXs32"
        TXs32.Size = New Size(71, 23)
        TXs32.TabIndex = 111
        TXs32.Tag = "codice"
        TXs32.TextAlign = HorizontalAlignment.Left
        TXs32.TooltipIntestazione = "TABELLA COMUNI"
        TXs32.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TNCapl
        ' 
        TNCapl.CharacterCasing = CharacterCasing.Normal
        TNCapl.DataMember = "Capl"
        TNCapl.DataSource = Nothing
        TNCapl.DataSourceIndex = 0
        TNCapl.Font = New Font("Arial", 9F)
        TNCapl.ImpostaFont = New Font("Arial", 9F)
        TNCapl.Location = New Point(732, 384)
        TNCapl.MaxLength = 32767
        TNCapl.Name = "TNCapl"
        TNCapl.Size = New Size(69, 23)
        TNCapl.TabIndex = 109
        TNCapl.Tag = "cap"
        TNCapl.TextAlign = HorizontalAlignment.Left
        TNCapl.TooltipIntestazione = "TABELLA COMUNI"
        TNCapl.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TXProl
        ' 
        TXProl.CharacterCasing = CharacterCasing.Upper
        TXProl.DataMember = "Prol"
        TXProl.DataSource = Nothing
        TXProl.DataSourceIndex = 0
        TXProl.ImpostaFont = New Font("Segoe UI", 9F)
        TXProl.Location = New Point(582, 384)
        TXProl.MaxLength = 40
        TXProl.Name = "TXProl"
        TXProl.Size = New Size(48, 23)
        TXProl.TabIndex = 107
        TXProl.Tag = "PROVINCIA"
        TXProl.TextAlign = HorizontalAlignment.Left
        TXProl.TooltipIntestazione = "TABELLA COMUNI"
        TXProl.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TXComl
        ' 
        TXComl.CharacterCasing = CharacterCasing.Upper
        TXComl.DataMember = "Coml"
        TXComl.DataSource = Nothing
        TXComl.DataSourceIndex = 0
        TXComl.ImpostaFont = New Font("Segoe UI", 9F)
        TXComl.Location = New Point(582, 355)
        TXComl.MaxLength = 40
        TXComl.Name = "TXComl"
        TXComl.Size = New Size(219, 23)
        TXComl.TabIndex = 105
        TXComl.Tag = "comune"
        TXComl.TextAlign = HorizontalAlignment.Left
        TXComl.TooltipIntestazione = "TABELLA COMUNI"
        TXComl.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TXIndl
        ' 
        TXIndl.CharacterCasing = CharacterCasing.Upper
        TXIndl.DataMember = "Indl"
        TXIndl.DataSource = Nothing
        TXIndl.DataSourceIndex = 0
        TXIndl.ImpostaFont = New Font("Segoe UI", 9F)
        TXIndl.Location = New Point(582, 326)
        TXIndl.MaxLength = 40
        TXIndl.Name = "TXIndl"
        TXIndl.Size = New Size(219, 23)
        TXIndl.TabIndex = 103
        TXIndl.Tag = Nothing
        TXIndl.TextAlign = HorizontalAlignment.Left
        TXIndl.TooltipIntestazione = Nothing
        TXIndl.TooltipTesto = Nothing
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Font = New Font("Arial", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label23.ForeColor = Color.Blue
        Label23.Location = New Point(416, 308)
        Label23.Name = "Label23"
        Label23.Size = New Size(78, 15)
        Label23.TabIndex = 102
        Label23.Text = "Sede Fiscale"
        ' 
        ' TXs31
        ' 
        TXs31.CharacterCasing = CharacterCasing.Upper
        TXs31.DataMember = "s31"
        TXs31.DataSource = Nothing
        TXs31.DataSourceIndex = 0
        TXs31.ImpostaFont = New Font("Segoe UI", 9F)
        TXs31.Location = New Point(351, 413)
        TXs31.MaxLength = 40
        TXs31.Name = "TXs31"
        TXs31.Size = New Size(71, 23)
        TXs31.TabIndex = 100
        TXs31.Tag = "codice"
        TXs31.TextAlign = HorizontalAlignment.Left
        TXs31.TooltipIntestazione = "TABELLA COMUNI"
        TXs31.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TNCapf
        ' 
        TNCapf.CharacterCasing = CharacterCasing.Normal
        TNCapf.DataMember = "Capf"
        TNCapf.DataSource = Nothing
        TNCapf.DataSourceIndex = 0
        TNCapf.Font = New Font("Arial", 9F)
        TNCapf.ImpostaFont = New Font("Arial", 9F)
        TNCapf.Location = New Point(501, 384)
        TNCapf.MaxLength = 32767
        TNCapf.Name = "TNCapf"
        TNCapf.Size = New Size(69, 23)
        TNCapf.TabIndex = 98
        TNCapf.Tag = "cap"
        TNCapf.TextAlign = HorizontalAlignment.Left
        TNCapf.TooltipIntestazione = "TABELLA COMUNI"
        TNCapf.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TXProf
        ' 
        TXProf.CharacterCasing = CharacterCasing.Upper
        TXProf.DataMember = "Prof"
        TXProf.DataSource = Nothing
        TXProf.DataSourceIndex = 0
        TXProf.ImpostaFont = New Font("Segoe UI", 9F)
        TXProf.Location = New Point(351, 384)
        TXProf.MaxLength = 40
        TXProf.Name = "TXProf"
        TXProf.Size = New Size(48, 23)
        TXProf.TabIndex = 96
        TXProf.Tag = "PROVINCIA"
        TXProf.TextAlign = HorizontalAlignment.Left
        TXProf.TooltipIntestazione = "TABELLA COMUNI"
        TXProf.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TXComf
        ' 
        TXComf.CharacterCasing = CharacterCasing.Upper
        TXComf.DataMember = "Comf"
        TXComf.DataSource = Nothing
        TXComf.DataSourceIndex = 0
        TXComf.ImpostaFont = New Font("Segoe UI", 9F)
        TXComf.Location = New Point(351, 355)
        TXComf.MaxLength = 40
        TXComf.Name = "TXComf"
        TXComf.Size = New Size(219, 23)
        TXComf.TabIndex = 94
        TXComf.Tag = "comune"
        TXComf.TextAlign = HorizontalAlignment.Left
        TXComf.TooltipIntestazione = "TABELLA COMUNI"
        TXComf.TooltipTesto = "Doppio click per visualizzare la Tabella Comuni"
        ' 
        ' TXIndf
        ' 
        TXIndf.CharacterCasing = CharacterCasing.Upper
        TXIndf.DataMember = "Indf"
        TXIndf.DataSource = Nothing
        TXIndf.DataSourceIndex = 0
        TXIndf.ImpostaFont = New Font("Segoe UI", 9F)
        TXIndf.Location = New Point(351, 326)
        TXIndf.MaxLength = 40
        TXIndf.Name = "TXIndf"
        TXIndf.Size = New Size(219, 23)
        TXIndf.TabIndex = 92
        TXIndf.Tag = Nothing
        TXIndf.TextAlign = HorizontalAlignment.Left
        TXIndf.TooltipIntestazione = Nothing
        TXIndf.TooltipTesto = Nothing
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Font = New Font("Arial", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label22.ForeColor = Color.Blue
        Label22.Location = New Point(180, 308)
        Label22.Name = "Label22"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub

End Class
