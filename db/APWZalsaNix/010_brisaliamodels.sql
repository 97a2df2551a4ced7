-- 010_BrisaLiaModels: the tables that 008 frmImportaLC writes when it imports a label copy (opened from
-- 020 mdlMain, Case 26); columns as the BrisaLia model maps them.
CREATE TABLE Brani (
    [ISRC] nvarchar(50) NOT NULL,
    [Data] datetime NULL,
    [Titolo] nvarchar(255) NULL,
    [IgnoraElaborazione] bit NULL,
    [Esecutore] nvarchar(50) NULL,
    [Data_Modifica] datetime NULL,
    [Tipo_Acquisizione] nvarchar(10) NULL,
    [IDUtente] int NULL,
    PRIMARY KEY ([ISRC])
)
GO
CREATE TABLE LabelCopy (
    [CodLabelCopy] nvarchar(50) NOT NULL,
    [Titolo] nvarchar(255) NULL,
    [Data] datetime NULL,
    [TipoSupporto] nvarchar(50) NULL,
    [Data_Modifica] datetime NULL,
    [Tipo_Acquisizione] nvarchar(10) NULL,
    [IDUtente] int NULL,
    PRIMARY KEY ([CodLabelCopy])
)
GO
CREATE TABLE LabelCopyBrani (
    [CodLabelCopy] nvarchar(50) NOT NULL,
    [ISRC] nvarchar(50) NOT NULL,
    PRIMARY KEY ([CodLabelCopy], [ISRC])
)
GO
CREATE TABLE StoricoBrani (
    [ID] int IDENTITY(1,1) NOT NULL,
    [ISRC] nvarchar(50) NULL,
    [DataInserimento] datetime NOT NULL,
    [Quantita] int NOT NULL,
    [PeriodoDal] datetime NULL,
    [PeriodoAl] datetime NULL,
    [CodLabelCopy] nvarchar(50) NULL,
    [Importato] bit NULL,
    PRIMARY KEY ([ID])
)
GO
