-- Stored procedures of the working archive (the catalog each request names in Y_ChiamateServer.Archivio; APWCORRENTE
-- here) that 023_AppSisCalcService and 020_APPServiziCoreDesktop call. Written from the callers: what they pass,
-- what they read back, and the tables the surrounding code reads and writes. History tables: db/APWSTORICO/030_procedure.sql.
-- Z_ControlloStato flags, as the callers test them (023 Calcolo.6 VerificaStatoErogante, CopiaST.AzzeraDatiAP):
--   F1 month closed (closing refused with 41 when set, calculation refused with 1 when not), F5 official LUL printed
--   (closing refused with 42 when not), F8 annual history copy done, F10 previous-year reset done (the reset runs
--   only with F8 set and F10 not; the January calculation wants both).

-- UP_CopiaNonElaborato: 023 activity 4, start of the closing of an employer (Calcolo.9 CopiaNonElaboratoSP:
-- `EXEC UP_CopiaNonElaborato Erogante, 'EroganteCorrente', IDUtente, 'message 11', 'message 44'`, reads Errore and
-- MSGErrore, the number of messages added to the run's error count). The closing stores the next month's values of each
-- employee it works on in Z_NumDP_TMP/Z_TestiDP_TMP (MemorizzazioneChiu; CopiaNonElaborato copies _Per there for the
-- ones it skips); it works on the employees with Flst set (astOrdinamenti.TestStringaPerc). So this empties the
-- employer's _TMP tables and carries the current values (_Per) of the employees without Flst over unchanged, with one
-- W_MsgElaborazione row each (APWGEN; Erogante holds the code, the column being int there; @EroganteCorrente, the
-- code and name, is taken as passed): 11 "ceased" where DP 128 is 'N' (the calculation's own test, Calcolo.7), else 44.
CREATE PROCEDURE UP_CopiaNonElaborato @Erogante int, @EroganteCorrente nvarchar(255), @IDUtente int,
    @Msg11 nvarchar(255), @Msg44 nvarchar(255)
AS
BEGIN
    DECLARE @Messaggi int
    DELETE FROM Z_NumDP_TMP WHERE CodErogante = @Erogante
    DELETE FROM Z_TestiDP_TMP WHERE CodErogante = @Erogante
    INSERT INTO Z_NumDP_TMP (CodErogante, CodDipendente, CodDP, ValoreDP)
        SELECT p.CodErogante, p.CodDipendente, p.CodDP, p.ValoreDP
        FROM Z_NumDP_Per p INNER JOIN Z_AnaDP a ON a.CodErogante = p.CodErogante AND a.CodDipendente = p.CodDipendente
        WHERE p.CodErogante = @Erogante AND ISNULL(a.Flst, 0) = 0
    INSERT INTO Z_TestiDP_TMP (CodErogante, CodDipendente, CodDP, ValoreDP)
        SELECT p.CodErogante, p.CodDipendente, p.CodDP, p.ValoreDP
        FROM Z_TestiDP_Per p INNER JOIN Z_AnaDP a ON a.CodErogante = p.CodErogante AND a.CodDipendente = p.CodDipendente
        WHERE p.CodErogante = @Erogante AND ISNULL(a.Flst, 0) = 0
    INSERT INTO APWGEN..W_MsgElaborazione (IDUtente, Erogante, Percipiente, Errore, Messaggio)
        SELECT @IDUtente, @Erogante, a.CodDipendente,
            CASE WHEN t.ValoreDP = 'N' THEN 11 ELSE 44 END,
            CASE WHEN t.ValoreDP = 'N' THEN @Msg11 ELSE @Msg44 END
        FROM Z_AnaDP a LEFT JOIN Z_TestiDP_Per t ON t.CodErogante = a.CodErogante AND t.CodDipendente = a.CodDipendente AND t.CodDP = 128
        WHERE a.CodErogante = @Erogante AND ISNULL(a.Flst, 0) = 0
    SET @Messaggi = (SELECT COUNT(*) FROM Z_AnaDP WHERE CodErogante = @Erogante AND ISNULL(Flst, 0) = 0)
    SELECT 0 AS Errore, @Messaggi AS MSGErrore
END
GO

-- UP_Chiusura_Mensile: 023 activity 4, end of the closing of an employer with no error (Calcolo.9 ChiusuraMensile:
-- `EXEC UP_Chiusura_Mensile Erogante, MM`, MM the month of Z_AusMeseTab.Dat1; reads Errore of the first row, 0 = closed).
-- The next month starts from what the closing stored: the employer's _TMP values become the current values (_Per,
-- which the next calculation loads), the auxiliary month (Z_AusMeseTab Desp/Dat1/Dat2, read by clsAusiliariaMese)
-- moves to the next month, and the flags read as above: F1 set (closed), F5 cleared (the new month's LUL not printed);
-- closing December opens a new year: F8/F10 cleared until the annual copy and the reset run. Errore 1: the employer
-- has no auxiliary month to move on.
CREATE PROCEDURE UP_Chiusura_Mensile @Erogante int, @Mese int
AS
BEGIN
    DECLARE @Dat1 nvarchar(10)
    DECLARE @Inizio date
    SET @Dat1 = (SELECT Dat1 FROM Z_AusMeseTab WHERE CodErogante = @Erogante)
    IF @Dat1 IS NULL OR @Dat1 = ''
    BEGIN
        SELECT 1 AS Errore
        RETURN
    END
    DELETE FROM Z_NumDP_Per WHERE CodErogante = @Erogante
    INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP)
        SELECT CodErogante, CodDipendente, CodDP, ValoreDP FROM Z_NumDP_TMP WHERE CodErogante = @Erogante
    DELETE FROM Z_NumDP_TMP WHERE CodErogante = @Erogante
    DELETE FROM Z_TestiDP_Per WHERE CodErogante = @Erogante
    INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP)
        SELECT CodErogante, CodDipendente, CodDP, ValoreDP FROM Z_TestiDP_TMP WHERE CodErogante = @Erogante
    DELETE FROM Z_TestiDP_TMP WHERE CodErogante = @Erogante

    SET @Inizio = CONVERT(date, @Dat1, 103)
    SET @Inizio = DATEADD(month, 1, DATEFROMPARTS(YEAR(@Inizio), MONTH(@Inizio), 1))
    UPDATE Z_AusMeseTab SET
        Dat1 = CONVERT(nvarchar(10), @Inizio, 103),
        Dat2 = CONVERT(nvarchar(10), EOMONTH(@Inizio), 103),
        Desp = CASE MONTH(@Inizio) WHEN 1 THEN 'GENNAIO' WHEN 2 THEN 'FEBBRAIO' WHEN 3 THEN 'MARZO' WHEN 4 THEN 'APRILE'
            WHEN 5 THEN 'MAGGIO' WHEN 6 THEN 'GIUGNO' WHEN 7 THEN 'LUGLIO' WHEN 8 THEN 'AGOSTO' WHEN 9 THEN 'SETTEMBRE'
            WHEN 10 THEN 'OTTOBRE' WHEN 11 THEN 'NOVEMBRE' ELSE 'DICEMBRE' END + ' ' + CAST(YEAR(@Inizio) AS nvarchar(4))
    WHERE CodErogante = @Erogante

    UPDATE Z_ControlloStato SET F1 = 1, F5 = 0 WHERE CodErogante = @Erogante
    IF @Mese = 12
        UPDATE Z_ControlloStato SET F8 = 0, F10 = 0 WHERE CodErogante = @Erogante
    SELECT 0 AS Errore
