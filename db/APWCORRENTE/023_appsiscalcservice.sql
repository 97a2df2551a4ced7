-- 023_AppSisCalcService: the archive tables the calculation worker reads and writes beyond those of 022: the calculation
-- system (Z_SCaTe item headers, Z_SCaRi formula rows), the results (Z_TabRisultati), the category, job, monthly
-- auxiliary and state tables, attendance and causes, sickness, family and the UniEMENS log. Columns from the
-- worker's typed DataSets (AppEro, ZScaTe, AppEro2) and its SQL.
CREATE TABLE Z_SCaTe (
    [CodErogante] int NULL,
    [Covo] smallint NULL,
    [Devo] nvarchar(255) NULL,
    [Tipo] nvarchar(255) NULL,
    [INPS] nvarchar(255) NULL,
    [IRPE] nvarchar(255) NULL,
    [TFRA] nvarchar(255) NULL,
    [D201] nvarchar(255) NULL,
    [D202] nvarchar(255) NULL,
    [D203] nvarchar(255) NULL,
    [D204] nvarchar(255) NULL,
    [D205] nvarchar(255) NULL,
    [D206] nvarchar(255) NULL,
    [D207] nvarchar(255) NULL,
    [D208] nvarchar(255) NULL,
    [D209] nvarchar(255) NULL,
    [D210] nvarchar(255) NULL,
    [Qual] int NULL,
    [Inib] int NULL,
    [Stdc] bit NULL,
    [Prot] bit NULL,
    [STCe] bit NULL,
    [STBo] bit NULL,
    [Modificata] datetime NULL,
    [Utente] nvarchar(255) NULL,
    [T_Modifica] tinyint NULL,
    [Origine] smallint NULL,
    [Protezione] nvarchar(255) NULL,
    [Annotazioni] nvarchar(255) NULL,
    [Istruzioni] nvarchar(255) NULL,
    [NoSum] bit NULL,
    [Totalizzatori] nvarchar(10) NULL
)
GO
CREATE TABLE Z_SCaRi (
    [CodErogante] int NULL,
    [CoVo] smallint NULL,
    [NuRi] smallint NULL,
    [DePa] nvarchar(255) NULL,
    [Dein] nvarchar(255) NULL,
    [OpP1] nvarchar(255) NULL,
    [OpI1] nvarchar(255) NULL,
    [OpP2] nvarchar(255) NULL,
    [OpI2] nvarchar(255) NULL,
    [Istr] nvarchar(255) NULL,
    [Oper] nvarchar(255) NULL
)
GO
CREATE TABLE Z_TabRisultati (
    [CodErogante] int NULL,
    [CodDipendente] int NULL,
    [Voce] smallint NULL,
    [Tipo] nvarchar(255) NULL,
    [Desc] nvarchar(255) NULL,
    [RV] decimal(18,4) NULL,
    [InIr] nvarchar(255) NULL,
    [ST0] decimal(18,4) NULL,
    [ST1] decimal(18,4) NULL,
    [ST2] decimal(18,4) NULL,
    [ST3] decimal(18,4) NULL,
    [ST4] decimal(18,4) NULL,
    [STCe] bit NULL,
    [STBo] bit NULL,
    [ST5] nvarchar(255) NULL
)
GO
CREATE TABLE Z_TabCatDati (
    [CodErogante] int NULL,
    [Qudi] nvarchar(255) NULL,
    [Lidi] nvarchar(255) NULL,
    [Deta] smallint NULL,
    [Aeta] smallint NULL,
    [Danz] smallint NULL,
    [Aanz] smallint NULL,
    [IM01] decimal(18,4) NULL,
    [IM02] decimal(18,4) NULL,
    [IM03] decimal(18,4) NULL,
    [IM04] decimal(18,4) NULL,
    [IM05] decimal(18,4) NULL,
    [IM06] decimal(18,4) NULL,
    [IM07] decimal(18,4) NULL,
    [IM08] decimal(18,4) NULL,
    [IM09] decimal(18,4) NULL,
    [IM10] decimal(18,4) NULL,
    [IM11] decimal(18,4) NULL,
    [IM12] decimal(18,4) NULL,
    [IM13] decimal(18,4) NULL,
    [IM14] decimal(18,4) NULL,
    [IM15] decimal(18,4) NULL,
    [IM16] decimal(18,4) NULL,
    [IM17] decimal(18,4) NULL,
    [IM18] decimal(18,4) NULL,
    [IM19] decimal(18,4) NULL,
    [IM20] decimal(18,4) NULL,
    [IM21] decimal(18,4) NULL,
    [IM22] decimal(18,4) NULL,
    [IM23] decimal(18,4) NULL,
    [IM24] decimal(18,4) NULL,
    [IM25] decimal(18,4) NULL,
    [IM26] decimal(18,4) NULL,
    [IM27] decimal(18,4) NULL,
    [IM28] decimal(18,4) NULL,
    [IM29] decimal(18,4) NULL,
    [IM30] decimal(18,4) NULL,
    [IM31] decimal(18,4) NULL,
    [IM32] decimal(18,4) NULL,
    [IM33] decimal(18,4) NULL,
    [IM34] decimal(18,4) NULL,
    [IM35] decimal(18,4) NULL,
    [IM36] decimal(18,4) NULL,
    [IM37] decimal(18,4) NULL,
    [IM38] decimal(18,4) NULL,
    [IM39] decimal(18,4) NULL,
    [IM40] decimal(18,4) NULL
)
GO
CREATE TABLE Z_TabCatDes (
    [CodErogante] int NULL,
    [IDDeco] int NULL,
    [Deco] nvarchar(255) NULL
)
GO
CREATE TABLE Z_TabMansioni (
    [CodErogante] int NULL,
    [IDMans] int NULL,
    [DeMa] nvarchar(255) NULL,
    [CodEnpals] nvarchar(255) NULL,
    [Livello] nvarchar(255) NULL,
    [Minimo] real NULL,
    [CodCont] nvarchar(255) NULL,
    [DescENPALS] nvarchar(255) NULL,
    [Categoria] nvarchar(255) NULL
)
GO
CREATE TABLE Z_AusMeseDes (
    [CodErogante] int NULL,
    [IDDeco] int NULL,
    [Deco] nvarchar(255) NULL
)
GO
CREATE TABLE Z_ControlloStato (
    [CodErogante] int NULL,
    [F1] bit NULL,
    [F2] bit NULL,
    [F3] bit NULL,
    [F4] bit NULL,
    [F5] bit NULL,
    [F6] bit NULL,
    [F7] bit NULL,
    [F8] bit NULL,
    [F9] bit NULL,
    [F10] bit NULL,
    [F11] bit NULL,
    [F12] bit NULL,
    [F13] bit NULL,
    [F14] bit NULL,
    [F15] bit NULL,
    [F16] bit NULL,
    [F17] bit NULL,
    [F18] bit NULL,
    [LibMat] nvarchar(255) NULL,
    [F19] bit NULL
)
GO
CREATE TABLE P_GesPresenzeLU (
    [CodErogante] int NULL,
    [Peri] nvarchar(255) NULL,
    [CodDipendente] int NULL,
    [Codi] int NULL,
    [tVmor] real NULL,
    [tVmgg] real NULL,
    [g01] nvarchar(255) NULL,
    [g02] nvarchar(255) NULL,
    [g03] nvarchar(255) NULL,
    [g04] nvarchar(255) NULL,
    [g05] nvarchar(255) NULL,
    [g06] nvarchar(255) NULL,
    [g07] nvarchar(255) NULL,
    [g08] nvarchar(255) NULL,
    [g09] nvarchar(255) NULL,
    [g10] nvarchar(255) NULL,
    [g11] nvarchar(255) NULL,
    [g12] nvarchar(255) NULL,
    [g13] nvarchar(255) NULL,
    [g14] nvarchar(255) NULL,
    [g15] nvarchar(255) NULL,
    [g16] nvarchar(255) NULL,
    [g17] nvarchar(255) NULL,
    [g18] nvarchar(255) NULL,
    [g19] nvarchar(255) NULL,
    [g20] nvarchar(255) NULL,
    [g21] nvarchar(255) NULL,
    [g22] nvarchar(255) NULL,
    [g23] nvarchar(255) NULL,
    [g24] nvarchar(255) NULL,
    [g25] nvarchar(255) NULL,
    [g26] nvarchar(255) NULL,
    [g27] nvarchar(255) NULL,
    [g28] nvarchar(255) NULL,
    [g29] nvarchar(255) NULL,
    [g30] nvarchar(255) NULL,
    [g31] nvarchar(255) NULL,
    [Cofi] nvarchar(255) NULL,
    [Blocco] bit NULL,
    [Descrizione] nvarchar(255) NULL
)
GO
CREATE TABLE Z_TabSerDati (
    [CodErogante] int NOT NULL,
    [IdRi] int NOT NULL,
    [IDCo] int NOT NULL,
    [Impo] decimal(18,4) NULL
)
GO
CREATE TABLE Z_TabDate (
    [CodErogante] int NOT NULL,
    [Nuri] int NOT NULL,
    [Data] nvarchar(10) NULL
)
GO
CREATE TABLE Z_TabCIG (
    [CodErogante] int NOT NULL,
    [IDCig] int NOT NULL,
    [Codice] nvarchar(20) NULL,
    [Autorizzazione] nvarchar(50) NULL,
    [DataAutorizzazione] nvarchar(10) NULL,
    [DP] real NULL,
    [NoTicket] int NULL,
    [CIGCong] real NULL,
    [CtrAdd] real NULL,
    [PeriodoDal] nvarchar(10) NULL,
    [PeriodoAl] nvarchar(10) NULL,
    [CodCausUniEmens] nvarchar(10) NULL
)
GO
CREATE TABLE Z_TabIRPEF (
    [CodErogante] int NOT NULL,
    [NuTa] int NOT NULL,
    [Nuri] int NOT NULL,
    [Scan] decimal(18,4) NULL,
    [Scme] decimal(18,4) NULL,
    [Iman] decimal(18,4) NULL,
    [Imme] decimal(18,4) NULL,
    [Perc] decimal(18,4) NULL
)
GO
CREATE TABLE P_TabCauPre (
    [CodErogante] int NOT NULL,
    [Codi] int NOT NULL,
    [CodExt] nvarchar(20) NULL,
    [Caus] nvarchar(100) NULL,
    [Vmor] int NULL,
    [Vmgg] int NULL,
    [Cagg] nvarchar(20) NULL,
    [Ope] nvarchar(10) NULL,
    [Blocco] int NULL,
    [Stampa] nvarchar(10) NULL,
    [Tipo] nvarchar(10) NULL,
    [TipoCopertura] nvarchar(10) NULL,
    [Evento] nvarchar(20) NULL,
    [Lavorato] bit NULL,
    [Preferita] bit NULL,
    [PreferitaWEB] bit NULL,
    [Sessantesimi] bit NULL,
    [EsportaExcel] bit NULL
)
GO
CREATE TABLE Z_TabCodTR (
    [CodErogante] int NOT NULL,
    [NuRi] int NOT NULL,
    [Codi] nvarchar(20) NULL,
    [Descri] nvarchar(100) NULL
)
GO
CREATE TABLE Z_AnaFami (
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Progr] int NOT NULL,
    [C1] int NULL,
    [C2] int NULL,
    [C3] int NULL,
    [CoFi] nvarchar(16) NULL,
    [Mesi] int NULL,
    [Min3] int NULL,
    [Perc] int NULL,
    [Codi] nvarchar(10) NULL,
    [Affi] nvarchar(10) NULL,
    [MesiDetraz1] int NULL,
    [MesiDetraz2] int NULL
)
GO
-- Sickness: the cases (Z_TabMalattia, as 008's frmMalattia writes them: Mese/Anno as text, key CodErogante + IDPratica;
-- 950_colonne_modelli.sql adds the other columns) with the monthly allowance ND32, and the days of each case chain
-- (vw_TabMalattiaGiornaliera: the rows of Z_TabMalattiaGiornaliera with the PUC TX10, protocol TX11, start DT01, days
-- TN01, previous case TN28 and lost pay ND61 of their case; the chain starts at IDPraticaIniziale; Anno/Mese of the day).
CREATE TABLE Z_TabMalattia (
    [CodErogante] int NOT NULL,
    [IDPratica] int NOT NULL,
    [CodDipendente] int NULL,
    [Anno] nvarchar(4) NULL,
    [Mese] nvarchar(2) NULL,
    [ND32] float NULL,
    PRIMARY KEY (CodErogante, IDPratica)
)
GO
CREATE VIEW vw_TabMalattiaGiornaliera AS
    SELECT g.CodErogante, g.CodDipendente, g.Data, g.IDPratica, m.TN28 AS IDPraticaPrec, m.TX10 AS PUC, m.TN01 AS GiorniEvento,
        ISNULL(g.IDPraticaIniziale, g.IDPratica) AS IDPraticaOrigine, o.DT01 AS DataInizioOrigine,
        (SELECT COUNT(*) FROM Z_TabMalattiaGiornaliera c WHERE c.CodErogante = g.CodErogante
            AND ISNULL(c.IDPraticaIniziale, c.IDPratica) = ISNULL(g.IDPraticaIniziale, g.IDPratica)) AS NGiorniMalattia,
        (SELECT COUNT(*) FROM Z_TabMalattiaGiornaliera c WHERE c.CodErogante = g.CodErogante
            AND ISNULL(c.IDPraticaIniziale, c.IDPratica) = ISNULL(g.IDPraticaIniziale, g.IDPratica) AND c.Data <= g.Data) AS NGiorno,
        ISNULL(g.TipoCoperturaGiorno, 0) AS TipoCoperturaGiornoCalc, ISNULL(g.TipoCoperturaGiorno, 0) AS TipoCoperturaGiorno,
        m.ND61 AS RetribuzionePersa, m.TX11 AS Protocollo, m.DT01 AS DataInizio,
        CAST(YEAR(g.Data) AS nvarchar(4)) AS Anno, RIGHT('0' + CAST(MONTH(g.Data) AS nvarchar(2)), 2) AS Mese
    FROM Z_TabMalattiaGiornaliera g
    JOIN Z_TabMalattia m ON m.CodErogante = g.CodErogante AND m.IDPratica = g.IDPratica
    LEFT JOIN Z_TabMalattia o ON o.CodErogante = g.CodErogante AND o.IDPratica = ISNULL(g.IDPraticaIniziale, g.IDPratica)
