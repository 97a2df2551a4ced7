-- 022_RenvoLin: the general tables that RenvoLin's classes read and write (clsTbConf, Abilitazioni,
-- clsRegioni, clsComuni, UtilDatabaseGen.OrdinamentoElaborati). No licence key is seeded.
CREATE TABLE A_TBConf (
    Chiave nvarchar(50) NOT NULL,
    IDUtente int NOT NULL DEFAULT 0,
    Valore nvarchar(max) NULL
)
GO
CREATE TABLE A_Abilitazioni (
    IDProg int NOT NULL PRIMARY KEY,
    Chiave nvarchar(255) NULL,
    Chiave1 nvarchar(255) NULL,
    Nominativo nvarchar(255) NULL
)
GO
CREATE TABLE CO_Regioni (
    IDReg int NOT NULL PRIMARY KEY,
    DERE nvarchar(20) NULL,
    CORE nvarchar(2) NULL,
    IMAC real NULL,
    IMAP real NULL,
    ALAG real NULL
)
GO
CREATE TABLE CO_Anagrafica (
    Codice nvarchar(4) NOT NULL PRIMARY KEY,
    Comune nvarchar(60) NULL,
    Provincia nvarchar(4) NULL,
    CAP nvarchar(5) NULL,
    Comune1 nvarchar(60) NULL,
    Comune2 nvarchar(60) NULL,
    Prov1 nvarchar(4) NULL,
    ISTAT nvarchar(6) NULL
)
GO
-- Employees of a sort, written per user by OrdinamentoElaborati.
CREATE TABLE W_Ordinamenti (
    Id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    IdUtente int NOT NULL,
    CodDipendente int NOT NULL,
    Liv1 nvarchar(16) NULL,
    Liv2 nvarchar(16) NULL,
    Liv3 nvarchar(16) NULL,
    Dipe nvarchar(20) NULL
)
GO