END
GO

-- rs_CalcolaSFRS: 023 activity 4 (UtilDatabaseGen.CalcolaSoggettoFSR, before the closing: `EXEC rs_CalcolaSFRS
-- Erogante, 'yyyyMM from', 'yyyyMM to', months, Tipo, IDUtente`, reads column BaseOccMedia). The average number of
-- employees of the employer over the months from..to, counted in the monthly history copies (APWSTORICO Z_AnaDP).
-- Tipo and IDUtente are taken as the caller passes them; nothing here depends on them.
CREATE PROCEDURE rs_CalcolaSFRS @Erogante int, @Da nvarchar(6), @A nvarchar(6), @NPeriodo int, @Tipo int, @IDUtente int
AS
BEGIN
    SELECT CAST(COUNT(*) AS decimal(18,4)) / NULLIF(@NPeriodo, 0) AS BaseOccMedia
    FROM APWSTORICO..Z_AnaDP
    WHERE CodErogante = @Erogante AND AnnoMese >= @Da AND AnnoMese <= @A
END
GO

-- UP_Storicizza: 023 activity 6 (CopiaST.Storicizza) and 020 function 19 (clsCopiaST): `EXEC UP_Storicizza @Erogante,
-- @AnnoMese, @Errore OUTPUT`; @Errore 0 = copied, -100 "auxiliary month incongruity". Copies the employer's current rows
-- of the tables the history catalog holds into APWSTORICO under that period (a copy made again replaces the period):
-- the values the calculation's Storico(...) reads back (Z_NumDP_Ela, Z_TestiDP_Ela, Z_VarDP, Z_TabRisultati), the
-- tax code it checks the employee against (Z_AnaDP.Cofi), the fund data of the employer (G_AnaErog2) and the addresses
-- (Z_AnaIndirizzi). A monthly period (YYYYMM) must be the month of the auxiliary month; period YYYY20 is the annual
-- copy and sets F8 (the previous-year reset may then run).
CREATE PROCEDURE UP_Storicizza @Erogante int, @AnnoMese nvarchar(6), @Errore int OUTPUT
AS
BEGIN
    SET @Errore = 0
    IF NOT EXISTS (SELECT 1 FROM Z_AusMeseTab WHERE CodErogante = @Erogante)
       OR (RIGHT(@AnnoMese, 2) >= '01' AND RIGHT(@AnnoMese, 2) <= '12'
           AND NOT EXISTS (SELECT 1 FROM Z_AusMeseTab WHERE CodErogante = @Erogante
                           AND SUBSTRING(Dat1, 7, 4) + SUBSTRING(Dat1, 4, 2) = @AnnoMese))
    BEGIN
        SET @Errore = -100
        RETURN
    END

    DELETE FROM APWSTORICO..Z_AnaDP WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..Z_AnaDP (AnnoMese, CodErogante, CodDipendente, Cofi)
        SELECT @AnnoMese, CodErogante, CodDipendente, Cofi FROM Z_AnaDP WHERE CodErogante = @Erogante

    DELETE FROM APWSTORICO..G_AnaErog2 WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..G_AnaErog2 (AnnoMese, CodErogante, TipoFondo, AziendaCommerciale)
        SELECT @AnnoMese, CodErogante, TipoFondo, AziendaCommerciale FROM G_AnaErog2 WHERE CodErogante = @Erogante

    DELETE FROM APWSTORICO..Z_NumDP_Ela WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..Z_NumDP_Ela (AnnoMese, CodErogante, CodDipendente, CodDP, ValoreDP)
        SELECT @AnnoMese, CodErogante, CodDipendente, CodDP, ValoreDP FROM Z_NumDP_Ela WHERE CodErogante = @Erogante

    DELETE FROM APWSTORICO..Z_TestiDP_Ela WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..Z_TestiDP_Ela (AnnoMese, CodErogante, CodDipendente, CodDP, ValoreDP)
        SELECT @AnnoMese, CodErogante, CodDipendente, CodDP, ValoreDP FROM Z_TestiDP_Ela WHERE CodErogante = @Erogante

    DELETE FROM APWSTORICO..Z_VarDP WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..Z_VarDP (AnnoMese, CodErogante, CodDipendente, CodVM, ValoreVM)
        SELECT @AnnoMese, CodErogante, CodDipendente, CodVM, ValoreVM FROM Z_VarDP WHERE CodErogante = @Erogante

    DELETE FROM APWSTORICO..Z_TabRisultati WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..Z_TabRisultati (AnnoMese, CodErogante, CodDipendente, Voce, Tipo, [Desc], RV, InIr,
            ST0, ST1, ST2, ST3, ST4, STCe, STBo, ST5)
        SELECT @AnnoMese, CodErogante, CodDipendente, Voce, Tipo, [Desc], RV, InIr, ST0, ST1, ST2, ST3, ST4, STCe, STBo, ST5
        FROM Z_TabRisultati WHERE CodErogante = @Erogante

    DELETE FROM APWSTORICO..Z_AnaIndirizzi WHERE AnnoMese = @AnnoMese AND CodErogante = @Erogante
    INSERT INTO APWSTORICO..Z_AnaIndirizzi (AnnoMese, CodErogante, CodDipendente, DataInizio, DataFine, Indd, Cmre, Pvre,
            Capd, Coco, Blocco)
        SELECT @AnnoMese, CodErogante, CodDipendente, DataInizio, DataFine, Indd, Cmre, Pvre, Capd, Coco, Blocco
        FROM Z_AnaIndirizzi WHERE CodErogante = @Erogante

    IF RIGHT(@AnnoMese, 2) = '20'
        UPDATE Z_ControlloStato SET F8 = 1 WHERE CodErogante = @Erogante
