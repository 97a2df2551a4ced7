-- 020_APPServiziCoreDesktop and 007_APWDataTransfer: the company tables the transitory archive copies and restores
-- (007 Transitorie, 020 FUNZ=3/4/5) and that the other functions read and write (F24, attendance, CU, cost-centre
-- hours...), as the SyriVio model (003) maps them; the tables made by other parts' files are left to them.

CREATE TABLE [A_NumeriLibroUnico] (
    [Numced] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Periodo] nvarchar(10) NULL,
    [Data] smalldatetime NULL,
    [Tipo] int NULL,
    [CodSede] nvarchar(10) NULL,
    [Prov] nvarchar(2) NULL,
    [Ristampa] int NULL,
    [CodPercipiente] int NULL,
    [Erogante] nvarchar(100) NULL,
    CONSTRAINT [PK_A_NumeriLibroUnico] PRIMARY KEY ([Numced], [CodErogante])
)
GO

CREATE TABLE [A_Versione] (
    [Tipo] nvarchar(50) NULL DEFAULT N'',
    [Versione] nvarchar(50) NULL
)
GO

CREATE TABLE [C_Anagrafica] (
    [IDPercipiente] int NOT NULL,
    [LA1] nvarchar(80) NULL,
    [LA2] nvarchar(80) NULL,
    [LA3] nvarchar(80) NULL,
    [LA4] nvarchar(80) NULL,
    [LA5] nvarchar(80) NULL,
    [LA6] nvarchar(80) NULL,
    [LA7] nvarchar(80) NULL,
    [LA8] nvarchar(80) NULL,
    [LA9] nvarchar(80) NULL,
    [LA10] nvarchar(80) NULL,
    [LA11] nvarchar(80) NULL,
    [LA12] nvarchar(80) NULL,
    [LA13] nvarchar(80) NULL,
    [LA14] nvarchar(80) NULL,
    [LA15] nvarchar(80) NULL,
    [LA16] nvarchar(80) NULL,
    [LA17] nvarchar(80) NULL,
    [LA18] nvarchar(80) NULL,
    [CAP] nvarchar(5) NULL,
    CONSTRAINT [PK_C_Anagrafica] PRIMARY KEY ([IDPercipiente])
)
GO

CREATE TABLE [C_Parcelle] (
    [IDParcella] int NOT NULL,
    [IDErogante] int NULL,
    [IDPercipiente] int NULL,
    [Causale] nvarchar(4) NULL,
    [NumeFP] nvarchar(10) NULL,
    [DataFP] nvarchar(10) NULL,
    [Anno770] nvarchar(4) NULL,
    [AnnoCER] nvarchar(4) NULL,
    [Lordo] float NULL DEFAULT 0.0E0,
    [NonSogg] float NULL DEFAULT 0.0E0,
    [Previd] float NULL DEFAULT 0.0E0,
    [Spese] float NULL DEFAULT 0.0E0,
    [Provv] float NULL DEFAULT 0.0E0,
    [Imponibile] float NULL DEFAULT 0.0E0,
    [Aliquota] float NULL DEFAULT 0.0E0,
    [Ritenuta] float NULL DEFAULT 0.0E0,
    [Contributi] float NULL DEFAULT 0.0E0,
    [Tipo] smallint NULL DEFAULT CAST(0 AS smallint),
    [Rags] nvarchar(40) NULL,
    [DataPagamento] nvarchar(10) NULL,
    [ContributiErog] float NULL,
    [CodiceCU] nvarchar(10) NULL,
    CONSTRAINT [PK_C_Parcelle] PRIMARY KEY ([IDParcella])
)
GO

CREATE TABLE [F_F24Comuni] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Nuri] smallint NOT NULL,
    [Core] nvarchar(4) NULL,
    [CoTr] nvarchar(4) NULL,
    [Rate] nvarchar(6) NULL,
    [Anno] nvarchar(7) NULL,
    [Rite] float NULL,
    [ImDe] float NULL,
    [ImCr] float NULL,
    [Rest] float NULL,
    [Cred] float NULL,
    [Ravv] nvarchar(1) NULL,
    [Varia] nvarchar(1) NULL,
    [Acc] nvarchar(1) NULL,
    [Saldo] nvarchar(1) NULL,
    [Nimm] real NULL,
    [Inte] float NULL,
    [Ravve] bit NULL,
    [DaRavvedere] bit NULL,
    [ErrRavv] bit NULL,
    [DaRateizzare] bit NULL,
    [Covid] nvarchar(2) NULL,
    CONSTRAINT [PK_F_F24Comuni] PRIMARY KEY ([CodErogante], [PERI], [Nuri])
)
GO

CREATE TABLE [F_F24Enti] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Nuri] smallint NOT NULL,
    [CoSe] nvarchar(5) NULL,
    [CaCo] nvarchar(4) NULL,
    [CoPo] nvarchar(10) NULL,
    [Peda] nvarchar(7) NULL,
    [Peal] nvarchar(7) NULL,
    [ImDe] float NULL,
    [ImCr] float NULL,
    CONSTRAINT [PK_F_F24Enti] PRIMARY KEY ([CodErogante], [PERI], [Nuri])
)
GO

CREATE TABLE [F_F24Erario] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Nuri] smallint NOT NULL,
    [CoTr] nvarchar(4) NULL,
    [Rate] nvarchar(6) NULL,
    [Anno] nvarchar(7) NULL,
    [Rite] float NULL,
    [ImDe] float NULL,
    [ImCr] float NULL,
    [Rest] float NULL,
    [Cred] float NULL,
    [Inte] float NULL,
    [Ravve] bit NULL,
    [DaRavvedere] bit NULL,
    [ErrRavv] bit NULL,
    [DaRateizzare] bit NULL,
    [Covid] nvarchar(2) NULL,
    CONSTRAINT [PK_F_F24Erario] PRIMARY KEY ([CodErogante], [PERI], [Nuri])
)
GO

CREATE TABLE [F_F24Gen] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Cods] nvarchar(3) NULL,
    [Azcr] nvarchar(40) NULL,
    [Azdi] nvarchar(40) NULL,
    [Azpr] nvarchar(2) NULL,
    [Azco] nvarchar(5) NULL,
    [Azca] nvarchar(5) NULL,
    [DaVe] nvarchar(10) NULL,
    [NuCC] nvarchar(30) NULL,
    [CoUf] nvarchar(3) NULL,
    [CoAt] nvarchar(11) NULL,
    [CoEn] nvarchar(4) NULL,
    [Firm] nvarchar(100) NULL,
    [Casf] bit NULL,
    [TotA] float NULL,
    [TotB] float NULL,
    [SalA] float NULL,
    [TotC] float NULL,
    [TotD] float NULL,
    [SalC] float NULL,
    [TotE] float NULL,
    [TotF] float NULL,
    [SalE] float NULL,
    [TotG] float NULL,
    [TotH] float NULL,
    [SalG] float NULL,
    [TotI] float NULL,
    [TotL] float NULL,
    [SalI] float NULL,
    [TotM] float NULL,
    [TotN] float NULL,
    [SalM] float NULL,
    [Sald] float NULL,
    [Euro] bit NULL,
    [Detra] float NULL,
    [CFCob] nvarchar(16) NULL,
    [CodID] nvarchar(2) NULL,
    [IDBanca] int NULL,
    [IDOperazione] nvarchar(20) NULL,
    [SIA] nvarchar(16) NULL,
    [Veic] nvarchar(30) NULL,
    [Ravvedimento] bit NULL,
    [CentriDiCosto] nvarchar(1000) NULL,
    [Rateizzato] bit NULL,
    CONSTRAINT [PK_F_F24Gen] PRIMARY KEY ([CodErogante], [PERI])
)
GO

