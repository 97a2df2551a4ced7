-- The columns that the EF Core models map on tables that earlier files of this catalog create with fewer
-- columns (007 and 020 read whole entities; 005 writes D_Archiviazione's view flags). Runs after them (name order).
ALTER TABLE D_Archiviazione ADD [Visualizzato] int NULL
GO
ALTER TABLE D_Archiviazione ADD [DataVisualizzazione] datetime NULL
GO
