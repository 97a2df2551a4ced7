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
