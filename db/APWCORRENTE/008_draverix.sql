-- 008 DraveRix: hours of an employee per cost centre (frmOreCentriCosto, 020 Funzione 1).
-- Z_AnaOreCC is written by the form; vw_AnaOreCC lists the employer's cost centres (Z_TabCentriCosto) as the
-- rows of the form's grid, with the hours column (Ore) that the form fills from Z_AnaOreCC.
CREATE TABLE Z_AnaOreCC (
    CodErogante int NOT NULL,
    CodDipendente int NOT NULL,
    IDCent int NOT NULL,
    Valore float NULL,
    PRIMARY KEY (CodErogante, CodDipendente, IDCent)
)
GO
CREATE VIEW vw_AnaOreCC AS
SELECT CodErogante, IDCent, Decc, CAST(0 AS float) AS Ore
FROM Z_TabCentriCosto
GO
