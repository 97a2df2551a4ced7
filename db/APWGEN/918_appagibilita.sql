-- The registry fields (DP 1-100: a column of Z_AnaDP, Campo, by Tipo TX text, CF tax code) that 018's Excel import
-- (Tipologia 3) writes for a schema's DP column, and that 023 loads into GenDP. DP 10 is the tax code in the code
-- (022's CaricaDPGen, 023's UniEMENS); the other numbers are free in the range.
INSERT INTO T_CampiDP (IDDP, Deco, Campo, Tipo, Lung) VALUES
    (8, 'Cognome', 'Cogd', 'TX', 40),
    (9, 'Nome', 'Nomd', 'TX', 40),
    (10, 'Codice fiscale', 'Cofi', 'CF', 16)
GO