END
GO

-- UP_AzzeraAnnoPrecedente_2025: 023 activity 7 and after an annual copy with Azzera (CopiaST.AzzeraDatiAP), 020
-- function 19 (clsCopiaST): `EXEC UP_AzzeraAnnoPrecedente_2025 @Erogante, @Errore OUTPUT`, 0 = done; the callers run it
-- only when Z_ControlloStato has F8 set and F10 not, and read that pair again to refuse a second reset. The code base
-- names no field list of previous-year values (the previous year stays readable in the annual copy YYYY20 through
-- Storico(...)), so the reset here records itself: F10 set.
CREATE PROCEDURE UP_AzzeraAnnoPrecedente_2025 @Erogante int, @Errore int OUTPUT
AS
BEGIN
    SET @Errore = 0
    UPDATE Z_ControlloStato SET F10 = 1 WHERE CodErogante = @Erogante
END
GO

-- UP_RipristinaStorico: 023 activity 8 (Ripristino.RipristinaStoricoErogante, periods before 201620 and 201630/201640:
-- `EXECUTE UP_RipristinaStorico 'period', 'erogO', 'erogD', 'archivioO'` on the destination archive; reads Errore of the
-- first row, 0 = done). Copies a period back: the history rows of employer erogO for that period, in the history
-- catalog archivioO (APWSTORICO or one of its copies, 008 ucListaDBStorici; empty = APWSTORICO), replace the elaborated
-- values and results of employer erogD here (Z_NumDP_Ela, Z_TestiDP_Ela, Z_VarDP, Z_TabRisultati), which the payslip
-- and the calculation read. The caller then clears the results (DE_RisultatiElaborazione) unless CopiaElab is asked.
CREATE PROCEDURE UP_RipristinaStorico @Periodo nvarchar(6), @ErogO int, @ErogD int, @ArchivioO nvarchar(128)
AS
BEGIN
    DECLARE @Storico nvarchar(260)
    DECLARE @sql nvarchar(max)
    SET @Storico = QUOTENAME(ISNULL(NULLIF(@ArchivioO, ''), 'APWSTORICO'))
    SET @sql = N'DELETE FROM Z_NumDP_Ela WHERE CodErogante = @ErogD
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP)
    SELECT @ErogD, CodDipendente, CodDP, ValoreDP FROM ' + @Storico + N'..Z_NumDP_Ela WHERE AnnoMese = @Periodo AND CodErogante = @ErogO
