-- STAND-IN of the web attendance portal's synchronisation procedures, for 027_ElnoRen cntSincronizzazioni
-- (Sincronizza/SincronizzaAsync: `EXEC WEB_SincronizzaAnagrafiche`, `EXEC WEB_SincronizzaPresenze`,
-- `EXEC WEB_BloccaPresenze CodErogante, 'PeriodoDal'`; Sincronizza reads Errore of the first row, 0 = done).
-- The portal is a server that is not rebuilt here: these move no data, they only answer the row the control
-- reads, with no error.
CREATE PROCEDURE WEB_SincronizzaAnagrafiche
AS
BEGIN
    SELECT 0 AS Errore
END
GO
CREATE PROCEDURE WEB_SincronizzaPresenze
AS
BEGIN
    SELECT 0 AS Errore
END
GO
CREATE PROCEDURE WEB_BloccaPresenze @CodErogante int, @PeriodoDal nvarchar(10)
AS
BEGIN
    SELECT 0 AS Errore
END
GO