CREATE TABLE [F_F24INAIL] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Nuri] smallint NOT NULL,
    [CoSe] nvarchar(5) NULL,
    [PoNu] nvarchar(8) NULL,
    [PoCC] nvarchar(2) NULL,
    [Nume] nvarchar(6) NULL,
    [Caus] nvarchar(2) NULL,
    [ImDe] float NULL,
    [ImCr] float NULL,
    CONSTRAINT [PK_F_F24INAIL] PRIMARY KEY ([CodErogante], [PERI], [Nuri])
)
GO

CREATE TABLE [F_F24INPS] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Nuri] smallint NOT NULL,
    [CoSe] nvarchar(4) NULL,
    [CaCo] nvarchar(4) NULL,
    [Main] nvarchar(50) NULL,
    [Peda] nvarchar(7) NULL,
    [Peal] nvarchar(7) NULL,
    [ImDe] float NULL,
    [ImCr] float NULL,
    [DaRateizzare] bit NULL,
    CONSTRAINT [PK_F_F24INPS] PRIMARY KEY ([CodErogante], [PERI], [Nuri])
)
GO

CREATE TABLE [F_F24Regioni] (
    [CodErogante] int NOT NULL,
    [PERI] nvarchar(10) NOT NULL,
    [Nuri] smallint NOT NULL,
    [CoRe] nvarchar(2) NULL,
    [CoTr] nvarchar(4) NULL,
    [Rate] nvarchar(6) NULL,
    [Anno] nvarchar(7) NULL,
    [Rite] float NULL,
    [ImDe] float NULL,
    [ImCr] float NULL,
    [Rest] float NULL,
    [Cred] float NULL,
    [Inte] float NULL,
    [Ravve] bit NULL,
    [DaRavvedere] bit NULL,
    [ErrRavv] bit NULL,
    [DaRateizzare] bit NULL,
    [Covid] nvarchar(2) NULL,
    CONSTRAINT [PK_F_F24Regioni] PRIMARY KEY ([CodErogante], [PERI], [Nuri])
)
GO

CREATE TABLE [G_AnaErog2] (
    [CodErogante] smallint NOT NULL,
    [s68] nvarchar(50) NULL,
    [s69] nvarchar(50) NULL,
    [s70] nvarchar(50) NULL,
    [s71] nvarchar(50) NULL,
    [s72] nvarchar(50) NULL,
    [s73] nvarchar(50) NULL,
    [SDI] nvarchar(50) NULL,
    [EscludiFilePerc] int NULL,
    [EscludiDaMediaOcc] int NULL,
    [InvioFiscoOnLine] int NULL,
    [SaltuariSpettacolo] int NULL,
    [AnnotazioneZZCU] nvarchar(255) NULL,
    [SantoPatrono] nvarchar(10) NULL,
    [CausSantoPatrono] int NULL,
    [TipoFondo] int NULL,
    [CFSubentrante] nvarchar(16) NULL,
    [CNEL] nvarchar(255) NULL,
    [AziendaCommerciale] int NULL,
    [AbilitaArchWEB] int NULL,
    [DichiarazioneInCalce] int NULL,
    [Cois2022] nvarchar(10) NULL,
    [Atti2022] nvarchar(10) NULL,
    [Covf] nvarchar(30) NULL,
    [Novf] nvarchar(30) NULL,
    [Sevf] nvarchar(1) NULL,
    [Dnvf] nvarchar(10) NULL,
    [Cnvf] nvarchar(40) NULL,
    [Pnvf] nvarchar(2) NULL,
    [Cfvf] nvarchar(16) NULL,
    [AssenzeCol1] nvarchar(2) NULL,
    [AssenzeCol2] nvarchar(2) NULL,
    [AssenzeCol3] nvarchar(2) NULL,
    [AssenzeCol4] nvarchar(2) NULL,
    [AssenzeCol5] nvarchar(2) NULL,
    [AssenzeCol6] nvarchar(2) NULL,
    [AssenzeRigaIntestazione] int NULL,
    [UsaCodExtDip] bit NULL DEFAULT CAST(0 AS bit),
    [AssenzeCol7] nvarchar(2) NULL,
    [s74] nvarchar(50) NULL,
    CONSTRAINT [PK_G_AnaErog2] PRIMARY KEY ([CodErogante])
)
GO

CREATE TABLE [G_AnaErogDocumenti] (
    [CodErogante] int NOT NULL,
    [CognomeNome] nvarchar(255) NOT NULL,
    [Cofi] nvarchar(16) NULL,
    [DocTipo] int NOT NULL,
    [DocNumero] nvarchar(50) NULL,
    [DocRilascio] nvarchar(10) NULL,
    [DocScadenza] nvarchar(10) NULL,
    CONSTRAINT [PK_G_AnaErogDocumenti] PRIMARY KEY ([CodErogante], [CognomeNome])
)
GO

CREATE TABLE [G_CreditiF24] (
    [CodErogante] int NOT NULL,
    [ID] uniqueidentifier NOT NULL,
    [Sezione] nvarchar(255) NULL DEFAULT N'',
    [CodTributo] nvarchar(4) NULL DEFAULT N'',
    [CodRegCom] nvarchar(4) NULL DEFAULT N'',
    [Importo] float NOT NULL,
    [Periodo] nvarchar(6) NULL DEFAULT N'',
    [Recupero] bit NOT NULL,
    [IDCredito] uniqueidentifier NOT NULL,
    CONSTRAINT [PK_G_CreditiF24] PRIMARY KEY ([CodErogante], [ID])
)
GO

CREATE TABLE [G_NumeriLibroUnico] (
    [Numced] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Periodo] nvarchar(10) NULL,
    [Data] smalldatetime NULL,
    [Tipo] int NULL,
    [CodSede] nvarchar(10) NULL,
    [Prov] nvarchar(2) NULL,
    [Filiale] int NULL,
    [CodPercipiente] int NULL,
    CONSTRAINT [PK_G_NumeriLibroUnico] PRIMARY KEY ([Numced], [CodErogante])
)
GO

CREATE TABLE [G_RiepINAILNew] (
    [NumCed] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Periodo] nchar(10) NULL,
    [Data] smalldatetime NULL,
    [Tipo] int NULL,
    [CodSede] nchar(10) NULL,
    [Prov] nchar(2) NULL,
    [Filiale] int NULL,
    CONSTRAINT [PK_RiepINAILNew] PRIMARY KEY ([NumCed], [CodErogante])
)
GO

CREATE TABLE [MOD_770] (
    [Anno] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Modulo] int NOT NULL,
    [Campo] nvarchar(255) NOT NULL,
    [Bis] int NOT NULL,
    [Tipo] nvarchar(1) NOT NULL,
    [Valore] nvarchar(255) NULL,
    [CodDipendente] int NULL,
    [Importa] bit NOT NULL,
    [CFSI] nvarchar(16) NOT NULL,
    CONSTRAINT [PK_MOD_770] PRIMARY KEY ([Anno], [CodErogante], [Modulo], [Campo], [Bis], [Tipo])
)
GO

CREATE TABLE [MOD_CU] (
    [Anno] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Modulo] int NOT NULL,
    [Campo] nvarchar(255) NOT NULL,
    [Bis] int NOT NULL,
    [Tipo] nvarchar(1) NOT NULL,
    [CodFisc] nvarchar(16) NOT NULL,
    [Valore] nvarchar(255) NULL,
    [CodDipendente] int NULL,
    [Importa] bit NOT NULL,
    [Note] ntext NULL,
    CONSTRAINT [PK_MOD_CU] PRIMARY KEY ([Anno], [CodErogante], [Modulo], [Campo], [Bis], [Tipo], [CodFisc])
)
GO

