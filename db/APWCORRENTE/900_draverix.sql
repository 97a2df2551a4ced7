-- 008 DraveRix, after 022_renvolin.sql (files run in name order): the view and the columns that stand on
-- 022's tables (Z_TabCentriCosto, Z_AnaDP).
-- vw_AnaOreCC lists the employer's cost centres as the rows of frmOreCentriCosto's grid, with the hours
-- column (Ore) that the form fills from Z_AnaOreCC.
CREATE VIEW vw_AnaOreCC AS
SELECT CodErogante, IDCent, Decc, CAST(0 AS float) AS Ore
FROM Z_TabCentriCosto
GO
-- Z_AnaDP (022_renvolin.sql) with the other columns of the SyriVio ZAnaDp entity: the employee selector (ucSelPerc)
-- of 008's forms reads the whole entity.
ALTER TABLE Z_AnaDP ADD [s41] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [O16] bit NULL
GO
ALTER TABLE Z_AnaDP ADD [n56] float NULL
GO
ALTER TABLE Z_AnaDP ADD [n57] float NULL
GO
ALTER TABLE Z_AnaDP ADD [n58] float NULL
GO
ALTER TABLE Z_AnaDP ADD [n59] float NULL
GO
ALTER TABLE Z_AnaDP ADD [s42] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s43] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s44] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s45] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s53] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s57] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s59] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s62] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s63] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s64] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s65] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s66] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s67] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s68] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [CofiOld] nvarchar(16) NULL
GO
ALTER TABLE Z_AnaDP ADD [O17] bit NULL
GO
ALTER TABLE Z_AnaDP ADD [O18] bit NULL
GO
-- The days of a sickness case (frmMalattia's save): one row per day from @DataDal to @DataAl (dd/MM/yyyy) in
-- Z_TabMalattiaGiornaliera, linked to the first case of the chain (@IDPraticaOrig, the case itself when 0); days
-- already there keep their coverage type, days out of the range go.
CREATE PROCEDURE IN_MalattiaGiornaliera @CodErogante int, @CodDipendente int, @DataDal nvarchar(10), @DataAl nvarchar(10),
    @IDPratica int, @InserisciPratica int, @IDPraticaOrig int
AS
BEGIN
    DECLARE @Giorno date
    DECLARE @Fine date
    SET @Giorno = CONVERT(date, @DataDal, 103)
    SET @Fine = CONVERT(date, @DataAl, 103)
    IF ISNULL(@IDPraticaOrig, 0) = 0 SET @IDPraticaOrig = @IDPratica
    DELETE FROM Z_TabMalattiaGiornaliera WHERE CodErogante = @CodErogante AND IDPratica = @IDPratica
        AND (Data < @Giorno OR Data > @Fine)
    UPDATE Z_TabMalattiaGiornaliera SET IDPraticaIniziale = @IDPraticaOrig WHERE CodErogante = @CodErogante AND IDPratica = @IDPratica
    IF @InserisciPratica = 1
        WHILE @Giorno <= @Fine
        BEGIN
            IF NOT EXISTS (SELECT 1 FROM Z_TabMalattiaGiornaliera WHERE CodErogante = @CodErogante AND IDPratica = @IDPratica AND Data = @Giorno)
                INSERT INTO Z_TabMalattiaGiornaliera (CodErogante, IDPratica, Data, CodDipendente, TipoCoperturaGiorno, IDPraticaIniziale)
                VALUES (@CodErogante, @IDPratica, @Giorno, @CodDipendente, 0, @IDPraticaOrig)
            SET @Giorno = DATEADD(day, 1, @Giorno)
        END
END
GO
-- vw_ErogAusMese lists the employers for the employer selector (ucSelErog): code, short name, fiscal code and the
-- month and year of the employer's month (Z_AusMeseTab.Dat1, dd/MM/yyyy), 'vuoto' when it has none.
CREATE VIEW vw_ErogAusMese AS
SELECT CAST(g.CodErogante AS int) AS CodErogante, g.Debr, SUBSTRING(a.Dat1, 4, 2) AS Mese,
       ISNULL(SUBSTRING(a.Dat1, 7, 4), 'vuoto') AS Anno, ISNULL(g.PiCf, '') AS PiCf
FROM G_AnaErog g LEFT JOIN Z_AusMeseTab a ON a.CodErogante = g.CodErogante
GO
-- DE_Erogante (008 clsAnagraficaErogante.EliminaErogante): DE_EroganteEF without its error message.
CREATE PROCEDURE DE_Erogante @Erog int, @CancellaParcelle int, @NoRest int
AS
BEGIN
    DECLARE @Errore nvarchar(255)
    EXEC DE_EroganteEF @Erog, @CancellaParcelle, @NoRest, @Errore OUTPUT
END
GO
