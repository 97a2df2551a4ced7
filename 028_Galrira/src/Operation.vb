' Opens and manages two SQL Server connections and offers helpers for querying them and searching
' the results. startConnection must run first: it opens GlobGen on APWGEN, reads the user's
' working database name from it, then opens GlobEro on that database, and the other routines use
' these two shared connections and connection strings. The Extraction functions turn a query
' result into a two-dimensional string table, which the trova functions then scan. Most routines
' catch their own errors, show a message box and return a default value rather than throwing.
Imports System.Data.SqlClient
Module Operation
    Function Nz(ByVal valore As Object, Optional predefinito As Object = "") As Object
        ' Both Nothing and DBNull fall back to predefinito, which defaults to "".
        If Not IsNothing(valore) And valore IsNot DBNull.Value Then
            Return valore
        Else
            Return predefinito
        End If
    End Function
    Public Sub startConnection()
        Try
            Dim rs As SqlDataReader = Nothing
            ' GetSetting reads the server name from the Visual Basic registry settings area, with
            ' "" if it is missing; both connection strings below reuse it through GlobU.svr.
            GlobU.svr = GetSetting("ALAPAGPLUS", "Settings", "Server", "")
            GlobConnStringGen = "Data Source=" & GlobU.svr & ";"
            GlobConnStringGen = GlobConnStringGen & "Initial Catalog=APWGEN" & ";"
            GlobConnStringGen = GlobConnStringGen & "User ID=" & GlobUID & ";"
            GlobConnStringGen = GlobConnStringGen & "Password=" & GlobPWD & ";"
            GlobGen = New SqlConnection(GlobConnStringGen)
            GlobGen.Open()
            ' An IDUtente of 0 skips the lookup and uses APWCORRENTE. Otherwise ISNULL supplies
            ' APWCORRENTE when the user's DBLavoro is null, and if no user row exists DBLav keeps
            ' the value it already had.
            If GlobU.IDUtente = 0 Then
                GlobU.DBLav = "APWCORRENTE"
            Else
                ' This query runs on GlobGen, so GlobGen must be opened above before it.
                EseguiSQLRS("SELECT ISNULL(DBLavoro, 'APWCORRENTE') FROM A_Utenti WHERE IDUtente = " & GlobU.IDUtente, rs, GlobGen)
                If rs.Read Then
                    GlobU.DBLav = rs(0).ToString
                End If
                ' The reader is closed before GlobEro is opened.
                rs.Close()
            End If
            GlobConnString = "Data Source=" & GlobU.svr & ";"
            GlobConnString = GlobConnString & "Initial Catalog=" & GlobU.DBLav & ";"
            GlobConnString = GlobConnString & "User ID=" & GlobUID & ";"
            GlobConnString = GlobConnString & "Password=" & GlobPWD & ";"
            GlobEro = New SqlConnection(GlobConnString)
            GlobEro.Open()
        Catch ex As Exception
            ' The error is shown and then rethrown, so the caller still sees the failure.
            MsgBox(ex.ToString + " - Impossibile stabilire una connessione")
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns the reader through the ByRef rs. On an error only a message is shown and rs keeps
    ''' the value it was passed, which is Nothing for the callers in this file.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader, ByVal cn As SqlConnection)
        Try
            Dim cmd As SqlCommand = cn.CreateCommand
            cmd.CommandText = stSQL
            rs = cmd.ExecuteReader
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Function compressioneIstruzioni() As Boolean
        Dim rs As SqlDataReader = Nothing
        Try
            ' ISNULL maps a null Valore to 0, and 0 converts to False below.
            Call EseguiSQLRS("SELECT ISNULL(Valore, 0) as Ris FROM A_TBConf WHERE Chiave = 'compressioneIst' AND IDUtente = " & GlobU.IDUtente, rs, GlobGen)
            If rs.HasRows Then
                rs.Read()
                ' The value is converted implicitly to Boolean. If there is no row, or if an
                ' exception skips the assignment, the function returns False.
                compressioneIstruzioni = rs("Ris")
            Else
                compressioneIstruzioni = False
            End If
            rs.Close()
        Catch ex As Exception
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            MsgBox("compressioneIstruzioni - Operation.vb - " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' The query runs twice on GlobGen. The first pass only counts rows so the array can be sized,
    ''' and the second fills it. An empty result gives an array with zero rows, and an error gives
    ''' Nothing, so callers must check for Nothing.
    ''' </summary>
    Public Function ExtractionDBGen(ByVal stSQL_CODE As String) As Object(,)
        Dim stSQL As String = stSQL_CODE
        ConnectionOpenDBGen()
        Try
            Dim ris As SqlCommand = New SqlCommand(stSQL, GlobGen)
            Dim reader As SqlDataReader = ris.ExecuteReader(CommandBehavior.Default)
            Dim z As Short
            Dim ncol As Integer = reader.FieldCount - 1
            Dim nrow As Integer
            While reader.Read()
                nrow = nrow + 1
            End While
            ' Dimensions are upper bounds, so nrow rows by ncol+1 columns. With nrow = 0 the bound
            ' is -1, which gives zero rows.
            Dim risultati(nrow - 1, ncol) As Object
            reader.Close()
            Dim reader1 As SqlDataReader = ris.ExecuteReader(CommandBehavior.Default)
            Dim rec As Long = 0
            While reader1.Read
                For z = 0 To ncol
                    ' Every cell is stored as a string. Single quotes are then doubled and commas
                    ' become dots, so l'a,b is stored as l''a.b.
                    risultati(rec, z) = reader1.GetValue(z).ToString
                    If risultati(rec, z).IndexOf("'") > -1 Then risultati(rec, z) = Replace(risultati(rec, z), "'", "''")
                    If risultati(rec, z).IndexOf(",") > -1 Then risultati(rec, z) = Replace(risultati(rec, z), ",", ".")
                Next
                rec = rec + 1
            End While
            reader1.Close()
            Return risultati
        Catch ex As Exception
            MsgBox(ex.Message + " - in ExtractionDBGen", MsgBoxStyle.Exclamation)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Works the same way as ExtractionDBGen, but on GlobEro, the user's working database.
    ''' </summary>
    Public Function ExtractionDB(ByVal stSQL_CODE As String) As Object(,)
        Dim stSQL As String = stSQL_CODE
        ConnectionOpenDB()
        Try
            Dim ris As SqlCommand = New SqlCommand(stSQL, GlobEro)
            Dim reader As SqlDataReader = ris.ExecuteReader(CommandBehavior.Default)
            Dim z As Short
            Dim ncol As Integer = reader.FieldCount - 1
            Dim nrow As Integer
            While reader.Read()
                nrow = nrow + 1
            End While
            Dim risultati(nrow - 1, ncol) As Object
            reader.Close()
            Dim reader1 As SqlDataReader = ris.ExecuteReader(CommandBehavior.Default)
            Dim rec As Long = 0
            While reader1.Read
                For z = 0 To ncol
                    risultati(rec, z) = reader1.GetValue(z).ToString
                    If risultati(rec, z).IndexOf("'") > -1 Then risultati(rec, z) = Replace(risultati(rec, z), "'", "''")
                    If risultati(rec, z).IndexOf(",") > -1 Then risultati(rec, z) = Replace(risultati(rec, z), ",", ".")
                Next
                rec = rec + 1
            End While
            reader1.Close()
            Return risultati
        Catch ex As Exception
            MsgBox(ex.Message + " - in ExtractionDB", MsgBoxStyle.Exclamation)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reopens GlobGen only when it is not already open, so repeated calls do no harm. On failure
    ''' it only shows a message.
    ''' </summary>
    Public Sub ConnectionOpenDBGen()
        Try
            If GlobGen.State <> ConnectionState.Open Then GlobGen.Open()
        Catch ex As Exception
            MsgBox(ex.Message + " - in ConnectionOpenDBGen", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Closes GlobGen only when it is not already closed. On failure it only shows a message.
    ''' </summary>
    Public Sub ConnectionCloseDBGen()
        Try
            If GlobGen.State <> ConnectionState.Closed Then
                GlobGen.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message + " - in ConnectionCloseDBGen", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Same as ConnectionOpenDBGen, but for GlobEro.
    ''' </summary>
    Public Sub ConnectionOpenDB()
        Try
            If GlobEro.State <> ConnectionState.Open Then GlobEro.Open()
        Catch ex As Exception
            MsgBox(ex.Message + " - in ConnectionOpenDB", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Same as ConnectionCloseDBGen, but for GlobEro.
    ''' </summary>
    Public Sub ConnectionCloseDB()
        Try
            If GlobEro.State <> ConnectionState.Closed Then
                GlobEro.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message + " - in ConnectionCloseDB", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' With True, rebuilds GlobConnString from the current server, working database and
    ''' credentials, then opens and returns a new connection. With False, it closes cn1 if it is
    ''' open and returns an unopened connection built from GlobConnString.
    ''' </summary>
    Public Function GetSQLcn(ByVal ApriChiudi As Boolean, Optional cn1 As SqlConnection = Nothing) As SqlConnection
        Dim Ap As Boolean = True
        Dim ri As SqlConnection = New SqlConnection(GlobConnString)

        Select Case ApriChiudi
            Case True
                If Ap Then
                    Try
                        GlobConnString = "Data Source=" & GlobU.svr & ";"
                        GlobConnString = GlobConnString & "Initial Catalog=" & GlobU.DBLav & ";"
                        GlobConnString = GlobConnString & "User ID=" & GlobUID & ";"
                        GlobConnString = GlobConnString & "Password=" & GlobPWD & ";"
                        ri = New SqlConnection(GlobConnString)
                        ri.Open()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "sub GETSQLCN")
                    End Try
                End If
            Case False
                ' cn1 is passed ByVal, so setting it to Nothing on the next line changes only the
                ' local copy and not the caller's variable.
                If cn1.State = ConnectionState.Open Then cn1.Close()
                cn1 = Nothing
        End Select

        Return ri
    End Function
    ''' <summary>
    ''' The command must already have an open connection. Log only changes the wording of the error
    ''' message. The result is True on success and False after any exception.
    ''' </summary>
    Public Function EseguiSQLNew(ByVal stSQL As String, ByVal command As SqlCommand, Optional Log As Boolean = False) As Boolean
        Dim ris As Boolean
        Try
            command.CommandText = stSQL
            command.ExecuteNonQuery()
            ris = True
        Catch ex As Exception
            If Log = True Then
                MsgBox(ex.Message & " in EseguiSQLNew in mdlUtilDatabase")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "mdlUtilDatabase - EseguiSQLNew")
            End If
            ris = False
        End Try
        Return ris
    End Function
    ''' <summary>
    ''' Compares cells with late-bound equality and returns the row index of the first match. If no
    ''' row matches, the function result stays at its default of 0.
    ''' </summary>
    Public Function trovaIndice(ByVal tabella(,) As Object, ByVal valore As Integer, ByVal colonna As Integer) As Integer
        Dim i As Integer
        For i = 0 To tabella.GetLength(0) - 1
            If tabella(i, colonna) = valore Then
                trovaIndice = i
                Exit For
            End If
        Next
    End Function
    Public Function trovaValore(ByVal tabella(,) As Object, ByVal valore As Integer, ByVal colonnaValore As Integer) As String
        Dim i As Integer
        For i = 0 To tabella.GetLength(0) - 1
            Dim j As Integer
            ' Rank is 2 for a two-dimensional array, so this loop compares columns 0, 1 and 2 of
            ' each row as strings. The result is the colonnaValore cell of the first matching row,
            ' or "" if nothing matches.
            For j = 0 To tabella.Rank
                If tabella(i, j).ToString = valore.ToString Then
                    trovaValore = tabella(i, colonnaValore)
                    Exit Function
                End If
            Next
        Next
        trovaValore = ""
    End Function
    ''' <summary>
    ''' Matches only the colonnaValore column and returns the colonnaRisultato cell of the first
    ''' matching row. If no row matches, the String result stays Nothing.
    ''' </summary>
    Public Function trovaValore(ByVal tabella(,) As Object, ByVal valore As Integer, ByVal colonnaValore As Integer, ByVal colonnaRisultato As Integer) As String
        Dim i As Integer
        For i = 0 To tabella.GetLength(0) - 1
            If tabella(i, colonnaValore) = valore Then
                trovaValore = tabella(i, colonnaRisultato)
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Uses fixed columns: rows are matched on column 1 and column 2, and column 3 of the first
    ''' match is returned. If there is no match the result is "".
    ''' </summary>
    Public Function trovaInTSDa(ByVal tabella(,) As Object, ByVal valoreRi As Integer, ByVal valoreDA As Integer) As String
        Dim i As Integer
        For i = 0 To tabella.GetLength(0) - 1
            If tabella(i, 1) = valoreRi AndAlso tabella(i, 2) = valoreDA Then
                trovaInTSDa = tabella(i, 3)
                Exit Function
            End If
        Next
        trovaInTSDa = ""
    End Function
    ''' <summary>
    ''' Joins the parts without checking them. For example creaQuery("T", "a,b", "x=1") gives SELECT
    ''' a,b FROM T WHERE x=1, and an empty condizioni leaves out WHERE.
    ''' </summary>
    Public Function creaQuery(ByVal tabella As String, ByVal campo As String, Optional ByVal condizioni As String = "") As String
        Dim sql As String = ""
        sql = "SELECT " & campo
        sql = sql + " FROM " & tabella
        If condizioni <> "" Then
            sql = sql + " WHERE " & condizioni
        End If
        Return sql
    End Function
    ''' <summary>
    ''' Returns the text between the first opening tag and the first closing tag. For " &lt;n&gt; 5
    ''' &lt;/n&gt;" with campo "n", inizio is 3 and the closing tag is at 6, so the length is 3, " 5
    ''' " is taken and trimmed to "5". A missing opening tag gives String.Empty, and an exception
    ''' shows a message and returns String.Empty.
    ''' </summary>
    Public Function xmlExtractorData(ByVal xml As String, ByVal campo As String, Optional NoTrim As Boolean = False)
        Dim tagIniz As String = "<" & campo & ">"
        Dim tagFine As String = "</" & campo & ">"
        Dim inizio As Integer
        Dim fine As Integer
        Dim stQuery As String = String.Empty
        Try
            If xml.IndexOf(tagIniz) <> -1 Then
                inizio = xml.IndexOf(tagIniz) + tagIniz.Length
                fine = xml.IndexOf(tagFine) - inizio
                stQuery = xml.Substring(inizio, fine)
                If Not NoTrim Then
                    stQuery = stQuery.Trim()
                End If
            End If
            Return stQuery
        Catch ex As Exception
            MsgBox(ex.Message + " - in xmlExtractorData", MsgBoxStyle.Exclamation)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Collects the trimmed contents of each successive occurrence of the tag, in document order.
    ''' If an exception occurs, the values collected so far are still returned.
    ''' </summary>
    Public Function xmlExtractorDatas(ByVal xml As String, ByVal campo As String) As Collections.ArrayList
        Dim tagIniz As String = "<" & campo & ">"
        Dim tagFine As String = "</" & campo & ">"
        Dim inizio As Integer
        Dim fine As Integer
        Dim Valore As String = ""
        Dim ris As New ArrayList
        Dim x As Integer = 0
        Try
            While xml.IndexOf(tagIniz) <> -1
                inizio = xml.IndexOf(tagIniz) + tagIniz.Length
                fine = xml.IndexOf(tagFine) - inizio
                Valore = xml.Substring(inizio, fine)
                Valore = Valore.Trim()
                ris.Add(Valore)
                x = x + 1
                ' Drops the text up to and including the first three characters of the closing
                ' tag, so the next pass searches only the text that follows.
                xml = xml.Substring(xml.IndexOf(tagFine) + 3)
            End While
            Return ris
        Catch ex As Exception
            MsgBox(ex.Message + " - in xmlExtractorData", MsgBoxStyle.Exclamation)
            Return ris
        End Try
    End Function
End Module