CREATE TABLE [P_ContPresenze09] (
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Codi] nvarchar(10) NOT NULL,
    [Cofi] nvarchar(16) NULL,
    [tVmor] real NULL,
    [tVmgg] real NULL,
    [g01] nvarchar(5) NULL,
    [g02] nvarchar(5) NULL,
    [g03] nvarchar(5) NULL,
    [g04] nvarchar(5) NULL,
    [g05] nvarchar(5) NULL,
    [g06] nvarchar(5) NULL,
    [g07] nvarchar(5) NULL,
    [g08] nvarchar(5) NULL,
    [g09] nvarchar(5) NULL,
    [g10] nvarchar(5) NULL,
    [g11] nvarchar(5) NULL,
    [g12] nvarchar(5) NULL,
    [g13] nvarchar(5) NULL,
    [g14] nvarchar(5) NULL,
    [g15] nvarchar(5) NULL,
    [g16] nvarchar(5) NULL,
    [g17] nvarchar(5) NULL,
    [g18] nvarchar(5) NULL,
    [g19] nvarchar(5) NULL,
    [g20] nvarchar(5) NULL,
    [g21] nvarchar(5) NULL,
    [g22] nvarchar(5) NULL,
    [g23] nvarchar(5) NULL,
    [g24] nvarchar(5) NULL,
    [g25] nvarchar(5) NULL,
    [g26] nvarchar(5) NULL,
    [g27] nvarchar(5) NULL,
    [g28] nvarchar(5) NULL,
    [g29] nvarchar(5) NULL,
    [g30] nvarchar(5) NULL,
    [g31] nvarchar(5) NULL,
    [RetSpett] real NULL,
    [nGGnRet] int NULL,
    [RetMens] real NULL,
    [nGGANF] int NULL,
    CONSTRAINT [PK_P_ContPresenze09] PRIMARY KEY ([CodErogante], [CodDipendente], [Codi])
)
GO

CREATE TABLE [P_ContPresenze10] (
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Codi] nvarchar(10) NOT NULL,
    [Cofi] nvarchar(16) NULL,
    [tVmor] real NULL,
    [tVmgg] real NULL,
    [g01] nvarchar(5) NULL,
    [g02] nvarchar(5) NULL,
    [g03] nvarchar(5) NULL,
    [g04] nvarchar(5) NULL,
    [g05] nvarchar(5) NULL,
    [g06] nvarchar(5) NULL,
    [g07] nvarchar(5) NULL,
    [g08] nvarchar(5) NULL,
    [g09] nvarchar(5) NULL,
    [g10] nvarchar(5) NULL,
    [g11] nvarchar(5) NULL,
    [g12] nvarchar(5) NULL,
    [g13] nvarchar(5) NULL,
    [g14] nvarchar(5) NULL,
    [g15] nvarchar(5) NULL,
    [g16] nvarchar(5) NULL,
    [g17] nvarchar(5) NULL,
    [g18] nvarchar(5) NULL,
    [g19] nvarchar(5) NULL,
    [g20] nvarchar(5) NULL,
    [g21] nvarchar(5) NULL,
    [g22] nvarchar(5) NULL,
    [g23] nvarchar(5) NULL,
    [g24] nvarchar(5) NULL,
    [g25] nvarchar(5) NULL,
    [g26] nvarchar(5) NULL,
    [g27] nvarchar(5) NULL,
    [g28] nvarchar(5) NULL,
    [g29] nvarchar(5) NULL,
    [g30] nvarchar(5) NULL,
    [g31] nvarchar(5) NULL,
    [RetSpett] real NULL,
    [nGGnRet] int NULL,
    [RetMens] real NULL,
    [nGGANF] int NULL,
    CONSTRAINT [PK_P_ContPresenze10] PRIMARY KEY ([CodErogante], [Codi], [CodDipendente])
)
GO

CREATE TABLE [P_GesPresenzeLU_Date] (
    [CodErogante] int NOT NULL,
    [Peri] nvarchar(7) NOT NULL,
    [CodDipendente] int NOT NULL,
    [DataModifica] smalldatetime NULL,
    [Convalida] bit NULL,
    CONSTRAINT [PK_P_GesPresenzeLU_Date] PRIMARY KEY ([CodErogante], [Peri], [CodDipendente])
)
GO

CREATE TABLE [P_GesPresenzeLU_TMP] (
    [IdUtente] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Peri] nvarchar(7) NOT NULL,
    [CodDipendente] int NOT NULL,
    [Codi] int NOT NULL,
    [tVmor] real NULL,
    [tVmgg] real NULL,
    [g01] nvarchar(5) NULL,
    [g02] nvarchar(5) NULL,
    [g03] nvarchar(5) NULL,
    [g04] nvarchar(5) NULL,
    [g05] nvarchar(5) NULL,
    [g06] nvarchar(5) NULL,
    [g07] nvarchar(5) NULL,
    [g08] nvarchar(5) NULL,
    [g09] nvarchar(5) NULL,
    [g10] nvarchar(5) NULL,
    [g11] nvarchar(5) NULL,
    [g12] nvarchar(5) NULL,
    [g13] nvarchar(5) NULL,
    [g14] nvarchar(5) NULL,
    [g15] nvarchar(5) NULL,
    [g16] nvarchar(5) NULL,
    [g17] nvarchar(5) NULL,
    [g18] nvarchar(5) NULL,
    [g19] nvarchar(5) NULL,
    [g20] nvarchar(5) NULL,
    [g21] nvarchar(5) NULL,
    [g22] nvarchar(5) NULL,
    [g23] nvarchar(5) NULL,
    [g24] nvarchar(5) NULL,
    [g25] nvarchar(5) NULL,
    [g26] nvarchar(5) NULL,
    [g27] nvarchar(5) NULL,
    [g28] nvarchar(5) NULL,
    [g29] nvarchar(5) NULL,
    [g30] nvarchar(5) NULL,
    [g31] nvarchar(5) NULL,
    [Cofi] nvarchar(16) NULL,
    [Blocco] bit NULL,
    [Descrizione] nvarchar(255) NULL,
    [Caus] nvarchar(25) NULL,
    [DataModifica] smalldatetime NULL,
    [ValoreAmmesso] nvarchar(6) NULL,
    [Sessantesimi] bit NULL,
    CONSTRAINT [PK_P_GesPresenzeLU_TMP] PRIMARY KEY ([IdUtente], [CodErogante], [Peri], [CodDipendente], [Codi])
)
GO

CREATE TABLE [P_TabLibroMatricola] (
    [CodErogante] int NOT NULL,
    [Matr] int NOT NULL,
    [Flst] bit NULL,
    [CodDipendente] int NULL,
    [Cogd] nvarchar(40) NULL,
    [Nomd] nvarchar(40) NULL,
    [Cofi] nvarchar(16) NULL,
    [Nasc] nvarchar(40) NULL,
    [pNasc] nvarchar(2) NULL,
    [dNasc] smalldatetime NULL,
    [Indd] nvarchar(40) NULL,
    [Cmre] nvarchar(40) NULL,
    [Inizio] smalldatetime NULL,
    [Fine] smalldatetime NULL,
    [Cate] nvarchar(20) NULL,
    [Ente] nvarchar(15) NULL,
    [Maen] nvarchar(10) NULL,
    [ComComu] nvarchar(40) NULL,
    [ComNume] nvarchar(15) NULL,
    [ComData] smalldatetime NULL,
    [Annotazioni] nvarchar(1000) NULL,
    [Retribuzione] nvarchar(20) NULL,
    [Livello] nvarchar(20) NULL,
    [CodProduzione] int NULL,
    [Utente] int NULL,
    [Annullato] smallint NULL,
    [GGColl] smallint NULL,
    [TipoDich] nvarchar(3) NULL,
    [Importo] float NULL DEFAULT 0.0E0,
    [Diritti] float NULL DEFAULT 0.0E0,
    [Acconti] float NULL DEFAULT 0.0E0,
    [Diaria] nvarchar(255) NULL,
    [Straordinari] float NULL DEFAULT 0.0E0,
    [nStraordinari] float NULL DEFAULT 0.0E0,
    [TotaleGen] float NULL DEFAULT 0.0E0,
    [TipoRet] nvarchar(1) NULL,
    [DP101] nvarchar(1) NULL,
    [DP122] nvarchar(1) NULL,
    [DP428] float NULL DEFAULT 0.0E0,
    [DP468] float NULL DEFAULT 0.0E0,
    [DP998] float NULL DEFAULT 0.0E0,
    [DP1026] float NULL DEFAULT 0.0E0,
    [CodCat] int NULL DEFAULT 0,
    [Nuff] nvarchar(20) NULL,
    [Pvre] nvarchar(2) NULL,
    [DataColloc] datetime NULL,
    [UteVidima] int NULL DEFAULT 0,
    [DataVidima] datetime NULL,
    [UteScheda] int NULL DEFAULT 0,
    [DataScheda] datetime NULL,
    [TipoCom] int NULL,
    [CodComPrec] nvarchar(16) NULL,
    [DP405] float NULL DEFAULT 0.0E0,
    [DP270] nvarchar(10) NULL,
    [SHA] varbinary(50) NULL,
    CONSTRAINT [PK_P_TabLibroMatricola] PRIMARY KEY ([CodErogante], [Matr])
)
GO

