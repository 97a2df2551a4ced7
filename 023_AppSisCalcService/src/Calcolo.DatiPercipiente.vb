Partial Module Calcolo

    ''' <summary>
    ''' Which data of the employee CaricaDPGen loads (its TipoArch): the input data (the _Per tables) for
    ''' a calculation, the processed data (the _Ela tables) for the monthly closing.
    ''' </summary>
    Public Enum DatiPercipienteResponse
        NoChiusura = 0
        Chiusura = 1
    End Enum

End Module
