-- The event registry as 025's RegistraEvento writes it by server name: E_RegistroEventi and IN_RegistroEventi.
CREATE TABLE E_RegistroEventi (
    IDRegistro int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Data datetime NOT NULL DEFAULT GETDATE(),
    IDUtente int NOT NULL,
    IDEvento int NOT NULL,
    Descrizione nvarchar(255) NULL,
    IDApplicazione int NULL,
    Dettaglio nvarchar(max) NULL,
    Errore bit NULL,
    DB int NULL
)
GO
CREATE PROCEDURE IN_RegistroEventi
    @IDUtente int,
    @IDEvento int,
    @Descrizione nvarchar(255),
    @IDApplicazione int,
    @Dettaglio nvarchar(max),
    @Errore bit,
    @DB int
AS
INSERT INTO E_RegistroEventi (Data, IDUtente, IDEvento, Descrizione, IDApplicazione, Dettaglio, Errore, DB)
VALUES (GETDATE(), @IDUtente, @IDEvento, @Descrizione, @IDApplicazione, @Dettaglio, @Errore, @DB)
GO
