-- 018_APPAgibilita: the employers hidden from a user (cnt_Selezione of 019 lists, for a user, the employers not
-- named here for that user: "NOT IN (SELECT CodErogante FROM APWGEN..A_UtentiEroganti WHERE IdUtente = @IdUtente)").
CREATE TABLE A_UtentiEroganti (
    IDUtente int NOT NULL,
    CodErogante int NOT NULL,
    PRIMARY KEY (IDUtente, CodErogante)
)
GO
-- A user to start APPAgibilita with (its 5th start value, IDUtente): working database APWCORRENTE.
INSERT INTO A_Utenti (IDUtente, UserName, Descrizione, Livello, Inibito, DBLavoro) VALUES (18, 'agibilita', 'Utente di prova', 903, 0, 'APWCORRENTE')
GO
