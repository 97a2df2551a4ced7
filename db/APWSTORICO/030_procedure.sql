-- History tables that 023_AppSisCalcService reads with a period (AnnoMese) and that UP_Storicizza (db/APWCORRENTE/
-- 030_procedure.sql) fills, UP_RipristinaStorico copies back. Each is the working table of db/APWCORRENTE with the
-- AnnoMese key part in front (as the MiriMex model keys them), kept to what the readers use:
--   Calcolo.7 VerificaCongruitaCF: z_AnaDP.Cofi; Calcolo.4/.5 Storico(...): z_NumDP_ELA, z_TestiDP_ELA (ValoreDP),
--   z_TabRisultati (RV, ST0..ST5), z_VarDP (ValoreVM); mdlUtilDatabase.CaricaValoreErogante: G_AnaErog2
--   (TipoFondo, AziendaCommerciale). Z_AnaIndirizzi comes from 017_mirimexmodels.sql.
CREATE TABLE Z_AnaDP (
    [AnnoMese] nvarchar(6) NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [Cofi] nvarchar(16) NULL,
    PRIMARY KEY ([AnnoMese], [CodErogante], [CodDipendente])
)
GO
CREATE TABLE G_AnaErog2 (
    [AnnoMese] nvarchar(6) NOT NULL,
    [CodErogante] int NOT NULL,
    [TipoFondo] int NULL,
    [AziendaCommerciale] int NULL,
    PRIMARY KEY ([AnnoMese], [CodErogante])
)
GO
CREATE TABLE Z_NumDP_Ela (
    [AnnoMese] nvarchar(6) NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [CodDP] int NOT NULL,
    [ValoreDP] float NULL,
    PRIMARY KEY ([AnnoMese], [CodErogante], [CodDipendente], [CodDP])
)
GO
CREATE TABLE Z_TestiDP_Ela (
    [AnnoMese] nvarchar(6) NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [CodDP] int NOT NULL,
    [ValoreDP] nvarchar(255) NULL,
    PRIMARY KEY ([AnnoMese], [CodErogante], [CodDipendente], [CodDP])
)
GO
CREATE TABLE Z_VarDP (
    [AnnoMese] nvarchar(6) NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [CodVM] int NOT NULL,
    [ValoreVM] float NULL,
    PRIMARY KEY ([AnnoMese], [CodErogante], [CodDipendente], [CodVM])
)
GO
CREATE TABLE Z_TabRisultati (
    [AnnoMese] nvarchar(6) NOT NULL,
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
