''' <summary>
''' Loads from table Z_ANFArretrati the rows for one CodErogante and one CodDipendente whose
''' PeriodoUniemens matches a given period, into the public list L_ANF_Arretrati. The constructor
''' creates the list, and each CaricaDati call empties and refills it, so a copy is needed to keep
''' results across calls. Failures are logged to Costanti_VarGlob.ListaErrori, not raised.
''' </summary>
Public Class cls_ANF_Arretrati
    Public Structure T_ANF_Arretrati
        Dim IDRiga As Integer
        Dim CodErogante As Integer
        Dim CodDipendente As Integer
        Dim Periodo As String
        Dim PeriodoUniemens As String               'Letto, ma non memorizzato sul DB
        Dim Importo As Double
        Dim IdentMotivoUtilizzoCausale As String
        Dim CodiceCausaleDebito As String
        Dim CodiceCausaleCredito As String
    End Structure

    Public L_ANF_Arretrati As List(Of T_ANF_Arretrati)

    Public Sub New()
        L_ANF_Arretrati = New List(Of T_ANF_Arretrati)
    End Sub

    Public Sub CaricaDati(CodErogante As Integer, CodDipendente As Integer, Periodo As String)
        Dim Tmp As T_ANF_Arretrati
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            ' SUBSTRING(PeriodoUniemens,4,7) keeps characters 4 to 10, so for '01/03/2024' Periodo
            ' must equal '03/2024'. Rows sort on characters 7-10, then 4-5, of Periodo:
            ' '15/03/2024' sorts on '2024', then '03', giving year-then-month order.
            StrSQL = "SELECT * FROM Z_ANFArretrati WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDipendente & " AND SUBSTRING(PeriodoUniemens,4,7) = '" & Replace(Periodo, "'", "''") & "'" & " ORDER BY SUBSTRING(Periodo,7,4), SUBSTRING(Periodo,4,2)"
            L_ANF_Arretrati.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobEro.CreateCommand())

            Do While (rsTB1.Read())
                Tmp.IDRiga = rsTB1("idriga")
                Tmp.CodErogante = rsTB1("CodErogante")
                Tmp.CodDipendente = APWUtility.Utilità.Nz(rsTB1("CodDipendente"), 0, True)
                Tmp.Periodo = APWUtility.Utilità.Nz(rsTB1("Periodo"), "", True)
                Tmp.PeriodoUniemens = Trim(APWUtility.Utilità.Nz(rsTB1("PeriodoUniemens"), "", True))
                Tmp.Importo = APWUtility.Utilità.Nz(rsTB1("Importo"), 0, True)
                Tmp.IdentMotivoUtilizzoCausale = Trim(APWUtility.Utilità.Nz(rsTB1("IdentMotivoUtilizzoCausale"), "", True))
                Tmp.CodiceCausaleDebito = Trim(APWUtility.Utilità.Nz(rsTB1("CodiceCausaleDebito"), "", True))
                Tmp.CodiceCausaleCredito = Trim(APWUtility.Utilità.Nz(rsTB1("CodiceCausaleCredito"), "", True))

                ' Tmp is a structure, so Add stores a copy, and reusing Tmp for the next row does
                ' not change earlier items.
                L_ANF_Arretrati.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati of cls_ANF_Arretrati")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub
End Class
