-- Views of the music-rights database, made again at every start (mdlMain.AggiornaStrutture -> EseguiScript:
-- batches end with a GO line; <DATABASE> stands for the program's database).
IF OBJECT_ID('vw_Output') IS NOT NULL DROP VIEW vw_Output
GO
-- All the output: the rows still open and the consolidated ones.
CREATE VIEW vw_Output AS
SELECT ID, ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Data, Fascia, Periodo, DataInserimento, PiCf, CoFi, Pagato, Periodico
FROM Output
UNION ALL
SELECT ID, ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Data, Fascia, Periodo, DataInserimento, PiCf, CoFi, Pagato, Periodico
FROM OutputConsolidato
GO
IF OBJECT_ID('VW_BraniCantanti') IS NOT NULL DROP VIEW VW_BraniCantanti
GO
-- The tracks to process with their artists (a track marked IgnoraElaborazione is left out).
CREATE VIEW VW_BraniCantanti AS
SELECT Brani.ISRC, Brani.Data, BraniCantanti.CoFi
FROM Brani INNER JOIN BraniCantanti ON Brani.ISRC = BraniCantanti.ISRC
WHERE ISNULL(Brani.IgnoraElaborazione, 0) = 0
GO
IF OBJECT_ID('VW_StoricoBrani') IS NOT NULL DROP VIEW VW_StoricoBrani
GO
-- Sales per track: an album's sales count for each of its tracks; a track's own rows count for it.
CREATE VIEW VW_StoricoBrani AS
SELECT StoricoBrani.ID, StoricoBrani.DataInserimento, StoricoBrani.Quantita, StoricoBrani.PeriodoDal, StoricoBrani.PeriodoAl,
       StoricoBrani.CodLabelCopy, LabelCopyBrani.ISRC
FROM StoricoBrani INNER JOIN LabelCopyBrani ON StoricoBrani.CodLabelCopy = LabelCopyBrani.CodLabelCopy
UNION ALL
SELECT ID, DataInserimento, Quantita, PeriodoDal, PeriodoAl, CodLabelCopy, ISRC
FROM StoricoBrani
WHERE ISNULL(ISRC, '') <> '' AND ISNULL(CodLabelCopy, '') = ''
GO
IF OBJECT_ID('VW_dettaglioBrani') IS NOT NULL DROP VIEW VW_dettaglioBrani
GO
-- An artist's tracks with the highest bracket reached and the contribution due to the artist.
CREATE VIEW VW_dettaglioBrani AS
SELECT Brani.ISRC, Brani.Data, Brani.Titolo,
       (SELECT MAX(O.Fascia) FROM vw_Output O WHERE O.ISRC = Brani.ISRC) AS Fascia,
       (SELECT SUM(O.ContributoSalaIncisione) FROM vw_Output O WHERE O.ISRC = Brani.ISRC AND O.CoFi = BraniCantanti.CoFi) AS Contributo,
       BraniCantanti.CoFi
FROM Brani INNER JOIN BraniCantanti ON Brani.ISRC = BraniCantanti.ISRC
GO
IF OBJECT_ID('VW_RilevamentiAlbum') IS NOT NULL DROP VIEW VW_RilevamentiAlbum
GO
CREATE VIEW VW_RilevamentiAlbum AS
SELECT StoricoBrani.CodLabelCopy, LabelCopy.Titolo, StoricoBrani.DataInserimento, StoricoBrani.Quantita, StoricoBrani.PeriodoDal, StoricoBrani.PeriodoAl
FROM StoricoBrani INNER JOIN LabelCopy ON StoricoBrani.CodLabelCopy = LabelCopy.CodLabelCopy
GO
IF OBJECT_ID('VW_ArtistiLabelCopy') IS NOT NULL DROP VIEW VW_ArtistiLabelCopy
GO
-- The albums on which each artist plays (through the album's tracks).
CREATE VIEW VW_ArtistiLabelCopy AS
SELECT DISTINCT BraniCantanti.CoFi, LabelCopy.CodLabelCopy, LabelCopy.Titolo, LabelCopy.Data, LabelCopy.TipoSupporto
FROM BraniCantanti
INNER JOIN LabelCopyBrani ON BraniCantanti.ISRC = LabelCopyBrani.ISRC
INNER JOIN LabelCopy ON LabelCopyBrani.CodLabelCopy = LabelCopy.CodLabelCopy
GO
IF OBJECT_ID('VW_ElencoErroreBrani') IS NOT NULL DROP VIEW VW_ElencoErroreBrani
GO
-- Track anomalies: what keeps a track out of the output or its payer unknown.
CREATE VIEW VW_ElencoErroreBrani AS
SELECT ISRC, 'Brano senza artisti' AS Errore FROM Brani WHERE ISRC NOT IN (SELECT ISRC FROM BraniCantanti)
UNION ALL
SELECT ISRC, 'Brano senza album' AS Errore FROM Brani WHERE ISRC NOT IN (SELECT ISRC FROM LabelCopyBrani)
UNION ALL
SELECT ISRC, 'Data di registrazione mancante' AS Errore FROM Brani WHERE Data IS NULL
UNION ALL
SELECT ISRC, 'Erogante del codice ISRC non censito' AS Errore FROM Brani WHERE LEFT(ISRC, 5) NOT IN (SELECT CodiceAzienda FROM Eroganti)
GO
IF OBJECT_ID('VW_ISRC_Fascia') IS NOT NULL DROP VIEW VW_ISRC_Fascia
GO
-- The brackets already reached by each track.
CREATE VIEW VW_ISRC_Fascia AS
SELECT ISRC, Fascia FROM OutputConsolidato
UNION ALL
SELECT ISRC, Fascia FROM Output
GO
IF OBJECT_ID('VW_log') IS NOT NULL DROP VIEW VW_log
GO
-- The event log with user, artist and event names.
CREATE VIEW VW_log AS
SELECT E_RegistroEventi.Data, A_Utenti.UserName AS [Nome utente], E_RegistroEventi.IDEvento AS [ID Evento],
       E_RegistroEventi.Descrizione, E_RegistroEventi.Dettaglio, E_RegistroEventi.Errore, E_RegistroEventi.PiCf,
       Cantanti.Cogd + ' ' + Cantanti.Nomd AS [Cognome Nome], E_RegistroEventi.Cf, E_RegistroEventi.IDRegistro,
       E_RegistroEventi.IDUtente, E_Eventi.Evento,
       CASE WHEN ISNULL(Cantanti.Pseudonimo, '') = '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END AS Cantante
FROM E_RegistroEventi
LEFT JOIN APWGEN.dbo.A_Utenti A_Utenti ON A_Utenti.IDUtente = E_RegistroEventi.IDUtente
LEFT JOIN Cantanti ON Cantanti.CoFi = E_RegistroEventi.Cf
LEFT JOIN E_Eventi ON E_Eventi.IDevento = E_RegistroEventi.IDEvento
GO
