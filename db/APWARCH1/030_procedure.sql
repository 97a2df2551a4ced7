-- SincronizzaArchiviazione: 023_AppSisCalcService activity 11 (SyncArch.SincronizzaArchi1: `EXEC SincronizzaArchiviazione`
-- on APWARCH1, reads column Errore of the first row, 0 = done). Written from how the archive index is kept:
-- 005 clsArchiviazione writes a document with Stato 0 when it goes to the web portal (2 when it never does), and
-- 008 GestioneLogin.EliminazioneDocumentiWEB sets Stato 0 again when it hides documents from the portal: Stato 0 is a
-- change the remote portal has not taken yet. The sync marks those rows as taken (Stato 1).
CREATE PROCEDURE SincronizzaArchiviazione
AS
BEGIN
    UPDATE D_Archiviazione SET Stato = 1 WHERE Stato = 0
    SELECT 0 AS Errore
END
GO
