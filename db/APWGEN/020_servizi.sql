-- 020_APPServiziCoreDesktop: the general tables its functions read and write (FUNZ=15-18 export and import every
-- table of 012 clsTabelleGenerali, W_Versione; F24, CU and import functions read others), as the EvmeLin model (002)
-- maps them; the tables made by other parts' files are left to them.

CREATE TABLE [A_UtentiErogantiPercipienti] (
    [IDUtente] int NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    CONSTRAINT [PK_A_UtentiErogantiPercipienti] PRIMARY KEY ([IDUtente], [CodErogante], [CodDipendente])
)
GO

CREATE TABLE [CO_Aggiornamento] (
    [Aggiornamento] datetime NOT NULL,
    [Note] nvarchar(255) NULL,
    CONSTRAINT [PK_CO_Aggiornamento] PRIMARY KEY ([Aggiornamento])
)
GO

CREATE TABLE [CO_Aliquote] (
    [Codice] nvarchar(4) NOT NULL,
    [Versione] nvarchar(7) NOT NULL,
    [Modificato] bit NULL DEFAULT (((0))),
    CONSTRAINT [PK_CO_Aliquote] PRIMARY KEY ([Codice], [Versione])
)
GO

CREATE TABLE [CO_PERMESSO_SOGGIORNO] (
    [ID_PERMESSO_SOGGIORNO] nvarchar(5) NOT NULL,
    [TIPO_PERMESSO_SOGGIORNO] nvarchar(50) NULL,
    [DAT_INIZIO] smalldatetime NULL,
    [DAT_FINE] smalldatetime NULL,
    CONSTRAINT [PK_CO_PERMESSO_SOGGIORNO] PRIMARY KEY ([ID_PERMESSO_SOGGIORNO])
)
GO

CREATE TABLE [CO_Provincie] (
    [PR] nvarchar(255) NOT NULL,
    [CAPOLUOGO] nvarchar(255) NULL,
    [REGIONE] nvarchar(255) NULL,
    [CODICE] nvarchar(255) NULL,
    [IDReg] int NULL,
    CONSTRAINT [PK_CO_Provincie] PRIMARY KEY ([PR])
)
GO

CREATE TABLE [CO_QUESTURE] (
    [Codice] nvarchar(50) NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_CO_QUESTURE] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [E_RegistroEventi_P] (
    [IDRegistro] int NOT NULL IDENTITY,
    [Data] datetime NULL,
    [IDPreventivo] int NULL,
    [IDOrdine] int NULL,
    [IDUtente] int NULL,
    [IDEvento] smallint NULL,
    [Descrizione] nvarchar(200) NULL,
    [IDApplicazione] int NULL,
    [Dettaglio] ntext NULL,
    [Durata] int NULL,
    [Errore] bit NULL DEFAULT (((0))),
    CONSTRAINT [PK_E_RegistroEventi_P] PRIMARY KEY ([IDRegistro])
)
GO

