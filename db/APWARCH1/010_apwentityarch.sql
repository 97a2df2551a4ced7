-- APWEntityARCH: the web portal's logins (008 GestioneLogin, 012 LoginClass) and the archived documents
-- with their view (005 clsArchiviazione writes them; 008 GestioneLogin and 009 clsArchiviazioneCore read them).
CREATE TABLE D_Utenti (
    [ID] int IDENTITY(1,1) NOT NULL,
    [Login] nvarchar(255) NULL,
    [Password] nvarchar(255) NULL,
    [CodErogante] int NOT NULL,
    [Cofi] nvarchar(16) NULL,
    [PiCf] nvarchar(16) NULL,
    [Rags] nvarchar(255) NULL,
    [CoNo] nvarchar(255) NULL,
    [CambioPwd] bit NOT NULL,
    [DaVerificare] bit NOT NULL,
    [Stato] int NULL,
    PRIMARY KEY ([ID])
)
GO
CREATE TABLE D_Archiviazione (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDStudio] nvarchar(50) NULL,
    [CodErogante] int NOT NULL,
    [PiCf] nvarchar(16) NULL,
    [Rags] nvarchar(255) NULL,
    [CodDipendente] int NULL,
    [Cogd] nvarchar(100) NULL,
    [Nomd] nvarchar(100) NULL,
    [Cofi] nvarchar(16) NULL,
    [AnnoMese] nvarchar(6) NULL,
    [TipoDoc] nvarchar(10) NULL,
    [Utente] nvarchar(50) NULL,
    [Ufficiale] bit NULL,
    [NomeFile] nvarchar(255) NULL,
    [DataArchiviazione] datetime NULL,
    [VisibilitaPortale] bit NOT NULL DEFAULT 0,
    [Esterno] bit NULL,
    [Stato] int NULL,
    [GuidFile] uniqueidentifier NULL,
    [Filearch] varbinary(max) NULL,
    PRIMARY KEY ([ID])
)
GO
CREATE VIEW vw_D_Archiviazione AS
SELECT ID, CodErogante, PiCf, CodDipendente, Cogd, Nomd, Cofi, AnnoMese, TipoDoc, NomeFile, GuidFile, Filearch
FROM D_Archiviazione
GO
