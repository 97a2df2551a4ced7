-- 008 DraveRix, after 022_renvolin.sql (files run in name order): the view and the columns that stand on
-- 022's tables (Z_TabCentriCosto, Z_AnaDP).
-- vw_AnaOreCC lists the employer's cost centres as the rows of frmOreCentriCosto's grid, with the hours
-- column (Ore) that the form fills from Z_AnaOreCC.
CREATE VIEW vw_AnaOreCC AS
SELECT CodErogante, IDCent, Decc, CAST(0 AS float) AS Ore
FROM Z_TabCentriCosto
GO
-- Z_AnaDP (022_renvolin.sql) with the other columns of the SyriVio ZAnaDp entity: the employee selector (ucSelPerc)
-- of 008's forms reads the whole entity.
ALTER TABLE Z_AnaDP ADD [s41] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [O16] bit NULL
GO
ALTER TABLE Z_AnaDP ADD [n56] float NULL
GO
ALTER TABLE Z_AnaDP ADD [n57] float NULL
GO
ALTER TABLE Z_AnaDP ADD [n58] float NULL
GO
ALTER TABLE Z_AnaDP ADD [n59] float NULL
GO
ALTER TABLE Z_AnaDP ADD [s42] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s43] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s44] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s45] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s53] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s57] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s59] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s62] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s63] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s64] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s65] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s66] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s67] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [s68] nvarchar(100) NULL
GO
ALTER TABLE Z_AnaDP ADD [CofiOld] nvarchar(16) NULL
GO
ALTER TABLE Z_AnaDP ADD [O17] bit NULL
GO
ALTER TABLE Z_AnaDP ADD [O18] bit NULL
GO
