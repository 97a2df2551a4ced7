-- The columns that the EF Core models map on tables that earlier files of this catalog create with fewer
-- columns (007 and 020 read whole entities; 005 writes D_Archiviazione's view flags). Runs after them (name order).
ALTER TABLE G_AnaErog ADD [CDP18] smallint NULL
GO
ALTER TABLE G_AnaErog ADD [s67] nvarchar(50) NULL
GO
ALTER TABLE G_AnaErog ADD [O15] bit NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num36] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num37] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num38] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num39] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num40] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num41] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num42] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num43] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num44] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num45] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num46] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num47] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num48] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num49] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num50] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num51] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num52] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num53] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num54] float NULL
GO
ALTER TABLE Z_AusMeseTab ADD [Num55] float NULL
GO
ALTER TABLE Z_TabFiliali ADD [Sein] nvarchar(30) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Tiat] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Csap] nvarchar(4) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Fila] nvarchar(17) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Dmqi] bit NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cois] nvarchar(10) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Csc1] nvarchar(5) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Coau] nvarchar(16) NULL
GO
ALTER TABLE Z_TabFiliali ADD [CCin] nvarchar(4) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Sias] nvarchar(1) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Gein] nvarchar(1) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Caim] nvarchar(3) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Csen] nvarchar(5) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Inpd] nvarchar(10) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cofr] nvarchar(16) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cclr] nvarchar(2) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Colr] nvarchar(30) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Nolr] nvarchar(30) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Selr] nvarchar(1) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Dnlr] nvarchar(10) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cnlr] nvarchar(40) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Pnlr] nvarchar(2) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Inlr] nvarchar(40) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Crlr] nvarchar(40) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cplr] nvarchar(5) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Prlr] nvarchar(2) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Telr] nvarchar(20) NULL
GO
ALTER TABLE Z_TabFiliali ADD [IndiUL] nvarchar(40) NULL
GO
ALTER TABLE Z_TabFiliali ADD [CoapUL] nvarchar(5) NULL
GO
ALTER TABLE Z_TabFiliali ADD [ComuUL] nvarchar(40) NULL
GO
ALTER TABLE Z_TabFiliali ADD [ProvUL] nvarchar(2) NULL
GO
ALTER TABLE Z_TabFiliali ADD [CComUL] nvarchar(4) NULL
GO
ALTER TABLE Z_TabFiliali ADD [nTelUL] nvarchar(20) NULL
GO
ALTER TABLE Z_TabFiliali ADD [nFaxUL] nvarchar(20) NULL
GO
ALTER TABLE Z_TabFiliali ADD [emaiUL] nvarchar(35) NULL
GO
ALTER TABLE Z_TabFiliali ADD [boll] nvarchar(255) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s40] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s48] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s49] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s50] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Vadf] nvarchar(10) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cods] nvarchar(10) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Chac] nvarchar(5) NULL
GO
ALTER TABLE Z_TabFiliali ADD [Chpe] nvarchar(255) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s58] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s59] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s60] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s61] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s62] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s63] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s64] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [s65] nvarchar(50) NULL
GO
ALTER TABLE Z_TabFiliali ADD [EscludiDaMediaOcc] int NULL
GO
ALTER TABLE Z_TabFiliali ADD [SantoPatrono] nvarchar(10) NULL
GO
ALTER TABLE Z_TabFiliali ADD [CausSantoPatrono] int NULL
GO
ALTER TABLE Z_TabFiliali ADD [Cois2022] nvarchar(10) NULL
GO
ALTER TABLE Z_TabCentriCosto ADD [Turni] bit NULL
GO
ALTER TABLE Z_TabCentriCosto ADD [CFCoobb] nvarchar(100) NULL
GO
ALTER TABLE Z_TabCentriCosto ADD [GestisciOre] int NULL
GO
ALTER TABLE Z_SCaRi ADD [Nota] nvarchar(50) NULL
GO
ALTER TABLE Z_TabCatDati ADD [Protetta] bit NULL
GO
ALTER TABLE Z_TabMansioni ADD [COD_Livello] nvarchar(6) NULL
GO
ALTER TABLE Z_TabSerDati ADD [Deco] nvarchar(25) NULL
GO
ALTER TABLE Z_TabDate ADD [Descri] nvarchar(25) NULL
GO
ALTER TABLE Z_TabCIG ADD [CodCausAdd] nvarchar(4) NULL
GO
ALTER TABLE Z_TabIRPEF ADD [Desc] nvarchar(30) NULL
GO
ALTER TABLE P_TabCauPre ADD [Decrementa] int NULL
GO
ALTER TABLE Z_AnaFami ADD [C4] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [CFis] nvarchar(16) NULL
GO
ALTER TABLE Z_TabMalattia ADD [Qualifica] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [CoNo] nvarchar(60) NULL
GO
ALTER TABLE Z_TabMalattia ADD [CodEvento] smallint NULL
GO
ALTER TABLE Z_TabMalattia ADD [TipoEvento] smallint NULL
GO
ALTER TABLE Z_TabMalattia ADD [FineEvento] smallint NULL
GO
ALTER TABLE Z_TabMalattia ADD [FamCar] bit NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT01] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT02] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT03] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT04] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT05] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT06] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT07] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT08] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT09] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT10] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT11] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT12] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT13] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT14] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT15] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT16] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT17] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT18] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT19] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT20] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT21] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT22] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT23] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT24] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT25] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT26] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT27] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT28] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT29] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT30] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT31] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT32] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT33] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT34] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT35] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT36] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT37] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT38] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT39] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT40] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT41] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT42] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT43] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT44] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT45] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT46] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT47] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT48] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT49] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT50] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT51] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT52] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT53] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT54] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT55] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT56] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT57] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT58] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT59] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [DT60] nvarchar(10) NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND01] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND02] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND03] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND04] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND05] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND06] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND07] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND08] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND09] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND10] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND11] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND12] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND13] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND14] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND15] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND16] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND17] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND18] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND19] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND20] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND21] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND22] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND23] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND24] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND25] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND26] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND27] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND28] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND29] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND30] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND31] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND33] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND34] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND35] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND36] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND37] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND38] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND39] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND40] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND41] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND42] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND43] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND44] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND45] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND46] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND47] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND48] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND49] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND50] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND51] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND52] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND53] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND54] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND55] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND56] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND57] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND58] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND59] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND60] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN01] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN02] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN03] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN04] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN05] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN06] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN07] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN08] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN09] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN10] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN11] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN12] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN13] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN14] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN15] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN16] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN17] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN18] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN19] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN20] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN21] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN22] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN23] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN24] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN25] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN26] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN27] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN28] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN29] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN30] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN31] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN32] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN33] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN34] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN35] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN36] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN37] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN38] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN39] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TN40] int NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX01] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX02] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX03] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX04] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX05] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX06] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX07] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX08] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX09] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX10] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX11] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX12] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX13] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX14] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX15] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX16] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX17] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX18] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX19] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [TX20] nvarchar(25) NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL01] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL02] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL03] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL04] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL05] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL06] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL07] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL08] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL09] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL10] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL11] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL12] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL13] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL14] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL15] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL16] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL17] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL18] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL19] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [AL20] real NULL
GO
ALTER TABLE Z_TabMalattia ADD [Annotazioni] nvarchar(1000) NULL
GO
ALTER TABLE Z_TabMalattia ADD [Ricalcola] bit NULL
GO
ALTER TABLE Z_TabMalattia ADD [ND61] float NULL
GO
ALTER TABLE Z_TabMalattia ADD [ScaricoDati] bit NULL
GO