CREATE TABLE [Z_ANF_Arretrati] (
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Periodo] nvarchar(11) NOT NULL,
    [Importo] float NULL,
    [PeriodoUniemens] nvarchar(10) NULL,
    [InfoAggCausaliContrib] nvarchar(255) NULL,
    CONSTRAINT [PK_Z_ANF_Arretrati] PRIMARY KEY ([CodErogante], [CodDipendente], [Periodo])
)
GO

CREATE TABLE [Z_ANFArretrati] (
    [IDRiga] int NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NULL,
    [Periodo] nvarchar(10) NULL,
    [PeriodoUniemens] nvarchar(10) NULL,
    [Importo] float NULL,
    [IdentMotivoUtilizzoCausale] nvarchar(255) NULL,
    [CodiceCausaleDebito] nvarchar(10) NULL,
    [CodiceCausaleCredito] nvarchar(10) NULL,
    CONSTRAINT [PK_Z_ANFArretratiE] PRIMARY KEY ([IDRiga], [CodErogante])
)
GO

CREATE TABLE [Z_CampiPer] (
    [CodErogante] int NOT NULL,
    [IDCampo] int NOT NULL,
    [IDDP] int NULL,
    CONSTRAINT [PK_Z_CampiPer] PRIMARY KEY ([CodErogante], [IDCampo])
)
GO

CREATE TABLE [Z_CampiPerSchemi] (
    [CodErogante] int NOT NULL,
    [IDSchema] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    [Note] nvarchar(255) NULL,
    CONSTRAINT [PK_Z_CampiPerSchemi] PRIMARY KEY ([CodErogante], [IDSchema])
)
GO

CREATE TABLE [Z_CampiPerVM] (
    [CodErogante] int NOT NULL,
    [IDCampo] int NOT NULL,
    [IDDP] int NULL,
    CONSTRAINT [PK_Z_CampiPerVM] PRIMARY KEY ([CodErogante], [IDCampo])
)
GO

CREATE TABLE [Z_ControlloAttivita] (
    [CodErogante] int NOT NULL,
    [Peri] nvarchar(6) NOT NULL,
    [Elaborazione] bit NULL,
    [StampaLUL] bit NULL,
    [F24] bit NULL,
    [UniEMENS] bit NULL,
    [CopiaStorico] bit NULL,
    [Chiusura] bit NULL,
    [INAIL] bit NULL,
    CONSTRAINT [PK_Z_ControlloAttivita] PRIMARY KEY ([CodErogante], [Peri])
)
GO

CREATE TABLE [Z_Tab730-4] (
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Progressivo] int NOT NULL,
    [Manuale] int NULL,
    [R000] nvarchar(60) NULL,
    [R001] nvarchar(60) NULL,
    [R002] nvarchar(60) NULL,
    [R003] nvarchar(60) NULL,
    [R004] nvarchar(60) NULL,
    [R005] nvarchar(60) NULL,
    [R006] nvarchar(60) NULL,
    [R007] nvarchar(60) NULL,
    [R008] nvarchar(60) NULL,
    [R009] nvarchar(60) NULL,
    [R010] nvarchar(60) NULL,
    [R011] nvarchar(60) NULL,
    [R012] nvarchar(60) NULL,
    [R013] nvarchar(60) NULL,
    [R014] nvarchar(60) NULL,
    [R015] nvarchar(60) NULL,
    [R101] nvarchar(60) NULL,
    [R102] nvarchar(60) NULL,
    [R103] nvarchar(60) NULL,
    [R104] nvarchar(60) NULL,
    [R105] nvarchar(60) NULL,
    [R106] nvarchar(60) NULL,
    [R107] nvarchar(60) NULL,
    [R108] nvarchar(60) NULL,
    [R109] nvarchar(60) NULL,
    [R110] nvarchar(60) NULL,
    [R111] nvarchar(60) NULL,
    [R112] nvarchar(60) NULL,
    [R113] nvarchar(60) NULL,
    [R114] nvarchar(60) NULL,
    [R115] nvarchar(60) NULL,
    [R116] nvarchar(60) NULL,
    [R117] nvarchar(60) NULL,
    [R118] nvarchar(60) NULL,
    [R119] nvarchar(60) NULL,
    [R120] nvarchar(60) NULL,
    [R121] nvarchar(60) NULL,
    [R122] nvarchar(60) NULL,
    [R123] nvarchar(60) NULL,
    [R124] nvarchar(60) NULL,
    [R125] nvarchar(60) NULL,
    [R126] nvarchar(60) NULL,
    [R127] nvarchar(60) NULL,
    [R128] nvarchar(60) NULL,
    [R129] nvarchar(60) NOT NULL,
    [R130] nvarchar(60) NOT NULL,
    [R131] nvarchar(60) NOT NULL,
    [R132] nvarchar(60) NOT NULL,
    [R133] nvarchar(60) NOT NULL,
    [R134] nvarchar(60) NOT NULL,
    [R135] nvarchar(60) NOT NULL,
    [R136] nvarchar(60) NOT NULL,
    [R137] nvarchar(60) NOT NULL,
    [R138] nvarchar(60) NOT NULL,
    [R139] nvarchar(60) NOT NULL,
    [R140] nvarchar(60) NOT NULL,
    [R141] nvarchar(60) NOT NULL,
    [R142] nvarchar(60) NOT NULL,
    [R143] nvarchar(60) NOT NULL,
    [R144] nvarchar(60) NOT NULL,
    [R145] nvarchar(60) NOT NULL,
    [R146] nvarchar(60) NOT NULL,
    [R147] nvarchar(60) NOT NULL,
    [R148] nvarchar(60) NOT NULL,
    [R149] nvarchar(60) NOT NULL,
    [R150] nvarchar(60) NOT NULL,
    [R151] nvarchar(60) NOT NULL,
    [R152] nvarchar(60) NOT NULL,
    [R153] nvarchar(60) NOT NULL,
    [R154] nvarchar(60) NOT NULL,
    [R155] nvarchar(60) NOT NULL,
    [R156] nvarchar(60) NOT NULL,
    [R157] nvarchar(60) NOT NULL,
    [R158] nvarchar(60) NOT NULL,
    [R159] nvarchar(60) NOT NULL,
    [R160] nvarchar(60) NOT NULL,
    [R161] nvarchar(60) NOT NULL,
    [R162] nvarchar(60) NOT NULL,
    [R163] nvarchar(60) NOT NULL,
    [R164] nvarchar(60) NOT NULL,
    [R165] nvarchar(60) NOT NULL,
    CONSTRAINT [PK_Z_730-4] PRIMARY KEY ([CodErogante], [CodDipendente], [Progressivo])
)
GO

