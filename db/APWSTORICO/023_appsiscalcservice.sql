-- 023_AppSisCalcService activity 9: index maintenance of the history catalog. The stand-in's store keeps no
-- fragmented indexes, so both report success (Errore 0) with nothing to do.
CREATE PROCEDURE MA_RebuildIndex
AS
BEGIN
    SELECT 0 AS Errore
END
GO
CREATE PROCEDURE MA_ReorganizeIndex
AS
BEGIN
    SELECT 0 AS Errore
END
GO
