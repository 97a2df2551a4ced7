-- 015_Zalsanix: the municipalities as the artists' grids read them (DataSet1 CantantiGriglia, joined on Cona).
CREATE VIEW rs_ComuniAnag AS
SELECT Codice, Comune, Provincia, CAP, Comune1, Comune2, Prov1 FROM CO_Anagrafica
GO
