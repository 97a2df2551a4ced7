Imports System.IO
Imports System.Data.SqlClient
Imports RenvoLin
Imports APWUtility
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1List


''' <summary>
''' Starts the program and imports count files. Main keeps a fixed order: read the server name,
''' build every connection string, check the key, identify the user through the login form or a
''' command-line user ID, update the database structure, then run the main form until it closes.
''' ImportaRilevazioni reads a fixed-width text file and, for each code found in LabelCopy, replaces
''' that month's imported StoricoBrani row with the file's count.
''' </summary>
Module mdlMain

  Sub Main()

    ' GetSetting returns "(LOCAL)" when the value is absent, so the server dialog appears only
    ' when an empty value is stored.
    GlobSVR = GetSetting("RalviLorPLUS", "Settings", "Server", "(LOCAL)")

    If GlobSVR = "" Then
      Dim fServer As New frmImpostaServer
      fServer.ShowDialog()
    End If

    ' Any exception while building the connection strings or checking the key is reported as a
    ' connection failure, and the process ends.
    Try
      CaricaGlobConnString()
      CaricaGlobConnStringGen()
      CaricaGlobConnStringAPP()

      If AbilitazioniChiave() = "" Then
        MsgBox("Utente non abilitato!", MsgBoxStyle.Exclamation)
        End
      End If

    Catch

      MsgBox("Impossibile connettersi al Database!" & vbCr & "Verificare le impostazioni di inizializzazione." & vbCr & "Server: " & GlobSVR, MsgBoxStyle.Critical, Application.ProductName)
      End

    End Try

    Dim p As String

    ' Command() returns the whole command line after the program name; an empty line means
    ' interactive login, and anything else is taken as a user ID.
    p = Command()

    If p = "" Then

      Dim f As New FeniceUC.frmLoginUtente
      If f.Init(GlobUtente, nomeProgramma, GlobUtente.ConStr, GlobPWD) = False Then
        End
      End If

      GlobUtente.svr = GlobSVR
      GlobUtente.DBGen = "APWGEN"

    Else

      'Apre Tutto in automatico analogamente alla scheda POL .
      If IstanziaUtente(p) = False Then
        End
      End If

    End If

    AggiornaStrutture()

    fMain = New frmMain
    Application.Run(fMain)

    fMain = Nothing
    End

  End Sub

  ''' <summary>
  ''' Fills GlobUtente from the A_Utenti row in the general database. A non-numeric argument sets
  ''' the ID to -1 and returns False even though the query still runs. A numeric one returns True
  ''' only when a row exists; for example "12" queries IDUtente = 12.
  ''' </summary>
  Private Function IstanziaUtente(ByVal s As String) As Boolean


    Dim Ok As Boolean
    Dim RS As SqlDataReader
    Dim qry As String
    Dim cn As SqlConnection
    Dim cmd As SqlCommand

    Ok = True
    RS = Nothing

    If IsNumeric(s) = True Then
      GlobUtente.IDUtente = s
    Else
      Ok = False
      GlobUtente.IDUtente = -1
    End If

    cn = New SqlConnection(GlobUtente.ConStrGen)
    cn.Open()

    cmd = cn.CreateCommand

    qry = "SELECT * FROM A_Utenti WHERE IDUtente = " & GlobUtente.IDUtente
    EseguiSQLRS(qry, RS, cmd)
    RS.Read()
    If RS.HasRows = True Then

      GlobUtente.name = Nz(RS("Username"), "")

      GlobUtente.DBLav = GlobDBA
      GlobUtente.DBGen = GlobDBAGen

      GlobUtente.svr = GlobSVR

      GlobUtente.Liv = Nz(RS("Livello"), 0)

    Else
      Ok = False
    End If

    RS.Close()
    cn.Close()

    Return Ok

  End Function

  Public Sub AggiornaStrutture()

    Dim PathScript As String
    Dim cnLoc As SqlConnection

    PathScript = Application.StartupPath & "\Script"

    ' Each call names a table, a Boolean column and its options; Importato is the flag that
    ' ImportaRilevazioni later filters on.
    SQL_AggiungiCampo("Eroganti", "Preferito", DataTypeEnum.adBoolean, 0, "", False, True)
    SQL_AggiungiCampo("StoricoBrani", "Importato", DataTypeEnum.adBoolean, 0, "", False, True)
    SQL_AggiungiCampo("Output", "Periodico", DataTypeEnum.adBoolean, 0, "", False, True)
    SQL_AggiungiCampo("OutputConsolidato", "Periodico", DataTypeEnum.adBoolean, 0, "", False, True)

    cnLoc = New SqlConnection(GlobUtente.ConStr)
    cnLoc.Open()
    EseguiScript(PathScript & "\CreaVW.sql", GlobDBA, cnLoc)
    cnLoc.Close()

  End Sub

  ''' <summary>
  ''' The whole file is read into memory and closed before any database work begins. Two connections
  ''' are kept because one carries the open reader over LabelCopy while the other runs the deletes
  ''' and inserts.
  ''' </summary>
  Public Sub ImportaRilevazioni(ByVal FileName As String)

    Try

      Dim fInput As New StreamReader(FileName)
      Dim Riga As String
      Dim righe As New ArrayList
      Dim rs As SqlDataReader = Nothing

      Dim cn As New SqlConnection(GlobUtente.ConStr)
      cn.Open()

      Dim cmd As SqlCommand = cn.CreateCommand

      Dim cnInsert As New SqlConnection(GlobUtente.ConStr)
      cnInsert.Open()

      Dim qry As String
      Dim CodLabelCopy As String
      Dim Periodo As String
      Dim Periodo_Dal As Date
      Dim Periodo_Al As Date
      Dim Rilevazioni As Integer

      Try

        Do
          Riga = fInput.ReadLine
          If Not Riga Is Nothing Then
            righe.Add(Riga)
          End If
        Loop Until (Riga Is Nothing)

        fInput.Close()

        Try

          For Each Riga In righe

            ' Lines must be exactly 41 characters long, and any other line is skipped without
            ' notice. Fields: the code at 0-11, the period as yymm at 21-24 and the count at
            ' 27-39.
            If Len(Riga) = 41 Then

              CodLabelCopy = Trim(Riga.Substring(0, 12))
              CodLabelCopy = Replace(CodLabelCopy, "'", "''")
              Dim Data As String = Trim(Riga.Substring(12, 8))
              Periodo = Trim(Riga.Substring(21, 4))
              ' A non-numeric count throws here, which ends the loop at that line with a message;
              ' rows already written for earlier lines stay.
              Rilevazioni = Trim(Riga.Substring(27, 13))

              'Calcolo Periodo in base formato "yymm"
              If Len(Periodo) = 4 Then
                ' Period "2403" gives the text "01/03/2024" for the start, and the end joins
                ' FineMese(3, 2024) with "/03/2024".
                Periodo_Dal = "01/" & Periodo.Substring(2, 2) & "/20" & Periodo.Substring(0, 2)
                Periodo_Al = FineMese(CInt(Periodo.Substring(2, 2)), CInt("20" & Periodo.Substring(0, 2))) & "/" & Periodo.Substring(2, 2) & "/20" & Periodo.Substring(0, 2)
                'carico solo le rilevazioni del LC nella LC
                qry = "SELECT * FROM LabelCopy WHERE CodLabelCopy = '" & CodLabelCopy & "'"
                EseguiSQLRS(qry, rs, cmd)
                rs.Read()
                If rs.HasRows = True Then
                  ' Only rows marked as imported for the same code, month and year are removed, so
                  ' reimporting a month replaces its row, while rows with Importato null or 0
                  ' stay.
                  qry = "DELETE FROM StoricoBrani WHERE CodLabelCopy = '" & CodLabelCopy & "' AND ISNULL(Importato, 0) <> 0"
                  qry &= " AND (DATEPART(YEAR, PeriodoDal) = " & Year(Periodo_Dal) & " AND DATEPART(MONTH, PeriodoDal) = " & Month(Periodo_Dal) & ")"
                  qry &= " AND (DATEPART(YEAR, PeriodoAl) = " & Year(Periodo_Al) & " AND DATEPART(MONTH, PeriodoAl) = " & Month(Periodo_Al) & ")"
                  EseguiSQL(qry, cnInsert, True)

                  qry = "INSERT INTO StoricoBrani (CodLabelCopy, PeriodoDal, PeriodoAl, Quantita, DataInserimento, Importato) VALUES ("
                  qry &= "'" & CodLabelCopy & "',"
                  ' SQL Server reads yyyyMMdd literals the same way whatever its language
                  ' settings, e.g. '20240301'.
                  qry &= "'" & Periodo_Dal.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "',"
                  qry &= "'" & Periodo_Al.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "',"
                  qry &= Rilevazioni & ","
                  qry &= "'" & Now.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "',"
                  qry &= "1"
                  qry &= ")"
                  EseguiSQL(qry, cnInsert, True)
                End If
                rs.Close()
              End If
            End If

          Next
          MsgBox("Importazione avvenuta con successo!", MsgBoxStyle.Information)

        Catch ex As Exception

          MsgBox(ex.Message & " - in ImportaRilevazioni", MsgBoxStyle.Exclamation)

        End Try


      Catch ex As Exception

        RegistraEvento(E_Eventi.Reg_ErrGenerico, , , , "ImportaRilevazioni - mdlMain", ex.Message, True)

      Finally

        cnInsert.Close()
        cn.Close()

      End Try

    Catch ex As Exception

      RegistraEvento(E_Eventi.Reg_ErrGenerico, , , , "ImportaRilevazioni - mdlMain", ex.Message, True)

    End Try

  End Sub


End Module
