-- 027_ElnoRen: the items of the calculation system that cntSistCalcolo edits; header, rows and notes
-- are kept zlib-compressed, NRighe sizes the rows.
CREATE TABLE Z_Sca (
    [CodErogante] int NOT NULL,
    [CoVo] int NOT NULL,
    [Testata] varbinary(max) NULL,
    [Righe] varbinary(max) NULL,
    [Note] varbinary(max) NULL,
    [NRighe] int NULL,
    PRIMARY KEY ([CodErogante], [CoVo])
)
GO
-- the G_AnaErog2 field whose employee data slot (n22) cntSEPA puts in the transfer's description
ALTER TABLE G_AnaErog2 ADD [n22] int NULL
GO
