' The table adapters of DataSet1 that the pickers fill (their designer code is lost): the comuni of
' CO_Anagrafica, the employers by code and by name, the CU recipients of MOD_CU, the certified
' recipients of C_Anagrafica and the duplication schemes of Z_TabDupliche. Each list starts with a
' blank row where the pickers offer "no choice".
Imports System.Data.SqlClient

Namespace DataSet1TableAdapters

    ''' <summary>
    ''' The first SELECT supplies the blank row and UNION ALL keeps it. The ORDER BY Comune applies
    ''' to the whole union, so the blank row is sorted with the others by its empty Comune, which in
    ''' ascending order comes before non-empty names.
    ''' </summary>
    Public Class ComuniTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataSet1.ComuniDataTable) As Integer
            Return Riempi(dataTable, "SELECT '' AS Codice, '' AS Comune, '' AS Provincia, '' AS CAP, '' AS Comune1, '' AS Comune2, '' AS Prov1" &
                " UNION ALL SELECT Codice, Comune, Provincia, CAP, Comune1, Comune2, Prov1 FROM CO_Anagrafica ORDER BY Comune")
        End Function
    End Class

    Public Class G_AnaErogNumTableAdapter
        Inherits TableAdapterBase

        Public Function FillNumerica(ByVal dataTable As DataSet1.G_AnaErogNumDataTable) As Integer
            ' REPLICATE pads the code to three digits. For example, 7 has LEN 1, so two zeros are
            ' prepended, giving '007'. CodErogante stays alongside as the numeric value.
            Return Riempi(dataTable, "SELECT REPLICATE('0', 3 - LEN(CAST(CodErogante AS nvarchar))) + CAST(CodErogante AS nvarchar) AS CodEro, CodErogante" &
                " FROM G_AnaErog ORDER BY CodErogante")
        End Function
    End Class

    Public Class G_AnaErogAlfaTableAdapter
        Inherits TableAdapterBase

        Public Function FillAlfabetico(ByVal dataTable As DataSet1.G_AnaErogAlfaDataTable) As Integer
            ' "name - 007": IoSelErog takes the code from the last three characters
            Return Riempi(dataTable, "SELECT ISNULL(Debr, '') + ' - ' + REPLICATE('0', 3 - LEN(CAST(CodErogante AS nvarchar))) + CAST(CodErogante AS nvarchar) AS Debr, CodErogante" &
                " FROM G_AnaErog ORDER BY Debr, CodErogante")
        End Function
    End Class

    Public Class MOD_CUTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' This is the shared tail of both queries. It ends in "ORDER BY " so each caller appends
        ''' its own sort column. The parameters and DISTINCT touch only the second branch of the
        ''' union, while the ORDER BY sorts the whole union.
        ''' </summary>
        Private Const Filtro As String = " FROM MOD_CU WHERE Anno = @Anno AND CodErogante = @CodErogante AND Campo = @Campo AND Modulo = 1 ORDER BY "

        ''' <summary>
        ''' The label C is "Valore - CodFisc" and rows are sorted by Valore. With SQL Server's
        ''' default setting, a NULL Valore or CodFisc leaves C NULL, because + with a NULL string
        ''' yields NULL.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataSet1.MOD_CUDataTable, ByVal Anno As Integer, ByVal CodErogante As Integer, ByVal Campo As String) As Integer
            Return Riempi(dataTable, "SELECT '' AS Valore, '' AS CodFisc, '' AS C UNION ALL SELECT DISTINCT Valore, CodFisc, Valore + ' - ' + CodFisc AS C" & Filtro & "Valore",
                New SqlParameter("@Anno", Anno), New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@Campo", Campo))
        End Function

        ''' <summary>
        ''' This is the same list as Fill with the label turned round to "CodFisc - Valore" and
        ''' sorted by CodFisc.
        ''' </summary>
        Public Function FillCofi(ByVal dataTable As DataSet1.MOD_CUDataTable, ByVal Anno As Integer, ByVal CodErogante As Integer, ByVal Campo As String) As Integer
            Return Riempi(dataTable, "SELECT '' AS Valore, '' AS CodFisc, '' AS C UNION ALL SELECT DISTINCT Valore, CodFisc, CodFisc + ' - ' + Valore AS C" & Filtro & "CodFisc",
                New SqlParameter("@Anno", Anno), New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@Campo", Campo))
        End Function
    End Class

    Public Class C_AnagraficaTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The names given in this blank row name the columns of the whole union. The second
        ''' SELECT's unnamed expressions therefore land in CodDip, Cono, Cofi and CogNom by
        ''' position.
        ''' </summary>
        Private Const Vuota As String = "SELECT 0 AS IDPercipiente, '' AS CodDip, '' AS Cono, '' AS Cofi, '' AS CogNom UNION ALL "
        ''' <summary>
        ''' This pads the ID to five digits, so 42 becomes '00042'.
        ''' </summary>
        Private Const Codice As String = "REPLICATE('0', 5 - LEN(CAST(IDPercipiente AS nvarchar))) + CAST(IDPercipiente AS nvarchar)"
        Private Const Nome As String = "ISNULL(LA2, '') + ' ' + ISNULL(LA3, '')"

        ''' <summary>
        ''' Cono is "name - code", for example "LA2 LA3 - 00042", and ORDER BY Cono sorts by name.
        ''' </summary>
        Public Function FillAlfabetico(ByVal dataTable As DataSet1.C_AnagraficaDataTable) As Integer
            Return Riempi(dataTable, Vuota & "SELECT IDPercipiente, " & Codice & ", " & Nome & " + ' - ' + " & Codice & ", ISNULL(LA1, ''), " & Nome & " FROM C_Anagrafica ORDER BY Cono")
        End Function

        Public Function FillNumerico(ByVal dataTable As DataSet1.C_AnagraficaDataTable) As Integer
            ' Here Cono is "code - name" and rows follow IDPercipiente.
            Return Riempi(dataTable, Vuota & "SELECT IDPercipiente, " & Codice & ", " & Codice & " + ' - ' + " & Nome & ", ISNULL(LA1, ''), " & Nome & " FROM C_Anagrafica ORDER BY IDPercipiente")
        End Function

        Public Function FillCofi(ByVal dataTable As DataSet1.C_AnagraficaDataTable) As Integer
            ' Cono starts with LA1, so ORDER BY Cono sorts by LA1. The Cofi column holds LA1 as
            ' well.
            Return Riempi(dataTable, Vuota & "SELECT IDPercipiente, " & Codice & ", ISNULL(LA1, '') + ' - ' + " & Codice & ", ISNULL(LA1, ''), " & Nome & " FROM C_Anagrafica ORDER BY Cono")
        End Function
    End Class

    Public Class Z_TabDuplicheTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataSet1.Z_TabDuplicheDataTable, ByVal CodErogante As Integer) As Integer
            ' There is no blank row here. The label is "ID - Descrizione", and a NULL Descrizione
            ' gives "5 - ".
            Return Riempi(dataTable, "SELECT ID, Versione, Descrizione, CAST(ID AS nvarchar) + ' - ' + ISNULL(Descrizione, '') AS T FROM Z_TabDupliche" &
                " WHERE CodErogante = @CodErogante ORDER BY ID", New SqlParameter("@CodErogante", CodErogante))
        End Function
    End Class

End Namespace
