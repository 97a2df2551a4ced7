-- 002_EvmeLinModels / 012_APWEntityExt: the payroll field value ranges that 012 DPRangeClass.CaricaDPRange
-- reads for 008 ucDPRange (columns as the EvmeLin model maps them). A_TBConf is in 022_renvolin.sql.
CREATE TABLE T_CampiDP_Range (
    [DP] int NOT NULL,
    [Riga] int NOT NULL,
    [Valore] nvarchar(50) NULL,
    [Descrizione] nvarchar(500) NULL,
    PRIMARY KEY ([DP], [Riga])
)
GO
