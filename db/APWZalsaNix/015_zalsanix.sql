-- 015_Zalsanix: the rest of the music-rights database (Brani, LabelCopy, LabelCopyBrani, StoricoBrani are in
-- 010_brisaliamodels.sql): artists and their links, sales output, pay parameters, payers, media types, the
-- program's own event registry, and the functions and procedure that its reports and Consolida call.
-- Columns as the typed DataSets DataSet1/DataSet2 and the code's SQL give them. The views that the jobs read
-- are made at every start by Script\CreaVW.sql (mdlMain.AggiornaStrutture).
CREATE TABLE Cantanti (
    CoFi nvarchar(16) NOT NULL PRIMARY KEY,
    Pseudonimo nvarchar(100) NULL,
    Cogd nvarchar(40) NULL,
    Nomd nvarchar(40) NULL,
    Cona nvarchar(4) NULL,
    Sesso nvarchar(1) NULL,
    dNascita datetime NULL,
    Data_Modifica datetime NULL,
    Tipo_Acquisizione nvarchar(10) NULL,
    IDUtente int NULL
)
GO
CREATE TABLE BraniCantanti (
    ISRC nvarchar(50) NOT NULL,
    CoFi nvarchar(16) NOT NULL,
    PRIMARY KEY (ISRC, CoFi)
)
GO
CREATE TABLE Output (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ISRC nvarchar(50) NOT NULL,
    CodiceFascia int NOT NULL,
    ImponibileConvenzionale float NULL,
    ContributoSalaIncisione float NULL,
    Data datetime NULL,
    Fascia int NULL,
    Periodo nvarchar(10) NULL,
    DataInserimento datetime NULL,
    PiCf nvarchar(16) NULL,
    CoFi nvarchar(16) NULL,
    Pagato bit NULL,
    Periodico bit NULL
)
GO
CREATE TABLE OutputConsolidato (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ISRC nvarchar(50) NOT NULL,
    CodiceFascia int NOT NULL,
    ImponibileConvenzionale float NULL,
    ContributoSalaIncisione float NULL,
    Data datetime NULL,
    Fascia int NULL,
    Periodo nvarchar(10) NULL,
    DataInserimento datetime NULL,
    PiCf nvarchar(16) NULL,
    CoFi nvarchar(16) NULL,
    Pagato bit NULL,
    Periodico bit NULL
)
GO
-- Pay brackets: a bracket (Fascia) covers the sales VenditeDa..VenditeA; CompensoPerBrano is its conventional
-- taxable amount, ContribuzioneSociale its contribution.
CREATE TABLE ParametriRetribuzione (
    Fascia int NOT NULL,
    Data datetime NOT NULL,
    VenditeDa int NULL,
    VenditeA int NULL,
    CompensoPerBrano float NULL,
    ContribuzioneSociale float NULL,
    PRIMARY KEY (Fascia, Data)
)
GO
-- Payers: CodiceAzienda is the ISRC's first five characters (country and registrant).
CREATE TABLE Eroganti (
    PiCf nvarchar(16) NOT NULL,
    CodiceAzienda nvarchar(5) NOT NULL,
    RagioneSociale nvarchar(255) NULL,
    Preferito bit NULL,
    PRIMARY KEY (PiCf, CodiceAzienda)
)
GO
CREATE TABLE Tipi_Supporto (
    Codice nvarchar(4) NOT NULL PRIMARY KEY,
    Descrizione nvarchar(255) NULL
)
GO
-- The program's event registry (mdlEventi.RegistraEvento runs IN_RegistroEventi on this database).
CREATE TABLE E_Eventi (
    IDevento int NOT NULL PRIMARY KEY,
    Evento nvarchar(50) NULL,
    Descrizione nvarchar(300) NULL
)
GO
CREATE TABLE E_RegistroEventi (
    IDRegistro int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Data datetime NOT NULL DEFAULT GETDATE(),
    IDUtente int NULL,
    PiCf nvarchar(16) NULL,
    Cf nvarchar(16) NULL,
    IDEvento int NOT NULL,
    Descrizione nvarchar(200) NULL,
    Dettaglio nvarchar(max) NULL,
    Errore bit NULL
)
GO
CREATE PROCEDURE IN_RegistroEventi
    @IDUtente int,
    @PiCf nvarchar(16),
    @Cf nvarchar(16),
    @IDEvento int,
    @Descrizione nvarchar(200),
    @Dettaglio nvarchar(max),
    @Errore int
