-- 018_APPAgibilita: the company tables and procedures that the agibilità export, the INPS XML exports and the
-- Excel import read and write (tables with the columns the SyriVio model maps). The procedures are the plainest
-- form of what their callers show: IN_/DE_Percipiente create and remove an employee, IN_Erogante an employer,
-- UP_IndirizziMigraDipendente moves the employee's address into Z_AnaIndirizzi, RS_IndirizzoCorrente gives the
-- address valid on a date.

-- Production header: its name and the INPS branch (Inps holds the Descr of the branch, see FilialiTableAdapter).
CREATE TABLE P_TabCollocTesta (
    CodErogante int NOT NULL,
    CodProduzione int NOT NULL,
    Settore nvarchar(50) NULL,
    Produzione nvarchar(50) NULL,
    SedeProd nvarchar(50) NULL,
    Ordina bit NULL,
    Ordina1 smallint NULL,
    CDL nvarchar(15) NULL,
    DataPaga smalldatetime NULL,
    Inail nvarchar(50) NULL,
    Enpals nvarchar(50) NULL,
    Sede int NULL,
    Inps nvarchar(50) NULL,
    PRIMARY KEY (CodErogante, CodProduzione)
)
GO
-- The workers a user (Utente) placed in a production (Matr: line number), each for a period, with category and pay.
CREATE TABLE P_TabCollocamento (
    CodErogante int NOT NULL,
    Matr int NOT NULL,
    CodDipendente int NULL,
    CoNo nvarchar(80) NULL,
    Inizio smalldatetime NULL,
    Fine smalldatetime NULL,
    Tipodich nvarchar(3) NULL,
    Importo float NULL,
    TipoRet nvarchar(1) NULL,
    Cate nvarchar(20) NULL,
    CodCat int NULL,
    Maen nvarchar(10) NULL,
    Nuff nvarchar(20) NULL,
    Dnas smalldatetime NULL,
    Indd nvarchar(40) NULL,
    Cmre nvarchar(40) NULL,
    LNas nvarchar(40) NULL,
    Pvre nvarchar(2) NULL,
    CodProduzione int NULL,
    DP101 char(1) NULL,
    DP122 char(1) NULL,
    DP428 float NULL,
    DP468 float NULL,
    DP998 float NULL,
    DP1026 float NULL,
    Utente int NULL,
    Stampe int NULL,
    TipoCom int NULL,
    CodComPrec nvarchar(16) NULL,
    DP405 float NULL,
    DP270 nvarchar(10) NULL,
    CCon nvarchar(3) NULL,
    PRIMARY KEY (CodErogante, Matr)
)
GO
-- Saved import schemas: one row per sheet column (Riga), its heading (Descri) and target field (DP).
CREATE TABLE Z_TabPersonaliEx (
    CodErogante int NOT NULL,
    IDTab int NOT NULL,
    Riga int NOT NULL,
    Tito nvarchar(30) NULL,
    Descri nvarchar(45) NULL,
    DP int NULL,
    Conto nvarchar(15) NULL,
    DaAv nvarchar(1) NULL,
    Tipo int NULL,
    Preferito bit NULL,
    Ordine int NULL,
    DP2 int NULL,
    Formula nvarchar(255) NULL,
    DPCodifica int NULL,
    DPCodifica0 nvarchar(30) NULL,
    DPCodifica1 nvarchar(30) NULL,
    DPCodifica2 nvarchar(30) NULL,
    DPCodifica3 nvarchar(30) NULL,
    DPCodifica4 nvarchar(30) NULL,
    DPCodifica5 nvarchar(30) NULL,
    DPCodifica6 nvarchar(30) NULL,
    DPCodifica7 nvarchar(30) NULL,
    DPCodifica8 nvarchar(30) NULL,
    DPCodifica9 nvarchar(30) NULL,
    DPCodifica10 nvarchar(30) NULL,
    DPCodifica11 nvarchar(30) NULL,
    DPCodifica12 nvarchar(30) NULL,
    DPCodifica13 nvarchar(30) NULL,
    DPCodifica14 nvarchar(30) NULL,
    PRIMARY KEY (CodErogante, IDTab, Riga)
)
GO
-- A new employer @Erog: empty (@EroP = 0) or a copy of employer @EroP's two records.
CREATE PROCEDURE IN_Erogante @Erog int, @EroP int, @Versione nvarchar(50), @Utente nvarchar(50)
AS
BEGIN
    IF NOT EXISTS (SELECT 1 FROM G_AnaErog WHERE CodErogante = @Erog)
    BEGIN
        IF @EroP <> 0
        BEGIN
            SELECT * INTO #G_AnaErog FROM G_AnaErog WHERE CodErogante = @EroP
            SELECT * INTO #G_AnaErog2 FROM G_AnaErog2 WHERE CodErogante = @EroP
            UPDATE #G_AnaErog SET CodErogante = @Erog
            UPDATE #G_AnaErog2 SET CodErogante = @Erog
            INSERT INTO G_AnaErog SELECT * FROM #G_AnaErog
            INSERT INTO G_AnaErog2 SELECT * FROM #G_AnaErog2
            DROP TABLE #G_AnaErog
            DROP TABLE #G_AnaErog2
        END
        ELSE
        BEGIN
            INSERT INTO G_AnaErog (CodErogante) VALUES (@Erog)
            INSERT INTO G_AnaErog2 (CodErogante) VALUES (@Erog)
        END
    END