CREATE TABLE [Z_TabBanche] (
    [CodErogante] int NOT NULL,
    [ID] int NOT NULL,
    [Azcr] nvarchar(40) NULL,
    [Azdi] nvarchar(40) NULL,
    [Azpr] nvarchar(2) NULL,
    [Azco] nvarchar(5) NULL,
    [Azca] nvarchar(5) NULL,
    [s01] nvarchar(50) NULL,
    [s02] nvarchar(50) NULL,
    [s03] nvarchar(50) NULL,
    [s04] nvarchar(50) NULL,
    [s05] nvarchar(30) NULL,
    [s06] nvarchar(30) NULL,
    [s07] nvarchar(30) NULL,
    [s08] nvarchar(30) NULL,
    [s09] nvarchar(30) NULL,
    [s10] nvarchar(30) NULL,
    [s11] nvarchar(16) NULL,
    [s12] nvarchar(16) NULL,
    [s13] nvarchar(16) NULL,
    [s14] nvarchar(16) NULL,
    [s15] nvarchar(16) NULL,
    [s16] nvarchar(16) NULL,
    [s17] nvarchar(16) NULL,
    [s18] nvarchar(16) NULL,
    [s19] nvarchar(16) NULL,
    [s20] nvarchar(16) NULL,
    [s21] nvarchar(16) NULL,
    [s22] nvarchar(16) NULL,
    [s23] nvarchar(16) NULL,
    [s24] nvarchar(16) NULL,
    [s25] nvarchar(16) NULL,
    [s26] nvarchar(16) NULL,
    [s27] nvarchar(16) NULL,
    [s28] nvarchar(16) NULL,
    [s29] nvarchar(16) NULL,
    [s30] nvarchar(16) NULL,
    [s31] nvarchar(16) NULL,
    [s32] nvarchar(16) NULL,
    [Predefinita] int NULL,
    CONSTRAINT [PK_Z_TabBanche] PRIMARY KEY ([CodErogante], [ID])
)
GO

CREATE TABLE [Z_TabCIG_SR41] (
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Record] nvarchar(2) NOT NULL,
    [s01] nvarchar(255) NULL,
    [s02] nvarchar(255) NULL,
    [s03] nvarchar(255) NULL,
    [s04] nvarchar(255) NULL,
    [s05] nvarchar(255) NULL,
    [s06] nvarchar(255) NULL,
    [s07] nvarchar(255) NULL,
    [s08] nvarchar(255) NULL,
    [s09] nvarchar(255) NULL,
    [s10] nvarchar(255) NULL,
    [s11] nvarchar(255) NULL,
    [s12] nvarchar(255) NULL,
    [s13] nvarchar(255) NULL,
    [s14] nvarchar(255) NULL,
    [s15] nvarchar(255) NULL,
    [s16] nvarchar(255) NULL,
    [s17] nvarchar(255) NULL,
    [s18] nvarchar(255) NULL,
    [s19] nvarchar(255) NULL,
    [s20] nvarchar(255) NULL,
    [s21] nvarchar(255) NULL,
    [s22] nvarchar(255) NULL,
    [s23] nvarchar(255) NULL,
    [s24] nvarchar(255) NULL,
    [s25] nvarchar(255) NULL,
    [s26] nvarchar(255) NULL,
    [s27] nvarchar(255) NULL,
    [s28] nvarchar(255) NULL,
    [s29] nvarchar(255) NULL,
    [s30] nvarchar(255) NULL,
    [s31] nvarchar(255) NULL,
    [s32] nvarchar(255) NULL,
    [s33] nvarchar(255) NULL,
    [s34] nvarchar(255) NULL,
    [s35] nvarchar(255) NULL,
    [s36] nvarchar(255) NULL,
    [s37] nvarchar(255) NULL,
    [s38] nvarchar(255) NULL,
    [s39] nvarchar(255) NULL,
    [s40] nvarchar(255) NULL,
    [s41] nvarchar(255) NULL,
    [s42] nvarchar(255) NULL,
    [s43] nvarchar(255) NULL,
    [s44] nvarchar(255) NULL,
    [s45] nvarchar(255) NULL,
    [s46] nvarchar(255) NULL,
    [s47] nvarchar(255) NULL,
    [s48] nvarchar(255) NULL,
    [s49] nvarchar(255) NULL,
    [s50] nvarchar(255) NULL,
    [s51] nvarchar(255) NULL,
    [s52] nvarchar(255) NULL,
    [s53] nvarchar(255) NULL,
    [s54] nvarchar(255) NULL,
    CONSTRAINT [PK_Z_TabCIG_SR41] PRIMARY KEY ([CodErogante], [CodDipendente], [Record])
)
GO

CREATE TABLE [Z_TabContrattiDescr] (
    [CodErogante] int NOT NULL,
    [IdRiga] int NOT NULL,
    [Codice] nvarchar(10) NULL,
    [DescrizioneLibera] nvarchar(50) NULL,
    [COD_CCNL] nvarchar(6) NULL,
    CONSTRAINT [PK_Z_TabContrattiDescr] PRIMARY KEY ([CodErogante], [IdRiga])
)
GO

CREATE TABLE [Z_TabDM10] (
    [CodErogante] int NOT NULL,
    [Codice] smallint NOT NULL,
    [Nuri] smallint NOT NULL,
    [Descri] nchar(20) NULL,
    [Codi] nchar(4) NULL,
    [Stam] nchar(1) NULL,
    [Aliq] real NULL,
    [DP1] smallint NULL,
    [DP2] smallint NULL,
    [DP3] smallint NULL,
    [DP4] smallint NULL,
    [Emens] int NULL,
    CONSTRAINT [PK_Z_TabDM10] PRIMARY KEY ([CodErogante], [Codice], [Nuri])
)
GO

CREATE TABLE [Z_TabDupliche] (
    [CodErogante] int NOT NULL,
    [ID] int NOT NULL,
    [Versione] nvarchar(15) NULL,
    [Allegato] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [VersionePrec] nvarchar(15) NULL,
    CONSTRAINT [PK_Z_TabDupliche] PRIMARY KEY ([CodErogante], [ID])
)
GO

CREATE TABLE [Z_TabDuplicheDett] (
    [CodErogante] int NOT NULL,
    [ID] int NOT NULL,
    [Nuri] int NOT NULL,
    [Tabella] int NULL,
    [D1] nvarchar(5) NULL,
    [A1] nvarchar(5) NULL,
    [D2] nvarchar(5) NULL,
    [A2] nvarchar(5) NULL,
    [No] int NULL,
    [Protette] int NULL,
    CONSTRAINT [PK_Z_TabDuplicheDett] PRIMARY KEY ([CodErogante], [ID], [Nuri])
)
GO

