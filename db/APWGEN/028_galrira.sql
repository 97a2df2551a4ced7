-- 028_Galrira (formula editor): the code tables of the voce header combo boxes (type, INPS, IRPEF and TFR
-- treatment). Columns from the AppGen typed DataSet and its SELECTs (Codice, Descrizione). The voce types are
-- the five that the editor's header check (GestioneFormule.TestataChecked) names.
CREATE TABLE T_TabSCTipo (
    Codice nvarchar(10) NOT NULL PRIMARY KEY,
    Descrizione nvarchar(100) NULL
)
GO
CREATE TABLE T_TabSCINPS (
    Codice nvarchar(10) NOT NULL PRIMARY KEY,
    Descrizione nvarchar(100) NULL
)
GO
CREATE TABLE T_TabSCIRPEF (
    Codice nvarchar(10) NOT NULL PRIMARY KEY,
    Descrizione nvarchar(100) NULL
)
GO
CREATE TABLE T_TabSCTFR (
    Codice nvarchar(10) NOT NULL PRIMARY KEY,
    Descrizione nvarchar(100) NULL
)
GO
INSERT INTO T_TabSCTipo (Codice, Descrizione) VALUES ('I', 'Intermedia')
INSERT INTO T_TabSCTipo (Codice, Descrizione) VALUES ('N', 'Neutra')
INSERT INTO T_TabSCTipo (Codice, Descrizione) VALUES ('C', 'Competenza')
INSERT INTO T_TabSCTipo (Codice, Descrizione) VALUES ('T', 'Trattenuta')
INSERT INTO T_TabSCTipo (Codice, Descrizione) VALUES ('R', 'Componente retribuzione')
GO
