''' <summary>
''' Reads rows of the Output table in APWZalsaNix, matched on PiCf and Cofi, into L_ZalsaNix,
''' collects the distinct days they fall on into L_ZalsaNixDate, and sets their Pagato flag. The two
''' CaricaDati overloads select either by date range and Periodico or by Periodo, and they clear and
''' refill L_ZalsaNix only. CaricaDate clears and refills only L_ZalsaNixDate, so the two lists can
''' come from different filters. Errors are appended to Costanti_VarGlob.ListaErrori, tagged with
''' the method name, and are not raised.
''' </summary>
Public Class cls_ZalsaNix
    Public Structure T_ZalsaNix
        Dim ID As Integer
        Dim ISRC As String
        Dim CodiceFascia As Integer
        Dim ImponibileConvenzionale As Double
        Dim ContributoSalaIncisione As Double
        'DDMMYYYY
        Dim Data As String
        Dim Fascia As Integer
        Dim Periodo As String
        Dim DataInserimento As Date
        Dim PiCf As String
        Dim CoFi As String
        Dim Pagato As Boolean
        Dim Periodico As Boolean
    End Structure

    Public Structure T_ZalsaNixDate
        'DDMMYYYY
        Dim Data As String
    End Structure

    ''' <summary>
    ''' Holds the rows of the latest CaricaDati call; because T_ZalsaNix is a structure, the items
    ''' are copies.
    ''' </summary>
    Public L_ZalsaNix As List(Of T_ZalsaNix)
    Public L_ZalsaNixDate As List(Of T_ZalsaNixDate)

    Public Sub New()
        L_ZalsaNix = New List(Of T_ZalsaNix)
        L_ZalsaNixDate = New List(Of T_ZalsaNixDate)
    End Sub

    Public Sub CaricaDati(CFErogante As String, CFPercipiente As String, DInizio As String, DFine As String, Optional Periodico As Integer = 0)
        Dim Tmp As T_ZalsaNix
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            StrSQL = "SELECT * FROM APWZalsaNix..Output"
            StrSQL = StrSQL & " WHERE PiCf = '" & Replace(CFErogante, "'", "''") & "'"
            StrSQL = StrSQL & " AND Cofi = '" & Replace(CFPercipiente, "'", "''") & "'"
            ' The range is half-open: DInizio is included and DFine excluded. Consecutive calls,
            ' where DFine of one equals DInizio of the next, therefore never return the same row
            ' twice.
            StrSQL = StrSQL & " AND (Data >= '" & Replace(DInizio, "'", "''") & "' AND Data < '" & Replace(DFine, "'", "''") & "')"
            ' ISNULL maps a null Periodico to 0, so with the default Periodico = 0, rows with no
            ' value are included with the non-periodic ones.
            StrSQL = StrSQL & " AND ISNULL(Periodico, 0) = " & Periodico
            StrSQL = StrSQL & " ORDER BY Data"
            L_ZalsaNix.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                Tmp.ID = rsTB1("ID")
                Tmp.ISRC = APWUtility.Utilità.Nz(rsTB1("ISRC"), "", True)
                Tmp.CodiceFascia = APWUtility.Utilità.Nz(rsTB1("CodiceFascia"), 0, True)
                Tmp.ImponibileConvenzionale = APWUtility.Utilità.Nz(rsTB1("ImponibileConvenzionale"), 0, True)
                Tmp.ContributoSalaIncisione = APWUtility.Utilità.Nz(rsTB1("ContributoSalaIncisione"), 0, True)
                Tmp.Data = APWUtility.Utilità.Nz(rsTB1("Data"), "", True)
                Tmp.Fascia = APWUtility.Utilità.Nz(rsTB1("Fascia"), 0, True)
                Tmp.Periodo = APWUtility.Utilità.Nz(rsTB1("Periodo"), "", True)
                Tmp.DataInserimento = APWUtility.Utilità.Nz(rsTB1("DataInserimento"), "", True)
                Tmp.PiCf = APWUtility.Utilità.Nz(rsTB1("PiCf"), "", True)
                Tmp.CoFi = APWUtility.Utilità.Nz(rsTB1("CoFi"), "", True)
                Tmp.Pagato = APWUtility.Utilità.Nz(rsTB1("Pagato"), False, True)
                Tmp.Periodico = APWUtility.Utilità.Nz(rsTB1("Periodico"), False, True)

                L_ZalsaNix.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati_1 of cls_ZalsaNix")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Selects by exact Periodo instead of a date range. No Periodico filter and no ORDER BY are
    ''' applied, so the row order is whatever the server returns.
    ''' </summary>
    Public Sub CaricaDati(CFErogante As String, CFPercipiente As String, Periodo As String)
        Dim Tmp As T_ZalsaNix
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            StrSQL = "SELECT * FROM APWZalsaNix..Output" &
                            " WHERE PiCf = '" & Replace(CFErogante, "'", "''") & "'" &
                            " AND Cofi = '" & Replace(CFPercipiente, "'", "''") & "'" &
                            " AND Periodo = '" & Replace(Periodo, "'", "''") & "'"
            L_ZalsaNix.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                Tmp.ID = rsTB1("ID")
                Tmp.ISRC = APWUtility.Utilità.Nz(rsTB1("ISRC"), "", True)
                Tmp.CodiceFascia = APWUtility.Utilità.Nz(rsTB1("CodiceFascia"), 0, True)
                Tmp.ImponibileConvenzionale = APWUtility.Utilità.Nz(rsTB1("ImponibileConvenzionale"), 0, True)
                Tmp.ContributoSalaIncisione = APWUtility.Utilità.Nz(rsTB1("ContributoSalaIncisione"), 0, True)
                Tmp.Data = APWUtility.Utilità.Nz(rsTB1("Data"), "", True)
                Tmp.Fascia = APWUtility.Utilità.Nz(rsTB1("Fascia"), 0, True)
                Tmp.Periodo = APWUtility.Utilità.Nz(rsTB1("Periodo"), "", True)
                Tmp.DataInserimento = APWUtility.Utilità.Nz(rsTB1("DataInserimento"), "", True)
                Tmp.PiCf = APWUtility.Utilità.Nz(rsTB1("PiCf"), "", True)
                Tmp.CoFi = APWUtility.Utilità.Nz(rsTB1("CoFi"), "", True)
                Tmp.Pagato = APWUtility.Utilità.Nz(rsTB1("Pagato"), False, True)
                Tmp.Periodico = APWUtility.Utilità.Nz(rsTB1("Periodico"), False, True)

                L_ZalsaNix.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati_2 of cls_ZalsaNix")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub

    Public Sub CaricaDate(CFErogante As String, CFPercipiente As String, DInizio As String, DFine As String, Optional Periodico As Integer = 0)
        Dim Tmp As T_ZalsaNixDate
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            ' Data is shown in style 103 (dd/mm/yyyy) but sorted on style 112 (yyyymmdd).
            ' 05/02/2024 and 20/01/2024 sort as 20240205 and 20240120, putting January first,
            ' which sorting the dd/mm/yyyy text would not do. DISTINCT covers both columns, and
            ' both come from the same date, so each day appears once.
            StrSQL = "SELECT Distinct(convert(char(10), Data, 103)) as Data, convert(char(8), Data, 112) as DataOrd FROM APWZalsaNix..Output"
            StrSQL = StrSQL & " WHERE PiCf = '" & Replace(CFErogante, "'", "''") & "'"
            StrSQL = StrSQL & " AND Cofi = '" & Replace(CFPercipiente, "'", "''") & "'"
            ' Uses the same half-open range and Periodico rule as the first CaricaDati, so the
            ' days listed match the rows that call would load.
            StrSQL = StrSQL & " AND (Data >= '" & Replace(DInizio, "'", "''") & "' AND Data < '" & Replace(DFine, "'", "''") & "')"
            StrSQL = StrSQL & " AND ISNULL(Periodico, 0) = " & Periodico
            StrSQL = StrSQL & " ORDER BY DataOrd"
            L_ZalsaNixDate.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                Tmp.Data = APWUtility.Utilità.Nz(rsTB1("Data"), "", True)

                L_ZalsaNixDate.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDate of cls_ZalsaNix")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only T.ID is used: the database row with that ID is updated. T, and any copy held in
    ''' L_ZalsaNix, keep their old Pagato value until the data is loaded again.
    ''' </summary>
    Public Sub RegistraPagato(T As T_ZalsaNix, Pagato As Boolean)
        Try
            Dim StrSQL As String
            StrSQL = "UPDATE APWZalsaNix..Output SET "
            If Pagato Then
                StrSQL = StrSQL & "Pagato = 1 "
            Else
                StrSQL = StrSQL & "Pagato = 0 "
            End If
            StrSQL = StrSQL & " WHERE ID = " & T.ID
            mdlUtilDatabase.EseguiSQL(StrSQL, GlobGen.CreateCommand, False)
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in RegistraPagato of cls_ZalsaNix")
        End Try
    End Sub

End Class
