-- 011_APPMonitor: the views of the server job queue that the tray monitor lists (vw_Y_ChiamateServer, one row per
-- job with its user, archive label, activity and state names; vw_Y_MonitorAll, the progress rows of each job with
-- the employer and employee names of the company archive), the removal of a job (DE_ChiamateServer), and the
-- views of the invoicing guide (vw_GF_AttivitaSvolte, vw_GF_AttivitaListino). Columns from the monitor's typed
-- DataSets and their adapters' SQL. Named 911 to run after the tables it reads (020, 023). Activity codes as
-- DraveRix.Variabili.CodAttivitaServer names them; states as the monitor treats them (0 and 1000 pending,
-- 1 cancelled, 2000 done, any other an error).
CREATE VIEW vw_Y_ChiamateServer AS
SELECT C.CodiceSessione, C.IDUtente AS IDutente,
       CASE C.Archivio WHEN 'APWCORRENTE' THEN 'CORRENTE' WHEN 'APWCUD' THEN 'CU/770' WHEN 'APWTMP' THEN 'TEMPORANEO'
                       WHEN 'APWSTORICO' THEN 'STORICO' ELSE C.Archivio END AS DB,
       CASE C.Attivita WHEN 1 THEN 'Elaborazione' WHEN 2 THEN 'Stampa LUL' WHEN 3 THEN 'Stampa Riepilogo'
                       WHEN 4 THEN 'Chiusura' WHEN 5 THEN 'Tabulati Personalizzati' WHEN 6 THEN 'Copia Storico'
                       WHEN 7 THEN 'Azzeramento' WHEN 8 THEN 'Ripristino Storico' WHEN 9 THEN 'Indici Storico'
                       WHEN 10 THEN 'UniEMENS' WHEN 11 THEN 'Sincronizzazione Archiviazione' WHEN 12 THEN 'UniDM'
                       ELSE 'Attività' END AS Attivita,
       C.Priorita, C.ElencoErog, C.ElencoPerc, C.Parametri, C.DataInserimento, C.Stato, U.UserName, C.DataStato,
       CASE C.Stato WHEN 0 THEN 'In coda' WHEN 1000 THEN 'In elaborazione' WHEN 1 THEN 'Annullata'
                    WHEN 2000 THEN 'Completata' ELSE 'Errore' END AS TStato,
       C.AvvisaMonitor
FROM Y_ChiamateServer C
LEFT JOIN A_Utenti U ON U.IDUtente = C.IDUtente
GO
CREATE VIEW vw_Y_MonitorAll AS
SELECT M.ID, M.CodiceSessione, M.CodErogante, M.CodDipendente, M.Stato, M.DescrizioneStato, M.DataStato,
       CASE M.Stato WHEN 0 THEN 'In coda' WHEN 1000 THEN 'In elaborazione' WHEN 1 THEN 'Annullata'
                    WHEN 2000 THEN 'Completata' ELSE 'Errore' END AS TStato,
       C.Archivio AS DB, E.Debr, D.Cogd + ' ' + D.Nomd AS CoNo
FROM Y_Monitor M
INNER JOIN Y_ChiamateServer C ON C.CodiceSessione = M.CodiceSessione
LEFT JOIN APWCORRENTE.dbo.G_AnaErog E ON E.CodErogante = M.CodErogante
LEFT JOIN APWCORRENTE.dbo.Z_AnaDP D ON D.CodErogante = M.CodErogante AND D.CodDipendente = M.CodDipendente
GO
-- Removes a job and its progress rows; @Amministratore (1 when the administrator asks) names who removes it.
CREATE PROCEDURE DE_ChiamateServer
    @CodiceSessione uniqueidentifier,
    @Amministratore int = 0
AS
BEGIN
    DELETE FROM Y_Monitor WHERE CodiceSessione = @CodiceSessione
    DELETE FROM Y_ChiamateServer WHERE CodiceSessione = @CodiceSessione
END
GO
CREATE VIEW vw_GF_AttivitaSvolte AS
SELECT U.UserName AS Utente, E.Debr AS Erogante, S.DataInserimento AS [Data Inserimento], S.Quantita AS [Quantità],
       S.Periodo, S.Nota, S.Fatturato, S.FatturaNumero AS [N° Fattura], S.FatturaData AS [Data Fattura], S.IdUtente,
       S.CodErogante, S.ID, S.Attivita, S.IsPeriodo, S.Prezzo_Standard, S.Prezzo_Listino, S.Prezzo_Applicato
FROM GF_AttivitaSvolte S
LEFT JOIN A_Utenti U ON U.IDUtente = S.IdUtente
LEFT JOIN APWCORRENTE.dbo.G_AnaErog E ON E.CodErogante = S.CodErogante
GO
CREATE VIEW vw_GF_AttivitaListino AS
SELECT A.ID, A.Descrizione, A.isPeriodo, A.isPercentuale, A.Prezzo AS [Prezzo Standard], L.Prezzo AS [Prezzo Concordato],
       L.CodErogante
FROM GF_Attivita A
INNER JOIN GF_Listino L ON L.IDattivita = A.ID
GO
-- The invoicing guide's user list (typed table A_Utenti) holds Password as required, as SQL Server's table does:
-- the users seeded without one get the empty password, which the logins read as they read a missing one (Nz).
UPDATE A_Utenti SET Password = '' WHERE Password IS NULL
GO
-- The caption of the extra-percentage line of the activity report: the percentage activity of the standard list.
CREATE FUNCTION PercentualeDescrizione ()
RETURNS nvarchar(50)
AS
BEGIN
    RETURN (SELECT TOP 1 Descrizione FROM GF_Attivita WHERE isPercentuale <> 0 ORDER BY ID)
END
GO
-- The monitor's start: the server job service is installed (Servizio > 0 shows the monitor), its list refreshes by
-- timer (queryNotification 0: the query notifications need SQL Server's Service Broker), and its user.
INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('Servizio', 0, '1')
INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('queryNotification', 0, '0')
INSERT INTO A_Utenti (IDUtente, UserName, Password, Descrizione, Livello, Inibito, DBLavoro) VALUES (7, 'MONITOR', '', 'Utente di prova', 0, 0, 'APWCORRENTE')
GO
