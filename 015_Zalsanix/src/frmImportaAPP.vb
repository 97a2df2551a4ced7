Imports APWUtility.Utilità
''' <summary>
''' Copies selected people's personal data from a chosen source database into the Cantanti table of
''' the user's own database. Init sets up the button bar and the CSelezione picker and shows the
''' form modally. When a choice is made, SceltaEffettuata stores the chosen codes as fixed-width
''' strings in ElencoErog and ElencoPerc. The first button then runs ImportaPercipienti, which tries
''' every pairing of those codes, skips fiscal codes already present, reports records lacking
''' required data, and inserts the rest. The second button just closes the form.
''' </summary>
Public Class frmImportaAPP
    ''' <summary>
    ''' Concatenated 3-character codes, read back in 3-character chunks. It is set only by
    ''' SceltaEffettuata; before that it is Nothing, Len gives 0, and the import loop does not run.
    ''' </summary>
    Private ElencoErog As String
    ''' <summary>
    ''' Concatenated 5-character codes, read back in 5-character chunks by the inner import loop.
    ''' </summary>
    Private ElencoPerc As String

    Public Sub Init()

        With Pulsantiera
            ' The first two image and text entries (OK/import and Cancel) correspond to keys 1 and
            ' 2, which are handled in Pulsantiera_TastoPremuto.
            .Init(New String(5) {"", "", "", "", "", ""}, New Byte() {4, 4, 8, 8, 8, 8, 8, 8, 8}, New System.Drawing.Image(8) {My.Resources.OK24, My.Resources.Cancel24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, New String(8) {"Importa in ZalsaNix i percipienti selezionati", "Annulla", "", "", "", "", "", "", ""}, New String(5) {"", "", "", "", "", ""}, 91, 0, 51)

        End With

        ' The picker gets all three connection strings; DatabaseSelezionato later reports which
        ' one was chosen, and ImportaPercipienti maps that back to the same string. ShowDialog
        ' blocks until the form closes.
        CSelezione.Init(1, 0, True, GlobConnStringCOR, GlobConnStringTMP, GlobConnStringCU, False, "", "", False, SelectionMode.One, SelectionMode.MultiExtended, GlobUtente.IDUtente, False, "")
        Me.ShowDialog()
    End Sub

    Private Sub CSelezione_SceltaEffettuata() Handles CSelezione.SceltaEffettuata
        ElencoErog = CSelezione.ElencoErog
        ElencoPerc = CSelezione.ElencoPerc
    End Sub

    Private Function ImportaPercipienti() As Boolean
        Dim conTemp As SqlClient.SqlConnection = Nothing
        Dim conProg As SqlClient.SqlConnection = Nothing
        Dim conAux As SqlClient.SqlConnection = Nothing
        Dim conAux1 As SqlClient.SqlConnection = Nothing
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Dim Rs2 As SqlClient.SqlDataReader = Nothing
        Dim Rs3 As SqlClient.SqlDataReader = Nothing
        Try
            Dim CodErog As Integer
            Dim CodPerc As Integer
            Dim Sql As String
            Dim cmdTemp As SqlClient.SqlCommand
            Dim cmdProg As SqlClient.SqlCommand
            Dim cmdAux As SqlClient.SqlCommand
            Dim ConnectionString As String = ""
            Dim Cognome As String
            Dim DBConnesso As Boolean = False
            Dim MsgErr As String
            Dim Cona As String

            ' If no case matches, ConnectionString stays empty and conTemp.Open throws, so the
            ' Catch block returns False.
            Select Case CSelezione.DatabaseSelezionato
                Case "APWCORRENTE"
                    ConnectionString = GlobConnStringCOR
                Case "APWTMP"
                    ConnectionString = GlobConnStringTMP
                Case "APWCUD"
                    ConnectionString = GlobConnStringCU
            End Select

            conTemp = New SqlClient.SqlConnection(ConnectionString)

            conTemp.Open()

            ' Separate connections are needed because Rs stays open while Rs2, Rs3 and the INSERT
            ' run, and a plain SqlConnection allows one open reader at a time. conProg runs the
            ' duplicate check, conAux1 the comune lookup, and conAux the insert.
            conProg = New SqlClient.SqlConnection(GlobUtente.ConStr)

            conProg.Open()

            conAux = New SqlClient.SqlConnection(GlobUtente.ConStr)

            conAux.Open()

            conAux1 = New SqlClient.SqlConnection(GlobUtente.ConStr)

            conAux1.Open()

            cmdTemp = conTemp.CreateCommand

            cmdProg = conProg.CreateCommand
            cmdAux = conAux1.CreateCommand

            MsgErr = String.Empty

            ' The bound uses "/", so it is fractional when the length is not a multiple of 3. For
            ' example, "001002" gives 2 and codes 1 and 2, while a length of 7 still runs only 2
            ' passes.
            For EroganteNow = 1 To Len(ElencoErog) / 3
                CodErog = Val(Mid(ElencoErog, ((EroganteNow - 1) * 3) + 1, 3))

                ' Every percipiente code is tried against every erogante code. Pairs with no
                ' matching source row are skipped silently.
                For PercNow = 1 To Len(ElencoPerc) / 5
                    CodPerc = Val(Mid(ElencoPerc, ((PercNow - 1) * 5) + 1, 5))

                    Cona = ""

                    ' Z_TestiDP_Per is joined twice, once for Sesso and once for dNas. Because the
                    ' WHERE filters on columns of both joined tables, a row comes back only when
                    ' both values exist.
                    Sql = "SELECT Z_AnaDP.Cogd, Z_AnaDP.Nomd, Z_AnaDP.Cofi, Z_AnaDP.Cmna, Z_AnaDP.Pvna, Z_TestiDP_Per_1.ValoreDP AS Sesso, Z_TestiDP_Per.ValoreDP AS dNas "
                    Sql &= "FROM Z_AnaDP LEFT OUTER JOIN "
                    Sql &= "Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.CodDipendente = Z_TestiDP_Per.CodDipendente LEFT OUTER JOIN "
                    Sql &= "Z_TestiDP_Per As Z_TestiDP_Per_1 On Z_AnaDP.CodErogante = Z_TestiDP_Per_1.CodErogante And Z_AnaDP.CodDipendente = Z_TestiDP_Per_1.CodDipendente "
                    Sql &= "WHERE (Z_TestiDP_Per_1.CodDP = 126) AND (Z_TestiDP_Per.CodDP = 266) "
                    Sql &= "AND Z_AnaDP.CodErogante = " & CodErog & " AND Z_AnaDP.CodDipendente = " & CodPerc
                    RenvoLin.UtilDatabase.EseguiSQLRS(Sql, Rs, cmdTemp)
                    ' Only the first row is used. HasRows decides whether this pair exists at all.
                    Rs.Read()
                    If Rs.HasRows Then

                        ' Duplicate check by fiscal code: a Cofi already in Cantanti is skipped
                        ' without any message.
                        Sql = "SELECT Cofi FROM Cantanti WHERE Cofi = '" & Replace(Nz(Rs("Cofi"), "", True), "'", "''") & "'"
                        RenvoLin.UtilDatabase.EseguiSQLRS(Sql, Rs2, cmdProg)
                        Rs2.Read()

                        If Not Rs2.HasRows Then
                            ' The comune is matched by name prefix plus province, and the first
                            ' row's Codice becomes Cona.
                            Sql = "SELECT Codice FROM CO_Anagrafica WHERE Comune like '" & MyInstr(Nz(Rs("Cmna"), "", True)) & "%' and Provincia = '" & Replace(Nz(Rs("Pvna"), "", True), "'", "''") & "'"

                            RenvoLin.UtilDatabase.EseguiSQLRS(Sql, Rs3, cmdAux)
                            Rs3.Read()
                            If Rs3.HasRows Then
                                Cona = Nz(Rs3("Codice"), "", True)
                            End If

                            Rs3.Close()

                            ' If any required value is missing, the record is reported in MsgErr
                            ' and not inserted, and the loop carries on with the next pair.
                            If Nz(Rs("Cofi"), "", True) = "" Or
                               Nz(Rs("Cogd"), "", True) = "" Or
                               Nz(Rs("Nomd"), "", True) = "" Or
                               Cona = "" Or
                               Nz(Rs("Sesso"), "", True) = "" Or
                               Not IsDate(Nz(Rs("dNas"), "", True)) Then
                                ' For example, a record with only the sex missing adds
                                ' "Percipiente: 12 mancanza di: Sesso - " and a line break.
                                MsgErr &= "Percipiente: " & CodPerc & " mancanza di:"
                                If Nz(Rs("Cofi"), "", True) = "" Then
                                    MsgErr &= " Codice Fiscale - "
                                End If
                                If Nz(Rs("Cogd"), "", True) = "" Then
                                    MsgErr &= " Cognome - "
                                End If
                                If Nz(Rs("Nomd"), "", True) = "" Then
                                    MsgErr &= " Nome - "
                                End If
                                If Cona = "" Then
                                    MsgErr &= " Codice Comune - "
                                End If
                                If Nz(Rs("Sesso"), "", True) = "" Then
                                    MsgErr &= " Sesso - "
                                End If
                                If Not IsDate(Nz(Rs("dNas"), "", True)) Then
                                    MsgErr &= " Data Nascita - "
                                End If
                                MsgErr &= vbCrLf
                            Else
                                Sql = "INSERT INTO Cantanti (Cofi, Cogd, Nomd, Cona, Sesso, dNascita, IDUtente, Data_Modifica, Tipo_Acquisizione) VALUES ("

                                Sql &= "'" & Replace(Nz(Rs("Cofi"), "", True), "'", "''") & "',"

                                Cognome = MyInstr(Nz(Rs("Cogd"), "", True))

                                ' Strips a single trailing asterisk from the surname before
                                ' insertion.
                                If Cognome.Substring(Len(Cognome) - 1, 1) = "*" Then
                                    Cognome = Cognome.Substring(0, Len(Cognome) - 1)
                                End If

                                Sql &= "'" & Cognome & "',"

                                Sql &= "'" & MyInstr(Nz(Rs("Nomd"), "", True)) & "',"

                                Sql &= "'" & Cona & "',"

                                Sql &= "'" & Replace(Nz(Rs("Sesso"), "", True), "'", "''") & "',"

                                If IsDate(Nz(Rs("dNas"), "", True)) Then
                                    ' The invariant yyyyMMdd format gives SQL Server an
                                    ' unambiguous date literal regardless of the machine's
                                    ' culture.
                                    Sql &= "'" & CDate(Nz(Rs("dNas"), "", True)).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "',"
                                Else
                                    Sql &= "'NULL',"
                                End If

                                Sql &= GlobUtente.IDUtente & ","

                                ' Data_Modifica records the import time and Tipo_Acquisizione
                                ' marks the row as imported.
                                Sql &= "'" & Date.Now.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "',"

                                Sql &= "'Importato'"
                                Sql &= ")"

                                RenvoLin.UtilDatabase.EseguiSQL(Sql, conAux, True, "")
                                ' Set after any insert, so the event log entry below is written
                                ' only when at least one record was added.
                                DBConnesso = True
                            End If

                        End If
                        Rs2.Close()
                    End If
                    Rs.Close()

                Next

            Next

            ' The readers were already closed inside the loops; this closes the connections on the
            ' normal path.
            conTemp.Close()

            conProg.Close()

            conAux.Close()

            conAux1.Close()

            ' Missing-data warnings are shown once, after all pairs are processed. The function
            ' still returns True, so the success message follows.
            If MsgErr <> String.Empty Then
                MsgBox(MsgErr, vbExclamation)
            End If

            If DBConnesso Then
                RegistraEvento(E_Eventi.Reg_Importa_Percipienti, "", "", "", "Importati Cantanti dagli archivi Alapag", "", False)
            End If

            ImportaPercipienti = True
        Catch ex As Exception
            ' On any exception the error is shown and logged, any reader or connection still open
            ' is closed, and False is returned so the form stays open.
            MsgBox("CSelezione_SceltaEffettuata - frmImportaAPP - " & ex.Message)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CSelezione_SceltaEffettuata - frmImportaAPP", ex.Message, True)
            If Rs IsNot Nothing AndAlso Not Rs.IsClosed Then Rs.Close()
            If Rs2 IsNot Nothing AndAlso Not Rs2.IsClosed Then Rs2.Close()
            If Rs3 IsNot Nothing AndAlso Not Rs3.IsClosed Then Rs3.Close()
            If conTemp IsNot Nothing Then conTemp.Close()
            If conProg IsNot Nothing Then conProg.Close()
            If conAux IsNot Nothing Then conAux.Close()
            If conAux1 IsNot Nothing Then conAux1.Close()
            ImportaPercipienti = False
            Exit Function
        End Try
    End Function

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Select Case Tasto
            Case 1
                ' On success the form closes; on failure it stays open so the user can change the
                ' selection and retry.
                If ImportaPercipienti() Then
                    MsgBox("Importazione avvenuta con successo!", MsgBoxStyle.Information)
                    Me.Close()
                Else
                    MsgBox("Errori durante l'importazione!", MsgBoxStyle.Information)
                End If
            Case 2
                Me.Close()
        End Select

    End Sub

End Class
