-- 027_ElnoRen: the document types that cntScadenzaDocumenti lists beside the employer's documents
-- (DataSet2.T_TipiDocumento: IDTipo, Tipo).
CREATE TABLE T_TipiDocumento (
    [IDTipo] int NOT NULL,
    [Tipo] nvarchar(50) NULL,
    PRIMARY KEY ([IDTipo])
)
GO
