-- The columns that the EF Core models map on tables that earlier files of this catalog create with fewer
-- columns (007 and 020 read whole entities; 005 writes D_Archiviazione's view flags). Runs after them (name order).
ALTER TABLE E_Eventi ADD [Descrizione] nvarchar(300) NULL
GO
ALTER TABLE Y_ChiamateServer ADD [FileArch] varbinary(max) NULL
GO
ALTER TABLE Y_ChiamateServer ADD [Destinazione] nvarchar(max) NULL
GO
ALTER TABLE A_GlobSetup ADD [O11] int NULL
GO
