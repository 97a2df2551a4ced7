Imports QUARETROEntity
Imports MiriMex
Imports QUARETROEntityEXT
Imports cmbDirAEntity
Imports cmbMnEntity
Imports cmbIrpEntity
Imports QUARETROEntityARCH
Imports EvmeLin
Imports FeniceUCCore.ucPulsantiera
Imports QUARETROConstants.CostantiAziende
Imports QUARETROConstants.GestioneAziende
Imports QUARETROConstants.AziendeDettagli
Imports QUARETROConstants.TimbratureTerminali
Imports QUARETROConstants.Percipienti
Imports QUARETROConstants.Aliquote
Imports BrisaLia
Imports System.Data.Common
Imports QUARETROConstants.Generiche
Imports QUARETROConstants.AziendeUtenti
Imports QUARETROConstants.PianoFerieProgrammato
Imports QUARETROConstants.TimbratureAutomatiche
Imports QUARETROConstants.TimbratureSospesi
Imports QUARETROConstants.TimbratureManuali
Imports QUARETROConstants.TimbratureCancellate
Imports QUARETROConstants.DatiVarianti
Imports QUARETROConstants.GestioneCampagneRichieste
Imports QUARETROConstants.StoricoRichiesteCampagne
Imports QUARETROConstants.StoricoRichieste
Imports QUARETROConstants.Voci
Imports QUARETROConstants.Schedulatore
Imports QUARETROConstants.ArchivioAnagrafico
Imports QUARETROConstants.Workflow
Imports QUARETROConstants.RichiestaPermessi
Imports QUARETROConstants.Assenze
Imports QUARETROConstants.CalendarioLavorativoGenerale
Imports QUARETROConstants.Associazione
Imports QUARETROConstants.Protocollo
Imports FeniceUCCore.ucTextBox
Partial Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabAnagrafica = New System.Windows.Forms.TabPage()
        Me.btnOreCC = New FeniceUCCore.ucPulsante()
        Me.btnEliminaIndirizzo = New System.Windows.Forms.Button()
        Me.btnModificaIndirizzo = New System.Windows.Forms.Button()
        Me.btnNuovoIndirizzo = New System.Windows.Forms.Button()
        Me.GridIndirizzi = New FeniceUCCore.ucGriglia()
        Me.LineaControl1 = New FeniceUCCore.LineaControl()
        Me.TXs40 = New FeniceUCCore.ucTX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CBs27 = New cmbStatiCivili()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CBs69 = New cmbQualificheProfessionali()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CBDP133 = New cmbQualifiche()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBs07 = New cmbListaNazioni()
        Me.TXNuma = New FeniceUCCore.ucTX()
        Me.TXPvna = New FeniceUCCore.ucTX()
        Me.TXs14 = New FeniceUCCore.ucTX()
        Me.TXCmna = New FeniceUCCore.ucTX()
        Me.TXNomd = New FeniceUCCore.ucTX()
        Me.TXCogd = New FeniceUCCore.ucTX()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SXDP126 = New FeniceUCCore.ucSX()
        Me.DTDP266 = New FeniceUCCore.ucDT()
        Me.CFCofi = New FeniceUCCore.ucCF()
        Me.TNEnda = New FeniceUCCore.ucTN()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabAltriDati = New System.Windows.Forms.TabPage()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.CFs71 = New FeniceUCCore.ucPI()
        Me.cmd131 = New FeniceUCCore.ucPulsante()
        Me.btnGestioneLogin = New FeniceUCCore.ucPulsante()
        Me.CHPev2 = New FeniceUCCore.ucCheckBox()
        Me.CFCofiOld = New FeniceUCCore.ucCF()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LineaControl4 = New FeniceUCCore.LineaControl()
        Me.LineaControl3 = New FeniceUCCore.LineaControl()
        Me.LineaControl2 = New FeniceUCCore.LineaControl()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CFs61 = New FeniceUCCore.ucCF()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CFs67 = New FeniceUCCore.ucCF()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CFs68 = New FeniceUCCore.ucCF()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CFs48 = New FeniceUCCore.ucCF()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PIs70 = New FeniceUCCore.ucPI()
        Me.CFs60 = New FeniceUCCore.ucCF()
        Me.CFs66 = New FeniceUCCore.ucCF()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CFs45 = New FeniceUCCore.ucCF()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CFs44 = New FeniceUCCore.ucCF()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CFs43 = New FeniceUCCore.ucCF()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CFs42 = New FeniceUCCore.ucCF()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TNs03 = New FeniceUCCore.ucTN()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TNTedi = New FeniceUCCore.ucTN()
        Me.EMs01 = New FeniceUCCore.ucEM()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TXs11 = New FeniceUCCore.ucTX()
        Me.TXDoba = New FeniceUCCore.ucTX()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TXs09 = New FeniceUCCore.ucTX()
        Me.TXFiba = New FeniceUCCore.ucTX()
        Me.TXs02 = New FeniceUCCore.ucTX()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabVarie = New System.Windows.Forms.TabPage()
        Me.DTs16 = New FeniceUCCore.ucDT()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.LineaControl6 = New FeniceUCCore.LineaControl()
        Me.CHo1 = New FeniceUCCore.ucCheckBox()
        Me.DTd04 = New FeniceUCCore.ucDT()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TXs36 = New FeniceUCCore.ucTX()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.LineaControl7 = New FeniceUCCore.LineaControl()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TNErca = New FeniceUCCore.ucTN()
        Me.TXErcr = New FeniceUCCore.ucTX()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TXErpr = New FeniceUCCore.ucTX()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TXs10 = New FeniceUCCore.ucTX()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TXErin = New FeniceUCCore.ucTX()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TXErpn = New FeniceUCCore.ucTX()
        Me.TXErcn = New FeniceUCCore.ucTX()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.SXErsx = New FeniceUCCore.ucSX()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.DTErdn = New FeniceUCCore.ucDT()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CFErcf = New FeniceUCCore.ucCF()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TXErno = New FeniceUCCore.ucTX()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TXErco = New FeniceUCCore.ucTX()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LineaControl5 = New FeniceUCCore.LineaControl()
        Me.TXm2 = New FeniceUCCore.ucTX()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TabDP = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GridDP = New FeniceUCCore.ucGriglia()
        Me.E10 = New System.Windows.Forms.Label()
        Me.E1 = New System.Windows.Forms.Label()
        Me.E2 = New System.Windows.Forms.Label()
        Me.E3 = New System.Windows.Forms.Label()
        Me.E4 = New System.Windows.Forms.Label()
        Me.E5 = New System.Windows.Forms.Label()
        Me.DPRange1 = New ucDPRange()
        Me.chkMostraElaborati = New System.Windows.Forms.CheckBox()
        Me.TabFamiliari = New System.Windows.Forms.TabPage()
        Me.btnHelpFamiliari = New System.Windows.Forms.Button()
        Me.GridFamiliari = New FeniceUCCore.ucGriglia()
        Me.TabCollaborazioni = New System.Windows.Forms.TabPage()
        Me.CBs25 = New cmbCodCert()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.CBs20 = New cmbCodAttUniEMENS()
        Me.CBs19 = New cmbTipoRapporto()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.CBs21 = New cmbAssObbGla()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.CBs22 = New cmbCodAttGla()
        Me.TabAltriEnti = New System.Windows.Forms.TabPage()
        Me.LineaControl10 = New FeniceUCCore.LineaControl()
        Me.TXTCon = New FeniceUCCore.ucTX()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.TXCap1 = New FeniceUCCore.ucTX()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TXPvla = New FeniceUCCore.ucTX()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TXCNEL = New FeniceUCCore.ucTX()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TXCcon = New FeniceUCCore.ucTX()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TNs59 = New FeniceUCCore.ucTN()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.LineaControl9 = New FeniceUCCore.LineaControl()
        Me.CHPev1 = New FeniceUCCore.ucCheckBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.CFs47 = New FeniceUCCore.ucCF()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TNs12 = New FeniceUCCore.ucTN()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.CHo2 = New FeniceUCCore.ucCheckBox()
        Me.GBPermessoSoggiorno = New System.Windows.Forms.GroupBox()
        Me.btnSceltaMotivo = New FeniceUCCore.ucPulsante()
        Me.CHCap2 = New FeniceUCCore.ucCheckBox()
        Me.TXs06 = New FeniceUCCore.ucTX()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TXs04 = New FeniceUCCore.ucTX()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.DTd03 = New FeniceUCCore.ucDT()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.DTd02 = New FeniceUCCore.ucDT()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CBs05 = New cmbTipoAutorizzazione()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CBs15 = New cmbLivelliIstruzione()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.CBs07s = New cmbListaNazioni()
        Me.DTd01 = New FeniceUCCore.ucDT()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TXNuff = New FeniceUCCore.ucTX()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.PIIvad = New FeniceUCCore.ucPI()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TNMaen = New FeniceUCCore.ucTN()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.RettangoloControl1 = New FeniceUCCore.RettangoloControl()
        Me.TabCU770 = New System.Windows.Forms.TabPage()
        Me.CBPca2 = New cmbCausaCong()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.CBPca1 = New cmbCausaCong()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.CHo18 = New FeniceUCCore.ucCheckBox()
        Me.CHo17 = New FeniceUCCore.ucCheckBox()
        Me.CHo14 = New FeniceUCCore.ucCheckBox()
        Me.CBDecf = New cmbListaNazioni()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TXs39 = New FeniceUCCore.ucTX()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TXs38 = New FeniceUCCore.ucTX()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TXs37 = New FeniceUCCore.ucTX()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.CHo16 = New FeniceUCCore.ucCheckBox()
        Me.CFs41 = New FeniceUCCore.ucCF()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TNn59 = New FeniceUCCore.ucTN()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TNn58 = New FeniceUCCore.ucTN()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TNn57 = New FeniceUCCore.ucTN()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TNn56 = New FeniceUCCore.ucTN()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TNs57 = New FeniceUCCore.ucTN()
        Me.CFs31 = New FeniceUCCore.ucCF()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TXs18 = New FeniceUCCore.ucTX()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TXs24 = New FeniceUCCore.ucTX()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.CFs32 = New FeniceUCCore.ucCF()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.CFs28 = New FeniceUCCore.ucCF()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.TXs17 = New FeniceUCCore.ucTX()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.TXs23 = New FeniceUCCore.ucTX()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.CFPcf2 = New FeniceUCCore.ucCF()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.CFPcf1 = New FeniceUCCore.ucCF()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Tab730 = New System.Windows.Forms.TabPage()
        Me.cmdElimina730 = New System.Windows.Forms.Button()
        Me.cmdNuovo730 = New System.Windows.Forms.Button()
        Me.Panel730 = New System.Windows.Forms.Panel()
        Me.Ucni1 = New FeniceUCCore.ucNI()
        Me.Ucnd49 = New FeniceUCCore.ucND()
        Me.Ucnd47 = New FeniceUCCore.ucND()
        Me.Ucnd46 = New FeniceUCCore.ucND()
        Me.Ucnd45 = New FeniceUCCore.ucND()
        Me.Ucnd44 = New FeniceUCCore.ucND()
        Me.Ucnd43 = New FeniceUCCore.ucND()
        Me.Ucnd42 = New FeniceUCCore.ucND()
        Me.Ucnd41 = New FeniceUCCore.ucND()
        Me.Ucnd40 = New FeniceUCCore.ucND()
        Me.Ucnd39 = New FeniceUCCore.ucND()
        Me.Ucnd38 = New FeniceUCCore.ucND()
        Me.Ucnd37 = New FeniceUCCore.ucND()
        Me.Ucnd36 = New FeniceUCCore.ucND()
        Me.Ucnd35 = New FeniceUCCore.ucND()
        Me.Ucnd34 = New FeniceUCCore.ucND()
        Me.Ucnd33 = New FeniceUCCore.ucND()
        Me.Ucnd32 = New FeniceUCCore.ucND()
        Me.Ucnd31 = New FeniceUCCore.ucND()
        Me.Ucnd30 = New FeniceUCCore.ucND()
        Me.Ucnd29 = New FeniceUCCore.ucND()
        Me.Ucnd28 = New FeniceUCCore.ucND()
        Me.Ucnd27 = New FeniceUCCore.ucND()
        Me.Ucnd26 = New FeniceUCCore.ucND()
        Me.Ucnd25 = New FeniceUCCore.ucND()
        Me.Ucnd24 = New FeniceUCCore.ucND()
        Me.Ucnd23 = New FeniceUCCore.ucND()
        Me.Ucnd22 = New FeniceUCCore.ucND()
        Me.Ucnd21 = New FeniceUCCore.ucND()
        Me.Ucnd20 = New FeniceUCCore.ucND()
        Me.Ucnd19 = New FeniceUCCore.ucND()
        Me.Ucnd18 = New FeniceUCCore.ucND()
        Me.Ucnd17 = New FeniceUCCore.ucND()
        Me.Ucnd16 = New FeniceUCCore.ucND()
        Me.Ucnd15 = New FeniceUCCore.ucND()
        Me.Ucnd14 = New FeniceUCCore.ucND()
        Me.Ucnd13 = New FeniceUCCore.ucND()
        Me.Ucnd12 = New FeniceUCCore.ucND()
        Me.Ucnd11 = New FeniceUCCore.ucND()
        Me.Ucnd10 = New FeniceUCCore.ucND()
        Me.Ucnd9 = New FeniceUCCore.ucND()
        Me.Ucnd8 = New FeniceUCCore.ucND()
        Me.Ucnd7 = New FeniceUCCore.ucND()
        Me.Ucnd6 = New FeniceUCCore.ucND()
        Me.Ucnd5 = New FeniceUCCore.ucND()
        Me.Ucnd4 = New FeniceUCCore.ucND()
        Me.Ucnd3 = New FeniceUCCore.ucND()
        Me.Ucnd2 = New FeniceUCCore.ucND()
        Me.Ucnd1 = New FeniceUCCore.ucND()
        Me.Ucdt1 = New FeniceUCCore.ucDT()
        Me.Uctx22 = New FeniceUCCore.ucTX()
        Me.Uctx21 = New FeniceUCCore.ucTX()
        Me.Uctx20 = New FeniceUCCore.ucTX()
        Me.Uctx19 = New FeniceUCCore.ucTX()
        Me.Uctx18 = New FeniceUCCore.ucTX()
        Me.Uctx17 = New FeniceUCCore.ucTX()
        Me.Uctx16 = New FeniceUCCore.ucTX()
        Me.Uctx15 = New FeniceUCCore.ucTX()
        Me.Uctx14 = New FeniceUCCore.ucTX()
        Me.Uctx13 = New FeniceUCCore.ucTX()
        Me.Uctx12 = New FeniceUCCore.ucTX()
        Me.Uctx11 = New FeniceUCCore.ucTX()
        Me.Uctx10 = New FeniceUCCore.ucTX()
        Me.Uctx9 = New FeniceUCCore.ucTX()
        Me.Uccf2 = New FeniceUCCore.ucCF()
        Me.Uctx8 = New FeniceUCCore.ucTX()
        Me.Uctx7 = New FeniceUCCore.ucTX()
        Me.Uctx6 = New FeniceUCCore.ucTX()
        Me.Uctx5 = New FeniceUCCore.ucTX()
        Me.Uctx4 = New FeniceUCCore.ucTX()
        Me.Uctx3 = New FeniceUCCore.ucTX()
        Me.Uctx2 = New FeniceUCCore.ucTX()
        Me.Uctx1 = New FeniceUCCore.ucTX()
        Me.Uccf1 = New FeniceUCCore.ucCF()
        Me.SelDip = New ucSelPerc()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.lblPercipienti = New System.Windows.Forms.Label()
        Me.SSTab.SuspendLayout()
        Me.TabAnagrafica.SuspendLayout()
        Me.TabAltriDati.SuspendLayout()
        Me.TabVarie.SuspendLayout()
        Me.TabDP.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabFamiliari.SuspendLayout()
        Me.TabCollaborazioni.SuspendLayout()
        Me.TabAltriEnti.SuspendLayout()
        Me.GBPermessoSoggiorno.SuspendLayout()
        Me.TabCU770.SuspendLayout()
        Me.Tab730.SuspendLayout()
        Me.Panel730.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab.Controls.Add(Me.TabAnagrafica)
        Me.SSTab.Controls.Add(Me.TabAltriDati)
        Me.SSTab.Controls.Add(Me.TabVarie)
        Me.SSTab.Controls.Add(Me.TabDP)
        Me.SSTab.Controls.Add(Me.TabFamiliari)
        Me.SSTab.Controls.Add(Me.TabCollaborazioni)
        Me.SSTab.Controls.Add(Me.TabAltriEnti)
        Me.SSTab.Controls.Add(Me.TabCU770)
        Me.SSTab.Controls.Add(Me.Tab730)
        Me.SSTab.Location = New System.Drawing.Point(6, 31)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1300, 667)
        Me.SSTab.TabIndex = 36
        Me.SSTab.Visible = False
        '
        'TabAnagrafica
        '
        Me.TabAnagrafica.Controls.Add(Me.btnOreCC)
        Me.TabAnagrafica.Controls.Add(Me.btnEliminaIndirizzo)
        Me.TabAnagrafica.Controls.Add(Me.btnModificaIndirizzo)
        Me.TabAnagrafica.Controls.Add(Me.btnNuovoIndirizzo)
        Me.TabAnagrafica.Controls.Add(Me.GridIndirizzi)
        Me.TabAnagrafica.Controls.Add(Me.LineaControl1)
        Me.TabAnagrafica.Controls.Add(Me.TXs40)
        Me.TabAnagrafica.Controls.Add(Me.Label15)
        Me.TabAnagrafica.Controls.Add(Me.Label14)
        Me.TabAnagrafica.Controls.Add(Me.CBs27)
        Me.TabAnagrafica.Controls.Add(Me.Label13)
        Me.TabAnagrafica.Controls.Add(Me.CBs69)
        Me.TabAnagrafica.Controls.Add(Me.Label12)
        Me.TabAnagrafica.Controls.Add(Me.CBDP133)
        Me.TabAnagrafica.Controls.Add(Me.Label11)
        Me.TabAnagrafica.Controls.Add(Me.CBs07)
        Me.TabAnagrafica.Controls.Add(Me.TXNuma)
        Me.TabAnagrafica.Controls.Add(Me.TXPvna)
        Me.TabAnagrafica.Controls.Add(Me.TXs14)
        Me.TabAnagrafica.Controls.Add(Me.TXCmna)
        Me.TabAnagrafica.Controls.Add(Me.TXNomd)
        Me.TabAnagrafica.Controls.Add(Me.TXCogd)
        Me.TabAnagrafica.Controls.Add(Me.Label10)
        Me.TabAnagrafica.Controls.Add(Me.Label5)
        Me.TabAnagrafica.Controls.Add(Me.Label9)
        Me.TabAnagrafica.Controls.Add(Me.Label8)
        Me.TabAnagrafica.Controls.Add(Me.Label7)
        Me.TabAnagrafica.Controls.Add(Me.Label6)
        Me.TabAnagrafica.Controls.Add(Me.SXDP126)
        Me.TabAnagrafica.Controls.Add(Me.DTDP266)
        Me.TabAnagrafica.Controls.Add(Me.CFCofi)
        Me.TabAnagrafica.Controls.Add(Me.TNEnda)
        Me.TabAnagrafica.Controls.Add(Me.Label4)
        Me.TabAnagrafica.Controls.Add(Me.Label3)
        Me.TabAnagrafica.Controls.Add(Me.Label2)
        Me.TabAnagrafica.Controls.Add(Me.Label1)
        Me.TabAnagrafica.Location = New System.Drawing.Point(4, 24)
        Me.TabAnagrafica.Name = "TabAnagrafica"
        Me.TabAnagrafica.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAnagrafica.Size = New System.Drawing.Size(1292, 639)
        Me.TabAnagrafica.TabIndex = 0
        Me.TabAnagrafica.Text = "Anagrafica"
        Me.TabAnagrafica.UseVisualStyleBackColor = True
        '
        'btnOreCC
        '
        Me.btnOreCC.Location = New System.Drawing.Point(742, 12)
        Me.btnOreCC.Name = "btnOreCC"
        Me.btnOreCC.Size = New System.Drawing.Size(116, 53)
        Me.btnOreCC.TabIndex = 85
        '
        'btnEliminaIndirizzo
        '
        Me.btnEliminaIndirizzo.Location = New System.Drawing.Point(244, 376)
        Me.btnEliminaIndirizzo.Name = "btnEliminaIndirizzo"
        Me.btnEliminaIndirizzo.Size = New System.Drawing.Size(108, 23)
        Me.btnEliminaIndirizzo.TabIndex = 84
        Me.btnEliminaIndirizzo.Text = "Elimina"
        Me.btnEliminaIndirizzo.UseVisualStyleBackColor = True
        '
        'btnModificaIndirizzo
        '
        Me.btnModificaIndirizzo.Location = New System.Drawing.Point(130, 376)
        Me.btnModificaIndirizzo.Name = "btnModificaIndirizzo"
        Me.btnModificaIndirizzo.Size = New System.Drawing.Size(108, 23)
        Me.btnModificaIndirizzo.TabIndex = 83
        Me.btnModificaIndirizzo.Text = "Modifica"
        Me.btnModificaIndirizzo.UseVisualStyleBackColor = True
        '
        'btnNuovoIndirizzo
        '
        Me.btnNuovoIndirizzo.Location = New System.Drawing.Point(16, 376)
        Me.btnNuovoIndirizzo.Name = "btnNuovoIndirizzo"
        Me.btnNuovoIndirizzo.Size = New System.Drawing.Size(108, 23)
        Me.btnNuovoIndirizzo.TabIndex = 82
        Me.btnNuovoIndirizzo.Text = "Nuovo"
        Me.btnNuovoIndirizzo.UseVisualStyleBackColor = True
        '
        'GridIndirizzi
        '
        Me.GridIndirizzi.AllowEditing = True
        Me.GridIndirizzi.Allowfiltering = True
        Me.GridIndirizzi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridIndirizzi.Location = New System.Drawing.Point(18, 220)
        Me.GridIndirizzi.Name = "GridIndirizzi"
        Me.GridIndirizzi.RowSel = -2
        Me.GridIndirizzi.Size = New System.Drawing.Size(375, 150)
        Me.GridIndirizzi.TabIndex = 81
        Me.GridIndirizzi.ToolTip = ""
        Me.GridIndirizzi.TopRow = -1
        Me.GridIndirizzi.VisualizzaMenuContestuale = False
        '
        'LineaControl1
        '
        Me.LineaControl1.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl1.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl1.Location = New System.Drawing.Point(19, 213)
        Me.LineaControl1.Name = "LineaControl1"
        Me.LineaControl1.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl1.Size = New System.Drawing.Size(701, 1)
        Me.LineaControl1.SpessoreLinea = 1
        Me.LineaControl1.TabIndex = 79
        Me.LineaControl1.Text = "LineaControl1"
        '
        'TXs40
        '
        Me.TXs40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs40.DataMember = "s40"
        Me.TXs40.DataSource = Nothing
        Me.TXs40.DataSourceIndex = 0
        Me.TXs40.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs40.Location = New System.Drawing.Point(149, 183)
        Me.TXs40.MaxLength = 40
        Me.TXs40.Name = "TXs40"
        Me.TXs40.Size = New System.Drawing.Size(244, 23)
        Me.TXs40.TabIndex = 15
        Me.TXs40.Tag = Nothing
        Me.TXs40.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs40.Tooltip = Nothing
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(18, 189)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 15)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "Nome d'arte"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(411, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 15)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Stato Civile"
        '
        'CBs27
        '
        Me.CBs27.DataMember = "s27"
        Me.CBs27.DataSource = Nothing
        Me.CBs27.DataSourceIndex = 0
        Me.CBs27.Descrizione = Nothing
        Me.CBs27.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBs27.ItemsDataSource = Nothing
        Me.CBs27.Location = New System.Drawing.Point(510, 125)
        Me.CBs27.Name = "CBs27"
        Me.CBs27.Size = New System.Drawing.Size(210, 23)
        Me.CBs27.TabIndex = 13
        Me.CBs27.Tooltip = Nothing
        Me.CBs27.TooltipIntestazione = Nothing
        Me.CBs27.Valore = Nothing
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(127, 15)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "Qualifica professionale"
        '
        'CBs69
        '
        Me.CBs69.DataMember = "s69"
        Me.CBs69.DataSource = Nothing
        Me.CBs69.DataSourceIndex = 0
        Me.CBs69.Descrizione = Nothing
        Me.CBs69.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBs69.ItemsDataSource = Nothing
        Me.CBs69.Location = New System.Drawing.Point(149, 154)
        Me.CBs69.Name = "CBs69"
        Me.CBs69.Size = New System.Drawing.Size(571, 23)
        Me.CBs69.TabIndex = 14
        Me.CBs69.Tooltip = Nothing
        Me.CBs69.TooltipIntestazione = Nothing
        Me.CBs69.Valore = Nothing
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 15)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "Qualifica"
        '
        'CBDP133
        '
        Me.CBDP133.CodQualifica = Nothing
        Me.CBDP133.DataMember = ""
        Me.CBDP133.DataSource = Nothing
        Me.CBDP133.DataSourceIndex = 0
        Me.CBDP133.Descrizione = Nothing
        Me.CBDP133.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBDP133.ItemsDataSource = Nothing
        Me.CBDP133.Location = New System.Drawing.Point(149, 125)
        Me.CBDP133.Name = "CBDP133"
        Me.CBDP133.Size = New System.Drawing.Size(244, 23)
        Me.CBDP133.TabIndex = 12
        Me.CBDP133.Tooltip = Nothing
        Me.CBDP133.TooltipIntestazione = Nothing
        Me.CBDP133.Valore = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "Cittadinanza"
        '
        'CBs07
        '
        Me.CBs07.DataMember = "s07"
        Me.CBs07.DataSource = Nothing
        Me.CBs07.DataSourceIndex = 0
        Me.CBs07.Descrizione = Nothing
        Me.CBs07.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBs07.ItemsDataSource = Nothing
        Me.CBs07.Location = New System.Drawing.Point(149, 96)
        Me.CBs07.Name = "CBs07"
        Me.CBs07.Nazione = Nothing
        Me.CBs07.Size = New System.Drawing.Size(244, 25)
        Me.CBs07.TabIndex = 9
        Me.CBs07.Tooltip = Nothing
        Me.CBs07.TooltipIntestazione = Nothing
        Me.CBs07.Valore = Nothing
        '
        'TXNuma
        '
        Me.TXNuma.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXNuma.DataMember = "Numa"
        Me.TXNuma.DataSource = Nothing
        Me.TXNuma.DataSourceIndex = 0
        Me.TXNuma.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNuma.Location = New System.Drawing.Point(471, 38)
        Me.TXNuma.MaxLength = 11
        Me.TXNuma.Name = "TXNuma"
        Me.TXNuma.Size = New System.Drawing.Size(85, 23)
        Me.TXNuma.TabIndex = 4
        Me.TXNuma.Tag = Nothing
        Me.TXNuma.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXNuma.Tooltip = Nothing
        '
        'TXPvna
        '
        Me.TXPvna.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXPvna.DataMember = "Pvna"
        Me.TXPvna.DataSource = Nothing
        Me.TXPvna.DataSourceIndex = 0
        Me.TXPvna.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXPvna.Location = New System.Drawing.Point(510, 67)
        Me.TXPvna.MaxLength = 2
        Me.TXPvna.Name = "TXPvna"
        Me.TXPvna.Size = New System.Drawing.Size(46, 23)
        Me.TXPvna.TabIndex = 7
        Me.TXPvna.Tag = "provincia"
        Me.TXPvna.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXPvna.Tooltip = Nothing
        Me.TXPvna.TooltipIntestazione = "Luogo di nascita"
        Me.TXPvna.TooltipTesto = "Doppio clic per completamento automatico"
        '
        'TXs14
        '
        Me.TXs14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs14.DataMember = "s14"
        Me.TXs14.DataSource = Nothing
        Me.TXs14.DataSourceIndex = 0
        Me.TXs14.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs14.Location = New System.Drawing.Point(641, 96)
        Me.TXs14.MaxLength = 16
        Me.TXs14.Name = "TXs14"
        Me.TXs14.Size = New System.Drawing.Size(79, 23)
        Me.TXs14.TabIndex = 11
        Me.TXs14.Tag = Nothing
        Me.TXs14.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs14.Tooltip = Nothing
        '
        'TXCmna
        '
        Me.TXCmna.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXCmna.DataMember = "Cmna"
        Me.TXCmna.DataSource = Nothing
        Me.TXCmna.DataSourceIndex = 0
        Me.TXCmna.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCmna.Location = New System.Drawing.Point(149, 67)
        Me.TXCmna.MaxLength = 40
        Me.TXCmna.Name = "TXCmna"
        Me.TXCmna.Size = New System.Drawing.Size(244, 23)
        Me.TXCmna.TabIndex = 6
        Me.TXCmna.Tag = "comune"
        Me.TXCmna.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXCmna.Tooltip = Nothing
        Me.TXCmna.TooltipIntestazione = "Luogo di nascita"
        Me.TXCmna.TooltipTesto = "Doppio clic per completamento automatico"
        '
        'TXNomd
        '
        Me.TXNomd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXNomd.DataMember = "Nomd"
        Me.TXNomd.DataSource = Nothing
        Me.TXNomd.DataSourceIndex = 0
        Me.TXNomd.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNomd.Location = New System.Drawing.Point(149, 38)
        Me.TXNomd.MaxLength = 40
        Me.TXNomd.Name = "TXNomd"
        Me.TXNomd.Size = New System.Drawing.Size(244, 23)
        Me.TXNomd.TabIndex = 2
        Me.TXNomd.Tag = Nothing
        Me.TXNomd.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXNomd.Tooltip = Nothing
        '
        'TXCogd
        '
        Me.TXCogd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXCogd.DataMember = "Cogd"
        Me.TXCogd.DataSource = Nothing
        Me.TXCogd.DataSourceIndex = 0
        Me.TXCogd.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCogd.Location = New System.Drawing.Point(149, 12)
        Me.TXCogd.MaxLength = 40
        Me.TXCogd.Name = "TXCogd"
        Me.TXCogd.Obbligatorio = True
        Me.TXCogd.Size = New System.Drawing.Size(244, 23)
        Me.TXCogd.TabIndex = 1
        Me.TXCogd.Tag = Nothing
        Me.TXCogd.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXCogd.Tooltip = Nothing
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(411, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 15)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Cod. Origine"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(567, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 15)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Cod. Esterno"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(411, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "Provincia nascita"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(411, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 15)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Matricola"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 15)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Comune di nascita"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 15)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Nome"
        '
        'SXDP126
        '
        Me.SXDP126.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SXDP126.DataMember = ""
        Me.SXDP126.DataSource = Nothing
        Me.SXDP126.DataSourceIndex = 0
        Me.SXDP126.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SXDP126.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.SXDP126.Location = New System.Drawing.Point(690, 41)
        Me.SXDP126.MaxLength = 1
        Me.SXDP126.Name = "SXDP126"
        Me.SXDP126.Size = New System.Drawing.Size(30, 23)
        Me.SXDP126.TabIndex = 5
        Me.SXDP126.Tag = Nothing
        Me.SXDP126.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SXDP126.Tooltip = Nothing
        Me.SXDP126.TooltipIntestazione = "SESSO"
        Me.SXDP126.TooltipTesto = "Accetta valori <b>M</b> o <b>F</b>§Doppio Click per compilazione automatica"
        '
        'DTDP266
        '
        Me.DTDP266.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDP266.DataMember = ""
        Me.DTDP266.DataSource = Nothing
        Me.DTDP266.DataSourceIndex = 0
        Me.DTDP266.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDP266.Location = New System.Drawing.Point(641, 67)
        Me.DTDP266.MaxLength = 10
        Me.DTDP266.Name = "DTDP266"
        Me.DTDP266.Size = New System.Drawing.Size(79, 23)
        Me.DTDP266.TabIndex = 8
        Me.DTDP266.Tag = Nothing
        Me.DTDP266.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDP266.Tooltip = Nothing
        Me.DTDP266.TooltipIntestazione = "DATA"
        Me.DTDP266.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'CFCofi
        '
        Me.CFCofi.Avviso = FeniceUCCore.ucCF.EAvviso.sceltaingresso
        Me.CFCofi.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFCofi.DataMember = "Cofi"
        Me.CFCofi.DataSource = Nothing
        Me.CFCofi.DataSourceIndex = 0
        Me.CFCofi.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFCofi.Location = New System.Drawing.Point(533, 12)
        Me.CFCofi.MaxLength = 16
        Me.CFCofi.MinLength = 11
        Me.CFCofi.Name = "CFCofi"
        Me.CFCofi.Size = New System.Drawing.Size(187, 23)
        Me.CFCofi.TabIndex = 3
        Me.CFCofi.Tag = Nothing
        Me.CFCofi.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFCofi.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFCofi.TooltipIntestazione = "COD. FISCALE"
        Me.CFCofi.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri§Doppio Click per completamento automa" &
    "tico"
        '
        'TNEnda
        '
        Me.TNEnda.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNEnda.DataMember = "Enda"
        Me.TNEnda.DataSource = Nothing
        Me.TNEnda.DataSourceIndex = 0
        Me.TNEnda.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNEnda.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNEnda.Location = New System.Drawing.Point(510, 96)
        Me.TNEnda.MaxLength = 5
        Me.TNEnda.Name = "TNEnda"
        Me.TNEnda.Size = New System.Drawing.Size(46, 23)
        Me.TNEnda.TabIndex = 10
        Me.TNEnda.Tag = Nothing
        Me.TNEnda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNEnda.Tooltip = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(567, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 15)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Data nascita"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(644, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 15)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Sesso"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(411, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Codice Fiscale"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 15)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Cognome"
        '
        'TabAltriDati
        '
        Me.TabAltriDati.Controls.Add(Me.Label123)
        Me.TabAltriDati.Controls.Add(Me.CFs71)
        Me.TabAltriDati.Controls.Add(Me.cmd131)
        Me.TabAltriDati.Controls.Add(Me.btnGestioneLogin)
        Me.TabAltriDati.Controls.Add(Me.CHPev2)
        Me.TabAltriDati.Controls.Add(Me.CFCofiOld)
        Me.TabAltriDati.Controls.Add(Me.Label48)
        Me.TabAltriDati.Controls.Add(Me.LineaControl4)
        Me.TabAltriDati.Controls.Add(Me.LineaControl3)
        Me.TabAltriDati.Controls.Add(Me.LineaControl2)
        Me.TabAltriDati.Controls.Add(Me.Label47)
        Me.TabAltriDati.Controls.Add(Me.Label46)
        Me.TabAltriDati.Controls.Add(Me.Label45)
        Me.TabAltriDati.Controls.Add(Me.Label44)
        Me.TabAltriDati.Controls.Add(Me.Label43)
        Me.TabAltriDati.Controls.Add(Me.Label42)
        Me.TabAltriDati.Controls.Add(Me.Label41)
        Me.TabAltriDati.Controls.Add(Me.Label40)
        Me.TabAltriDati.Controls.Add(Me.CFs61)
        Me.TabAltriDati.Controls.Add(Me.Label39)
        Me.TabAltriDati.Controls.Add(Me.CFs67)
        Me.TabAltriDati.Controls.Add(Me.Label38)
        Me.TabAltriDati.Controls.Add(Me.CFs68)
        Me.TabAltriDati.Controls.Add(Me.Label37)
        Me.TabAltriDati.Controls.Add(Me.CFs48)
        Me.TabAltriDati.Controls.Add(Me.Label36)
        Me.TabAltriDati.Controls.Add(Me.Label35)
        Me.TabAltriDati.Controls.Add(Me.PIs70)
        Me.TabAltriDati.Controls.Add(Me.CFs60)
        Me.TabAltriDati.Controls.Add(Me.CFs66)
        Me.TabAltriDati.Controls.Add(Me.Label34)
        Me.TabAltriDati.Controls.Add(Me.Label33)
        Me.TabAltriDati.Controls.Add(Me.CFs45)
        Me.TabAltriDati.Controls.Add(Me.Label32)
        Me.TabAltriDati.Controls.Add(Me.CFs44)
        Me.TabAltriDati.Controls.Add(Me.Label31)
        Me.TabAltriDati.Controls.Add(Me.CFs43)
        Me.TabAltriDati.Controls.Add(Me.Label30)
        Me.TabAltriDati.Controls.Add(Me.Label29)
        Me.TabAltriDati.Controls.Add(Me.CFs42)
        Me.TabAltriDati.Controls.Add(Me.Label28)
        Me.TabAltriDati.Controls.Add(Me.Label27)
        Me.TabAltriDati.Controls.Add(Me.Label26)
        Me.TabAltriDati.Controls.Add(Me.TNs03)
        Me.TabAltriDati.Controls.Add(Me.Label25)
        Me.TabAltriDati.Controls.Add(Me.TNTedi)
        Me.TabAltriDati.Controls.Add(Me.EMs01)
        Me.TabAltriDati.Controls.Add(Me.Label24)
        Me.TabAltriDati.Controls.Add(Me.Label23)
        Me.TabAltriDati.Controls.Add(Me.Label22)
        Me.TabAltriDati.Controls.Add(Me.TXs11)
        Me.TabAltriDati.Controls.Add(Me.TXDoba)
        Me.TabAltriDati.Controls.Add(Me.Label21)
        Me.TabAltriDati.Controls.Add(Me.TXs09)
        Me.TabAltriDati.Controls.Add(Me.TXFiba)
        Me.TabAltriDati.Controls.Add(Me.TXs02)
        Me.TabAltriDati.Controls.Add(Me.Label17)
        Me.TabAltriDati.Controls.Add(Me.Label18)
        Me.TabAltriDati.Controls.Add(Me.Label19)
        Me.TabAltriDati.Controls.Add(Me.Label20)
        Me.TabAltriDati.Controls.Add(Me.Label16)
        Me.TabAltriDati.Location = New System.Drawing.Point(4, 24)
        Me.TabAltriDati.Name = "TabAltriDati"
        Me.TabAltriDati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAltriDati.Size = New System.Drawing.Size(1292, 639)
        Me.TabAltriDati.TabIndex = 1
        Me.TabAltriDati.Text = "Altri dati anag."
        Me.TabAltriDati.UseVisualStyleBackColor = True
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