CREATE TABLE [Z_TabINAIL] (
    [CodErogante] int NOT NULL,
    [Codice] int NOT NULL,
    [DT00] nvarchar(10) NOT NULL,
    [DT01] nvarchar(10) NOT NULL,
    [ND00] float NULL,
    [ND01] float NULL,
    [ND02] float NULL,
    [ND03] float NULL,
    [ND04] float NULL,
    [ND05] float NULL,
    [ND06] float NULL,
    [ND07] float NULL,
    [ND08] float NULL,
    [ND09] float NULL,
    [ND10] float NULL,
    [ND11] float NULL,
    [ND12] float NULL,
    [ND13] float NULL,
    [ND14] float NULL,
    [ND15] float NULL,
    [ND16] float NULL,
    [ND17] float NULL,
    [ND18] float NULL,
    [ND19] float NULL,
    [ND20] float NULL,
    [ND21] float NULL,
    [ND22] float NULL,
    [ND23] float NULL,
    [ND24] float NULL,
    [ND25] float NULL,
    [ND26] float NULL,
    [ND27] float NULL,
    [ND28] float NULL,
    [ND29] float NULL,
    [ND30] float NULL,
    [ND31] float NULL,
    [ND32] float NULL,
    [ND33] float NULL,
    [ND34] float NULL,
    [ND35] float NULL,
    [ND36] float NULL,
    [ND37] float NULL,
    [ND38] float NULL,
    [ND39] float NULL,
    [ND40] float NULL,
    [ND41] float NULL,
    [ND42] float NULL,
    [ND43] float NULL,
    [ND44] float NULL,
    [ND45] float NULL,
    [ND46] float NULL,
    [ND47] float NULL,
    [ND48] float NULL,
    [ND49] float NULL,
    [ND50] float NULL,
    [ND51] float NULL,
    [ND52] float NULL,
    [ND53] float NULL,
    [ND54] float NULL,
    [ND55] float NULL,
    [ND56] float NULL,
    [ND57] float NULL,
    [ND58] float NULL,
    [ND59] float NULL,
    [ND60] float NULL,
    [ND61] float NULL,
    [ND62] float NULL,
    [ND63] float NULL,
    [ND64] float NULL,
    [ND65] float NULL,
    [ND66] float NULL,
    [ND67] float NULL,
    [ND68] float NULL,
    [ND69] float NULL,
    [ND70] float NULL,
    [AL00] real NULL,
    [AL01] real NULL,
    [AL02] real NULL,
    [AL03] real NULL,
    [AL04] real NULL,
    [AL05] real NULL,
    [AL06] real NULL,
    [AL07] real NULL,
    [AL08] real NULL,
    [AL09] real NULL,
    [AL10] real NULL,
    [AL11] real NULL,
    [AL12] real NULL,
    [AL13] real NULL,
    [AL14] real NULL,
    [AL15] real NULL,
    [TX03] nvarchar(1) NOT NULL,
    [TX04] nvarchar(1) NOT NULL,
    [TX05] nvarchar(1) NOT NULL,
    [TX06] nvarchar(1) NOT NULL,
    [TX07] nvarchar(1) NOT NULL,
    [TX08] nvarchar(1) NOT NULL,
    [TX09] nvarchar(1) NOT NULL,
    [TX10] nvarchar(1) NOT NULL,
    [TX11] nvarchar(1) NOT NULL,
    [TX12] nvarchar(1) NOT NULL,
    [TX13] nvarchar(1) NOT NULL,
    [TX14] nvarchar(1) NOT NULL,
    [TX15] nvarchar(1) NOT NULL,
    [TX16] nvarchar(1) NOT NULL,
    [TX17] nvarchar(1) NOT NULL,
    CONSTRAINT [PK_Z_TabINAIL] PRIMARY KEY ([CodErogante], [Codice])
)
GO

CREATE TABLE [Z_TabIRPEFTFR] (
    [CodErogante] int NOT NULL,
    [Mese] int NOT NULL,
    [RIDU] real NULL,
    [COEF] real NULL,
    CONSTRAINT [PK_Z_TabIRPEFTFR] PRIMARY KEY ([CodErogante], [Mese])
)
GO

CREATE TABLE [Z_TabMalattiaGen] (
    [CodErogante] int NOT NULL,
    [IDPratica] int NOT NULL,
    [CodDipendente] int NULL,
    [CFis] nvarchar(16) NULL,
    [Qualifica] nvarchar(25) NULL,
    [CoNo] nvarchar(60) NULL,
    [Mese] nvarchar(2) NULL,
    [Anno] nvarchar(4) NULL,
    [CodEvento] smallint NULL,
    [TipoEvento] smallint NULL,
    [FineEvento] smallint NULL,
    [FamCar] bit NULL,
    [DT01] nvarchar(10) NULL,
    [DT02] nvarchar(10) NULL,
    [DT03] nvarchar(10) NULL,
    [DT04] nvarchar(10) NULL,
    [DT05] nvarchar(10) NULL,
    [DT06] nvarchar(10) NULL,
    [DT07] nvarchar(10) NULL,
    [DT08] nvarchar(10) NULL,
    [DT09] nvarchar(10) NULL,
    [DT10] nvarchar(10) NULL,
    [DT11] nvarchar(10) NULL,
    [DT12] nvarchar(10) NULL,
    [DT13] nvarchar(10) NULL,
    [DT14] nvarchar(10) NULL,
    [DT15] nvarchar(10) NULL,
    [DT16] nvarchar(10) NULL,
    [DT17] nvarchar(10) NULL,
    [DT18] nvarchar(10) NULL,
    [DT19] nvarchar(10) NULL,
    [DT20] nvarchar(10) NULL,
    [DT21] nvarchar(10) NULL,
    [DT22] nvarchar(10) NULL,
    [DT23] nvarchar(10) NULL,
    [DT24] nvarchar(10) NULL,
    [DT25] nvarchar(10) NULL,
    [DT26] nvarchar(10) NULL,
    [DT27] nvarchar(10) NULL,
    [DT28] nvarchar(10) NULL,
    [DT29] nvarchar(10) NULL,
    [DT30] nvarchar(10) NULL,
    [DT31] nvarchar(10) NULL,
    [DT32] nvarchar(10) NULL,
    [DT33] nvarchar(10) NULL,
    [DT34] nvarchar(10) NULL,
    [DT35] nvarchar(10) NULL,
    [DT36] nvarchar(10) NULL,
    [DT37] nvarchar(10) NULL,
    [DT38] nvarchar(10) NULL,
    [DT39] nvarchar(10) NULL,
    [DT40] nvarchar(10) NULL,
    [DT41] nvarchar(10) NULL,
    [DT42] nvarchar(10) NULL,
    [DT43] nvarchar(10) NULL,
    [DT44] nvarchar(10) NULL,
    [DT45] nvarchar(10) NULL,
    [DT46] nvarchar(10) NULL,
    [DT47] nvarchar(10) NULL,
    [DT48] nvarchar(10) NULL,
    [DT49] nvarchar(10) NULL,
    [DT50] nvarchar(10) NULL,
    [DT51] nvarchar(10) NULL,
    [DT52] nvarchar(10) NULL,
    [DT53] nvarchar(10) NULL,
    [DT54] nvarchar(10) NULL,
    [DT55] nvarchar(10) NULL,
    [DT56] nvarchar(10) NULL,
    [DT57] nvarchar(10) NULL,
    [DT58] nvarchar(10) NULL,
    [DT59] nvarchar(10) NULL,
    [DT60] nvarchar(10) NULL,
    [ND01] float NULL,
    [ND02] float NULL,
    [ND03] float NULL,
    [ND04] float NULL,
    [ND05] float NULL,
    [ND06] float NULL,
    [ND07] float NULL,
    [ND08] float NULL,
    [ND09] float NULL,
    [ND10] float NULL,
    [ND11] float NULL,
    [ND12] float NULL,
    [ND13] float NULL,
    [ND14] float NULL,
    [ND15] float NULL,
    [ND16] float NULL,
    [ND17] float NULL,
    [ND18] float NULL,
    [ND19] float NULL,
    [ND20] float NULL,
    [ND21] float NULL,
    [ND22] float NULL,
    [ND23] float NULL,
    [ND24] float NULL,
    [ND25] float NULL,
    [ND26] float NULL,
    [ND27] float NULL,
    [ND28] float NULL,
    [ND29] float NULL,
    [ND30] float NULL,
    [ND31] float NULL,
    [ND32] float NULL,
    [ND33] float NULL,
    [ND34] float NULL,
    [ND35] float NULL,
    [ND36] float NULL,
    [ND37] float NULL,
    [ND38] float NULL,
    [ND39] float NULL,
    [ND40] float NULL,
    [ND41] float NULL,
    [ND42] float NULL,
    [ND43] float NULL,
    [ND44] float NULL,
    [ND45] float NULL,
    [ND46] float NULL,
    [ND47] float NULL,
    [ND48] float NULL,
    [ND49] float NULL,
    [ND50] float NULL,
    [ND51] float NULL,
    [ND52] float NULL,
    [ND53] float NULL,
    [ND54] float NULL,
    [ND55] float NULL,
    [ND56] float NULL,
    [ND57] float NULL,
    [ND58] float NULL,
    [ND59] float NULL,
    [ND60] float NULL,
    [TN01] int NULL,
    [TN02] int NULL,
    [TN03] int NULL,
    [TN04] int NULL,
    [TN05] int NULL,
    [TN06] int NULL,
    [TN07] int NULL,
    [TN08] int NULL,
    [TN09] int NULL,
    [TN10] int NULL,
    [TN11] int NULL,
    [TN12] int NULL,
    [TN13] int NULL,
    [TN14] int NULL,
    [TN15] int NULL,
    [TN16] int NULL,
    [TN17] int NULL,
    [TN18] int NULL,
    [TN19] int NULL,
    [TN20] int NULL,
    [TN21] int NULL,
    [TN22] int NULL,
    [TN23] int NULL,
    [TN24] int NULL,
    [TN25] int NULL,
    [TN26] int NULL,
    [TN27] int NULL,
    [TN28] int NULL,
    [TN29] int NULL,
    [TN30] int NULL,
    [TN31] int NULL,
    [TN32] int NULL,
    [TN33] int NULL,
    [TN34] int NULL,
    [TN35] int NULL,
    [TN36] int NULL,
    [TN37] int NULL,
    [TN38] int NULL,
    [TN39] int NULL,
    [TN40] int NULL,
    [TX01] nvarchar(25) NULL,
    [TX02] nvarchar(25) NULL,
    [TX03] nvarchar(25) NULL,
    [TX04] nvarchar(25) NULL,
    [TX05] nvarchar(25) NULL,
    [TX06] nvarchar(25) NULL,
    [TX07] nvarchar(25) NULL,
    [TX08] nvarchar(25) NULL,
    [TX09] nvarchar(25) NULL,
    [TX10] nvarchar(25) NULL,
    [TX11] nvarchar(25) NULL,
    [TX12] nvarchar(25) NULL,
    [TX13] nvarchar(25) NULL,
    [TX14] nvarchar(25) NULL,
    [TX15] nvarchar(25) NULL,
    [TX16] nvarchar(25) NULL,
    [TX17] nvarchar(25) NULL,
    [TX18] nvarchar(25) NULL,
    [TX19] nvarchar(25) NULL,
    [TX20] nvarchar(25) NULL,
    [AL01] real NULL,
    [AL02] real NULL,
    [AL03] real NULL,
    [AL04] real NULL,
    [AL05] real NULL,
    [AL06] real NULL,
    [AL07] real NULL,
    [AL08] real NULL,
    [AL09] real NULL,
    [AL10] real NULL,
    [AL11] real NULL,
    [AL12] real NULL,
    [AL13] real NULL,
    [AL14] real NULL,
    [AL15] real NULL,
    [AL16] real NULL,
    [AL17] real NULL,
    [AL18] real NULL,
    [AL19] real NULL,
    [AL20] real NULL,
    CONSTRAINT [PK_Z_TabMalattiaGen] PRIMARY KEY ([CodErogante], [IDPratica])
)
GO

