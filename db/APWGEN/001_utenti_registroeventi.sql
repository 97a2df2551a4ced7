-- The users (A_Utenti, columns as the EvmeLin model maps them) and the event registry of 001/025:
-- E_Eventi, E_RegistroEventi, the views vw_Utenti and rs_RegEventi, and IN_RegistroEventi that
-- RegistraEvento executes.
CREATE TABLE A_Utenti (
    IDUtente int NOT NULL PRIMARY KEY,
    UserName nvarchar(30) NULL,
    Password nvarchar(255) NULL,
    Descrizione nvarchar(50) NULL,
    Livello int NULL,
    DataPWD datetime NULL,
    Inibito bit NULL,
    DBLavoro nvarchar(255) NULL,
    ErogAbilitati nvarchar(255) NULL,
    PercAbilitati nvarchar(255) NULL,
    ErogAbilitatiDal int NULL,
    ErogAbilitatiAl int NULL
)
GO
CREATE TABLE E_Eventi (
    IDEvento int NOT NULL PRIMARY KEY,
    Evento nvarchar(100) NULL
)
GO
CREATE TABLE E_RegistroEventi (
    IDRegistro int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Data datetime NOT NULL DEFAULT GETDATE(),
    IDUtente int NOT NULL,
    IDEvento int NOT NULL,
    Descrizione nvarchar(255) NULL,
    IDApplicazione int NULL,
    Dettaglio nvarchar(max) NULL,
    Errore bit NULL,
    DB int NULL,
    C1 int NULL,
    C2 nvarchar(255) NULL
)
GO
CREATE VIEW vw_Utenti AS
SELECT IDUtente AS IdUtente, UserName FROM A_Utenti
GO
CREATE VIEW rs_RegEventi AS
SELECT R.IDRegistro, R.Data, R.IDUtente, U.UserName AS Username, R.IDEvento, E.Evento, R.Descrizione,
       R.IDApplicazione, R.Dettaglio, R.Errore, R.DB, R.C1, R.C2
FROM E_RegistroEventi R
LEFT JOIN A_Utenti U ON U.IDUtente = R.IDUtente
LEFT JOIN E_Eventi E ON E.IDEvento = R.IDEvento
GO
CREATE PROCEDURE IN_RegistroEventi
    @IDUtente int,
    @IDEvento int,
    @Descrizione nvarchar(255),
    @IDApplicazione int,
    @Dettaglio nvarchar(max),
    @Errore bit,
    @DB int,
    @C1 int = 0,
    @C2 nvarchar(255) = ''
AS
INSERT INTO E_RegistroEventi (Data, IDUtente, IDEvento, Descrizione, IDApplicazione, Dettaglio, Errore, DB, C1, C2)
VALUES (GETDATE(), @IDUtente, @IDEvento, @Descrizione, @IDApplicazione, @Dettaglio, @Errore, @DB, @C1, @C2)
GO
