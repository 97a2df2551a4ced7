-- 003_SyriVioModels: the employee addresses (008 ClsIndirizzo, frmIndirizzoModifica; 012 AnaIndirizziClass)
-- and their view; columns as the SyriVio model maps them (DataInizio/DataFine are DateOnly: date).
CREATE TABLE Z_AnaIndirizzi (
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
    PRIMARY KEY ([CodErogante], [CodDipendente], [DataInizio])
)
GO
CREATE VIEW vw_AnaIndirizzi AS
SELECT CodErogante, CodDipendente, DataInizio, DataFine, Indd, Cmre, Pvre, Capd, Coco, Blocco
FROM Z_AnaIndirizzi
GO