AS
INSERT INTO E_RegistroEventi (Data, IDUtente, PiCf, Cf, IDEvento, Descrizione, Dettaglio, Errore)
VALUES (GETDATE(), @IDUtente, @PiCf, @Cf, @IDEvento, @Descrizione, @Dettaglio, CASE WHEN @Errore <> 0 THEN 1 ELSE 0 END)
GO
-- The municipalities as the program reads them on its own database (artists' birthplace list, reports, payroll
-- import); columns as APWGEN's CO_Anagrafica.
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
-- Monthly summary of the output (reports rb_AdL_ReportCM_*): Periodo is "00/MM/YYYY"; Periodico 0 = first
-- recording (monthly run), 1 = periodic run; @CoFi '' = every artist.
CREATE FUNCTION ContaArtisti (@Periodo nvarchar(10), @CoFi nvarchar(16))
RETURNS int
AS
BEGIN
    RETURN (SELECT COUNT(DISTINCT CoFi) FROM vw_Output WHERE Periodo = @Periodo AND (@CoFi = '' OR CoFi = @CoFi))
END
GO
CREATE FUNCTION ParzialeImponibile (@Periodo nvarchar(10), @Periodico int, @CoFi nvarchar(16))
RETURNS float
AS
BEGIN
    RETURN (SELECT ISNULL(SUM(ImponibileConvenzionale), 0) FROM vw_Output
            WHERE Periodo = @Periodo AND ISNULL(Periodico, 0) = @Periodico AND (@CoFi = '' OR CoFi = @CoFi))
END
GO
CREATE FUNCTION ParzialeContributi (@Periodo nvarchar(10), @Periodico int, @CoFi nvarchar(16))
RETURNS float
AS
BEGIN
    RETURN (SELECT ISNULL(SUM(ContributoSalaIncisione), 0) FROM vw_Output
            WHERE Periodo = @Periodo AND ISNULL(Periodico, 0) = @Periodico AND (@CoFi = '' OR CoFi = @CoFi))
END
GO
-- Consolida (frmMain rb_C_Consolida): moves the output rows into OutputConsolidato and answers Errore = 0.
CREATE PROCEDURE UP_ConsolidaOutput
AS
BEGIN
    BEGIN TRANSACTION
    INSERT INTO OutputConsolidato (ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Data, Fascia,
                                   Periodo, DataInserimento, PiCf, CoFi, Pagato, Periodico)
    SELECT ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Data, Fascia,
           Periodo, DataInserimento, PiCf, CoFi, Pagato, Periodico
    FROM Output
    DELETE FROM Output
    COMMIT TRANSACTION
    SELECT 0 AS Errore
END
GO
-- The program's events (mdlEventi.E_Eventi): the names the event log (VW_log) shows.
INSERT INTO E_Eventi (IDevento, Evento) VALUES
(2000, 'Errore generico'),
(2001, 'Avvio'),
(2002, 'Chiusura'),
(2003, 'Importazione percipienti'),
(2004, 'Importazione tracciato'),
(2005, 'Rilevazioni'),
(2100, 'Brano: scheda aggiunta'),
(2101, 'Brano: scheda rimossa'),
(2102, 'Brano: scheda modificata'),
(2103, 'Brano: collegamento aggiunto'),
(2104, 'Brano: collegamento rimosso'),
(2105, 'Brano: rilevazione aggiunta'),
(2106, 'Brano: rilevazione rimossa'),
(2200, 'Artista: scheda aggiunta'),
(2201, 'Artista: scheda rimossa'),
(2202, 'Artista: scheda modificata'),
(2203, 'Artista: collegamento aggiunto'),
(2204, 'Artista: collegamento rimosso'),
(2300, 'Label copy: scheda aggiunta'),
(2301, 'Label copy: scheda rimossa'),
(2302, 'Label copy: scheda modificata'),
(2303, 'Label copy: collegamento aggiunto'),
(2304, 'Label copy: collegamento rimosso'),
(2305, 'Label copy: rilevazione aggiunta'),
(2306, 'Label copy: rilevazione rimossa')
GO
