-- 023_AppSisCalcService activity 10 (UniEMENS): the plainest layout that UniEMENS.*.vb walk (M_UniEMENS, TipoXML 1),
-- and the default sender setup (A_GlobSetup ID 0, read when the user has no row of his own).
-- The layout: by Livello, the row of Ordinamento 0 makes the element (Chiave) and the next ones hang under it, a
-- branch (Tipo 0) walking the level named by Sottolivello, a leaf (Tipo 2: text cut to LunghMax) writing the
-- element Sottochiave with the value that OrigineDP and DP name: 0 the sender (DP 1 RagSoc = t1, 9 CodFisc = t9,
-- 10 CodFiscMittente = t10, 12 CodSedeInvio = t12), 1 a column of the employer (G_AnaErog), 2 a column of the
-- employee (Z_AnaDP), 4 a computed value (AM3P: the year-month of the employer's month, Z_AusMeseTab.Dat2).
-- Level 0 is the root (Ordinamento 1 the sender, 2 each employer), 1 the sender, 2 an employer (Azienda),
-- 5 an employee of the employer (DenunciaIndividuale). DatiMittente's attribute Tipo is the sender's kind (TMITT = n3).
INSERT INTO M_UniEMENS (Livello, Ordinamento, Sottolivello, Chiave, Sottochiave, Tipo, Obbligatorio, LunghMax, DP, OrigineDP, Attributo, TipoAttributo, DPAttributo, TipoXML) VALUES
    (0, 0, 0, 'DenunceMensili', NULL, 0, 1, NULL, NULL, NULL, NULL, NULL, NULL, 1),
    (0, 1, 1, NULL, NULL, 0, 1, NULL, NULL, NULL, NULL, NULL, NULL, 1),
    (0, 2, 2, NULL, NULL, 0, 1, NULL, NULL, NULL, NULL, NULL, NULL, 1),
    (1, 0, 0, 'DatiMittente', NULL, 0, 1, NULL, NULL, NULL, 'Tipo', 1, 'TMITT', 1),
    (1, 1, 0, 'CFPersonaMittente', 'CFPersonaMittente', 2, 1, 16, '10', 0, NULL, NULL, NULL, 1),
    (1, 2, 0, 'RagSocMittente', 'RagSocMittente', 2, 1, 100, '1', 0, NULL, NULL, NULL, 1),
    (1, 3, 0, 'CFMittente', 'CFMittente', 2, 1, 16, '9', 0, NULL, NULL, NULL, 1),
    (1, 4, 0, 'SedeINPS', 'SedeINPS', 2, 1, 4, '12', 0, NULL, NULL, NULL, 1),
    (2, 0, 0, 'Azienda', NULL, 0, 1, NULL, NULL, NULL, NULL, NULL, NULL, 1),
    (2, 1, 0, 'AnnoMeseDenuncia', 'AnnoMeseDenuncia', 2, 1, 7, 'AM3P', 4, NULL, NULL, NULL, 1),
    (2, 2, 0, 'CFAzienda', 'CFAzienda', 2, 1, 16, 'PiCf', 1, NULL, NULL, NULL, 1),
    (2, 3, 0, 'RagSocAzienda', 'RagSocAzienda', 2, 1, 100, 'Rags', 1, NULL, NULL, NULL, 1),
    (2, 4, 5, NULL, NULL, 0, 1, NULL, NULL, NULL, NULL, NULL, NULL, 1),
    (5, 0, 0, 'DenunciaIndividuale', NULL, 0, 1, NULL, NULL, NULL, NULL, NULL, NULL, 1),
    (5, 1, 0, 'CFLavoratore', 'CFLavoratore', 2, 1, 16, 'Cofi', 2, NULL, NULL, NULL, 1),
    (5, 2, 0, 'Cognome', 'Cognome', 2, 1, 40, 'Cogd', 2, NULL, NULL, NULL, 1),
    (5, 3, 0, 'Nome', 'Nome', 2, 1, 40, 'Nomd', 2, NULL, NULL, NULL, 1)
GO
-- The sender of an employer with no Cfir of its own: name, tax codes, INPS office and kind (1), no doubled attendance.
INSERT INTO A_GlobSetup (ID, t1, t9, t10, t12, n3, o10) VALUES (0, 'STUDIO PROVA', '01234567890', 'RSSMRA80A01H501U', '7000', 1, 0)
GO
