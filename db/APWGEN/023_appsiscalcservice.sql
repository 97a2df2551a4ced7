-- 023_AppSisCalcService: the general tables the calculation worker reads and writes: its request queue
-- (Y_ChiamateServer), the progress monitor (Y_Monitor), error and message logs, the tax-rate table of the
-- municipalities (CO_Comuni), and the UniEMENS layout and transcoding tables. Columns from the worker's SQL,
-- its typed DataSets (AppGen2 Y_Monitor) and the classes that load them (cls_M_*, cls_CodContratti).
CREATE TABLE Y_ChiamateServer (
    CodiceSessione uniqueidentifier NOT NULL PRIMARY KEY,
    IDUtente int NOT NULL,
    Archivio nvarchar(50) NULL,
    Attivita int NOT NULL,
    Priorita int NOT NULL DEFAULT 0,
    ElencoErog nvarchar(max) NULL,
    ElencoPerc nvarchar(max) NULL,
    Parametri nvarchar(max) NULL,
    DataInserimento datetime NOT NULL,
    Stato int NOT NULL DEFAULT 0,
    DataStato datetime NULL,
    AvvisaMonitor bit NULL
)
GO
CREATE TABLE Y_Monitor (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    CodiceSessione uniqueidentifier NULL,
    IDUtente int NULL,
    Attivita int NULL,
    Stato int NULL,
    CodErogante int NULL,
    CodDipendente int NULL,
    DescrizioneStato nvarchar(max) NULL,
    DataStato datetime NULL,
    FileArch varbinary(max) NULL
)
GO
CREATE TABLE Y_RegErrori (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Data datetime NULL DEFAULT GETDATE(),
    Messaggio nvarchar(max) NULL,
    Classe nvarchar(255) NULL
)
GO
CREATE TABLE W_MsgElaborazione (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    IDUtente int NULL,
    Erogante int NULL,
    Percipiente int NULL,
    Errore int NULL,
    Messaggio nvarchar(max) NULL,
    Voce int NULL,
    Riga int NULL,
    DeVo nvarchar(100) NULL,
    CodiceSessione nvarchar(50) NULL
)
GO
CREATE TABLE CO_Comuni (
    Versione nvarchar(10) NOT NULL,
    Codice nvarchar(4) NOT NULL,
    Comune nvarchar(60) NULL,
    Provincia nvarchar(4) NULL,
    Comune1 nvarchar(60) NULL,
    Comune2 nvarchar(60) NULL,
    Aliquota float NULL,
    Multialiq bit NULL,
    PRIMARY KEY (Versione, Codice)
)
GO
CREATE TABLE T_TabCodContratti (
    IDRiga int NOT NULL PRIMARY KEY,
    Codice nvarchar(10) NULL,
    Descrizione nvarchar(255) NULL,
    Settore nvarchar(50) NULL,
    Riferimenti nvarchar(255) NULL,
    VersUltimaVariazione nvarchar(20) NULL,
    AttivazioneCodiceInps nvarchar(20) NULL,
    CodiceCNEL nvarchar(10) NULL,
    SettoreCNEL nvarchar(50) NULL
)
GO
CREATE TABLE M_UniEMENS (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Livello int NULL,
    Ordinamento int NULL,
    Sottolivello int NULL,
    Chiave nvarchar(100) NULL,
    Sottochiave nvarchar(100) NULL,
    Multiplo bit NULL,
    Obbligatorio int NULL,
    Tipo int NULL,
    LunghMin int NULL,
    LunghMax int NULL,
    DP nvarchar(50) NULL,
    DPSubordinato nvarchar(50) NULL,
    OrigineDP int NULL,
    Codifica nvarchar(50) NULL,
    Decimali bit NULL,
    EsportaAncheSeZero bit NULL,
    Attributo nvarchar(100) NULL,
    TipoAttributo int NULL,
    ValoreAttributo nvarchar(100) NULL,
    DPAttributo nvarchar(50) NULL,
    OrigineDPAttributo int NULL,
    Attributo2 nvarchar(100) NULL,
    TipoAttributo2 int NULL,
    ValoreAttributo2 nvarchar(100) NULL,
    DPAttributo2 nvarchar(50) NULL,
    OrigineDPAttributo2 int NULL,
    Note nvarchar(255) NULL,
    Inizio nvarchar(10) NULL,
    Fine nvarchar(10) NULL,
    TipoXML int NULL
)
GO
CREATE TABLE M_100_Trascodifica (
    Tabella int NOT NULL, ID int NOT NULL, Codice nvarchar(30) NULL, Descrizione nvarchar(100) NULL,
    Inizio nvarchar(10) NULL, Fine nvarchar(10) NULL, PRIMARY KEY (Tabella, ID)
)
GO
CREATE TABLE M_200_Trascodifica (
    Tabella int NOT NULL, ID int NOT NULL, DP nvarchar(50) NULL, Tag1 nvarchar(100) NULL, Tag2 nvarchar(100) NULL,
    Inizio nvarchar(10) NULL, Fine nvarchar(10) NULL, PRIMARY KEY (Tabella, ID)
)
GO
CREATE TABLE M_300_Trascodifica (
    Tabella int NOT NULL, ID int NOT NULL, Codice nvarchar(30) NULL, Descrizione nvarchar(100) NULL, Codifica nvarchar(50) NULL,
    Inizio nvarchar(10) NULL, Fine nvarchar(10) NULL, PRIMARY KEY (Tabella, ID)
)
GO
CREATE TABLE M_400_Trascodifica (
    Tabella int NOT NULL, ID int NOT NULL, Codice nvarchar(30) NULL, Descrizione nvarchar(100) NULL, Codifica nvarchar(50) NULL,
    Contatore nvarchar(50) NULL, Inizio nvarchar(10) NULL, Fine nvarchar(10) NULL, PRIMARY KEY (Tabella, ID)
)
GO
CREATE TABLE M_500_Trascodifica (
    Tabella int NOT NULL, ID int NOT NULL, Codice nvarchar(30) NULL, Descrizione nvarchar(100) NULL,
    DPCodice int NULL, DPContributo int NULL, DPImponibile int NULL, NumGGOre int NULL, Codifica nvarchar(50) NULL,
    SDPCodice nvarchar(50) NULL, SDPContributo nvarchar(50) NULL, SDPImponibile nvarchar(50) NULL, SNumGGOre nvarchar(50) NULL,
    Ordinamento nvarchar(50) NULL, Attributo nvarchar(100) NULL, AttributoCampo int NULL, AttributoDP nvarchar(50) NULL,
    Operazione nvarchar(50) NULL, Inizio nvarchar(10) NULL, Fine nvarchar(10) NULL, PRIMARY KEY (Tabella, ID)
)
GO
CREATE TABLE M_600_Trascodifica (
    Tabella int NOT NULL, ID int NOT NULL, Codice nvarchar(30) NULL, Descrizione nvarchar(100) NULL,
    DPCodice int NULL, DPContributo int NULL, DPImponibile int NULL, NumGGOre int NULL, Codifica nvarchar(50) NULL,
    SDPCodice nvarchar(50) NULL, SDPContributo nvarchar(50) NULL, SDPImponibile nvarchar(50) NULL, SNumGGOre nvarchar(50) NULL,
    Ordinamento nvarchar(50) NULL, Operazione nvarchar(50) NULL, Inizio nvarchar(10) NULL, Fine nvarchar(10) NULL,
    PRIMARY KEY (Tabella, ID)
)
GO
-- A_GlobSetup: the per-user setup (sender data of UniEMENS, last numbers), columns from the AppGen typed DataSet.
CREATE TABLE A_GlobSetup (
    [ID] int NOT NULL PRIMARY KEY,
    [t1] nvarchar(255) NULL,
    [t2] nvarchar(255) NULL,
    [t3] nvarchar(255) NULL,
    [t4] nvarchar(255) NULL,
    [t5] nvarchar(255) NULL,
    [t6] nvarchar(255) NULL,
    [t7] nvarchar(255) NULL,
    [t8] nvarchar(255) NULL,
    [t9] nvarchar(255) NULL,
    [t10] nvarchar(255) NULL,
    [t11] nvarchar(255) NULL,
    [t12] nvarchar(255) NULL,
    [t13] nvarchar(255) NULL,
    [t14] nvarchar(255) NULL,
    [t15] nvarchar(255) NULL,
    [o1] bit NULL,
    [o2] bit NULL,
    [o3] bit NULL,
    [o4] bit NULL,
    [o5] bit NULL,
    [o6] bit NULL,
    [o7] bit NULL,
    [o8] bit NULL,
    [o9] bit NULL,
    [o10] bit NULL,
    [n1] int NULL,
    [n2] int NULL,
    [n3] int NULL,
    [n4] int NULL,
    [n5] int NULL,
    [n6] int NULL,
    [n7] int NULL,
    [n8] int NULL,
    [n9] int NULL,
    [n10] int NULL,
    [d1] datetime NULL,
    [d2] datetime NULL,
    [d3] datetime NULL,
    [d4] datetime NULL,
    [d5] datetime NULL,
    [m1] nvarchar(255) NULL,
    [m2] nvarchar(255) NULL,
    [m3] nvarchar(255) NULL,
    [L1] varbinary(max) NULL,
    [L2] varbinary(max) NULL,
    [sn1] real NULL,
    [sn2] real NULL,
    [sn3] real NULL,
    [sn4] real NULL,
    [sn5] real NULL,
    [st1] nvarchar(255) NULL,
    [st2] nvarchar(255) NULL,
    [st3] nvarchar(255) NULL,
    [st4] nvarchar(255) NULL,
    [st5] nvarchar(255) NULL,
    [st6] nvarchar(255) NULL,
    [st7] nvarchar(255) NULL,
    [st8] nvarchar(255) NULL,
    [st9] nvarchar(255) NULL,
    [st10] nvarchar(255) NULL,
    [st11] nvarchar(255) NULL,
    [st12] nvarchar(255) NULL,
    [st13] nvarchar(255) NULL,
    [st14] nvarchar(255) NULL,
    [st15] nvarchar(255) NULL,
    [st16] nvarchar(255) NULL,
    [st17] nvarchar(255) NULL,
    [st18] bit NULL,
    [st19] bit NULL,
    [st20] nvarchar(255) NULL,
    [st21] nvarchar(255) NULL,
    [st22] nvarchar(255) NULL,
    [st23] nvarchar(255) NULL,
    [st24] nvarchar(255) NULL,
    [st25] nvarchar(255) NULL,
    [st26] nvarchar(255) NULL,
    [st27] nvarchar(255) NULL,
    [st28] nvarchar(255) NULL,
    [st29] nvarchar(255) NULL,
    [EM01] nvarchar(255) NULL,
    [EM02] nvarchar(255) NULL,
    [EM03] nvarchar(255) NULL,
    [EM04] nvarchar(255) NULL,
    [EM05] nvarchar(255) NULL,
    [EM06] nvarchar(255) NULL,
    [EM07] nvarchar(255) NULL,
    [EM08] nvarchar(255) NULL,
    [EM09] nvarchar(255) NULL,
    [EM10] nvarchar(255) NULL,
    [EM11] nvarchar(255) NULL,
    [EM12] nvarchar(255) NULL,
    [e1] real NULL,
    [e2] real NULL,
    [e3] real NULL,
    [e4] real NULL,
    [e5] real NULL,
    [e6] real NULL,
    [e7] real NULL,
    [e8] real NULL,
    [e9] real NULL,
    [e10] real NULL,
    [st30] nvarchar(255) NULL,
    [Logo] varbinary(max) NULL
)
GO