GO
-- Who sent each month's UniEMENS of an employer, and when.
CREATE TABLE G_MemoEMENS (
    [CodErogante] int NOT NULL PRIMARY KEY,
    [Mese01] nvarchar(50) NULL, [Data01] nvarchar(10) NULL, [Mese02] nvarchar(50) NULL, [Data02] nvarchar(10) NULL,
    [Mese03] nvarchar(50) NULL, [Data03] nvarchar(10) NULL, [Mese04] nvarchar(50) NULL, [Data04] nvarchar(10) NULL,
    [Mese05] nvarchar(50) NULL, [Data05] nvarchar(10) NULL, [Mese06] nvarchar(50) NULL, [Data06] nvarchar(10) NULL,
    [Mese07] nvarchar(50) NULL, [Data07] nvarchar(10) NULL, [Mese08] nvarchar(50) NULL, [Data08] nvarchar(10) NULL,
    [Mese09] nvarchar(50) NULL, [Data09] nvarchar(10) NULL, [Mese10] nvarchar(50) NULL, [Data10] nvarchar(10) NULL,
    [Mese11] nvarchar(50) NULL, [Data11] nvarchar(10) NULL, [Mese12] nvarchar(50) NULL, [Data12] nvarchar(10) NULL
)
GO
-- Z_AnaDP (022) without the UniEMENS fields that cls_AnagraficaPercipiente reads.
ALTER TABLE Z_AnaDP ADD [CNEL] nvarchar(10) NULL
GO
ALTER TABLE Z_AnaDP ADD [s46] nvarchar(50) NULL, [s47] nvarchar(50) NULL, [s48] nvarchar(50) NULL, [s49] nvarchar(50) NULL,
    [s50] nvarchar(50) NULL, [s51] nvarchar(50) NULL, [s52] nvarchar(50) NULL, [s54] nvarchar(50) NULL, [s55] nvarchar(50) NULL,
    [s56] nvarchar(50) NULL, [s58] nvarchar(50) NULL, [s60] nvarchar(50) NULL, [s61] nvarchar(50) NULL, [s69] nvarchar(50) NULL,
    [s70] nvarchar(50) NULL, [s71] nvarchar(50) NULL
GO
-- Results of one employee: mode 0 deletes them before a new calculation (clsRisultatiElaborazioni.Delete);
-- mode 1 runs after they are saved (projections and rate table: not modelled here, nothing to do).
CREATE PROCEDURE de_TabRisultati @Tipo int, @CodErogante int, @CodDipendente int
AS
BEGIN
    IF @Tipo = 0
        DELETE FROM Z_TabRisultati WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente
END
GO