CREATE TABLE [Z_TabO1M] (
    [CodErogante] int NOT NULL,
    [Nuri] int NOT NULL,
    [CodDipendente] int NULL,
    [DP009] nvarchar(2) NULL,
    [DP016] nvarchar(4) NULL,
    [DP017] nvarchar(1) NULL,
    [DP051] nvarchar(4) NULL,
    [DP052] bit NOT NULL,
    [DP121] nvarchar(10) NULL,
    [DP134] nvarchar(10) NULL,
    [DP149] nvarchar(10) NULL,
    [DP152] nvarchar(10) NULL,
    [DP156] nvarchar(10) NULL,
    [DP160] nvarchar(10) NULL,
    [DP161] nvarchar(10) NULL,
    [DP162] nvarchar(10) NULL,
    [DP163] nvarchar(10) NULL,
    [DP268] nvarchar(10) NULL,
    [DP269] nvarchar(10) NULL,
    [DP270] nvarchar(10) NULL,
    [DP271] nvarchar(10) NULL,
    [DP272] nvarchar(10) NULL,
    [DP273] nvarchar(10) NULL,
    [DP274] nvarchar(10) NULL,
    [DP275] nvarchar(10) NULL,
    [DP276] nvarchar(10) NULL,
    [DP468] float NULL,
    [DP1002] float NULL,
    [DP1003] float NULL,
    [DP1004] float NULL,
    [DP1005] float NULL,
    [DP1006] float NULL,
    [DP1007] float NULL,
    [DP1008] float NULL,
    [DP1009] float NULL,
    [DP1010] float NULL,
    [DP1011] float NULL,
    [DP1012] float NULL,
    [DP1013] float NULL,
    [DP1014] float NULL,
    [DP1015] float NULL,
    [DP1016] float NULL,
    [DP1017] float NULL,
    [DP1018] float NULL,
    [DP1019] float NULL,
    [DP1020] float NULL,
    [DP1021] float NULL,
    [DP1022] float NULL,
    [DP1023] float NULL,
    [DP1024] float NULL,
    [DP1025] float NULL,
    [DP1026] float NULL,
    [DP1027] float NULL,
    [DP1028] float NULL,
    [DP1029] float NULL,
    [DP1030] float NULL,
    [DP1031] float NULL,
    [DP1032] float NULL,
    [DP1033] float NULL,
    [DP1034] float NULL,
    [DP1035] float NULL,
    [DP1036] float NULL,
    [DP1037] float NULL,
    [DP1038] float NULL,
    [DP1039] float NULL,
    [DP1040] float NULL,
    [DP1041] float NULL,
    [DP1042] float NULL,
    [DP1043] float NULL,
    [DP1044] float NULL,
    [DP1045] float NULL,
    [DP1046] float NULL,
    [DP1047] float NULL,
    [DP1048] float NULL,
    [DP1049] float NULL,
    [DP1050] float NULL,
    [DP1051] float NULL,
    [DP1052] float NULL,
    [DP1053] float NULL,
    [DP1054] float NULL,
    [DP1055] float NULL,
    [DP1056] float NULL,
    [DP1057] float NULL,
    [DP1058] float NULL,
    [DP1059] float NULL,
    [DP1060] float NULL,
    [DP1061] float NULL,
    [DP1062] float NULL,
    [DP1063] float NULL,
    [DP1064] float NULL,
    [DP1065] float NULL,
    [DP1066] float NULL,
    [DP1067] float NULL,
    [DP1068] float NULL,
    [DP1069] float NULL,
    [DP1070] float NULL,
    [DP1071] float NULL,
    [DP1072] float NULL,
    [DP1073] float NULL,
    [DP1074] float NULL,
    [DP1075] float NULL,
    [DP1076] float NULL,
    [DP1077] float NULL,
    [DP1078] float NULL,
    [DP1079] float NULL,
    [DP1080] float NULL,
    [DP1081] float NULL,
    [DP1082] float NULL,
    [DP1083] float NULL,
    [DP1084] float NULL,
    [DP1085] float NULL,
    [DP1086] float NULL,
    [DP1087] float NULL,
    [DP1088] float NULL,
    [DP1089] float NULL,
    [DP1090] float NULL,
    [DP1091] float NULL,
    [DP1092] float NULL,
    [DP1093] float NULL,
    [DP1094] float NULL,
    [DP1095] float NULL,
    [DP1096] float NULL,
    [DP1097] float NULL,
    [DP1098] float NULL,
    [DP1099] float NULL,
    CONSTRAINT [PK_Z_TabO1M] PRIMARY KEY ([CodErogante], [Nuri])
)
GO

