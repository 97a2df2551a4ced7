' Calls a revisions web service and copies fields from the first row of its "Versioni" table into
' a module-level string array. Callers receive that array.
Imports Microsoft.VisualBasic
Module mdlUtility
    Public Const CodiceControllo As String = "<CODICE_CONTROLLO>"
    Public Const ChiavePrivataSHA As String = "<CHIAVE_PRIVATA_SHA>"

    '-------- MODIFICHE FATTURAZIONE -------
    Public SRevisioni(10) As String
    ''' <summary>
    ''' Each call overwrites and returns the same shared array. Slots 3 and 5 to 8 are not written
    ''' here and keep earlier contents. An empty "Versioni" table makes Rows(0) throw.
    ''' </summary>
    Function Revisioni(stringa As String) As String()
        Dim Service As New WSRevisioni1.Service
        Dim dati As DataSet

        dati = Service.GetRevisioni(stringa)

        SRevisioni(0) = dati.Tables("Versioni").Rows(0).Item("Versione").ToString
        SRevisioni(1) = dati.Tables("Versioni").Rows(0).Item("Descrizione").ToString
        SRevisioni(2) = dati.Tables("Versioni").Rows(0).Item("VErog").ToString
        SRevisioni(4) = dati.Tables("Versioni").Rows(0).Item("FErog").ToString
        SRevisioni(9) = dati.Tables("Versioni").Rows(0).Item("Controllo").ToString
        SRevisioni(10) = dati.Tables("Versioni").Rows(0).Item("Valido").ToString
        Return SRevisioni
    End Function
    '  fine modifiche fatturazione

End Module
