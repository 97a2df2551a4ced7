' Maps the causal code at the given index of CodiciCausali to the kind of identifier its usage
' reason needs, or returns an empty string when no case matches.
Imports System.ServiceProcess
Imports System.IO.Compression
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Data.SqlClient

Partial Module UniEMENS

    Public Function TipoIdentMotivoUtilizzo(index As Integer, Optional IdentMotivoUtilizzoCausale As String = "") As String
        Dim result As String = String.Empty
        Select Case CodiciCausali(index)
            Case "L050", "L062", "L320", "L321", "L322", "L323", "L324", "L325", "L326", "L327", "L328", "ELA2", "ELA3", _
                "L330", "L331", "L300", "L301", "L302", "L303", "L308", "L306", "L307", "0060", "ELM3"
                result = "CF_PERS_FIS"
            Case "ED23", "EG36", "EG48", "NC23", "NE23", "ERLI", "EADI", "ESFL", "DPMI"
                result = "DATA"
            Case "DESU"
                ' DESU gives DATA only when the UniEMENS period, as yyyyMM text, is at or after
                ' 202408; for example, 202407 leaves the result empty.
                If Format(sc_SisCalc.g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202408" Then result = "DATA"
            Case "ED25", "EDZE", "EG35", "ES35", "L577",
                    "ED26", "EDZS", "EG26", "EGZS", "EZE1", "ESTA"
                result = "PROTOCOLLO"
            Case "S127", "S129", "S211"
                result = "CF_PERS_GIU"
            Case "0058", "E777"
                ' For 0058 and E777, the first two characters of the optional argument choose the
                ' type; the default empty string or any other prefix leaves the result empty.
                Select Case Left(IdentMotivoUtilizzoCausale, 2)
                    Case "CM"
                        result = "PUC"
                    Case "PR"
                        result = "PROTOCOLLO"
                    Case "DT"
                        result = "DATA"
                End Select

        End Select

        Return result
    End Function
End Module
