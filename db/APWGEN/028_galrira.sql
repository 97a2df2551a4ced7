-- 028_Galrira (formula editor): the code tables of the voce header combo boxes (type, INPS, IRPEF and TFR
-- treatment). Columns from the AppGen typed DataSet and its SELECTs (Codice, Descrizione).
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