END
GO
CREATE PROCEDURE IN_Percipiente @Erog int, @Perc int, @Utente nvarchar(50)
AS
BEGIN
    IF NOT EXISTS (SELECT 1 FROM Z_AnaDP WHERE CodErogante = @Erog AND CodDipendente = @Perc)
        INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst) VALUES (@Erog, @Perc, 0)
END
GO
CREATE PROCEDURE DE_Percipiente @Erog int, @Perc int
AS
BEGIN
    DELETE FROM Z_TestiDP_Per WHERE CodErogante = @Erog AND CodDipendente = @Perc
    DELETE FROM Z_NumDP_Per WHERE CodErogante = @Erog AND CodDipendente = @Perc
    DELETE FROM Z_AnaIndirizzi WHERE CodErogante = @Erog AND CodDipendente = @Perc
    DELETE FROM Z_AnaDP WHERE CodErogante = @Erog AND CodDipendente = @Perc
END
GO
-- The address held in Z_AnaDP becomes the employee's address from 1 January of @Anno.
CREATE PROCEDURE UP_IndirizziMigraDipendente @Erog int, @Perc int, @Anno int
AS
BEGIN
    DECLARE @Dal date
    SET @Dal = DATEFROMPARTS(@Anno, 1, 1)
    IF EXISTS (SELECT 1 FROM Z_AnaDP WHERE CodErogante = @Erog AND CodDipendente = @Perc
               AND (ISNULL(Indd, '') <> '' OR ISNULL(Cmre, '') <> ''))
    BEGIN
        DELETE FROM Z_AnaIndirizzi WHERE CodErogante = @Erog AND CodDipendente = @Perc AND DataInizio = @Dal
        INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, DataFine, Indd, Cmre, Pvre, Capd, Coco, Blocco)
        SELECT CodErogante, CodDipendente, @Dal, NULL, Indd, Cmre, Pvre, Capd, Coco, 0
        FROM Z_AnaDP WHERE CodErogante = @Erog AND CodDipendente = @Perc
    END
END
GO
-- The address valid on @Data (the latest that starts by then and has not ended).
CREATE PROCEDURE RS_IndirizzoCorrente @Erog int, @Perc int, @Data date
AS
BEGIN
    SELECT TOP 1 CodErogante, CodDipendente, Indd, Cmre, Pvre, CAST(NULL AS int) AS IDreg, Capd, Coco, Blocco, DataInizio, DataFine
    FROM Z_AnaIndirizzi
    WHERE CodErogante = @Erog AND CodDipendente = @Perc AND DataInizio <= @Data AND (DataFine IS NULL OR DataFine >= @Data)
    ORDER BY DataInizio DESC
END
GO
