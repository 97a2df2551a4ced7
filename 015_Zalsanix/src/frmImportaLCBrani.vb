Option Explicit On

Imports System.Data.SqlClient
Imports APWUtility
Imports RenvoLin
Imports RenvoLin.UtilDatabase

''' <summary>
''' Dialog that reads label-copy and track records from a fixed-width text layout, a spreadsheet or
''' an Access database, and shows them as a checkable tree under one "*Tutti*" root. On confirmation
''' it inserts the checked items that are not yet in the LabelCopy, Brani, LabelCopyBrani and
''' BraniCantanti tables. Init loads the file and shows the dialog modally only if at least one
''' label copy was found. The button handler then reads the checked nodes back into the Sel arrays
''' before writing.
''' </summary>
Public Class frmImportaLCBrani

    ''' <summary>
    ''' One parsed track. NumeroSIAE is the key that links it to its parent label copy, both in the
    ''' tree and in Pulsantiera_TastoPremuto. Presente records whether its ISRC already existed in
    ''' Brani when the file was loaded. Cantante is filled only by the spreadsheet path.
    ''' </summary>
    Private Structure T_Brano
        Dim NumeroSIAE As String
        Dim Titolo As String
        Dim ISRC As String
        Dim Presente As Boolean
        Dim Data As String
        Dim Esecutore As String
        Dim Cantante As String
    End Structure

    ''' <summary>
    ''' One parsed label copy. From the text layout, NumeroSIAE holds the record's SIAE field. From
    ''' the spreadsheet it holds the catalog number, the same value as CodLabelCopy. Esecutore is
    ''' set only by the spreadsheet path, and TipoSupporto only by the text layout.
    ''' </summary>
    Private Structure T_LabelCopy
        Dim NumeroSIAE As String
        Dim CodLabelCopy As String
        Dim Titolo As String
        Dim Data As String
        Dim TipoSupporto As String
        Dim TipoSupportoDesc As String
        Dim Esecutore As String
        Dim Presente As Boolean
    End Structure

    ''' <summary>
    ''' Reentrancy guard for TV1_TestAfterCheck: while it is False, Checked changes made by the
    ''' handler itself do not cascade again.
    ''' </summary>
    Private m_Testa As Boolean = True
    ''' <summary>
    ''' Path of the loaded file, kept for the event-log entry written after an import that added
    ''' label copies.
    ''' </summary>
    Private name_file As String = ""

    ''' <summary>
    ''' These four arrays are 1-based. Element 0 is a placeholder, each new record is appended with
    ''' ReDim Preserve at UBound + 1, and every loop over them starts at index 1.
    ''' </summary>
    Private LabelCopy(0) As T_LabelCopy
    Private Brano(0) As T_Brano
    Private SelLabelCopy(0) As T_LabelCopy
    Private SelBrano(0) As T_Brano

    ''' <summary>
    ''' Sets up the button bar, then dispatches on the file extension compared in lower case. ".txt"
    ''' goes to the fixed-width parser, while ".xlsx" and ".mdb" go to the OLE DB reader. The dialog
    ''' is shown modally only when the loader returns True, that is, when at least one label copy
    ''' was built. Otherwise nothing is shown and Init simply returns.
    ''' </summary>
    Public Sub Init(ByVal FileName As String)

        Try
            ' Button bar set-up: captions, per-button byte values, icons, tooltips and labels.
            ' Only the first two slots carry an icon and text, matching Tasto 1 (import) and Tasto
            ' 2 (cancel) in Pulsantiera_TastoPremuto.
            With Pulsantiera
                Call .Init(New String() {"", "", "", "", "", ""},
                            New Byte() {4, 4, 8, 8, 8, 8, 8, 8, 8},
                            New Image() {My.Resources.OK24, My.Resources.Cancel24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing},
                           New String() {"Importa le Label Copy selezionate", "Annulla", "", "", "", "", "", "", ""},
                           New String() {"IMPORTA", "ANNULLA", "", "", "", "", "", "", ""},
                            3 * 30 + 1, 0, 51)
            End With


            'chiamo caricaxls
            Select Case IO.Path.GetExtension(FileName).ToLower
                Case ".txt"
                    'chiamo caricatracciato
                    If CaricaDaTracciato(FileName) Then
                        Me.ShowDialog()
                    End If
                Case ".xlsx", ".mdb"
                    'chiamo caricaaccess
                    If CaricaDaExcel(FileName) Then
                        Me.ShowDialog()
                    End If

                ' Any other extension, including a file with none, only shows a warning; nothing
                ' is loaded.
                Case Else
                    MsgBox("File non valido!", MsgBoxStyle.Exclamation)
            End Select


        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Init - frmImportaLCBrani", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Parses the fixed-width text layout. The whole file is read into memory first, and then each
    ''' line is dispatched on its first character: "0" header, "1" label copy, "2" track; any other
    ''' leading character is ignored. Each record is looked up in the database to fill
    ''' TipoSupportoDesc and Presente, and then the tree is built. Returns True only if at least one
    ''' label copy record was parsed. Three connections are used because each lookup keeps its own
    ''' reader and command.
    ''' </summary>
    Private Function CaricaDaTracciato(ByVal FileName As String) As Boolean

        name_file = FileName

        ' The reader is created before the Try, so a missing or locked file throws straight to
        ' Init's handler. After reading, the stream is closed in the inner block and closed again
        ' in the outer Finally.
        Dim streamReader As New IO.StreamReader(FileName)

        Dim LineStr As String = ""
        Dim al As New ArrayList
        Dim Trovato As Boolean = False

        Try

            ' Rec/Cmd serve the Tipi_Supporto lookup, Rec2/Cmd2 the LabelCopy lookup and Rec3/Cmd3
            ' the Brani lookup.
            Dim Rec As SqlDataReader = Nothing
            Dim Conn As SqlConnection = New SqlConnection(GlobUtente.ConStr)
            Conn.Open()
            Dim Cmd As SqlCommand = Conn.CreateCommand()

            Dim Rec2 As SqlDataReader = Nothing
            Dim Conn2 As SqlConnection = New SqlConnection(GlobUtente.ConStr)
            Conn2.Open()
            Dim Cmd2 As SqlCommand = Conn2.CreateCommand()

            Dim Rec3 As SqlDataReader = Nothing
            Dim Conn3 As SqlConnection = New SqlConnection(GlobUtente.ConStr)
            Conn3.Open()
            Dim Cmd3 As SqlCommand = Conn3.CreateCommand()

            Dim MyNodoTutti As TreeNode
            Dim MyNodo As TreeNode
            Dim MyNodo2 As TreeNode
            ' i counts type-2 lines across the whole file, not per label copy, and is then reused
            ' as the label-copy index while the tree is built.
            Dim i As Integer

            Me.Cursor = Cursors.WaitCursor

            Try
                ' All lines are read before any database work starts. ReadLine returns Nothing at
                ' end of file, which ends the loop without that Nothing being added.
                Do
                    LineStr = streamReader.ReadLine()
                    If LineStr IsNot Nothing Then
                        al.Add(LineStr)
                    End If
                Loop While LineStr IsNot Nothing
                streamReader.Close()

                For Each LineStr In al

                    ' A line shorter than 5 characters stops parsing at that point. Records
                    ' already collected are kept and still appear in the tree.
                    If Len(LineStr) < 5 Then
                        MsgBox("Il file selezionato non è un tracciato valido per l'importazione!", MsgBoxStyle.Exclamation)
                        Exit For
                    End If

                    ' A line starting with "0" is accepted only if it begins with "0MUFO". Any
                    ' other "0" line aborts parsing the same way a short line does.
                    Select Case LineStr.Substring(0, 1)
                        Case "0"
                            If LineStr.Substring(0, 5) = "0MUFO" Then Continue For
                            MsgBox("Il file selezionato non è un tracciato valido per l'importazione!", MsgBoxStyle.Exclamation)
                            Exit For
                        Case "1"
                            ' Type-1 fixed columns, given as 0-based start and length: SIAE number
                            ' 1/8, label-copy code 9/20, title 29/30, date 84/6, support type
                            ' 100/2. A line shorter than 102 characters makes Substring throw,
                            ' which the inner Catch reports as a message box.
                            ReDim Preserve LabelCopy(UBound(LabelCopy) + 1)
                            LabelCopy(UBound(LabelCopy)).NumeroSIAE = Trim(LineStr.Substring(1, 8))
                            LabelCopy(UBound(LabelCopy)).CodLabelCopy = Trim(LineStr.Substring(9, 20))
                            LabelCopy(UBound(LabelCopy)).Titolo = Trim(LineStr.Substring(29, 30))
                            LabelCopy(UBound(LabelCopy)).Data = Trim(LineStr.Substring(84, 6))
                            LabelCopy(UBound(LabelCopy)).TipoSupporto = Trim(LineStr.Substring(100, 2))
                            LabelCopy(UBound(LabelCopy)).TipoSupportoDesc = ""

                            'individuo tipo supporto
                            Call EseguiSQLRS("SELECT * FROM Tipi_Supporto WHERE Codice = '" & MyInstr(LabelCopy(UBound(LabelCopy)).TipoSupporto) & "'", Rec, Cmd)
                            Rec.Read()
                            If Rec.HasRows Then LabelCopy(UBound(LabelCopy)).TipoSupportoDesc = Nz(Rec("Descrizione"), "", True)
                            Rec.Close()

                            ' A 6-character date is rearranged by position from characters 0-1,
                            ' 2-3, 4-5 into 4-5/2-3/0-1, so "240315" becomes "15/03/24". Any other
                            ' length is kept as read, and IsDate later decides whether it can be
                            ' stored.
                            If Len(LabelCopy(UBound(LabelCopy)).Data) = 6 Then
                                LabelCopy(UBound(LabelCopy)).Data = LabelCopy(UBound(LabelCopy)).Data.Substring(4, 2) & "/" & LabelCopy(UBound(LabelCopy)).Data.Substring(2, 2) & "/" & LabelCopy(UBound(LabelCopy)).Data.Substring(0, 2)
                            End If

                            ' Presente records whether the code already exists in LabelCopy at
                            ' load time.
                            Call EseguiSQLRS("SELECT * FROM LabelCopy WHERE CodLabelCopy = '" & MyInstr(LabelCopy(UBound(LabelCopy)).CodLabelCopy) & "'", Rec2, Cmd2)
                            Rec2.Read()
                            If Rec2.HasRows Then
                                LabelCopy(UBound(LabelCopy)).Presente = True
                            Else
                                LabelCopy(UBound(LabelCopy)).Presente = False
                            End If
                            Rec2.Close()

                        Case "2"
                            ' Type-2 fixed columns: SIAE number 1/8, title 13/40, performer 67/40,
                            ' ISRC 118/12. A line shorter than 130 characters throws and ends
                            ' parsing.
                            ReDim Preserve Brano(UBound(Brano) + 1)
                            Brano(UBound(Brano)).NumeroSIAE = Trim(LineStr.Substring(1, 8))
                            Brano(UBound(Brano)).Titolo = Trim(LineStr.Substring(13, 40))
                            Brano(UBound(Brano)).ISRC = Trim(LineStr.Substring(118, 12))
                            Brano(UBound(Brano)).Esecutore = Trim(LineStr.Substring(67, 40))

                            ' The ISRC read from the line is replaced by the SIAE number followed
                            ' by the running track count formatted as "000". For example, the 7th
                            ' track line with SIAE number "12345678" gets "12345678007". Past 999
                            ' the suffix grows to four digits. This key is used by the Brani
                            ' lookup, the tree node name and the later insert.
                            i += 1
                            Brano(UBound(Brano)).ISRC = Brano(UBound(Brano)).NumeroSIAE & Format(i, "000")

                            ' Tracks from this layout have an empty date, so IsDate fails at
                            ' import and the Data column is written as NULL.
                            Brano(UBound(Brano)).Data = ""
                            Call EseguiSQLRS("SELECT * FROM Brani WHERE ISRC = '" & MyInstr(Brano(UBound(Brano)).ISRC) & "'", Rec3, Cmd3)
                            Rec3.Read()
                            If Rec3.HasRows Then
                                Brano(UBound(Brano)).Presente = True
                            Else
                                Brano(UBound(Brano)).Presente = False
                            End If
                            Rec3.Close()

                    End Select
                Next


                ' Each label copy becomes a child of the "*Tutti*" root, and each track whose
                ' NumeroSIAE equals the label copy's NumeroSIAE is nested under it. A node Name is
                ' a kind letter ("C" root, "L" label copy, "B" track), then the key, then "£",
                ' then NumeroSIAE. EstraiSelezionatiRicorsivo splits the Name back at "£", so a
                ' key containing "£" would be cut in the wrong place.
                TV1.Nodes.Clear()

                'Aggiungo alla lista di Anagrafiche il nodo ROOT
                MyNodoTutti = New TreeNode
                MyNodoTutti.Name = "C000"
                MyNodoTutti.Text = "*Tutti*"

                ' Tracks are matched to label copies by NumeroSIAE alone. A track whose number
                ' matches no label copy never appears in the tree, and one shared by two label
                ' copies appears under both.
                For i = 1 To LabelCopy.Length - 1

                    MyNodo = New TreeNode
                    MyNodo.Name = "L" & LabelCopy(i).CodLabelCopy & "£" & LabelCopy(i).NumeroSIAE
                    MyNodo.Text = LabelCopy(i).CodLabelCopy & " - " & LabelCopy(i).Titolo

                    For t = 1 To Brano.Length - 1
                        If Brano(t).NumeroSIAE = LabelCopy(i).NumeroSIAE Then
                            MyNodo2 = New TreeNode
                            MyNodo2.Name = "B" & Brano(t).ISRC & "£" & Brano(t).NumeroSIAE
                            MyNodo2.Text = Brano(t).ISRC & " - " & Brano(t).Titolo
                            MyNodo.Nodes.Add(MyNodo2)
                            MyNodo2 = Nothing
                        End If
                    Next

                    MyNodoTutti.Nodes.Add(MyNodo)
                    MyNodo = Nothing

                    ' Trovato becomes True at the first label copy placed in the tree; tracks
                    ' alone never make it True.
                    Trovato = True

                Next

                TV1.Nodes.Add(MyNodoTutti)
                TV1.ExpandAll()

            Catch ex As Exception
                ' An exception during parsing lands here as a message box. The tree build is then
                ' skipped, Trovato stays False and Init does not show the dialog; the three
                ' connections are still closed in the Finally.
                MsgBox(ex.Message & " - in CaricaDaTracciato", MsgBoxStyle.Exclamation)
            Finally
                Conn.Close()
                Conn2.Close()
                Conn3.Close()
            End Try

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDaTracciato - frmImportaLCBrani", ex.Message, True)
        Finally
            streamReader.Close()
        End Try

        Return Trovato

    End Function

    ''' <summary>
    ''' Tasto 1 runs the import. It collects the checked nodes, then for each checked label copy and
    ''' each checked track inserts whatever rows are missing. Existence SELECTs run on Conn while
    ''' INSERTs run on Conn2, because the reader on Conn is still open when the insert is issued.
    ''' Tasto 2 closes the form. A summary box reports the counts of newly inserted rows.
    ''' </summary>
    Public Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Dim NumeroSIAE As String
        Dim CodLabelCopy As String

        Dim ISRC As String
        Dim NumeroSIAE2 As String

        Dim Titolo As String = ""
        Dim Data As String = ""
        Dim TipoSupporto As String = ""
        Dim Cantante As String = ""
        Dim DataBrano As String = ""
        Dim TitoloBrano As String = ""
        Dim Esecutore As String = ""
        Dim CodLabelCopyBrano As String = ""

        ' These count only rows actually inserted; items that already existed add nothing.
        Dim conta_lc As Integer = 0
        Dim conta_brani As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case Tasto

                Case 1

                    Dim Filtro As String = ""

                    Dim Rec As SqlDataReader = Nothing
                    Dim Conn As SqlConnection = New SqlConnection(GlobUtente.ConStr)
                    Conn.Open()
                    Dim Conn2 As SqlConnection = New SqlConnection(GlobUtente.ConStr)
                    Conn2.Open()
                    Dim Cmd As SqlCommand = Conn.CreateCommand()

                    Try

                    'Inserisco le Label Copy nella tabella di Database
                    Call EstraiSelezionati(TV1)

                    ' Fills SelLabelCopy and SelBrano from the checked tree nodes, then walks the
                    ' label copies from index 1.
                    For i = 1 To SelLabelCopy.Length - 1

                        NumeroSIAE = SelLabelCopy(i).NumeroSIAE
                        CodLabelCopy = SelLabelCopy(i).CodLabelCopy

                        'Cerco Titolo e Data
                        For t = 1 To LabelCopy.Length - 1
                            If LabelCopy(t).NumeroSIAE = NumeroSIAE And LabelCopy(t).CodLabelCopy = CodLabelCopy Then
                                Titolo = MyInstr(LabelCopy(t).Titolo)
                                Data = LabelCopy(t).Data
                                TipoSupporto = LabelCopy(t).TipoSupporto
                                Exit For
                            End If
                        Next

                        ' The label copy is inserted only if its code is not already in LabelCopy;
                        ' existing rows are left untouched.
                        Filtro = "SELECT * FROM LabelCopy WHERE CodLabelCopy = '" & MyInstr(CodLabelCopy) & "'"
                        Call EseguiSQLRS(Filtro, Rec, Cmd)
                        Rec.Read()

                        If Not Rec.HasRows Then

                            Filtro = "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data, TipoSupporto, IDUtente, Data_Modifica, Tipo_Acquisizione) VALUES ("
                            Filtro = Filtro & "'" & MyInstr(CodLabelCopy) & "', "
                            Filtro = Filtro & "'" & Titolo & "', "
                            ' IsDate and CDate follow the current culture. A usable date is
                            ' written as yyyyMMdd in the invariant culture, and an empty or
                            ' unparsable one as NULL. For example, "15/03/24" under a day-first
                            ' culture becomes '20240315'.
                            If IsDate(Data) Then
                                Filtro = Filtro & "'" & CDate(Data).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "',"
                            Else
                                Filtro = Filtro & "NULL,"
                            End If
                            Filtro = Filtro & "'" & MyInstr(TipoSupporto) & "',"
                            ' Data_Modifica is the current local time as 'yyyyMMdd HH:mm:ss'.
                            ' Tipo_Acquisizione is written as an empty string for label copies,
                            ' while tracks get 'Importato'.
                            Filtro = Filtro & GlobUtente.IDUtente & ","
                            Filtro = Filtro & "'" & Now.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "',"
                            Filtro = Filtro & "'')"
                            Call EseguiSQL(Filtro, Conn2, True, "")

                            conta_lc = conta_lc + 1

                        End If
                        Rec.Close()


                        'Devo aggiungere la prima rilevazione di di LabelCopy
                        If IsDate(Data) Then
                            Call InserisciPrimaRilevazione(CodLabelCopy, Data)
                        Else
                            MsgBox("Impossibile inserire prima rilevazione per mancanza data di registrazione Label Copy!", MsgBoxStyle.Exclamation)
                        End If

                    Next

                    'Inserisco i Brani nella tabella di database
                    For i = 1 To SelBrano.Length - 1

                        NumeroSIAE2 = SelBrano(i).NumeroSIAE
                        ISRC = SelBrano(i).ISRC

                        'Cerco Titolo, Data, Cantante ed Esecutore
                        For t = 1 To Brano.Length - 1
                            If Brano(t).NumeroSIAE = NumeroSIAE2 And Brano(t).ISRC = ISRC Then
                                TitoloBrano = MyInstr(Brano(t).Titolo)
                                DataBrano = Brano(t).Data
                                Cantante = MyInstr(Brano(t).Cantante)
                                Dim ArStr() = Split(Trim(Brano(t).Esecutore), " ")

                                Esecutore = ArStr(0)

                                If ArStr.Length > 1 Then
                                    For c = 1 To ArStr.Length - 1
                                        If ArStr(c) <> "" Then
                                            Esecutore = Esecutore & " " & ArStr(c)
                                        End If
                                    Next
                                End If
                                Exit For
                            End If
                        Next

                        'Cerco CodLabelCopy
                        For t = 1 To LabelCopy.Length - 1
                            If LabelCopy(t).NumeroSIAE = NumeroSIAE2 Then
                                CodLabelCopyBrano = LabelCopy(t).CodLabelCopy
                            End If
                        Next

                        'Cerco l'esistenza di ISRC
                        Filtro = "SELECT * FROM Brani WHERE ISRC = '" & MyInstr(ISRC) & "'"
                        Call EseguiSQLRS(Filtro, Rec, Cmd)
                        Rec.Read()

                        'Se non esiste lo inserisco
                        If Not Rec.HasRows Then
                            Filtro = "INSERT INTO Brani (ISRC, Titolo, Data, Esecutore, IDUtente, Data_Modifica, Tipo_Acquisizione) VALUES ("
                            Filtro = Filtro & "'" & MyInstr(ISRC) & "', "
                            Filtro = Filtro & "'" & TitoloBrano & "', "
                            If IsDate(DataBrano) Then
                                Filtro = Filtro & "'" & CDate(DataBrano).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "',"
                            Else
                                Filtro = Filtro & "NULL,"
                            End If
                            Filtro = Filtro & "'" & MyInstr(Esecutore) & "',"
                            Filtro = Filtro & "'" & GlobUtente.IDUtente & "',"
                            Filtro = Filtro & "'" & Now.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "',"
                            Filtro = Filtro & "'Importato'"
                            Filtro = Filtro & ")"
                            Call EseguiSQL(Filtro, Conn2, True, "")

                            conta_brani = conta_brani + 1

                        End If
                        Rec.Close()

                        ' The link row is added whenever that (ISRC, label copy) pair is missing,
                        ' even if the track itself already existed. A known track imported under a
                        ' new label copy therefore still gets linked.
                        Filtro = "SELECT * FROM LabelCopyBrani WHERE ISRC = '" & MyInstr(ISRC) & "' AND CodLabelCopy = '" & MyInstr(CodLabelCopyBrano) & "'"
                        Call EseguiSQLRS(Filtro, Rec, Cmd)
                        Rec.Read()
                        If Not Rec.HasRows Then
                            Filtro = "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ("
                            Filtro = Filtro & "'" & MyInstr(CodLabelCopyBrano) & "', "
                            Filtro = Filtro & "'" & MyInstr(ISRC) & "')"
                            Call EseguiSQL(Filtro, Conn2, True, "")
                        End If
                        Rec.Close()

                        'Associo il Cantante al Brano
                        If Not IsNothing(Cantante) Then
                            Dim co_fi As String = ""
                            co_fi = cercaCoFi(Cantante)
                            If Not co_fi = "" Then

                                Filtro = "SELECT * FROM BraniCantanti WHERE ISRC = '" & MyInstr(ISRC) & "' AND CoFi = '" & MyInstr(co_fi) & "'"
                                Call EseguiSQLRS(Filtro, Rec, Cmd)
                                Rec.Read()
                                If Not Rec.HasRows Then
                                    Filtro = "INSERT INTO BraniCantanti (ISRC, CoFi) VALUES ("
                                    Filtro = Filtro & "'" & MyInstr(ISRC) & "', "
                                    Filtro = Filtro & "'" & MyInstr(co_fi) & "')"
                                    Call EseguiSQL(Filtro, Conn2, True, "")
                                End If
                                Rec.Close()

                            End If
                        End If

                    Next

                    ' Picks one of four messages depending on which counters are zero. The import
                    ' event is logged only in the branch where conta_lc is greater than zero, so a
                    ' run that adds only tracks writes no log entry.
                    If conta_lc = 0 Then
                        If conta_brani = 0 Then
                            MsgBox("Importazione terminata!" & vbNewLine _
                               & "Non sono state importate nuove Label Copy" & vbNewLine _
                                   & "Non sono stati importati nuovi Brani", MsgBoxStyle.Information)
                        Else
                            MsgBox("Importazione terminata!" & vbNewLine _
                               & "Non sono state importate nuove Label Copy" & vbNewLine _
                               & "Sono stati importati n. " & conta_brani & " nuovi Brani", MsgBoxStyle.Information)
                        End If
                    Else
                        If conta_brani = 0 Then
                            MsgBox("Importazione terminata!" & vbNewLine _
                               & "Sono stati importati:" & vbNewLine _
                               & "n. " & conta_lc & " nuove Label Copy" & vbNewLine _
                               & "Non sono stati importati nuovi Brani", MsgBoxStyle.Information)
                        Else
                            MsgBox("Importazione terminata!" & vbNewLine _
                               & "Sono stati importati:" & vbNewLine _
                               & "n. " & conta_lc & " nuove Label Copy" & vbNewLine _
                               & "n. " & conta_brani & " nuovi Brani", MsgBoxStyle.Information)
                        End If
                        RegistraEvento(E_Eventi.Reg_Importa_Tracciato, "", "", "", "Importazione da tracciato", "Tracciato importato da " & name_file, False)
                    End If

                    Finally
                        ' Both connections are closed here, before any exception reaches the outer
                        ' handler below.
                        Conn.Close()
                        Conn2.Close()
                    End Try

                    Exit Select

                Case 2

                    ' Cancel closes the dialog without writing anything.
                    Me.Close()

            End Select

        Catch ex As Exception
            ' Errors are both shown and logged, and the cursor is restored after the Try.
            MsgBox("PulsantieraTastoPremuto - frmImportaLCBrani - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "PulsantieraTastoPremuto - frmImportaLCBrani", ex.Message, True)
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Scans every row of Cantanti and compares "surname name", "name surname" and the pseudonym,
    ''' all lower-cased, against the given text. For example, "Surname Name" matches Cogd "SURNAME"
    ''' with Nomd "NAME". The input is not trimmed, so extra spaces prevent a match. The loop has no
    ''' exit, so if several rows match the last one read wins. No match or any error returns "".
    ''' </summary>
    Private Function cercaCoFi(ByVal cognomeNome As String) As String

        Dim co_fi As String = ""

        Dim cognome As String
        Dim nome As String
        Dim pseudonimo As String

        Dim Rec As SqlDataReader = Nothing

        Dim Conn As SqlConnection = New SqlConnection(GlobUtente.ConStr)

        Try

            Conn.Open()
            Dim Cmd As SqlCommand = Conn.CreateCommand()

            Call EseguiSQLRS("SELECT CoFi, Cogd, Nomd, Pseudonimo FROM Cantanti", Rec, Cmd)

            While Rec.Read
                cognome = LCase(Nz(Rec(1), "", True))
                nome = LCase(Nz(Rec(2), "", True))
                pseudonimo = LCase(Nz(Rec(3), "", True))
                If cognome & " " & nome = cognomeNome.ToLower Or pseudonimo = cognomeNome.ToLower Or nome & " " & cognome = cognomeNome.ToLower Then
                    co_fi = Nz(Rec(0), "", True)
                End If
            End While
            Rec.Close()

        Catch ex As Exception
            MsgBox("cercaCoFi - frmImportaLCBrani - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "cercaCoFi - frmImportaLCBrani", ex.Message, True)
        Finally
            Conn.Close()
        End Try

        Return co_fi

    End Function

    ''' <summary>
    ''' Depth-first walk that appends each checked node to the selection arrays according to its
    ''' kind letter. For "L" and "B" nodes, the text before "£" minus its first letter is the key
    ''' and the text after it is NumeroSIAE. For example, "B12345678007£12345678" gives ISRC
    ''' "12345678007" and NumeroSIAE "12345678". Children are visited even when the parent is
    ''' unchecked, so a checked track under an unchecked label copy is still selected.
    ''' </summary>
    Private Sub EstraiSelezionatiRicorsivo(ByVal n As TreeNode)
        Dim SelNodo As TreeNode
        Dim V() As String
        Dim NomeNodo As String

        Try
            If n.Checked Then
                NomeNodo = n.Name.Substring(0, 1)
                Select Case NomeNodo
                    Case "C"
                        'do not insert - è il nodo Tutti
                    Case "L"
                        'inserisco una LC nell'array
                        ReDim Preserve SelLabelCopy(UBound(SelLabelCopy) + 1)
                        V = Split(n.Name, "£")
                        SelLabelCopy(UBound(SelLabelCopy)).CodLabelCopy = V(0).Substring(1, Len(V(0)) - 1)
                        SelLabelCopy(UBound(SelLabelCopy)).NumeroSIAE = V(1)
                    Case "B"
                        'inserisco un Brano nell'array
                        ReDim Preserve SelBrano(UBound(SelBrano) + 1)
                        V = Split(n.Name, "£")
                        SelBrano(UBound(SelBrano)).ISRC = V(0).Substring(1, Len(V(0)) - 1)
                        SelBrano(UBound(SelBrano)).NumeroSIAE = V(1)


                End Select
            End If

            For Each SelNodo In n.Nodes
                EstraiSelezionatiRicorsivo(SelNodo)
            Next
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "EstraiSelezionatiRicorsivo - frmImportaLCBrani", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Starts the walk from every root node; after a load the only root is "*Tutti*".
    ''' </summary>
    Private Sub EstraiSelezionati(ByVal aTreeView As TreeView)
        Dim n As TreeNode
        Try
            For Each n In aTreeView.Nodes
                EstraiSelezionatiRicorsivo(n)
            Next n
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "EstraiSelezionati - frmImportaLCBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' True when the node has at least one child. GetAllChildren finds this by iterating the child
    ''' collection.
    ''' </summary>
    Private Function NodeHasChildren(ByVal parentNode As TreeNode) As Boolean
        Return GetAllChildren(parentNode)
    End Function

    Private Function GetAllChildren(ByVal parentNode As TreeNode) As Boolean
        Dim MiaVar As Boolean = False
        Try
            Dim childNode As TreeNode
            For Each childNode In parentNode.Nodes
                MiaVar = True
            Next childNode
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "GetAllChildren - frmImportaLCBrani", ex.Message, True)
        End Try
        Return MiaVar
    End Function


    ''' <summary>
    ''' Sets every descendant, at any depth, to checkStatus, finishing each child's subtree before
    ''' setting the child itself. Each assignment raises AfterCheck for that node.
    ''' </summary>
    Private Sub CheckChildren(ByVal parentNode As TreeNode, ByVal checkStatus As Boolean)
        CheckAllChildren(parentNode, checkStatus)
    End Sub

    Private Sub CheckAllChildren(ByVal parentNode As TreeNode, ByVal checkStatus As Boolean)
        Try
            Dim childNode As TreeNode
            For Each childNode In parentNode.Nodes
                CheckAllChildren(childNode, checkStatus)
                childNode.Checked = checkStatus
            Next childNode
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CheckAllChildren - frmImportaLCBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps parent and child checks consistent. Changing a node that has children gives all its
    ''' descendants the same state. Changing a leaf (a track, or a label copy without tracks)
    ''' updates its parent: checked when the leaf is checked, otherwise checked only if some sibling
    ''' is still checked. m_Testa is cleared around the parent update so the parent's own AfterCheck
    ''' does not push the state back down to every child. Every call, nested ones included, sets it
    ''' True again at the end.
    ''' </summary>
    Private Sub TV1_TestAfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV1.AfterCheck
        Try
            If m_Testa Then
                Dim CheckStatus As Boolean = e.Node.Checked
                If NodeHasChildren(e.Node) Then
                    ' The selected node has child nodes; therefore, make all the children 
                    ' the same Check value as that of the selected node.
                    CheckChildren(e.Node, CheckStatus)
                Else
                    ' check whether the parent node has to be checked 
                    ' (if all sibling nodes are checked)
                    m_Testa = False
                    If CheckStatus Then
                        e.Node.Parent.Checked = True
                    Else
                        e.Node.Parent.Checked = controllaTuttiFigli(e.Node.Parent)
                    End If
                End If
            End If
            m_Testa = True
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "TV1_TestAfterCheck - frmImportaLCBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True if at least one child is checked, and False when none is or there are no
    ''' children. The loop variable is untyped, so n.checked is resolved late-bound.
    ''' </summary>
    Private Function controllaTuttiFigli(ByVal parent As TreeNode) As Boolean
        Dim MyVar As Boolean = False
        Try
            For Each n In parent.Nodes
                If n.checked = True Then
                    MyVar = True
                End If
            Next

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "controllaTuttiFigli - frmImportaLCBrani", ex.Message, True)
        End Try
        Return MyVar
    End Function

    ''' <summary>
    ''' Sets m_Testa to False and then clears every check box in the tree, visiting each root and
    ''' its subtree.
    ''' </summary>
    Private Sub AnnullaCheck()
        Dim n As TreeNode
        Try
            m_Testa = False
            For Each n In TV1.Nodes
                ParseAnnullaCheck(n)
            Next
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "AnnullaCheck - frmImportaLCBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks the node and then, recursively, all of its descendants, parent before children.
    ''' </summary>
    Private Sub ParseAnnullaCheck(ByVal n As TreeNode)
        Dim SelNodo As TreeNode

        Try
            n.Checked = False
            For Each SelNodo In n.Nodes
                ParseAnnullaCheck(SelNodo)
            Next
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "ParseAnnullaCheck - frmImportaLCBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the "ANAGRAFICA_BRANI" sheet of an .xlsx file (first row as headers) or the table of
    ''' the same name in an .mdb, through the ACE OLE DB provider. Rows are sorted by catalog
    ''' number, then ISRC. Only rows whose ISRC begins with a five-character code listed in
    ''' Eroganti.CodiceAzienda are kept. Consecutive rows sharing a catalog number form one label
    ''' copy, each kept row adds one track under it, and the same kind of tree as the text path is
    ''' then built. Returns True only if a label copy was kept.
    ''' </summary>
    Private Function CaricaDaExcel(ByVal FileName As String) As Boolean

        name_file = FileName

        Dim Trovato As Boolean = False

        ' These connections are opened before the Try, so a failure to open one goes to Init's
        ' handler instead of this method's.
        Dim Conn4 As SqlConnection = New SqlConnection(GlobUtente.ConStr)
        Conn4.Open()
        Dim Cmd4 As SqlCommand = Conn4.CreateCommand()

        Dim Rec2 As SqlDataReader = Nothing
        Dim Conn3 As SqlConnection = New SqlConnection(GlobUtente.ConStr)
        Conn3.Open()
        Dim Cmd3 As SqlCommand = Conn3.CreateCommand()
        Dim Rec3 As SqlDataReader = Nothing
        Dim Conn As SqlConnection = New SqlConnection(GlobUtente.ConStr)
        Conn.Open()
        Dim Cmd As SqlCommand = Conn.CreateCommand()

        Dim SQLStr As String

        Dim i As Integer

        Dim NumeroSIAR As String
        Dim CodiceLabelCopy As String
        Dim ISRC As String
        Dim Titolo As String
        Dim Titolo2 As String
        Dim Data As String
        Dim Cantante As String

        Dim MyNodoTutti As TreeNode
        Dim MyNodo As TreeNode
        Dim MyNodo2 As TreeNode

        Dim Colonna_NumeroSIAE As Integer = -1
        Dim Colonna_LabelCopy As Integer = -1
        Dim Colonna_ISRC As Integer = -1
        Dim Colonna_Esecutore As Integer = -1
        Dim Colonna_TitoloBrano As Integer = -1
        Dim Colonna_Cantante As Integer = -1
        Dim Colonna_Data As Integer = -1

        ' Header names searched for in the sheet. Value_NumeroSIAE holds the header of the ISRC
        ' column, whose values are both filtered by company code and stored as track ISRCs.
        Dim Value_NumeroSIAE As String = "ISRC"
        Dim Value_LabelCopy As String = "CATALOG_NUMBER"
        Dim Value_Esecutore As String = "RESOURCE_ARTIST"   'Nel caso dello Stato Artista l'esecutore è il Cantante
        Dim Value_TitoloRelese As String = "RELEASE_TITLE"
        Dim Value_TitoloBrano As String = "RESOURCE_TITLE"
        Dim Value_Data As String = "RELEASE_DATE"
        Dim Value_Cantante As String = "RELEASE_ARTIST"

        Dim TrovataColonna As Boolean = False
        Dim Aggiungi As Boolean = False

        ' Built as a ";"-terminated list, for example "ABCDE;FGHIJ;". The check below searches for
        ' prefix & ";", so a five-character prefix matches only where an entry ends: "ABCDE;"
        ' matches entry "ABCDE" but not "ABCDEF".
        Dim Prima_Espressione_SIAE As String = "" 'Prima espressione del numero di Codice SIAE
        'Questo codice identifica il DDT


        Me.Cursor = Cursors.WaitCursor

        Dim cop1 As String

        Try

            'Devo trovare qual'è la digit di questo DDT 
            'DEVO TROVARE l'ESPRESSIONE UNIVOCA DEL GESTORE
            SQLStr = "SELECT CodiceAzienda FROM Eroganti"
            Call EseguiSQLRS(SQLStr, Rec2, Cmd3)
            While Rec2.Read
                Prima_Espressione_SIAE = Prima_Espressione_SIAE & Nz(Rec2("CodiceAzienda"), "", True) & ";"
            End While
            Rec2.Close()

            'costruisco stringa di connessione
            Dim IsExcel As Boolean = (IO.Path.GetExtension(FileName).ToLower = ".xlsx")
            ' The file path is the data source. For .xlsx, the extended properties open it as an
            ' Excel 2007+ workbook with a header row; for .mdb they are left out. The adapter's
            ' Fill opens and closes this connection itself.
            Dim StrConn As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FileName & ";Persist Security Info=False;" & If(IsExcel, "Extended Properties=""Excel 12.0 Xml;HDR=YES"";", ""))

            ' Excel sheets are addressed as [name$] and Access tables by name. Ordering by catalog
            ' number keeps each label copy's rows adjacent, which the duplicate check below relies
            ' on.
            SQLStr = "SELECT * FROM " & If(IsExcel, "[ANAGRAFICA_BRANI$]", "ANAGRAFICA_BRANI") & " "
            SQLStr = SQLStr & " ORDER BY [" & Value_LabelCopy & "], [" & Value_NumeroSIAE & "]"

            Dim ds As New DataSet
            Dim da As New OleDb.OleDbDataAdapter(SQLStr, StrConn)
            da.Fill(ds)

            ' Maps headers to column indexes, compared in upper case. The pairing is as coded:
            ' RESOURCE_ARTIST goes to Colonna_Cantante, RELEASE_TITLE to Colonna_TitoloBrano,
            ' RESOURCE_TITLE to Colonna_ISRC and RELEASE_ARTIST to Colonna_Esecutore. The row loop
            ' reads the columns back with the same pairing.
            For i = 0 To ds.Tables(0).Columns.Count - 1
                Select Case UCase(Nz(ds.Tables(0).Columns(i).Caption, "", True))
                    Case UCase(Value_NumeroSIAE)
                        Colonna_NumeroSIAE = i
                    Case UCase(Value_LabelCopy)
                        Colonna_LabelCopy = i
                    Case UCase(Value_Esecutore)
                        Colonna_Cantante = i
                    Case UCase(Value_TitoloRelese)
                        Colonna_TitoloBrano = i
                    Case UCase(Value_Data)
                        Colonna_Data = i
                    Case UCase(Value_TitoloBrano)
                        Colonna_ISRC = i
                    Case UCase(Value_Cantante)
                        Colonna_Esecutore = i
                End Select

                ' TrovataColonna becomes True once all seven headers are found; if a header
                ' appears twice, its last index is kept. If any header is missing, the user is
                ' warned and no rows are read. The tree is still rebuilt, empty, and Trovato stays
                ' False.
                If Colonna_NumeroSIAE <> -1 And Colonna_ISRC <> -1 And Colonna_LabelCopy <> -1 And Colonna_TitoloBrano <> -1 And Colonna_Data <> -1 And Colonna_Cantante <> -1 And Colonna_Esecutore <> -1 Then TrovataColonna = True

            Next


            If TrovataColonna Then

                For Each row As DataRow In ds.Tables(0).Rows

                    ' Per row, following the mapping above: the catalog number is the label-copy
                    ' key and RESOURCE_ARTIST is the singer. RESOURCE_TITLE is the track title and
                    ' RELEASE_TITLE the label-copy title. RELEASE_ARTIST, held in the variable
                    ' ISRC, is the label copy's performer, and the ISRC column's value, held in
                    ' NumeroSIAR, is the track ISRC. Nz turns DBNull into "".
                    CodiceLabelCopy = Nz(row(Colonna_LabelCopy), "", True)
                    Cantante = Nz(row(Colonna_Cantante), "", True)
                    Titolo2 = Nz(row(Colonna_ISRC), "", True)
                    Data = Nz(row(Colonna_Data), "", True)
                    Titolo = Nz(row(Colonna_TitoloBrano), "", True)
                    NumeroSIAR = Nz(row(Colonna_NumeroSIAE), "", True)
                    ISRC = Nz(row(Colonna_Esecutore), "", True)

                    'Eliminazione Codice SIAE che non ci riguardano
                    If CodiceLabelCopy <> "" Then

                        If Len(NumeroSIAR) >= 5 AndAlso InStr(Prima_Espressione_SIAE, NumeroSIAR.Substring(0, 5) & ";") > 0 Then

                            Aggiungi = True

                            'Salvo Label Copy
                            If UBound(LabelCopy) > 0 Then
                                cop1 = LabelCopy(UBound(LabelCopy)).CodLabelCopy
                                If cop1 = CodiceLabelCopy Then
                                    Aggiungi = False
                                End If
                            End If
                            If Aggiungi Then
                                ReDim Preserve LabelCopy(UBound(LabelCopy) + 1)
                                ' NumeroSIAE is also set to the catalog number, so tracks are tied
                                ' to their label copy by catalog number in the tree and during
                                ' import. Title, date and performer come from the first kept row
                                ' of the group.
                                LabelCopy(UBound(LabelCopy)).NumeroSIAE = CodiceLabelCopy
                                LabelCopy(UBound(LabelCopy)).CodLabelCopy = CodiceLabelCopy
                                LabelCopy(UBound(LabelCopy)).Titolo = Titolo
                                LabelCopy(UBound(LabelCopy)).Data = Data
                                LabelCopy(UBound(LabelCopy)).TipoSupporto = ""
                                LabelCopy(UBound(LabelCopy)).TipoSupportoDesc = ""
                                LabelCopy(UBound(LabelCopy)).Esecutore = ISRC

                                SQLStr = "Select * FROM LabelCopy WHERE CodLabelCopy = '" & MyInstr(LabelCopy(UBound(LabelCopy)).CodLabelCopy) & "'"
                                Call EseguiSQLRS(SQLStr, Rec2, Cmd3)
                                Rec2.Read()

                                If Rec2.HasRows Then
                                    LabelCopy(UBound(LabelCopy)).Presente = True
                                Else
                                    LabelCopy(UBound(LabelCopy)).Presente = False
                                End If
                                Rec2.Close()
                            End If

                            'Salvo Brano
                            ReDim Preserve Brano(UBound(Brano) + 1)
                            Brano(UBound(Brano)).NumeroSIAE = CodiceLabelCopy
                            Brano(UBound(Brano)).Titolo = Titolo2
                            Brano(UBound(Brano)).ISRC = NumeroSIAR
                            Brano(UBound(Brano)).Cantante = Cantante
                            Brano(UBound(Brano)).Data = Data
                            SQLStr = "SELECT * FROM Brani WHERE ISRC = '" & MyInstr(Brano(UBound(Brano)).ISRC) & "'"
                            Call EseguiSQLRS(SQLStr, Rec3, Cmd)
                            Rec3.Read()
                            If Rec3.HasRows Then
                                Brano(UBound(Brano)).Presente = True
                            Else
                                Brano(UBound(Brano)).Presente = False
                            End If
                            Rec3.Close()
                        End If
                    End If

                Next row
            Else
                MsgBox("Il file selezionato non è valido per l'importazione!", MsgBoxStyle.Exclamation)
            End If
            ds = Nothing

            ' Same tree layout and node-name encoding as the text path. Here the label-copy text
            ' also shows the upper-cased title and the performer.
            TV1.Nodes.Clear()

            MyNodoTutti = New TreeNode
            MyNodoTutti.Name = "C000"
            MyNodoTutti.Text = "*Tutti*"

            'costruisco albero delle label copy
            For i = 1 To LabelCopy.Length - 1

                MyNodo = New TreeNode
                MyNodo.Name = "L" & LabelCopy(i).CodLabelCopy & "£" & LabelCopy(i).NumeroSIAE
                MyNodo.Text = LabelCopy(i).CodLabelCopy & " - " & UCase(LabelCopy(i).Titolo) & " - " & LabelCopy(i).Esecutore

                For t = 1 To Brano.Length - 1
                    If Brano(t).NumeroSIAE = LabelCopy(i).NumeroSIAE Then
                        MyNodo2 = New TreeNode
                        MyNodo2.Name = "B" & Brano(t).ISRC & "£" & Brano(t).NumeroSIAE
                        MyNodo2.Text = Brano(t).ISRC & " - " & Brano(t).Titolo
                        MyNodo.Nodes.Add(MyNodo2)
                        MyNodo2 = Nothing
                    End If
                Next

                MyNodoTutti.Nodes.Add(MyNodo)
                MyNodo = Nothing

                Trovato = True

            Next


            TV1.Nodes.Add(MyNodoTutti)
            TV1.ExpandAll()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Errors are both shown and logged, and all three database connections are closed in
            ' the Finally whatever happened.
            MsgBox(ex.Message & " in CaricaDaExcel", MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDaExcel - frmImportaLCBrani", ex.Message, True)
        Finally
            Conn4.Close()
            Conn3.Close()
            Conn.Close()
        End Try

        Return Trovato

    End Function


    ''' <summary>
    ''' Depth-first search below n for nodes whose text before the first " - " equals
    ''' TestoDaCercare, ignoring case. For "AB - Title", InStr gives 3 and Substring(0, 2) gives
    ''' "AB". Each match is checked and made the selected node, so with several matches the last one
    ''' visited stays selected. Checking a match also fires the AfterCheck cascade. Any exception
    ''' silently ends the search at that level.
    ''' </summary>
    Private Sub CercaNodo(ByVal n As TreeNode, ByVal TestoDaCercare As String, ByRef trovato As Boolean)
        Dim SelNodo As TreeNode
        Dim pos As Integer
        Try
            For Each SelNodo In n.Nodes
                pos = InStr(SelNodo.Text, " - ")
                If UCase(SelNodo.Text.Substring(0, pos - 1)) = UCase(TestoDaCercare) Then
                    TV1.SelectedNode = SelNodo
                    SelNodo.Checked = True
                    trovato = True
                End If
                CercaNodo(SelNodo, TestoDaCercare, trovato)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Searches from every root and warns once if nothing matched. trovato is passed ByRef so a
    ''' match at any depth is seen here.
    ''' </summary>
    Private Sub CercaNodi(ByVal aTreeView As TreeView, ByVal TestoDaCercare As String)
        Dim n As TreeNode
        Dim trovato As Boolean = False

        For Each n In aTreeView.Nodes
            CercaNodo(n, TestoDaCercare, trovato)
        Next n
        If Not trovato Then
            MsgBox("Elemento non trovato!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Enter searches the whole tree for the typed text and then clears the box; any other key is
    ''' ignored.
    ''' </summary>
    Private Sub txtCercaLC_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaLC.KeyDown

        Dim KeyCode As Integer = e.KeyValue

        Select Case KeyCode

            Case Keys.Enter

                Call CercaNodi(TV1, txtCercaLC.Text)
                txtCercaLC.Text = ""

        End Select

    End Sub

    ''' <summary>
    ''' Same as the label-copy box: the whole tree is searched, so a label-copy code typed here
    ''' matches as well as an ISRC.
    ''' </summary>
    Private Sub txtCercaBrano_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaBrano.KeyDown

        Dim KeyCode As Integer = e.KeyValue

        Select Case KeyCode

            Case Keys.Enter

                Call CercaNodi(TV1, txtCercaBrano.Text)
                txtCercaBrano.Text = ""

        End Select

    End Sub

End Class
