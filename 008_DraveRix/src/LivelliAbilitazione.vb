''' <summary>
''' Decides whether a user's integer permission level grants a feature, reading the level as a bit
''' mask of the c_Livelli flags.
''' </summary>
Public Class LivelliAbilitazione
    ''' <summary>
    ''' True when any bit of Funzione is also set in LivelloUtente: level 5 (1 Or 4) with Funzione 4
    ''' gives 4, so True; Funzione 2 gives 0, so False; Funzione 0 is always False.
    ''' </summary>
    Public Shared Function LivelloAbilitato(ByVal LivelloUtente As Integer, ByVal Funzione As Integer) As Boolean
        Return ((LivelloUtente And Funzione) <> 0)
    End Function

    ''' <summary>
    ''' Each member is a distinct power of two, so levels combine with Or without overlapping.
    ''' </summary>
    Enum c_Livelli
        livRegEveSL = 1
        livRegEveCC = 2
        livGestUten = 4
        livDisabEla = 8
        livDisabExp = 16
        livDisabPrn = 32
        livdisabopz = 64
        livAbAggPsE = 128
        livAbModAna = 256
        livAdminist = 512
        livDisabGesErog = 1024
        livModificaFileArch = 2048
        livDisabUfficiale = 4096
        livGestioneErog = 8192
        livDisabSistCalc = 16384
        livUtenteGestPres = 32768
        livDisabStoricoCorrente = 65536
        livDisabCUD770 = 131072
        livDisabStoricoCUD = 262144
        livDisabStoricoTMP = 524288
        livDisabArchiviazione = 1048576
        livDisabColl = 2097152
        livDisabMatr = 4194304
        livDisabProd = 8388608
        livUtenteCertificazioni = 16777216
        livDisabTabulatiPers = 33554432
        livDisabOperazioniArchivi = 67108864
        livAdminGF = 134217728
        livDisabGF = 268435456
        livDisabZalsaNix = 536870912
        livControlloDocID = 1073741824
    End Enum
End Class
