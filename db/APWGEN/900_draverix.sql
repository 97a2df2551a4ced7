-- 008 DraveRix, after the files that create W_TmpStampa (020_servizi.sql): the column of the EvmeLin WTmpStampa entity
-- that F24's INPS section reads with the rows UniDM writes.
ALTER TABLE W_TmpStampa ADD [CodSede] nvarchar(50) NULL
GO
