-- 028_Galrira (formula editor): the list of voce headers that the Elenco Testate and Dettaglio Voci reports
-- print. Columns from the AppEro typed DataSet (vw_SC_ElencoTestate): the nine qualifiche (Qual) and four
-- inibizioni (Inib) bits one column each ('X' when set), the flags as 'X', Expr1 the date of the last change.
CREATE VIEW vw_SC_ElencoTestate AS
SELECT CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210,
    CASE WHEN (Qual & 1) <> 0 THEN 'X' ELSE '' END AS Q1,
    CASE WHEN (Qual & 2) <> 0 THEN 'X' ELSE '' END AS Q2,
    CASE WHEN (Qual & 4) <> 0 THEN 'X' ELSE '' END AS Q3,
    CASE WHEN (Qual & 8) <> 0 THEN 'X' ELSE '' END AS Q4,
    CASE WHEN (Qual & 16) <> 0 THEN 'X' ELSE '' END AS Q5,
    CASE WHEN (Qual & 32) <> 0 THEN 'X' ELSE '' END AS Q6,
    CASE WHEN (Qual & 64) <> 0 THEN 'X' ELSE '' END AS Q7,
    CASE WHEN (Qual & 128) <> 0 THEN 'X' ELSE '' END AS Q8,
    CASE WHEN (Qual & 256) <> 0 THEN 'X' ELSE '' END AS Q9,
    CASE WHEN (Inib & 1) <> 0 THEN 'X' ELSE '' END AS I1,
    CASE WHEN (Inib & 2) <> 0 THEN 'X' ELSE '' END AS I2,
    CASE WHEN (Inib & 4) <> 0 THEN 'X' ELSE '' END AS I3,
    CASE WHEN (Inib & 8) <> 0 THEN 'X' ELSE '' END AS I4,
    CASE WHEN Stdc = 1 THEN 'X' ELSE '' END AS SStdc,
    CASE WHEN Prot = 1 THEN 'X' ELSE '' END AS SProt,
    STCe, STBo, Modificata, CONVERT(nvarchar(10), Modificata, 103) AS Expr1, Utente, T_Modifica, Origine, Protezione, Annotazioni
FROM Z_SCaTe
GO
