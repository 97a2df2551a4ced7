-- 008 DraveRix: hours of an employee per cost centre (frmOreCentriCosto, 020 Funzione 1).
-- Z_AnaOreCC is written by the form (its grid rows come from vw_AnaOreCC, in 900_draverix.sql).
CREATE TABLE Z_AnaOreCC (
    CodErogante int NOT NULL,
    CodDipendente int NOT NULL,
    IDCent int NOT NULL,
    Valore float NULL,
    PRIMARY KEY (CodErogante, CodDipendente, IDCent)
)
GO
