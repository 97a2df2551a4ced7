''' <summary>
''' Two enumerations, each starting with none, naming data formats and character filters.
''' </summary>
Public Enum DataParse
    none
    CodiceFiscale_Piva
    IBAN
    Email
    CapItalia
    CapSvizzera
    Provincia
End Enum

Public Enum TipoFiltro
    none
    soloNumeri
    soloCaratteri
End Enum