CREATE TABLE [Z_TabPersonali] (
    [CodErogante] int NOT NULL,
    [IDTab] int NOT NULL,
    [Tito] nvarchar(30) NULL,
    [De01] nvarchar(45) NULL,
    [De02] nvarchar(45) NULL,
    [De03] nvarchar(45) NULL,
    [De04] nvarchar(45) NULL,
    [De05] nvarchar(45) NULL,
    [De06] nvarchar(45) NULL,
    [De07] nvarchar(45) NULL,
    [De08] nvarchar(45) NULL,
    [De09] nvarchar(45) NULL,
    [De10] nvarchar(45) NULL,
    [Dp01] smallint NULL,
    [Dp02] smallint NULL,
    [Dp03] smallint NULL,
    [Dp04] smallint NULL,
    [Dp05] smallint NULL,
    [Dp06] smallint NULL,
    [Dp07] smallint NULL,
    [Dp08] smallint NULL,
    [Dp09] smallint NULL,
    [Dp10] smallint NULL,
    CONSTRAINT [PK_Z_TabPersonali] PRIMARY KEY ([CodErogante], [IDTab])
)
GO

CREATE TABLE [Z_TabPersonaliPref] (
    [CodErogante] smallint NOT NULL,
    [IDTab] smallint NOT NULL,
    CONSTRAINT [PK_Z_TabPersonaliPref] PRIMARY KEY ([CodErogante], [IDTab])
)
GO

CREATE TABLE [Z_TabPersonaliProt] (
    [CodErogante] smallint NOT NULL,
    [IDTab] smallint NOT NULL,
    CONSTRAINT [PK_Z_TabPersonaliProt] PRIMARY KEY ([CodErogante], [IDTab])
)
GO

CREATE TABLE [Z_TabSerRiga] (
    [CodErogante] int NOT NULL,
    [IDRi] int NOT NULL,
    [Deri] nvarchar(25) NULL,
    CONSTRAINT [PK_Z_TabSerRiga] PRIMARY KEY ([CodErogante], [IDRi])
)
GO

CREATE TABLE [Z_TabMalattiaGiornaliera] (
    [CodErogante] int NOT NULL,
    [IDPratica] int NOT NULL,
    [Data] date NOT NULL,
    [CodDipendente] int NOT NULL,
    [TipoCoperturaGiorno] int NULL,
    [IDPraticaIniziale] int NULL,
    CONSTRAINT [PK_Z_TabMalattiaGiornaliera] PRIMARY KEY ([CodErogante], [IDPratica], [Data])
)
GO

-- DE_EroganteEF (012 ModelsExtensions.DEErogante, before a restore): removes every row of the employer;
-- @CancellaParcelle = 1 also removes its fee notes. @Errore is empty when all went well.
CREATE PROCEDURE DE_EroganteEF @Erog int, @CancellaParcelle int, @NoRest int, @Errore nvarchar(255) OUTPUT
AS
BEGIN
    DELETE FROM [A_NumeriLibroUnico] WHERE CodErogante = @Erog
    DELETE FROM [F_F24Comuni] WHERE CodErogante = @Erog
    DELETE FROM [F_F24Enti] WHERE CodErogante = @Erog
    DELETE FROM [F_F24Erario] WHERE CodErogante = @Erog
    DELETE FROM [F_F24Gen] WHERE CodErogante = @Erog
    DELETE FROM [F_F24INAIL] WHERE CodErogante = @Erog
    DELETE FROM [F_F24INPS] WHERE CodErogante = @Erog
    DELETE FROM [F_F24Regioni] WHERE CodErogante = @Erog
    DELETE FROM [G_AnaErog] WHERE CodErogante = @Erog
    DELETE FROM [G_AnaErog2] WHERE CodErogante = @Erog
    DELETE FROM [G_AnaErogDocumenti] WHERE CodErogante = @Erog
    DELETE FROM [G_CreditiF24] WHERE CodErogante = @Erog
    DELETE FROM [G_MemoEmens] WHERE CodErogante = @Erog
    DELETE FROM [G_NumeriLibroUnico] WHERE CodErogante = @Erog
    DELETE FROM [G_RiepINAILNew] WHERE CodErogante = @Erog
    DELETE FROM [MOD_770] WHERE CodErogante = @Erog
    DELETE FROM [MOD_CU] WHERE CodErogante = @Erog
    DELETE FROM [P_ContPresenze09] WHERE CodErogante = @Erog
    DELETE FROM [P_ContPresenze10] WHERE CodErogante = @Erog
    DELETE FROM [P_GesPresenzeLU] WHERE CodErogante = @Erog
    DELETE FROM [P_GesPresenzeLU_Date] WHERE CodErogante = @Erog
    DELETE FROM [P_GesPresenzeLU_TMP] WHERE CodErogante = @Erog
    DELETE FROM [P_TabCauPre] WHERE CodErogante = @Erog
    DELETE FROM [P_TabCollocamento] WHERE CodErogante = @Erog
    DELETE FROM [P_TabCollocTesta] WHERE CodErogante = @Erog
    DELETE FROM [P_TabLibroMatricola] WHERE CodErogante = @Erog
    DELETE FROM [Z_AnaDP] WHERE CodErogante = @Erog
    DELETE FROM [Z_AnaFami] WHERE CodErogante = @Erog
    DELETE FROM [Z_AnaIndirizzi] WHERE CodErogante = @Erog
    DELETE FROM [Z_AnaOreCC] WHERE CodErogante = @Erog
    DELETE FROM [Z_ANF_Arretrati] WHERE CodErogante = @Erog
    DELETE FROM [Z_ANFArretrati] WHERE CodErogante = @Erog
    DELETE FROM [Z_AusMeseDes] WHERE CodErogante = @Erog
    DELETE FROM [Z_AusMeseTab] WHERE CodErogante = @Erog
    DELETE FROM [Z_CampiDP] WHERE CodErogante = @Erog
    DELETE FROM [Z_CampiPer] WHERE CodErogante = @Erog
    DELETE FROM [Z_CampiPerSchemi] WHERE CodErogante = @Erog
    DELETE FROM [Z_CampiPerVM] WHERE CodErogante = @Erog
    DELETE FROM [Z_ControlloAttivita] WHERE CodErogante = @Erog
    DELETE FROM [Z_ControlloStato] WHERE CodErogante = @Erog
    DELETE FROM [Z_NumDP_Ela] WHERE CodErogante = @Erog
    DELETE FROM [Z_NumDP_Per] WHERE CodErogante = @Erog
    DELETE FROM [Z_NumDP_Tmp] WHERE CodErogante = @Erog
    DELETE FROM [Z_SCaRi] WHERE CodErogante = @Erog
    DELETE FROM [Z_SCaTe] WHERE CodErogante = @Erog
    DELETE FROM [Z_Tab730-4] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabBanche] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabCatDati] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabCatDes] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabCentriCosto] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabCIG] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabCIG_SR41] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabCodTR] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabContrattiDescr] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabDate] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabDM10] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabDupliche] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabDuplicheDett] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabFiliali] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabINAIL] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabIRPEF] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabIRPEFTFR] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabMalattia] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabMalattiaGen] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabMansioni] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabO1M] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabOrdEla] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabPersonali] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabPersonaliEx] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabPersonaliPref] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabPersonaliProt] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabProspContabili] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabQualifiche] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabRisultati] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabSerDati] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabSerRiga] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabTrascodifica] WHERE CodErogante = @Erog
    DELETE FROM [Z_TestiDP_Ela] WHERE CodErogante = @Erog
    DELETE FROM [Z_TestiDP_Per] WHERE CodErogante = @Erog
    DELETE FROM [Z_TestiDP_Tmp] WHERE CodErogante = @Erog
    DELETE FROM [Z_VarDP] WHERE CodErogante = @Erog
    DELETE FROM [Z_TabMalattiaGiornaliera] WHERE CodErogante = @Erog
    IF @CancellaParcelle = 1 DELETE FROM C_Parcelle WHERE IDErogante = @Erog
    SET @Errore = ''
END
GO
