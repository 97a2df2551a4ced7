-- 015_Zalsanix: the municipalities as the artists' grids read them (DataSet1 CantantiGriglia, joined on Cona).
CREATE VIEW rs_ComuniAnag AS
SELECT Codice, Comune, Provincia, CAP, Comune1, Comune2, Prov1 FROM CO_Anagrafica
GO
-- 015_Zalsanix: its events (mdlEventi.E_Eventi), the list of the event log's filter (frmLog, on APWGEN).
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
