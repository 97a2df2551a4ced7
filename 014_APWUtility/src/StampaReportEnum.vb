'***********************************************************************************************
'   File di enumerazione totale dei report utilizzati nelle varie stampe della procedura
'***********************************************************************************************
Public Class StampaReportEnum
    ''' <summary>
    ''' Values are implicit: they start at 0 and rise by one per member, so ErogantiImpostaSost is
    ''' 2. Inserting or reordering a member changes every later value, which matters wherever these
    ''' numbers are stored or compared.
    ''' </summary>
    Public Enum EReport
        ''' <summary>
        ''' As value 0, Nessuno is also what an unassigned EReport variable holds.
        ''' </summary>
        Nessuno
        ErogantiElenco
        ErogantiImpostaSost
        PercipientiAnagrafica1
        PercipientiAnagrafica2
        PercipientiAddComunali
        PercipientiUltimaElaboraz
        PercipientiAnagStorico
        PercipientiAnomalie
        INAIL1031Mod
        INAIL1031Riep
        RiepStoricoENPALS
        RiepStoricoENPALS2
        ErroriElaborazione
        ErroriDuplicazione
        ErroriExpPresenzeEnpals
        TabellaIRE
        TabellaIRETFR
        TabellaMansioni
        ProspettoTFR
        ProspettoTFRDa2017
        CertifTrattenutePrevidenziali
        CertifTrattenutePrevidenzialiMens
        ENPALSLettera
        ENPALSLettera2
        ENPALSLiberatoria
        ENPALSLibroMatricola
        ENPALSStampaIscr2
        ENPALSStampa2
        ENPALSDichiarazione
        SFRS
        CausaliPresenze
        RiepilogoAusiliariaMese
    End Enum

    ''' <summary>
    ''' Implicit values are Nessuno 0, Alfabetico 1 and PerCodice 2.
    ''' </summary>
    Public Enum EOrdinamento
        Nessuno
        Alfabetico
        PerCodice
    End Enum
End Class
