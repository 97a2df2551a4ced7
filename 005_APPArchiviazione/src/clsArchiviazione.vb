' Archives generated files either as a BLOB in the D_Archiviazione table or as a GUID-named copy
' in a folder tree under the ArchPath value, and extracts them back to disk. The mode is chosen on
' each call by whether GetValore returns a non-empty ArchPath. APPSalvaDocumento and
' APPSalvaFileModificato build the folder with CreaCartellaDestinazioneFinale and copy the file
' with SalvaFile before they write the row. The two extraction functions rebuild the same
' root\PiCf\Cofi\AnnoMese\GuidFile path from the row to find the file again. APPDeleteFile removes
' rows by their key columns, and the Monitor pair keeps one file per CodiceSessione in
' Y_ChiamateServer. Errors caught in the Try blocks are shown in message boxes or written to the
' console and are not rethrown.
Imports System.IO
Imports System.Data.SqlClient


''' <summary>
''' Every member is Shared and the class keeps no instance state, so each call opens and closes its
''' own SqlConnection from the connection string it is given.
''' </summary>
Public Class clsArchiviazione

#Region "Dichiarazioni"

    Const MergePDF = "\ZalberixPagMergePDF.exe"

#End Region

#Region "Costruttori e Distruttori"

#End Region

#Region "Metodi Pubblici"

    ''' <summary>
    ''' Legge il file completo di percorso da archiviare
    ''' lo trasforma in array di bytes e poi lo scrive nell'archivio SQL Server
    ''' </summary>
    ''' <param name="ConnectionString"></param>
    ''' <param name="FiledaArchiviare"></param>
    ''' <param name="CodErogante"></param>
    ''' <param name="CodDipendente"></param>
    ''' <param name="Mese"></param>
    ''' <param name="Anno"></param>
    ''' <param name="Tipo"></param>
    ''' <remarks></remarks>
    Public Shared Sub APPSalvaDocumento(ByVal ConnectionString As String, _
                                        ByVal IDStudio As String, _
                                        ByVal FiledaArchiviare As String, _
                                        ByVal CodErogante As Integer, _
                                        ByVal CodDipendente As Integer, _
                                        ByVal Mese As String, _
                                        ByVal Anno As String, _
                                        ByVal Tipo As String, _
                                        ByVal Ufficiale As Boolean, _
                                        Optional ByVal CFErog As String = "", _
                                        Optional ByVal AbilitaPortale As Boolean = False, _
                                        Optional ByVal RagSocErog As String = "", _
                                        Optional ByVal Cognome As String = "", _
                                        Optional ByVal Nome As String = "", _
                                        Optional ByVal CFPerc As String = "", _
                                        Optional ByVal NomeUtente As String = "", _
                                        Optional ByVal Esterno As Boolean = False)
        Dim SQLEmd As String = String.Empty
        Dim Connessione As New SqlConnection(ConnectionString)
        Dim pdfBytes As Byte()
        Dim Comando As SqlCommand
        Dim FileEsistente As Boolean = False
        Dim Stato As Integer
        Dim PercorsoRete As String = String.Empty
        Dim TrovataDestinazione As Boolean = False
        ' The GUID is drawn once per call. In folder mode it is both the file name on the share
        ' and the GuidFile column, and the extraction functions use it to find the file again.
        Dim GuidFile As Guid = Guid.NewGuid

        Try

            ' Polls File.Exists in a tight loop for up to three seconds from InizioAttesa, which
            ' gives a file that is still being written time to appear. A file that is already
            ' present ends the loop on the first pass. A file that never appears leaves
            ' FileEsistente False after about three seconds and leads to the not-found message.
            Dim InizioAttesa As DateTime = Now
            Do
                If File.Exists(FiledaArchiviare) Then
                    FileEsistente = True
                    Exit Do
                End If
            Loop Until Now >= DateAdd("s", 3, InizioAttesa)

            If FileEsistente Then

                PercorsoRete = GetValore(ConnectionString, "ArchPath", 0, "")
                ' Obiettivo: se è stato dichiarato il percorso di destinazione metti i dati qui
                ' e al suo interno crea la directory di destinazione.
                If PercorsoRete <> String.Empty Then
                    ' The folder levels are CFErog, CFPerc and Anno & Mese, in that order. The
                    ' extraction functions rebuild the path in the same order (PiCf, Cofi,
                    ' AnnoMese), so changing the order here would leave archived files where they
                    ' are never looked for.
                    PercorsoRete = CreaCartellaDestinazioneFinale(PercorsoRete, CFErog, CFPerc, Anno & Mese)
                    ' If the folder cannot be created, TrovataDestinazione stays False and nothing
                    ' is inserted or copied; the user is told.
                    If PercorsoRete <> String.Empty Then
                        ' Imposta il percorso per copiare il file nella directory finale
                        ' e annullo l'array che sarebbe andato nell'archivio
                        TrovataDestinazione = True
                        pdfBytes = Nothing
                    Else
                        MsgBox("La cartella di archiviazione non è stata creata!" & vbCrLf & FiledaArchiviare & vbCrLf & vbCrLf & "Si consiglia di ripetere l'operazione!", MsgBoxStyle.Exclamation)
                    End If
                Else
                    ' Rimane il vecchio modo per effettuare l'archiviazione, ovvero
                    ' legge il file e scrive l'array di bytes nella tabella.
                    pdfBytes = File.ReadAllBytes(FiledaArchiviare)
                    ' BLOB mode needs no folder, so the whole file is read into memory and
                    ' TrovataDestinazione is set without further checks.
                    TrovataDestinazione = True
                End If


                If TrovataDestinazione Then

                    ' The column list and the VALUES list are built side by side. The last column
                    ' is GuidFile in folder mode or Filearch in BLOB mode, and its placeholder is
                    ' picked by the same PercorsoRete test, so the two lists always keep the same
                    ' length.
                    SQLEmd = "INSERT INTO D_Archiviazione (IDStudio, CodErogante, PiCf, Rags, CodDipendente, Cogd, Nomd, Cofi, AnnoMese, "
                    SQLEmd &= "TipoDoc, Utente, Ufficiale, NomeFile, DataArchiviazione, VisibilitaPortale, Esterno, Stato "
                    If PercorsoRete <> String.Empty Then
                        SQLEmd &= ", GuidFile"
                    Else
                        SQLEmd &= ", Filearch"
                    End If
                    SQLEmd &= ") VALUES ("
                    SQLEmd &= "@IDStudio, @CodErogante, @CFErog, @RagSocEro, "
                    SQLEmd &= "@CodDipendente, @Cognome, @Nome, @CFPerc, "
                    SQLEmd &= "@AnnoMese, @Tipo, @Utente, @Ufficiale, "
                    SQLEmd &= "@Nomefile, @DataArchiviazione, @AbilitaPortale, @Esterno, @Stato "
                    If PercorsoRete <> String.Empty Then
                        SQLEmd &= ", @GuidFile"
                    Else
                        SQLEmd &= ", @pdf"
                    End If
                    SQLEmd &= ")"

                    ' The command is built here but runs only after the copy succeeds in folder
                    ' mode. In BLOB mode it runs straight away.
                    Comando = New SqlCommand(SQLEmd, Connessione)

                    ' MyInstr is applied to IDStudio, RagSocErog, Cognome and Nome. The codes
                    ' CFErog and CFPerc, and Tipo and NomeUtente, are passed as they are.
                    Comando.Parameters.Add("@IDStudio", SqlDbType.NVarChar).Value = MyInstr(IDStudio)
                    Comando.Parameters.Add("@CodErogante", SqlDbType.Int).Value = CodErogante
                    Comando.Parameters.Add("@CFErog", SqlDbType.NVarChar).Value = CFErog
                    Comando.Parameters.Add("@RagSocEro", SqlDbType.NVarChar).Value = MyInstr(RagSocErog)
                    Comando.Parameters.Add("@CodDipendente", SqlDbType.Int).Value = CodDipendente
                    Comando.Parameters.Add("@Cognome", SqlDbType.NVarChar).Value = MyInstr(Cognome)
                    Comando.Parameters.Add("@Nome", SqlDbType.NVarChar).Value = MyInstr(Nome)
                    Comando.Parameters.Add("@CFPerc", SqlDbType.NVarChar).Value = CFPerc
                    ' AnnoMese is the plain concatenation, so Anno "YYYY" and Mese "MM" give
                    ' "YYYYMM". It must match the last folder level created above, or extraction
                    ' will look in the wrong folder.
                    Comando.Parameters.Add("@AnnoMese", SqlDbType.NVarChar).Value = Anno & Mese
                    Comando.Parameters.Add("@Tipo", SqlDbType.NVarChar).Value = Tipo
                    Comando.Parameters.Add("@Utente", SqlDbType.NVarChar).Value = NomeUtente
                    Comando.Parameters.Add("@Ufficiale", SqlDbType.Bit).Value = Ufficiale
                    Comando.Parameters.Add("@NomeFile", SqlDbType.NVarChar).Value = Path.GetFileName(FiledaArchiviare)
                    ' The SmallDateTime type stores the time only to the minute.
                    Comando.Parameters.Add("@DataArchiviazione", SqlDbType.SmallDateTime).Value = Now
                    Comando.Parameters.Add("@AbilitaPortale", SqlDbType.Bit).Value = AbilitaPortale
                    Comando.Parameters.Add("@Esterno", SqlDbType.Bit).Value = Esterno
                    ' @GuidFile is added in both modes. In BLOB mode the SQL text has no @GuidFile
                    ' placeholder, so the value goes unused.
                    Comando.Parameters.Add("@GuidFile", SqlDbType.UniqueIdentifier).Value = GuidFile
                    ' Stato is 0 when AbilitaPortale is True and 2 otherwise. No other value is
                    ' written here.
                    If AbilitaPortale Then
                        Stato = 0
                    Else
                        Stato = 2
                    End If
                    Comando.Parameters.Add("@Stato", SqlDbType.Int).Value = Stato
                    ' @pdf is added only in BLOB mode, matching the placeholder chosen for the SQL
                    ' text.
                    If PercorsoRete = String.Empty Then Comando.Parameters.Add("@pdf", SqlDbType.Binary).Value = pdfBytes
                    ' On the share the file is named by the GUID alone, with no extension. The
                    ' original name survives only in the NomeFile column. The file is copied before
                    ' the row is written: a copy that fails is told and leaves no row without its file.
                    If PercorsoRete <> "" AndAlso SalvaFile(Path.GetDirectoryName(FiledaArchiviare), PercorsoRete, Path.GetFileName(FiledaArchiviare), GuidFile) <> "True" Then
                        MsgBox("Il file da archiviare non è stato copiato nell'archivio!" & vbCrLf & FiledaArchiviare & vbCrLf & vbCrLf & "Si consiglia di ripetere l'operazione!", MsgBoxStyle.Exclamation)
                    Else
                        ' The connection is opened only for this single INSERT, so no connection
                        ' is held while the code waits for the file or copies it.
                        Connessione.Open()
                        Comando.ExecuteNonQuery()
                        Connessione.Close()
                    End If

                End If

            Else
                MsgBox("Il file da archiviare non è stato trovato!" & vbCrLf & FiledaArchiviare & vbCrLf & vbCrLf & "Si consiglia di ripetere l'operazione!", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            ' Any failure while reading, copying or inserting ends here as a message box. As a Sub
            ' this returns nothing, so the caller cannot tell success from failure.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Restituisce il percorso della directory creata 
    ''' per la destinazione finale di archiviazione
    ''' o stringa vuota in caso di problemi
    ''' </summary>
    ''' <param name="PercorsoRete">Deve essere già stato esistente e verificato, va verificato prima e non può terminare con backslash</param>
    ''' <param name="CFErog">Codice Fiscale Erogante</param>
    ''' <param name="CFPerc">Codice Fiscale Percipiente</param>
    ''' <param name="Periodo">Anno + Mese da archiviare</param>
    ''' <returns>Stringa che rappresenta la directory finale di archiviazione</returns>
    ''' <remarks>Versione del 15/05/2019</remarks>
    Public Shared Function CreaCartellaDestinazioneFinale(PercorsoRete As String, CFErog As String, CFPerc As String, Periodo As String) As String

        Dim DirectoryFinale As String = String.Empty
        Dim PercorsoCreato As String

        Try
            ' Construisce il percorso
            PercorsoCreato = PercorsoRete & "\"
            ' For example, PercorsoRete "R", CFErog "AAA", CFPerc "BBB" and Periodo "YYYYMM" give
            ' "R\AAA\BBB\YYYYMM\". The result always ends in a backslash.
            PercorsoCreato = PercorsoCreato & CFErog & "\"
            PercorsoCreato = PercorsoCreato & CFPerc & "\"
            PercorsoCreato = PercorsoCreato & Periodo & "\"

            ' The root is never created here. If it is missing, the function returns an empty
            ' string, which both callers treat as failure.
            If Directory.Exists(PercorsoRete) Then
                ' Niente errore se esiste 
                Directory.CreateDirectory(PercorsoCreato)

                ' Senza la verifica risulterebbe un successo anche se la Directory non viene creata
                If Directory.Exists(PercorsoCreato) Then
                    DirectoryFinale = PercorsoCreato
                End If
            End If

        Catch ex As Exception
            ' Exceptions such as denied access or an invalid path character go only to the
            ' console, and DirectoryFinale stays empty.
            Console.WriteLine("Errore: " & ex.Message)
        End Try

        Return DirectoryFinale

    End Function

    ''' <summary>
    ''' Copies Origine\Nomefile into Destinazione under the name GuidFile.ToString(), overwriting
    ''' any file already there, and reports success only if the copy then exists. The Boolean result
    ''' is converted to the declared String return type, so callers get "True" or "False" and
    ''' compare against "True". A missing source file, or any exception written to the console,
    ''' gives "False".
    ''' </summary>
    Public Shared Function SalvaFile(Origine As String, Destinazione As String, Nomefile As String, GuidFile As Guid) As String

        Dim Risultato As Boolean = False

        Try

            ' Path.Combine copes with a Destinazione that ends in a backslash, as every folder
            ' returned by CreaCartellaDestinazioneFinale does.
            Dim SourcePath As String = Path.Combine(Origine, NomeFile)
            Dim DestPath As String = Path.Combine(Destinazione, GuidFile.ToString)

            If File.Exists(SourcePath) Then
                File.Copy(SourcePath, DestPath, True)

                If File.Exists(DestPath) Then
                    Risultato = True
                End If
            End If

        Catch ex As Exception
            Console.WriteLine("Errore: " & ex.Message)
        End Try

        Return Risultato
    End Function

    ''' <summary>
    ''' Deletes every D_Archiviazione row that matches IDStudio, CodErogante, CodDipendente,
    ''' AnnoMese, TipoDoc and Ufficiale. With NomeFile left empty this can remove several rows; with
    ''' it, only rows of that file name. Only table rows are deleted, and no file in the archive
    ''' folder is touched here.
    ''' </summary>
    Public Shared Sub APPDeleteFile(ByVal ConnectionString As String, ByVal IDStudio As String, ByVal CodErogante As Integer, _
                                    ByVal CodDipendente As Integer, ByVal AnnoMese As String, ByVal TipoDoc As String, _
                                    ByVal Ufficiale As Boolean, Optional ByVal NomeFile As String = "")
        Dim Connessione As New SqlConnection(ConnectionString)

        Try
            Dim SqlDelete As String
            Dim Comando As SqlCommand

            Connessione.Open()

            SqlDelete = "DELETE FROM D_Archiviazione "
            SqlDelete &= " WHERE IDStudio = @IDStudio"
            ' The two Integer codes and Ufficiale go into the text as literals, with Ufficiale
            ' turned into 1 or 0 by IIf. The string keys go through parameters.
            SqlDelete &= " AND CodErogante = " & CodErogante
            SqlDelete &= " AND CodDipendente = " & CodDipendente
            SqlDelete &= " AND AnnoMese = @AnnoMese"
            SqlDelete &= " AND TipoDoc = @TipoDoc"
            SqlDelete &= " AND Ufficiale = " & IIf(Ufficiale, 1, 0)

            If NomeFile <> "" Then
                SqlDelete &= " AND NomeFile = @NomeFile"
            End If

            Comando = New SqlCommand(SqlDelete, Connessione)
            ' A Nothing string is sent as an empty string, so it matches rows holding an empty
            ' value and never rows holding NULL.
            Comando.Parameters.Add("@IDStudio", SqlDbType.NVarChar).Value = If(IDStudio, String.Empty)
            Comando.Parameters.Add("@AnnoMese", SqlDbType.NVarChar).Value = If(AnnoMese, String.Empty)
            Comando.Parameters.Add("@TipoDoc", SqlDbType.NVarChar).Value = If(TipoDoc, String.Empty)
            If NomeFile <> "" Then Comando.Parameters.Add("@NomeFile", SqlDbType.NVarChar).Value = NomeFile
            Comando.ExecuteNonQuery()

            Connessione.Close()

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the archived content of row ID with the file at NomeFile, in whichever mode
    ''' ArchPath selects. It then records NomeUtente and the current time and clears the viewing
    ''' fields, setting Visualizzato to 0 and DataVisualizzazione to NULL.
    ''' </summary>
    Public Shared Sub APPSalvaFileModificato(ByVal ConnectionString As String, ByVal ID As Integer, ByVal NomeFile As String, _
                                             ByVal NomeUtente As String)
        Dim Connessione As New SqlConnection(ConnectionString)
        Dim pdfBytes As Byte()
        Dim SqlUpdate As String
        Dim Comando As SqlCommand
        Dim DestinazionedaRete As String = String.Empty
        ' ModificaPronta starts False. It becomes True only after a successful copy in folder mode
        ' or after the bytes are read in BLOB mode, and it decides whether the UPDATE runs.
        Dim ModificaPronta As Boolean

        Try

            ' The connection is opened early because folder mode reads the row through it before
            ' the update.
            Connessione.Open()

            If File.Exists(NomeFile) Then

                DestinazionedaRete = GetValore(ConnectionString, "ArchPath", 0, "")

                'Legge i dati da utilizzare per salvare il file
                If DestinazionedaRete <> "" Then

                    ' GetValue(1) PiCf and GetValue(0) Cofi are passed as CFErog and CFPerc, and
                    ' GetValue(2) AnnoMese as the period. This rebuilds the same folder the INSERT
                    ' used, and GetValue(3) supplies the existing file name.
                    Dim CmdRead As New SqlCommand("SELECT Cofi, Picf, AnnoMese, GuidFile FROM vw_D_Archiviazione WHERE ID = " & ID, Connessione)
                    Dim DRead As SqlDataReader = CmdRead.ExecuteReader(CommandBehavior.Default)
                    ' If no row has this ID, ModificaPronta stays False, and neither the update
                    ' nor a message follows.
                    If DRead.Read Then
                        DestinazionedaRete = CreaCartellaDestinazioneFinale(DestinazionedaRete, DRead.GetValue(1), DRead.GetValue(0), DRead.GetValue(2))

                        If DestinazionedaRete <> String.Empty Then

                            ' This overwrites the file with the row's existing GuidFile name, so
                            ' the row needs no new GUID. The row is updated only if the copy succeeded.
                            ModificaPronta = (SalvaFile(Path.GetDirectoryName(NomeFile), DestinazionedaRete, Path.GetFileName(NomeFile), DRead.GetValue(3)) = "True")
                            pdfBytes = Nothing

                        End If
                        ' This message covers both a folder that could not be created and a copy
                        ' that failed.
                        If Not ModificaPronta Then MsgBox("Il file modificato non è stato copiato nell'archivio!" & vbCrLf & NomeFile & vbCrLf & vbCrLf & "Si consiglia di ripetere l'operazione!", MsgBoxStyle.Exclamation)

                    End If
                    ' The reader is closed before the UPDATE runs, because a connection cannot run
                    ' a second command while a SqlDataReader is open on it unless multiple active
                    ' result sets are enabled.
                    DRead.Close()

                Else ' Altrimenti sta nel database

                    pdfBytes = File.ReadAllBytes(NomeFile)
                    ModificaPronta = True

                End If

                If ModificaPronta Then


                    SqlUpdate = "UPDATE D_Archiviazione SET Utente = @Utente, DataArchiviazione = @DataArchiviazione, "
                    SqlUpdate &= " Visualizzato = @Visualizzato, DataVisualizzazione = @DataVisualizzazione "
                    ' FileArch is set only in BLOB mode. In folder mode the file on the share has
                    ' already been overwritten, and GuidFile stays as it is.
                    If DestinazionedaRete = String.Empty Then SqlUpdate &= ",  FileArch = @pdf"

                    SqlUpdate &= " WHERE ID = " & ID

                    Comando = New SqlCommand(SqlUpdate, Connessione)
                    Comando.Parameters.Add("@Utente", SqlDbType.NVarChar).Value = NomeUtente
                    Comando.Parameters.Add("@DataArchiviazione", SqlDbType.SmallDateTime).Value = Now
                    Comando.Parameters.Add("@Visualizzato", SqlDbType.Int).Value = 0
                    Comando.Parameters.Add("@DataVisualizzazione", SqlDbType.SmallDateTime).Value = DBNull.Value
                    If DestinazionedaRete = String.Empty Then Comando.Parameters.Add("@pdf", SqlDbType.Binary).Value = pdfBytes
                    Comando.ExecuteNonQuery()
                    Comando = Nothing

                End If


            End If
            ' This line is also reached when NomeFile does not exist. In that case the call
            ' changes nothing and shows no message.
            Connessione.Close()

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Estrae il file e restituisce il nome completo di estensione
    ''' o stringa vuota in caso di errori
    ''' </summary>
    ''' <param name="ConnectionString"></param>
    ''' <param name="ID">Identificativo del documento archiviato</param>
    ''' <param name="DestinazioneFile">
    ''' La cartella dove saranno salvati i file estratti, viene creata se non esiste
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>Versione del 21/05/2019</remarks>
    Public Shared Function APPEstraiFile(ByVal ConnectionString As String, ByVal ID As String, ByVal DestinazioneFile As String, Optional ByVal Tipo As Integer = 0) As String
        Dim byteArray() As Byte
        Dim Connessione As New SqlConnection(ConnectionString)
        Dim Comando As SqlCommand
        Dim DRead As SqlDataReader
        Dim NomeArchivio As String = ""
        Dim PercorsoServer As String

        ' The connection is opened, and the destination folder created, before the Try block, so
        ' failures there reach the caller as exceptions and not as a message box.
        Connessione.Open()

        ' A trailing backslash is trimmed so that the later DestinazioneFile & "\" & name joins
        ' never double the separator. For example, "D:\Out\" becomes "D:\Out".
        If DestinazioneFile.Substring(DestinazioneFile.Length - 1, 1) = "\" Then
            DestinazioneFile = DestinazioneFile.Substring(0, DestinazioneFile.Length - 1)
        End If

        If Not Directory.Exists(DestinazioneFile) Then
            Directory.CreateDirectory(DestinazioneFile)
        End If

        ' Viene riletta per individuare la cartella su disco e nel caso copiare lo archivio
        ' sulla destinazione finale
        '********************************************************************************
        Try

            ' Column indexes used below: 0 NomeFile, 1 FileArch, 2 surname and name joined with
            ' NULLs as empty, 3 Cofi, 4 GuidFile, 5 PiCf, 6 AnnoMese.
            Comando = _
              New SqlCommand("SELECT NomeFile, FileArch, ISNULL(Cogd,'') + ISNULL(Nomd,'') as CoNo, Cofi, GuidFile, Picf, AnnoMese " & _
                             "FROM vw_D_Archiviazione WHERE ID = @ID", Connessione)
            Comando.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
            DRead = Comando.ExecuteReader(CommandBehavior.Default)
            If DRead.Read Then

                'Inserisce il Codice Fiscale senza cambiare il nome del file originale
                Select Case Tipo
                    ' With NomeFile "doc.pdf": Tipo 1 gives CoNo & "doc.pdf", Tipo 2 gives Cofi &
                    ' ".pdf", and any other Tipo keeps "doc.pdf".
                    Case 1
                        NomeArchivio = DRead.GetValue(2) & DRead.GetValue(0)
                    Case 2
                        NomeArchivio = DRead.GetValue(3) & Path.GetExtension(DRead.GetValue(0))
                    Case Else
                        NomeArchivio = DRead.GetValue(0)
                End Select

                ' A non-empty GuidFile marks a row archived in folder mode. Its path is rebuilt as
                ' ArchPath\PiCf\Cofi\AnnoMese\GuidFile, in the order
                ' CreaCartellaDestinazioneFinale uses, and the extensionless copy is written under
                ' NomeArchivio.
                If DRead.GetValue(4).ToString <> "" Then

                    PercorsoServer = GetValore(ConnectionString, "ArchPath", 0, "") & "\" _
                                     & DRead.GetValue(5) & "\" & DRead.GetValue(3) _
                                     & "\" & DRead.GetValue(6) _
                                     & "\" & DRead.GetValue(4).ToString

                    ' Versione direttamente da file system lato server
                    File.Copy(PercorsoServer, DestinazioneFile & "\" & NomeArchivio, True)
                    ' NomeArchivio is emptied when the copy is not found, so an empty return tells
                    ' the caller the extraction failed.
                    If Not (File.Exists(DestinazioneFile & "\" & NomeArchivio)) Then NomeArchivio = String.Empty

                Else
                    ' Versione dai campi BLOB nel database 
                    byteArray = DRead.GetValue(1)
                    ' In BLOB mode the bytes are written with FileMode.Create, which replaces any
                    ' existing file of the same name.
                    Dim fs As New FileStream(DestinazioneFile & "\" & NomeArchivio, FileMode.Create, FileAccess.ReadWrite)
                    Dim wr As New BinaryWriter(fs)
                    wr.Write(byteArray)
                    wr.Close()
                End If

                DRead.Close()
                Comando = Nothing

            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try
        Connessione.Close()

        ' An empty string comes back when no row has this ID or when the folder-mode copy is
        ' missing.
        Return NomeArchivio

    End Function

    ''' <summary>
    ''' Estrae file Vela in una directory diversa da Client o Aziende
    ''' </summary>
    ''' <param name="ConnectionString">Stringa di connessione al DB</param>
    ''' <param name="ID">Identificativo del documento archiviato</param>
    ''' <param name="DestinazioneFile">Directory di destinazione, completa</param>
    ''' <returns></returns>
    ''' <remarks>21/05/2019 </remarks>
    Public Shared Function APPEstraiFileVela(ByVal ConnectionString As String, ByVal ID As String, ByVal DestinazioneFile As String) As String
        Dim byteArray() As Byte
        Dim Connessione As New SqlConnection(ConnectionString)
        Dim Comando As SqlCommand
        Dim DRead As SqlDataReader
        Dim NomeArchivio As String = ""
        Dim PercorsoServer As String

        ' Unlike APPEstraiFile, this function does not create DestinazioneFile, so that folder
        ' must already exist.
        Connessione.Open()

        If DestinazioneFile.Substring(DestinazioneFile.Length - 1, 1) = "\" Then
            DestinazioneFile = DestinazioneFile.Substring(0, DestinazioneFile.Length - 1)
        End If

        Try

            ' Column indexes used below: 0 FileArch, 1 Cofi, 2 AnnoMese, 3 TipoDoc, 4 NomeFile, 5
            ' PiCf, 6 GuidFile.
            Comando = _
              New SqlCommand("SELECT FileArch, Cofi, AnnoMese, TipoDoc, NomeFile, PiCf, GuidFile FROM vw_D_Archiviazione WHERE ID = @ID", Connessione)
            Comando.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
            DRead = Comando.ExecuteReader(CommandBehavior.Default)

            If DRead.Read Then

                ' The BLOB is read only for rows without a GuidFile. This is the same test that
                ' later picks the BLOB branch, so byteArray is set whenever that branch uses it.
                If DRead.GetValue(6).ToString = "" Then byteArray = DRead.GetValue(0)

                'Come deve chiamarsi il file in uscita?
                Select Case DRead.GetValue(3)
                    ' Take AnnoMese "YYYYMM" and a NomeFile ending in ".pdf". CE or CP gives
                    ' "CED_<Cofi>_MM_YYYY.pdf", A66 gives "CERT_<Cofi>_MM_YYYY.pdf", CUD gives
                    ' "CU_<Cofi>_YYYY.pdf", and any other TipoDoc keeps NomeFile.
                    Case "CE", "CP"
                        NomeArchivio = "CED_"
                        NomeArchivio = NomeArchivio & DRead.GetValue(1) & "_" & Right(DRead.GetValue(2), 2) & "_" & Left(DRead.GetValue(2), 4) & Path.GetExtension(DRead.GetValue(4))
                    Case "CUD"
                        NomeArchivio = "CU_"
                        NomeArchivio = NomeArchivio & DRead.GetValue(1) & "_" & Left(DRead.GetValue(2), 4) & Path.GetExtension(DRead.GetValue(4))
                    Case "A66"
                        NomeArchivio = "CERT_"
                        NomeArchivio = NomeArchivio & DRead.GetValue(1) & "_" & Right(DRead.GetValue(2), 2) & "_" & Left(DRead.GetValue(2), 4) & Path.GetExtension(DRead.GetValue(4))
                    Case Else
                        NomeArchivio = DRead.GetValue(4)
                End Select
                Dim MyPercorsoTemp As String
                MyPercorsoTemp = ""

                If DRead.GetValue(6).ToString <> "" Then

                    ' Rebuilds ArchPath\PiCf\Cofi\AnnoMese\GuidFile, the same path APPEstraiFile
                    ' uses for folder-mode rows.
                    MyPercorsoTemp = GetValore(ConnectionString, "ArchPath", 0, "")
                    MyPercorsoTemp = MyPercorsoTemp & "\" & DRead.GetValue(5)
                    MyPercorsoTemp = MyPercorsoTemp & "\" & DRead.GetValue(1)
                    MyPercorsoTemp = MyPercorsoTemp & "\" & DRead.GetValue(2)
                    MyPercorsoTemp = MyPercorsoTemp & "\" & DRead.GetValue(6).ToString

                    PercorsoServer = MyPercorsoTemp

                    ' When the destination file already exists, the archived copy goes to
                    ' ZalberixPagPLUS under the temp path and both files are passed to MergePDF.
                    ' File.Copy does not create that folder, so it must already exist.
                    If File.Exists(DestinazioneFile & "\" & NomeArchivio) Then
                        Dim objPDF As New clsMergePDF
                        Dim PercorsoTemp As String
                        ' The temp copy keeps NomeArchivio as its name, so the two files handed to
                        ' MergePDF share a name but sit in different folders.
                        PercorsoTemp = Path.GetTempPath & "ZalberixPagPLUS\" & NomeArchivio
                        File.Copy(PercorsoServer, PercorsoTemp, True)
                        ' Only the existence of the temp copy is checked here, and NomeArchivio is
                        ' emptied when the copy is missing.
                        If File.Exists(PercorsoTemp) Then
                            Dim objMergePDF As New clsMergePDF
                            objMergePDF.MergePDF(PercorsoTemp, DestinazioneFile & "\" & NomeArchivio)
                        Else
                            NomeArchivio = ""
                        End If
                    Else
                        Dim DestTemp As String
                        DestTemp = DestinazioneFile & "\" & NomeArchivio
                        ' With no file at the destination, the archived copy goes straight there
                        ' under NomeArchivio, and a missing result empties the returned name.
                        File.Copy(PercorsoServer, DestTemp, True)
                        If Not (File.Exists(DestTemp)) Then NomeArchivio = String.Empty
                    End If

                Else    'Vale per le operazioni prima della 4D

                    ' Rows without a GuidFile follow the same split. If the destination file
                    ' exists, the bytes are written to the temp subfolder and merged into it;
                    ' otherwise they are written directly to the destination.
                    If File.Exists(DestinazioneFile & "\" & NomeArchivio) Then

                        Dim objPDF As New clsMergePDF
                        Dim fs As New FileStream(Path.GetTempPath & "ZalberixPagPLUS\" & NomeArchivio, FileMode.Create, FileAccess.ReadWrite)
                        Dim wr As New BinaryWriter(fs)

                        wr.Write(byteArray)
                        wr.Close()
                        DRead.Close()

                        Dim objMergePDF As New clsMergePDF
                        objMergePDF.MergePDF(Path.GetTempPath & "\ZalberixPagPLUS\" & NomeArchivio, DestinazioneFile & "\" & NomeArchivio)

                    Else
                        Dim fs As New FileStream(DestinazioneFile & "\" & NomeArchivio, FileMode.Create, FileAccess.ReadWrite)
                        Dim wr As New BinaryWriter(fs)

                        wr.Write(byteArray)
                        wr.Close()
                        DRead.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try
        Connessione.Close()

        Return NomeArchivio

    End Function


    ''' <summary>
    ''' Stores the whole file as bytes in FileArch of the Y_ChiamateServer rows with this
    ''' CodiceSessione. This only updates rows, so with no matching row nothing is stored and no
    ''' error is raised, and a file that does not exist is skipped without a message.
    ''' </summary>
    Public Shared Sub APPSalvaDocumentoMonitor(ByVal ConnectionString As String, ByVal FiledaArchiviare As String, ByVal CodiceSessione As String)
        Dim SQLEmd As String = ""
        Dim Connessione As New SqlConnection(ConnectionString)
        Dim pdfBytes As Byte()

        Try

            If File.Exists(FiledaArchiviare) = True Then

                pdfBytes = File.ReadAllBytes(FiledaArchiviare)

                SQLEmd = "UPDATE Y_ChiamateServer SET FileArch = @FileArch "
                SQLEmd &= "WHERE CodiceSessione = @CodiceSessione"

                Dim Comando As New SqlCommand(SQLEmd, Connessione)
                Comando.Parameters.Add("@FileArch", SqlDbType.Binary).Value = pdfBytes
                Comando.Parameters.Add("@CodiceSessione", SqlDbType.NVarChar).Value = If(CodiceSessione, String.Empty)

                Connessione.Open()
                Comando.ExecuteNonQuery()
                Connessione.Close()

            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the FileArch bytes of the first row for CodiceSessione to the path NomeFile,
    ''' replacing any file already there. NomeFile is returned whether or not a row was found, so
    ''' the return value alone does not show that a file was written.
    ''' </summary>
    Public Shared Function APPEstraiFileMonitor(ByVal ConnectionString As String, ByVal CodiceSessione As String, ByVal NomeFile As String) As String
        Dim byteArray() As Byte
        Dim Connessione As New SqlConnection(ConnectionString)
        ' The connection opens before the Try block, so a connection failure is thrown to the
        ' caller and is not shown as a message.
        Connessione.Open()

        Dim Comando As SqlCommand
        Dim DRead As SqlDataReader


        Try

            Comando = _
              New SqlCommand("SELECT FileArch FROM Y_ChiamateServer " & _
                            "WHERE CodiceSessione = @CodiceSessione", _
                            Connessione)
            Comando.Parameters.Add("@CodiceSessione", SqlDbType.NVarChar).Value = If(CodiceSessione, String.Empty)

            DRead = Comando.ExecuteReader(CommandBehavior.Default)

            If DRead.Read Then
                byteArray = DRead.GetValue(0)
                Dim fs As New FileStream(NomeFile, FileMode.Create, FileAccess.ReadWrite)
                Dim wr As New BinaryWriter(fs)

                wr.Write(byteArray)
                wr.Close()
                DRead.Close()
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try
        Connessione.Close()

        Return NomeFile

    End Function

#End Region

End Class
