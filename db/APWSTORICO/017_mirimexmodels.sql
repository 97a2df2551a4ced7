-- 017_MiriMexModels: the historical copy of the employee addresses, one set per month (AnnoMese);
-- columns as the MiriMex model maps them.
CREATE TABLE Z_AnaIndirizzi (
    [AnnoMese] nvarchar(6) NOT NULL,
    [CodErogante] int NOT NULL,
    [CodDipendente] int NOT NULL,
    [DataInizio] date NOT NULL,
    [DataFine] date NULL,
    [Indd] nvarchar(40) NULL,
    [Cmre] nvarchar(40) NULL,
    [Pvre] nvarchar(2) NULL,
    [Capd] nvarchar(5) NULL,
    [Coco] nvarchar(5) NULL,
    [Blocco] bit NULL,
    PRIMARY KEY ([AnnoMese], [CodErogante], [CodDipendente], [DataInizio])
)
GO