DELETE FROM Z_TestiDP_Ela WHERE CodErogante = @ErogD
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP)
    SELECT @ErogD, CodDipendente, CodDP, ValoreDP FROM ' + @Storico + N'..Z_TestiDP_Ela WHERE AnnoMese = @Periodo AND CodErogante = @ErogO
DELETE FROM Z_VarDP WHERE CodErogante = @ErogD
INSERT INTO Z_VarDP (CodErogante, CodDipendente, CodVM, ValoreVM)
    SELECT @ErogD, CodDipendente, CodVM, ValoreVM FROM ' + @Storico + N'..Z_VarDP WHERE AnnoMese = @Periodo AND CodErogante = @ErogO
DELETE FROM Z_TabRisultati WHERE CodErogante = @ErogD
INSERT INTO Z_TabRisultati (CodErogante, CodDipendente, Voce, Tipo, [Desc], RV, InIr, ST0, ST1, ST2, ST3, ST4, STCe, STBo, ST5)
    SELECT @ErogD, CodDipendente, Voce, Tipo, [Desc], RV, InIr, ST0, ST1, ST2, ST3, ST4, STCe, STBo, ST5
    FROM ' + @Storico + N'..Z_TabRisultati WHERE AnnoMese = @Periodo AND CodErogante = @ErogO'
    EXEC sp_executesql @sql, N'@Periodo nvarchar(6), @ErogO int, @ErogD int', @Periodo, @ErogO, @ErogD
    SELECT 0 AS Errore
END
GO

-- UP_RipristinaStorico_2017: the same call for the later periods (Ripristino.vb sends every other period here); the
-- history tables have one layout for all periods, so it is the same copy.
CREATE PROCEDURE UP_RipristinaStorico_2017 @Periodo nvarchar(6), @ErogO int, @ErogD int, @ArchivioO nvarchar(128)
AS
BEGIN
    EXEC UP_RipristinaStorico @Periodo, @ErogO, @ErogD, @ArchivioO
END
GO

-- DE_RisultatiElaborazione: 023 activity 8 after a restore without CopiaElab (Ripristino.RisultatiElab:
-- `EXECUTE DE_RisultatiElaborazione 'erogD'`, reads Errore, 0 = done): deletes the employer's calculation results
-- (Z_TabRisultati, as de_TabRisultati does for one employee).
CREATE PROCEDURE DE_RisultatiElaborazione @Erogante int
AS
BEGIN
    DELETE FROM Z_TabRisultati WHERE CodErogante = @Erogante
    SELECT 0 AS Errore
END
GO
