-- The columns that the EF Core models map on tables that earlier files of this catalog create with fewer
-- columns (007 and 020 read whole entities; 005 writes D_Archiviazione's view flags). Runs after them (name order).
ALTER TABLE E_Eventi ADD [Descrizione] nvarchar(300) NOT NULL DEFAULT ''
GO
ALTER TABLE Y_ChiamateServer ADD [FileArch] varbinary(max) NULL
GO
ALTER TABLE Y_ChiamateServer ADD [Destinazione] nvarchar(max) NULL
GO
ALTER TABLE A_GlobSetup ADD [O11] int NULL
GO
-- CO_Comuni (a view in the product, a table here: 023) with every column of 002's CoComuni, which 020 FUNZ=9 reads.
ALTER TABLE CO_Comuni ADD [CAP] nvarchar(5) NULL
GO
ALTER TABLE CO_Comuni ADD [Prov1] nvarchar(4) NULL
GO
ALTER TABLE CO_Comuni ADD [LimiteEsenzione] float NULL
GO
ALTER TABLE CO_Comuni ADD [LimiteEsenzioneDescr] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [SOGLIA] real NULL
GO
ALTER TABLE CO_Comuni ADD [FASCIA] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [ALIQUOTA_2] float NULL
GO
ALTER TABLE CO_Comuni ADD [SOGLIA_2] real NULL
GO
ALTER TABLE CO_Comuni ADD [FASCIA_2] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [ALIQUOTA_3] float NULL
GO
ALTER TABLE CO_Comuni ADD [SOGLIA_3] real NULL
GO
ALTER TABLE CO_Comuni ADD [FASCIA_3] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [ALIQUOTA_4] float NULL
GO
ALTER TABLE CO_Comuni ADD [SOGLIA_4] real NULL
GO
ALTER TABLE CO_Comuni ADD [FASCIA_4] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [ALIQUOTA_5] float NULL
GO
ALTER TABLE CO_Comuni ADD [SOGLIA_5] real NULL
GO
ALTER TABLE CO_Comuni ADD [FASCIA_5] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [ALIQUOTA_6] float NULL
GO
ALTER TABLE CO_Comuni ADD [SOGLIA_6] real NULL
GO
ALTER TABLE CO_Comuni ADD [FASCIA_6] nvarchar(255) NULL
GO
ALTER TABLE CO_Comuni ADD [Scaglioni] bit NULL
GO
ALTER TABLE CO_Comuni ADD [Non_Calcolabile] bit NULL
GO
ALTER TABLE CO_Comuni ADD [Modificato] bit NULL
GO
