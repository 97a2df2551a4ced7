-- 024_FeniceUCCore: the APWGEN lookup tables its combos read (ucListaNazioni, ucListaAssObbGla, ucListaCausaCong,
-- ucListaCodAttGla, ucListaCodAttUniEMENS, ucListaCodCert, ucListaLivelliIstruzione, ucListaQualificheProfessionali,
-- ucListaStatiCivili, ucListaTipoAutorizzazione, ucListaTipoRapporto, ucComboBox) and clsCampiDP's T_CampiDP;
-- columns as the EvmeLin model maps them.
CREATE TABLE CO_NAZIONI (
    [Cod_Cittadinanza] nvarchar(10) NOT NULL,
    [Cod_MF] nvarchar(4) NULL,
    [Des_Nazione] nvarchar(50) NULL,
    [Des_Nazionalità] nvarchar(50) NULL,
    [FLG_UE] nvarchar(1) NULL,
    [Cod770] nvarchar(50) NULL,
    PRIMARY KEY ([Cod_Cittadinanza])
)
GO
CREATE TABLE T_TabGlaAssObb (
    [Codice] nvarchar(3) NOT NULL,
    [Descri] nvarchar(255) NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE T_TabCausaCong (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE T_TabGlaCodAtt (
    [Codice] nvarchar(2) NOT NULL,
    [Descri] nvarchar(255) NULL,
    [ID] int NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE T_TabEmensCodAtt (
    [Codice] nvarchar(2) NOT NULL,
    [Descri] nvarchar(255) NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE T_TabEmensCodCert (
    [Codice] nvarchar(3) NOT NULL,
    [Descri] nvarchar(255) NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE CO_LIVELLOSTUDIO (
    [IDLivello] int NOT NULL,
    [Des_Livello] nvarchar(255) NULL,
    PRIMARY KEY ([IDLivello])
)
GO
CREATE TABLE T_TabQualificaProfessionale (
    [Codice] nvarchar(255) NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    [DataInizio] nvarchar(10) NULL,
    [DataFine] nvarchar(10) NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE T_TabStatoCivile (
    [Codice] int NOT NULL,
    [Descrizione] nvarchar(30) NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE CO_TIPO_AUTORIZZAZIONE (
    [ID_PERMESSO_SOGGIORNO] nvarchar(1) NOT NULL,
    [TIPO_PERMESSO_SOGGIORNO] nvarchar(50) NOT NULL,
    PRIMARY KEY ([ID_PERMESSO_SOGGIORNO])
)
GO
CREATE TABLE T_TabEmensTipoRapp (
    [Codice] nvarchar(50) NOT NULL,
    [Descri] nvarchar(255) NULL,
    [ID] int NULL,
    PRIMARY KEY ([Codice])
)
GO
CREATE TABLE T_VociComboBox (
    [ID] int IDENTITY(1,1) NOT NULL,
    [Oggetto] nvarchar(255) NULL,
    [Valore] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [Annotazioni] nvarchar(255) NULL,
    PRIMARY KEY ([ID])
)
GO
CREATE TABLE T_CampiDP (
    [IDDP] int NOT NULL,
    [Deco] nvarchar(50) NULL,
    [Campo] nvarchar(15) NULL,
    [Tipo] nvarchar(2) NULL,
    [Lung] smallint NULL,
    [Note] nvarchar(255) NULL,
    [DisattivaSelettivo] bit NULL,
    PRIMARY KEY ([IDDP])
)
GO