CREATE TABLE [GF_Attivita] (
    [ID] int NOT NULL IDENTITY,
    [Descrizione] nvarchar(50) NULL,
    [Prezzo] float NULL,
    [isPeriodo] bit NULL,
    [isPercentuale] bit NULL,
    CONSTRAINT [PK_GF_Attivita] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [GF_AttivitaSvolte] (
    [ID] int NOT NULL IDENTITY,
    [CodErogante] int NOT NULL,
    [DataInserimento] smalldatetime NOT NULL,
    [IdUtente] int NOT NULL,
    [Attivita] nvarchar(50) NULL,
    [Quantita] int NULL,
    [Nota] nvarchar(2000) NULL,
    [IsPeriodo] bit NULL DEFAULT (((0))),
    [Periodo] nvarchar(10) NULL,
    [Fatturato] bit NULL DEFAULT (((0))),
    [FatturaNumero] nvarchar(50) NULL,
    [FatturaData] smalldatetime NULL,
    [Prezzo_Standard] float NULL,
    [Prezzo_Listino] float NULL,
    [Prezzo_Applicato] float NULL,
    CONSTRAINT [PK_GF_AttivitaSvolte] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [GF_Listino] (
    [IDattivita] int NOT NULL,
    [CodErogante] int NOT NULL,
    [Prezzo] float NULL,
    CONSTRAINT [PK_GF_Listino] PRIMARY KEY ([IDattivita], [CodErogante])
)
GO

CREATE TABLE [GF_RaggruppaProdotti] (
    [ID] int NOT NULL IDENTITY,
    [Prodotto] nvarchar(255) NULL,
    [Descrizione] nvarchar(1000) NULL,
    CONSTRAINT [PK_GF_RaggruppaProdotti] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [M_00_Aggiornamento] (
    [Aggiornamento] datetime NOT NULL,
    [Note] nvarchar(255) NULL,
    CONSTRAINT [PK_M_00_Aggiornamento] PRIMARY KEY ([Aggiornamento])
)
GO

CREATE TABLE [M_000_trascodifica] (
    [Tabella] int NOT NULL,
    [ID] int NOT NULL,
    [Codice] nvarchar(50) NULL,
    [Descrizione] ntext NULL,
    [DPCodice] int NULL,
    [DPContributo] int NULL,
    [DPImponibile] int NULL,
    [NumGGOre] int NULL,
    [Codifica] nvarchar(1) NULL,
    [SDPCodice] nvarchar(50) NULL,
    [SDPContributo] nvarchar(50) NULL,
    [SDPImponibile] nvarchar(50) NULL,
    [SNumGGOre] nvarchar(50) NULL,
    [Ordinamento] nvarchar(10) NULL,
    [Attributo] nvarchar(255) NULL,
    [AttributoCampo] int NULL,
    [AttributoDP] nvarchar(255) NULL,
    [Operazione] nvarchar(1) NULL,
    [Contatore] nvarchar(50) NULL,
    [Inizio] nvarchar(8) NULL,
    [Fine] nvarchar(8) NULL,
    CONSTRAINT [PK_M_000_trascodifica] PRIMARY KEY ([Tabella], [ID])
)
GO

CREATE TABLE [M_Chiavi] (
    [Tabella] int NOT NULL,
    [ID] int NOT NULL,
    [Chiave] nvarchar(50) NULL,
    [Tipo] nvarchar(50) NOT NULL,
    CONSTRAINT [PK_M_Chiavi] PRIMARY KEY ([Tabella], [ID])
)
GO

CREATE TABLE [M_ENPALS] (
    [Livello] int NOT NULL,
    [Ordinamento] int NOT NULL,
    [Sottolivello] int NULL,
    [Chiave] nvarchar(50) NULL,
    [Sottochiave] nvarchar(50) NULL,
    [Multiplo] bit NULL,
    [Obbligatorio] int NULL,
    [Tipo] int NULL,
    [LunghMin] int NULL,
    [LunghMax] int NULL,
    [DP] nvarchar(10) NULL,
    [DPSubordinato] nvarchar(10) NULL,
    [OrigineDP] int NULL,
    [Attributo] nvarchar(50) NULL,
    [ValoreAttributo] nvarchar(50) NULL,
    [DPAttributo] nvarchar(10) NULL,
    [OrigineDPAttributo] int NULL,
    [Note] nvarchar(250) NULL,
    CONSTRAINT [PK_M_ENPALS] PRIMARY KEY ([Livello], [Ordinamento])
)
GO

CREATE TABLE [M_Qualifica1] (
    [Codice] nvarchar(50) NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    [DescBreve] nvarchar(100) NULL,
    CONSTRAINT [PK_M_Qualifica1] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [M_Qualifica2] (
    [Codice] nvarchar(50) NOT NULL,
    [Descrizione] nvarchar(50) NULL,
    [DescBreve] nvarchar(50) NULL,
    CONSTRAINT [PK_M_Qualifica2] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [M_Tabella Obbligatorio] (
    [Obbligatorio] int NOT NULL,
    [Descrizione] nvarchar(250) NULL,
    CONSTRAINT [PK_M_TabellaObbligatorio] PRIMARY KEY ([Obbligatorio])
)
GO

CREATE TABLE [M_Tabella Origine DP] (
    [Origine] int NOT NULL,
    [TipoOrigine] nvarchar(50) NULL,
    [Intestazione] nvarchar(50) NULL,
    [DatiTabella] ntext NULL,
    [Ordinamento] int NULL,
    CONSTRAINT [PK_M_TabellaOrigineDP] PRIMARY KEY ([Origine])
)
GO

CREATE TABLE [M_Tabella Tipologia Campi] (
    [Tipo] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_M_Tabella Tipologia Campi] PRIMARY KEY ([Tipo])
)
GO

CREATE TABLE [M_UNIEMENS_Attributi] (
    [Livello] int NOT NULL,
    [Ordinamento] int NOT NULL,
    [Progressivo] int NOT NULL,
    [Chiave] nvarchar(255) NULL,
    [Sottochiave] nvarchar(255) NOT NULL,
    [Attributo] nvarchar(50) NULL,
    [ValoreAttributo] nvarchar(50) NULL,
    [DPAttributo] nvarchar(10) NULL,
    [OrigineDPAttributo] int NULL,
    CONSTRAINT [PK_M_UNIEMENS_Attributi] PRIMARY KEY ([Livello], [Ordinamento], [Progressivo])
)
GO

CREATE TABLE [MA_TabelleEsclusioni] (
    [NomeTabella] nvarchar(255) NOT NULL,
    [Gruppo] int NULL,
    CONSTRAINT [PK_MA_TabelleEsclusioni] PRIMARY KEY ([NomeTabella])
)
GO

CREATE TABLE [MOD_770_T] (
    [Anno] int NOT NULL,
    [Quadro] nvarchar(255) NOT NULL,
    [Campo] nvarchar(255) NOT NULL,
    [FormatoIn] nvarchar(255) NULL,
    [FormatoOUT] nvarchar(255) NULL,
    [Multiplo] bit NOT NULL,
    [Minimo] nvarchar(255) NULL,
    [Massimo] nvarchar(255) NULL,
    [Dimensione] int NULL,
    [TMP] nvarchar(50) NULL,
    CONSTRAINT [PK_MOD_770_T] PRIMARY KEY ([Anno], [Quadro], [Campo])
)
GO

CREATE TABLE [MOD_TabellaFormato] (
    [Formato] nvarchar(4) NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    [Formattazione] nvarchar(1) NULL,
    [Dimensione] int NULL,
    [AllineamentoTe] nvarchar(1) NULL,
    [Tipo] int NULL,
    [Allineamento] nvarchar(1) NULL,
    [Decimali] int NULL,
    CONSTRAINT [PK_MOD_TabellaFormato] PRIMARY KEY ([Formato])
)
GO

CREATE TABLE [S_Pianificazione] (
    [ID] uniqueidentifier NOT NULL,
    [Oggetto] nvarchar(255) NOT NULL,
    [Testo] nvarchar(max) NULL,
    [Inizio] datetime NULL,
    [Fine] datetime NOT NULL,
    [Properties] nvarchar(max) NULL,
    [Auto] int NULL,
    [IDUtente] int NULL,
    [CodErogante] int NULL,
    [CodDipendente] int NULL,
    [Bloccante] bit NULL,
    [DataLettura] smalldatetime NULL,
    [IDUtenteLettura] int NULL,
    [Allegato] varbinary(max) NULL,
    [IDOperazione] int NULL,
    CONSTRAINT [PK_S_Pianificazione] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [T_AbiCab] (
    [ABI] nvarchar(5) NOT NULL,
    [CAB] nvarchar(5) NOT NULL,
    [BANCA] nvarchar(255) NULL,
    [AGENZIA] nvarchar(255) NULL,
    [INDIRIZZO] nvarchar(255) NULL,
    [COMUNE] nvarchar(255) NULL,
    [CAP] nvarchar(5) NULL,
    [PROVINCIA] nvarchar(2) NULL,
    CONSTRAINT [PK_T_AbiCab] PRIMARY KEY ([ABI], [CAB])
)
GO

CREATE TABLE [T_ANFAssegni] (
    [IDtabella] int NOT NULL,
    [Fascia] int NOT NULL,
    [FasciaDa] float NULL,
    [FasciaA] float NULL,
    [C1] float NULL,
    [C2] float NULL,
    [C3] float NULL,
    [C4] float NULL,
    [C5] float NULL,
    [C6] float NULL,
    [C7] float NULL,
    [C8] float NULL,
    [C9] float NULL,
    [C10] float NULL,
    [C11] float NULL,
    [C12] float NULL,
    CONSTRAINT [PK_T_ANFAssegni] PRIMARY KEY ([IDtabella], [Fascia])
)
GO

CREATE TABLE [T_ANFControllo] (
    [ID] int NOT NULL,
    [DP] int NULL,
    [CodiceCausaleDebito] nvarchar(10) NULL,
    [CodiceCausaleCredito] nvarchar(10) NULL,
    CONSTRAINT [PK_T_ANFControllo] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [T_ANFTabelle] (
    [IDTabella] int NOT NULL,
    [Anno] nvarchar(50) NOT NULL,
    [NumTabella] nvarchar(10) NULL,
    [Descrizione] nvarchar(255) NULL,
    [Note] ntext NULL,
    CONSTRAINT [PK_T_ANFTabelle] PRIMARY KEY ([IDTabella], [Anno])
)
GO

CREATE TABLE [T_Archiviazione] (
    [Livello] int NOT NULL,
    [Ordinamento] int NOT NULL,
    [Sottolivello] int NULL,
    [Chiave] nvarchar(50) NULL,
    [Sottochiave] nvarchar(50) NULL,
    [Descrizione] nvarchar(50) NULL,
    [Titolo] nvarchar(50) NULL,
    [Tipo] nvarchar(50) NULL,
    [Colore] int NULL,
    CONSTRAINT [PK_T_Archiviazione] PRIMARY KEY ([Livello], [Ordinamento])
)
GO

CREATE TABLE [T_AusMeseTab] (
    [Mese] int NOT NULL,
    [Desp] nvarchar(25) NULL,
    [Dat1] nvarchar(10) NULL,
    [Dat2] nvarchar(10) NULL,
    [Dat3] nvarchar(10) NULL,
    [Dat4] nvarchar(10) NULL,
    [Num1] float NULL,
    [Num2] float NULL,
    [Num3] float NULL,
    [Num4] float NULL,
    [Num5] float NULL,
    [Num6] float NULL,
    [Num7] float NULL,
    [Num8] float NULL,
    [Num9] float NULL,
    [Num10] float NULL,
    [Num11] float NULL,
    [Num12] float NULL,
    [Num13] float NULL,
    [Num14] float NULL,
    [Num15] float NULL,
    [Num16] float NULL,
    [Num17] float NULL,
    [Num18] float NULL,
    [Num19] float NULL,
    [Num20] float NULL,
    [Num21] float NULL,
    [Num22] float NULL,
    [Num23] float NULL,
    [Num24] float NULL,
    [Num25] float NULL,
    [Num26] float NULL,
    [Num27] float NULL,
    [Num28] float NULL,
    [Num29] float NULL,
    [Num30] float NULL,
    [Num31] float NULL,
    [Num32] float NULL,
    [Num33] float NULL,
    [Num34] float NULL,
    [Num35] float NULL,
    CONSTRAINT [PK_T_AusMeseTab] PRIMARY KEY ([Mese])
)
GO

CREATE TABLE [T_EMENS] (
    [Livello] int NOT NULL,
    [Ordinamento] int NOT NULL,
    [Sottolivello] int NULL,
    [Chiave] nvarchar(50) NULL,
    [Sottochiave] nvarchar(50) NULL,
    [Multiplo] bit NOT NULL,
    [Obbligatorio] int NULL,
    [Tipo] int NULL,
    [LunghMin] int NULL,
    [LunghMax] int NULL,
    [DP] nvarchar(10) NULL,
    [DPSubordinato] nvarchar(10) NULL,
    [OrigineDP] int NULL,
    [Attributo] nvarchar(50) NULL,
    [ValoreAttributo] nvarchar(50) NULL,
    [DPAttributo] nvarchar(10) NULL,
    [OrigineDPAttributo] int NULL,
    [Note] nvarchar(250) NULL,
    CONSTRAINT [PK_T_EMENS] PRIMARY KEY ([Livello], [Ordinamento])
)
GO

CREATE TABLE [T_F24ComuniParametri] (
    [IDDP] int NOT NULL,
    [DP] int NOT NULL,
    [CodComune] nvarchar(10) NULL,
    [CodComuneDefault] nvarchar(10) NULL,
    [CodTributo] nvarchar(4) NULL,
    CONSTRAINT [PK_T_F24ComuniParametri] PRIMARY KEY ([IDDP])
)
GO

CREATE TABLE [T_F24Ravvedimento] (
    [ID] int NOT NULL,
    [Tipo] int NULL,
    [Dal] date NULL,
    [Al] date NULL,
    [Percentuale0] float NULL,
    [Percentuale1] float NULL,
    [Percentuale2] float NULL,
    [Percentuale3] float NULL,
    [Percentuale4] float NULL,
    [Percentuale5] float NULL,
    CONSTRAINT [PK_T_F24Ravvedimento] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [T_F24RavvedimentoCodici] (
    [CodTributo] nvarchar(10) NOT NULL,
    [CodTributoInteressi] nvarchar(10) NULL,
    [CodTributoSanzioni] nvarchar(10) NULL,
    CONSTRAINT [PK_T_F24RavvedimentoCodici] PRIMARY KEY ([CodTributo])
)
GO

CREATE TABLE [T_Sedi_INPS] (
    [CodiceSede] nvarchar(4) NOT NULL,
    [CodiceSede2] nvarchar(6) NULL,
    [Localita] nvarchar(60) NULL,
    [Provincia] nvarchar(2) NULL,
    CONSTRAINT [PK_T_Sedi_INPS] PRIMARY KEY ([CodiceSede])
)
GO

CREATE TABLE [T_TabAltriEnti] (
    [IDCodice] nvarchar(2) NOT NULL,
    [Denomi] nvarchar(50) NULL,
    [CoFi] nvarchar(16) NULL,
    CONSTRAINT [PK_T_TabAltriEnti] PRIMARY KEY ([IDCodice])
)
GO

CREATE TABLE [T_TabCasseAssistenza] (
    [IDCodice] int NOT NULL,
    [Denomi] nvarchar(50) NULL,
    [CoFi] nvarchar(16) NULL,
    CONSTRAINT [PK_T_TabCasseAssistenza] PRIMARY KEY ([IDCodice])
)
GO

CREATE TABLE [T_TabCodCar] (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_T_TabCodCar] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [T_TabContratti] (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(50) NULL,
    [CodContratto] nvarchar(10) NULL,
    CONSTRAINT [PK_T_TabContratti] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [T_TabMalattiaGenN] (
    [IDPratica] int NOT NULL,
    [TipoEvento] smallint NOT NULL,
    [FineEvento] int NOT NULL,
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
    [ND61] float NULL,
    CONSTRAINT [PK_T_TabMalattiaGenN] PRIMARY KEY ([IDPratica], [TipoEvento], [FineEvento])
)
GO

CREATE TABLE [T_TabNatGiu] (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_T_TabNatGiu] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [T_TabOEDes] (
    [Nuri] smallint NOT NULL,
    [Descri] nvarchar(50) NULL,
    CONSTRAINT [PK_T_TabOEDes] PRIMARY KEY ([Nuri])
)
GO

CREATE TABLE [T_TabOEPar] (
    [Nuri] smallint NOT NULL,
    [Descri] nvarchar(26) NULL,
    [NumDP] smallint NULL,
    [Formattazione] nvarchar(50) NULL,
    CONSTRAINT [PK_T_TabOEPar] PRIMARY KEY ([Nuri])
)
GO

CREATE TABLE [T_TabPrevCompl] (
    [IDCodice] int NOT NULL,
    [Denomi] nvarchar(50) NULL,
    [CoFi] nvarchar(16) NULL,
    CONSTRAINT [PK_T_TabPrevCompl] PRIMARY KEY ([IDCodice])
)
GO

CREATE TABLE [T_TabSituaz] (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_T_TabSituaz] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [T_TabStato] (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_T_TabStato] PRIMARY KEY ([Codice])
)
GO

CREATE TABLE [T_TipoCIG] (
    [ID] real NOT NULL,
    [Codice] nvarchar(50) NULL,
    [Descrizione] nvarchar(255) NULL,
    CONSTRAINT [PK_T_TipoCIG] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [T_VersioniDupliche] (
    [Periodo] nvarchar(10) NOT NULL,
    [Versione] nvarchar(30) NULL,
    [Operazione] int NULL DEFAULT (((0))),
    [Disabilita] bit NULL DEFAULT (((0))),
    [TipoDittaBase] int NULL,
    CONSTRAINT [PK_T_VersioniDupliche] PRIMARY KEY ([Periodo])
)
GO

CREATE TABLE [T_WEB] (
    [Chiave] nvarchar(50) NOT NULL,
    CONSTRAINT [PK_T_WEB] PRIMARY KEY ([Chiave])
)
GO

CREATE TABLE [W_CUD] (
    [IDUtente] int NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Pagina] int NOT NULL,
    [CUD001] nvarchar(100) NULL,
    [CUD002] nvarchar(100) NULL,
    [CUD003] nvarchar(100) NULL,
    [CUD004] nvarchar(100) NULL,
    [CUD005] nvarchar(100) NULL,
    [CUD006] nvarchar(100) NULL,
    [CUD007] nvarchar(100) NULL,
    [CUD008] nvarchar(100) NULL,
    [CUD009] nvarchar(100) NULL,
    [CUD010] nvarchar(100) NULL,
    [CUD011] nvarchar(100) NULL,
    [CUD012] nvarchar(100) NULL,
    [CUD013] nvarchar(100) NULL,
    [CUD014] nvarchar(100) NULL,
    [CUD015] nvarchar(100) NULL,
    [CUD016] nvarchar(100) NULL,
    [CUD017] nvarchar(100) NULL,
    [CUD018] nvarchar(100) NULL,
    [CUD019] nvarchar(100) NULL,
    [CUD020] nvarchar(100) NULL,
    [CUD021] nvarchar(100) NULL,
    [CUD022] nvarchar(100) NULL,
    [CUD023] nvarchar(100) NULL,
    [CUD024] nvarchar(100) NULL,
    [CUD025] nvarchar(100) NULL,
    [CUD026] nvarchar(100) NULL,
    [CUD027] nvarchar(100) NULL,
    [CUD028] nvarchar(100) NULL,
    [CUD029] nvarchar(100) NULL,
    [CUD030] nvarchar(100) NULL,
    [CUD031] nvarchar(100) NULL,
    [CUD032] nvarchar(100) NULL,
    [CUD033] nvarchar(100) NULL,
    [CUD034] nvarchar(100) NULL,
    [CUD035] nvarchar(100) NULL,
    [CUD036] nvarchar(100) NULL,
    [CUD037] nvarchar(100) NULL,
    [CUD038] nvarchar(100) NULL,
    [CUD039] nvarchar(100) NULL,
    [CUD040] nvarchar(100) NULL,
    [CUD041] nvarchar(100) NULL,
    [CUD042] nvarchar(100) NULL,
    [CUD043] nvarchar(100) NULL,
    [CUD044] nvarchar(100) NULL,
    [CUD045] nvarchar(100) NULL,
    [CUD046] nvarchar(100) NULL,
    [CUD047] nvarchar(100) NULL,
    [CUD048] nvarchar(100) NULL,
    [CUD049] nvarchar(100) NULL,
    [CUD050] nvarchar(100) NULL,
    [CUD051] nvarchar(100) NULL,
    [CUD052] nvarchar(100) NULL,
    [CUD053] nvarchar(100) NULL,
    [CUD054] nvarchar(100) NULL,
    [CUD055] nvarchar(100) NULL,
    [CUD056] nvarchar(100) NULL,
    [CUD057] nvarchar(100) NULL,
    [CUD058] nvarchar(100) NULL,
    [CUD059] nvarchar(100) NULL,
    [CUD060] nvarchar(100) NULL,
    [CUD061] nvarchar(100) NULL,
    [CUD062] nvarchar(100) NULL,
    [CUD063] nvarchar(100) NULL,
    [CUD064] nvarchar(100) NULL,
    [CUD065] nvarchar(100) NULL,
    [CUD066] nvarchar(100) NULL,
    [CUD067] nvarchar(100) NULL,
    [CUD068] nvarchar(100) NULL,
    [CUD069] nvarchar(100) NULL,
    [CUD070] nvarchar(100) NULL,
    [CUD071] nvarchar(100) NULL,
    [CUD072] nvarchar(100) NULL,
    [CUD073] nvarchar(100) NULL,
    [CUD074] nvarchar(100) NULL,
    [CUD075] nvarchar(100) NULL,
    [CUD076] nvarchar(100) NULL,
    [CUD077] nvarchar(100) NULL,
    [CUD078] nvarchar(100) NULL,
    [CUD079] nvarchar(100) NULL,
    [CUD080] nvarchar(100) NULL,
    [CUD081] nvarchar(100) NULL,
    [CUD082] nvarchar(100) NULL,
    [CUD083] nvarchar(100) NULL,
    [CUD084] nvarchar(100) NULL,
    [CUD085] nvarchar(100) NULL,
    [CUD086] nvarchar(100) NULL,
    [CUD087] nvarchar(100) NULL,
    [CUD088] nvarchar(100) NULL,
    [CUD089] nvarchar(100) NULL,
    [CUD090] nvarchar(100) NULL,
    [CUD091] nvarchar(100) NULL,
    [CUD092] nvarchar(100) NULL,
    [CUD093] nvarchar(100) NULL,
    [CUD094] nvarchar(100) NULL,
    [CUD095] nvarchar(100) NULL,
    [CUD096] nvarchar(100) NULL,
    [CUD097] nvarchar(100) NULL,
    [CUD098] nvarchar(100) NULL,
    [CUD099] nvarchar(100) NULL,
    [CUD100] nvarchar(100) NULL,
    [Note] ntext NULL,
    CONSTRAINT [PK_W_CUD] PRIMARY KEY ([IDUtente], [CodErogante], [CodDipendente], [Pagina])
)
GO

CREATE TABLE [W_F24TMP] (
    [Id] int NOT NULL IDENTITY,
    [IDUtente] int NULL,
    [DP] int NULL,
    [Valore] float NULL,
    [CodComune] nvarchar(10) NULL,
    [CodTributo] nvarchar(50) NULL,
    CONSTRAINT [PK_W_F24TMP] PRIMARY KEY ([Id])
)
GO

CREATE TABLE [W_Notizie] (
    [IdUtente] int NOT NULL,
    [Codice] nvarchar(11) NOT NULL,
    [Data] nvarchar(50) NULL,
    [Titolo] nvarchar(100) NULL,
    [Link] nvarchar(255) NULL,
    [Letto] bit NULL DEFAULT (((0))),
    [Eliminato] bit NULL DEFAULT (((0))),
    CONSTRAINT [PK_W_Notizie] PRIMARY KEY ([IdUtente], [Codice])
)
GO

CREATE TABLE [W_RiepINAILNewTmp] (
    [IdUtente] int NOT NULL,
    [NumCed] int NOT NULL,
    [Codice] int NOT NULL,
    [Periodo] nchar(10) NULL,
    [Data] smalldatetime NULL,
    [Tipo] int NULL,
    [CodSede] nchar(10) NULL,
    [Prov] nchar(2) NULL,
    [Filiale] int NULL,
    [CodPercipiente] int NULL,
    [Memorizza] bit NULL,
    CONSTRAINT [PK_W_RiepINAILNewTmp] PRIMARY KEY ([IdUtente], [NumCed], [Codice])
)
GO

CREATE TABLE [W_RiepINAILTMP] (
    [IdUtente] int NOT NULL,
    [Nuri] int NOT NULL,
    [Codice] int NULL,
    [Periodo] nvarchar(10) NULL,
    [Data] smalldatetime NULL,
    [Inizio] int NULL,
    [Fine] int NULL,
    [Tipo] int NULL,
    CONSTRAINT [PK_W_RiepINAILTMP] PRIMARY KEY ([IdUtente], [Nuri])
)
GO

CREATE TABLE [W_RiepVarMe] (
    [IdUtente] int NOT NULL,
    [Codice] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [VM] int NOT NULL,
    [CoNo] nvarchar(100) NULL,
    [Cofi] nvarchar(16) NULL,
    [Deco] nvarchar(26) NULL,
    [Valore] float NULL,
    [Ordinamento] int NULL,
    CONSTRAINT [PK_W_RiepVarMe] PRIMARY KEY ([IdUtente], [Codice], [CodDipendente], [VM])
)
GO

CREATE TABLE [W_tmpMalattia] (
    [Id] int NOT NULL IDENTITY,
    [IdUtente] int NOT NULL,
    [TyDPVM] nvarchar(2) NULL,
    [Codice] smallint NULL,
    [Descri] nvarchar(255) NULL,
    [Valore] float NULL,
    [NoExpo] nvarchar(1) NULL,
    [Increm] nvarchar(1) NULL,
    [CodDipendente] int NULL,
    CONSTRAINT [PK_W_tmpMalattia] PRIMARY KEY ([Id])
)
GO

CREATE TABLE [W_TmpStampa] (
    [IDUtente] int NOT NULL,
    [IDRiga] bigint NOT NULL IDENTITY,
    [CodErogante] int NULL,
    [CodDipendente] int NULL,
    [Pagina] int NULL,
    [Modello] int NULL,
    [Quadro] int NULL,
    [Livello1] nvarchar(100) NULL,
    [Livello2] nvarchar(100) NULL,
    [Livello3] nvarchar(100) NULL,
    [TipoOrdinamento] char(1) NULL DEFAULT (('C')),
    [Ordinamento] char(1) NULL DEFAULT (('C')),
    [TMP001] nvarchar(100) NULL,
    [TMP002] nvarchar(100) NULL,
    [TMP003] nvarchar(100) NULL,
    [TMP004] nvarchar(100) NULL,
    [TMP005] nvarchar(100) NULL,
    [TMP006] nvarchar(100) NULL,
    [TMP007] nvarchar(100) NULL,
    [TMP008] nvarchar(100) NULL,
    [TMP009] nvarchar(100) NULL,
    [TMP010] nvarchar(100) NULL,
    [TMP011] nvarchar(100) NULL,
    [TMP012] nvarchar(100) NULL,
    [TMP013] nvarchar(100) NULL,
    [TMP014] nvarchar(100) NULL,
    [TMP015] nvarchar(100) NULL,
    [TMP016] nvarchar(100) NULL,
    [TMP017] nvarchar(100) NULL,
    [TMP018] nvarchar(100) NULL,
    [TMP019] nvarchar(100) NULL,
    [TMP020] nvarchar(100) NULL,
    [TMP021] nvarchar(100) NULL,
    [TMP022] nvarchar(100) NULL,
    [TMP023] nvarchar(100) NULL,
    [TMP024] nvarchar(100) NULL,
    [TMP025] nvarchar(100) NULL,
    [TMP026] nvarchar(100) NULL,
    [TMP027] nvarchar(100) NULL,
    [TMP028] nvarchar(100) NULL,
    [TMP029] nvarchar(100) NULL,
    [TMP030] nvarchar(100) NULL,
    [TMP031] nvarchar(100) NULL,
    [TMP032] nvarchar(100) NULL,
    [TMP033] nvarchar(100) NULL,
    [TMP034] nvarchar(100) NULL,
    [TMP035] nvarchar(100) NULL,
    [TMP036] nvarchar(100) NULL,
    [TMP037] nvarchar(100) NULL,
    [TMP038] nvarchar(100) NULL,
    [TMP039] nvarchar(100) NULL,
    [TMP040] nvarchar(100) NULL,
    [TMP041] nvarchar(100) NULL,
    [TMP042] nvarchar(100) NULL,
    [TMP043] nvarchar(100) NULL,
    [TMP044] nvarchar(100) NULL,
    [TMP045] nvarchar(100) NULL,
    [TMP046] nvarchar(100) NULL,
    [TMP047] nvarchar(100) NULL,
    [TMP048] nvarchar(100) NULL,
    [TMP049] nvarchar(100) NULL,
    [TMP050] nvarchar(100) NULL,
    [TMP051] nvarchar(100) NULL,
    [TMP052] nvarchar(100) NULL,
    [TMP053] nvarchar(100) NULL,
    [TMP054] nvarchar(100) NULL,
    [TMP055] nvarchar(100) NULL,
    [TMP056] nvarchar(100) NULL,
    [TMP057] nvarchar(100) NULL,
    [TMP058] nvarchar(100) NULL,
    [TMP059] nvarchar(100) NULL,
    [TMP060] nvarchar(100) NULL,
    [TMP061] nvarchar(100) NULL,
    [TMP062] nvarchar(100) NULL,
    [TMP063] nvarchar(100) NULL,
    [TMP064] nvarchar(100) NULL,
    [TMP065] nvarchar(100) NULL,
    [TMP066] nvarchar(100) NULL,
    [TMP067] nvarchar(100) NULL,
    [TMP068] nvarchar(100) NULL,
    [TMP069] nvarchar(100) NULL,
    [TMP070] nvarchar(100) NULL,
    [TMP071] nvarchar(100) NULL,
    [TMP072] nvarchar(100) NULL,
    [TMP073] nvarchar(100) NULL,
    [TMP074] nvarchar(100) NULL,
    [TMP075] nvarchar(100) NULL,
    [TMP076] nvarchar(100) NULL,
    [TMP077] nvarchar(100) NULL,
    [TMP078] nvarchar(100) NULL,
    [TMP079] nvarchar(100) NULL,
    [TMP080] nvarchar(100) NULL,
    [TMP081] nvarchar(100) NULL,
    [TMP082] nvarchar(100) NULL,
    [TMP083] nvarchar(100) NULL,
    [TMP084] nvarchar(100) NULL,
    [TMP085] nvarchar(100) NULL,
    [TMP086] nvarchar(100) NULL,
    [TMP087] nvarchar(100) NULL,
    [TMP088] nvarchar(100) NULL,
    [TMP089] nvarchar(100) NULL,
    [TMP090] nvarchar(100) NULL,
    [TMP091] nvarchar(100) NULL,
    [TMP092] nvarchar(100) NULL,
    [TMP093] nvarchar(100) NULL,
    [TMP094] nvarchar(100) NULL,
    [TMP095] nvarchar(100) NULL,
    [TMP096] nvarchar(100) NULL,
    [TMP097] nvarchar(100) NULL,
    [TMP098] nvarchar(100) NULL,
    [TMP099] nvarchar(100) NULL,
    [TMP100] nvarchar(100) NULL,
    [TMP101] nvarchar(100) NULL,
    [TMP102] nvarchar(100) NULL,
    [TMP103] nvarchar(100) NULL,
    [TMP104] nvarchar(100) NULL,
    [TMP105] nvarchar(100) NULL,
    [TMP106] nvarchar(100) NULL,
    [TMP107] nvarchar(100) NULL,
    [TMP108] nvarchar(100) NULL,
    [TMP109] nvarchar(100) NULL,
    [TMP110] nvarchar(100) NULL,
    [TMP111] nvarchar(100) NULL,
    [TMP112] nvarchar(100) NULL,
    [TMP113] nvarchar(100) NULL,
    [TMP114] nvarchar(100) NULL,
    [TMP115] nvarchar(100) NULL,
    [TMP116] nvarchar(100) NULL,
    [TMP117] nvarchar(100) NULL,
    [TMP118] nvarchar(100) NULL,
    [TMP119] nvarchar(100) NULL,
    [TMP120] nvarchar(100) NULL,
    [TMP121] nvarchar(100) NULL,
    [TMP122] nvarchar(100) NULL,
    [TMP123] nvarchar(100) NULL,
    [TMP124] nvarchar(100) NULL,
    [TMP125] nvarchar(100) NULL,
    [TMP126] nvarchar(100) NULL,
    [TMP127] nvarchar(100) NULL,
    [TMP128] nvarchar(100) NULL,
    [TMP129] nvarchar(100) NULL,
    [TMP130] nvarchar(100) NULL,
    [TMP131] nvarchar(100) NULL,
    [TMP132] nvarchar(100) NULL,
    [TMP133] nvarchar(100) NULL,
    [TMP134] nvarchar(100) NULL,
    [TMP135] nvarchar(100) NULL,
    [TMP136] nvarchar(100) NULL,
    [TMP137] nvarchar(100) NULL,
    [TMP138] nvarchar(100) NULL,
    [TMP139] nvarchar(100) NULL,
    [TMP140] nvarchar(100) NULL,
    [TMP141] nvarchar(100) NULL,
    [TMP142] nvarchar(100) NULL,
    [TMP143] nvarchar(100) NULL,
    [TMP144] nvarchar(100) NULL,
    [TMP145] nvarchar(100) NULL,
    [TMP146] nvarchar(100) NULL,
    [TMP147] nvarchar(100) NULL,
    [TMP148] nvarchar(100) NULL,
    [TMP149] nvarchar(100) NULL,
    [TMP150] nvarchar(100) NULL,
    [TMP151] nvarchar(100) NULL,
    [TMP152] nvarchar(100) NULL,
    [TMP153] nvarchar(100) NULL,
    [TMP154] nvarchar(100) NULL,
    [TMP155] nvarchar(100) NULL,
    [TMP156] nvarchar(100) NULL,
    [TMP157] nvarchar(100) NULL,
    [TMP158] nvarchar(100) NULL,
    [TMP159] nvarchar(100) NULL,
    [TMP160] nvarchar(100) NULL,
    [TMP161] nvarchar(100) NULL,
    [TMP162] nvarchar(100) NULL,
    [TMP163] nvarchar(100) NULL,
    [TMP164] nvarchar(100) NULL,
    [TMP165] nvarchar(100) NULL,
    [TMP166] nvarchar(100) NULL,
    [TMP167] nvarchar(100) NULL,
    [TMP168] nvarchar(100) NULL,
    [TMP169] nvarchar(100) NULL,
    [TMP170] nvarchar(100) NULL,
    [TMP171] nvarchar(100) NULL,
    [TMP172] nvarchar(100) NULL,
    [TMP173] nvarchar(100) NULL,
    [TMP174] nvarchar(100) NULL,
    [TMP175] nvarchar(100) NULL,
    [TMP176] nvarchar(100) NULL,
    [TMP177] nvarchar(100) NULL,
    [TMP178] nvarchar(100) NULL,
    [TMP179] nvarchar(100) NULL,
    [TMP180] nvarchar(100) NULL,
    [TMP181] nvarchar(100) NULL,
    [TMP182] nvarchar(100) NULL,
    [TMP183] nvarchar(100) NULL,
    [TMP184] nvarchar(100) NULL,
    [TMP185] nvarchar(100) NULL,
    [TMP186] nvarchar(100) NULL,
    [TMP187] nvarchar(100) NULL,
    [TMP188] nvarchar(100) NULL,
    [TMP189] nvarchar(100) NULL,
    [TMP190] nvarchar(100) NULL,
    [TMP191] nvarchar(100) NULL,
    [TMP192] nvarchar(100) NULL,
    [TMP193] nvarchar(100) NULL,
    [TMP194] nvarchar(100) NULL,
    [TMP195] nvarchar(100) NULL,
    [TMP196] nvarchar(100) NULL,
    [TMP197] nvarchar(100) NULL,
    [TMP198] nvarchar(100) NULL,
    [TMP199] nvarchar(100) NULL,
    [TMP200] nvarchar(100) NULL,
    [Note] ntext NULL,
    [t01] bit NULL,
    [t02] bit NULL,
    [t03] bit NULL,
    [t04] bit NULL,
    [t05] bit NULL,
    [t06] bit NULL,
    [t07] bit NULL,
    [t08] bit NULL,
    [t09] bit NULL,
    [t10] bit NULL,
    [t11] bit NULL,
    [t12] bit NULL,
    [t13] bit NULL,
    [t14] bit NULL,
    [t15] bit NULL,
    [t16] bit NULL,
    [t17] bit NULL,
    [t18] bit NULL,
    [t19] bit NULL,
    [t20] bit NULL,
    [t21] bit NULL,
    [t22] bit NULL,
    [t23] bit NULL,
    [t24] bit NULL,
    [t25] bit NULL,
    [t26] bit NULL,
    [t27] bit NULL,
    [t28] bit NULL,
    [t29] bit NULL,
    [t30] bit NULL,
    [n01] float NULL,
    [n02] float NULL,
    [n03] float NULL,
    [n04] float NULL,
    [n05] float NULL,
    [n06] float NULL,
    [n07] float NULL,
    [n08] float NULL,
    [n09] float NULL,
    [n10] float NULL,
    [n11] float NULL,
    [n12] float NULL,
    [n13] float NULL,
    [n14] float NULL,
    [n15] float NULL,
    [Logo] image NULL,
    CONSTRAINT [PK_W_TmpStampa_1] PRIMARY KEY ([IDUtente], [IDRiga])
)
GO

CREATE TABLE [W_Versione] (
    [Versione] float NOT NULL,
    [VersioneSP] float NULL,
    [VersioneVW] float NULL,
    [VersioneImp] float NULL,
    [Tipo] nvarchar(3) NULL,
    CONSTRAINT [PK_W_Versione] PRIMARY KEY ([Versione])
)
GO

CREATE TABLE [WebData] (
    [ID] int NOT NULL IDENTITY,
    [Description] char(100) NULL,
    [BinaryColumn] varbinary(max) NULL,
    CONSTRAINT [PK_WebData] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [X_FiltriTabPer] (
    [ID] int NOT NULL IDENTITY,
    [Descrizione] nvarchar(100) NULL,
    [DP1] nvarchar(255) NULL,
    [OP1] nvarchar(2) NULL,
    [Val1] nvarchar(100) NULL,
    [CO1] nvarchar(4) NULL,
    [T1] nvarchar(2) NULL,
    [DP2] nvarchar(255) NULL,
    [OP2] nvarchar(2) NULL,
    [Val2] nvarchar(100) NULL,
    [CO2] nvarchar(4) NULL,
    [T2] nvarchar(2) NULL,
    [DP3] nvarchar(255) NULL,
    [OP3] nvarchar(2) NULL,
    [Val3] nvarchar(100) NULL,
    [CO3] nvarchar(4) NULL,
    [T3] nvarchar(2) NULL,
    [DP4] nvarchar(255) NULL,
    [OP4] nvarchar(2) NULL,
    [Val4] nvarchar(100) NULL,
    [T4] nvarchar(2) NULL,
    CONSTRAINT [PK_X_FiltriTabPer] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [Y_Attivita] (
    [ID] int NOT NULL,
    CONSTRAINT [PK_Y_Attivita] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [Y_Pianificazione] (
    [ID] uniqueidentifier NOT NULL,
    [Testo] nvarchar(max) NULL,
    [Fine] datetime NOT NULL,
    [Luogo] nvarchar(255) NULL,
    [Inizio] datetime NULL,
    [Oggetto] nvarchar(255) NULL,
    [Properties] nvarchar(max) NULL,
    [IDUtente] int NULL DEFAULT (((0))),
    [CodErogante] int NULL DEFAULT (((0))),
    [CodDipendente] int NULL DEFAULT (((0))),
    [DB] nvarchar(50) NULL,
    CONSTRAINT [PK_Y_Pianificazione] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [Y_Stati] (
    [ID] int NOT NULL,
    CONSTRAINT [PK_Y_Stati] PRIMARY KEY ([ID])
)
GO

-- The user the README's start line names (IDU=20): level 3 opens the event log (FUNZ=6).
INSERT INTO A_Utenti (IDUtente, UserName, Descrizione, Livello, Inibito, DBLavoro) VALUES (20, 'servizi', 'Utente di prova', 3, 0, 'APWCORRENTE')
GO
