' Validates an XML file against one XSD chosen by a numeric type, and keeps a running log of the
' outcome in RisultatoValidazione.txt in the XML file's folder. EseguiValidazione loads the
' schema, StampaCappello loads the running counters and writes a header, and the read loop makes
' the reader call ValidationCallBack for each reported problem. StampaCoda then writes the footer
' and stores the updated counters. The counters and the current file path live in shared fields,
' so these steps only work in this order within one call. VerificaXML later reads the stored error
' total from that log.
Imports System.Diagnostics
Imports System.Net.WebRequestMethods
Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.Xml.Schema

Public Class Validazione

    ''' <summary>
    ''' Path of the XML being validated, written into each log header by StampaCappello.
    ''' </summary>
    Private Shared fileXML As String
    ''' <summary>
    ''' Folder of the XML file; the result log is kept there, not in the caller's folder.
    ''' </summary>
    Private Shared PathFileDaValidare As String
    Private Shared NomeFileValidazione As String = "RisultatoValidazione.txt"
    ''' <summary>
    ''' Problems reported for the current file only; zeroed at the start of each validation and
    ''' incremented by ValidationCallBack.
    ''' </summary>
    Private Shared errori As Integer = 0
    ''' <summary>
    ''' Running totals loaded from and saved back to the log's RISULTATI section: errors over all
    ''' files, files processed, and files with at least one problem.
    ''' </summary>
    Private Shared errorcount As Integer = 0
    Private Shared filecount As Integer = 0
    Private Shared nonvalidati As Integer = 0

    ''' <summary>
    ''' Esegue la validazione del file XML specificato sulla base del tipo specificato
    ''' </summary>
    ''' <param name="Tipo">Tipo di validazione che viene effettuata sul file 0= Enpals_CMU, 1=UniLav, 2=UniEMENS, 3=AnagraficaDipendenti, 4=AnagraficaAziende, 5=Cadiprof, 6=TabPerV, 7=SEPA, 8= Libretto di specializzazione</param>
    ''' <param name="FileXMLDaValidare">file xml da verificare</param>
    ''' <param name="PercorsoApplicazioneChiamante">percorso dell'applicazione chiamante necessario per far reperimento dello schema xsd corretto. Se in una cartella selezionata dall'utente
    ''' non viene trovato il file selezionato viene cercato un file di uno schema "ufficiale".
    ''' </param>
    Public Shared Sub EseguiValidazione(ByVal Tipo As Integer, ByVal FileXMLDaValidare As String, ByVal PercorsoApplicazioneChiamante As String)
        Dim Processo As New System.Diagnostics.Process
        Dim xsdschema As New System.Xml.Schema.XmlSchemaSet()
        ' An empty path skips everything: no schema is loaded and nothing is logged.
        If FileXMLDaValidare <> "" Then

            fileXML = FileXMLDaValidare
            PathFileDaValidare = System.IO.Path.GetDirectoryName(FileXMLDaValidare)

            'Add your custom schema 
            Select Case Tipo
                Case 0
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\Enpals_CMU.xsd")
                Case 1
                    xsdschema.Add("http://servizi.lavoro.gov.it/unilav", PercorsoApplicazioneChiamante & "\Modelli\UniLav.xsd")
                Case 2
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\UniEMENS.xsd")
                Case 3
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\AnagraficaDipendenti.xsd")
                Case 4
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\AnagraficaAziende.xsd")
                Case 5
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\Cadiprof.xsd")
                Case 6
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\TabPerV.xsd")
                Case 7
                    xsdschema.Add("urn:CBI:xsd:CBIPaymentRequest.00.04.00", PercorsoApplicazioneChiamante & "\Modelli\SEPA.xsd")
                Case 8
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\LibrettoVeneto.xsd")
                Case 9
                    xsdschema.Add("", PercorsoApplicazioneChiamante & "\Modelli\AgibilitaRequest.xsd")
            End Select

            ' Must be zeroed before reading, because the callback increments it for every reported
            ' problem of this file.
            errori = 0
            StampaCappello()
            Dim xmlValset As New System.Xml.XmlReaderSettings
            xmlValset.ValidationType = System.Xml.ValidationType.Schema
            xmlValset.Schemas = xsdschema
            ' Warnings also reach ValidationCallBack, which does not check severity, so each
            ' warning is logged and counted as an error.
            xmlValset.ValidationFlags = xmlValset.ValidationFlags Or System.Xml.Schema.XmlSchemaValidationFlags.ReportValidationWarnings

            AddHandler xmlValset.ValidationEventHandler, AddressOf ValidationCallBack

            Dim xmlVal As System.Xml.XmlReader = System.Xml.XmlReader.Create(FileXMLDaValidare, xmlValset)


            ' Validation happens while reading; the empty loop only pulls the whole document
            ' through the validating reader. A malformed document makes Read throw, which leaves
            ' through the Finally after closing the reader, so StampaCoda is not reached for that
            ' file.
            Try
                While (xmlVal.Read())
                End While
            Finally
                xmlVal.Close()
            End Try

            StampaCoda()

        End If

    End Sub

    ''' <summary>
    ''' Appends one line per reported problem to the log. The count is raised only after the write
    ''' succeeds; if opening or writing fails, a message box is shown and that problem is not
    ''' counted.
    ''' </summary>
    Private Shared Sub ValidationCallBack(ByVal sender As Object, _
      ByVal e As Schema.ValidationEventArgs)
        Try
            Dim Scrivi As New System.IO.StreamWriter(PathFileDaValidare + "\" + NomeFileValidazione, True)
            Scrivi.Write("Errore: " & e.Message & vbCrLf)
            errori = errori + 1

            Scrivi.Close()
        Catch eccezzione As Exception
            MsgBox(eccezzione.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Scrive l'intestazione del documento di validazione
    ''' </summary>
    Private Shared Sub StampaCappello()

        Dim RisValorizzato As String
        Dim PercorsoRisultato As String = PathFileDaValidare & "\" & NomeFileValidazione
        Try

            RisValorizzato = Ini_Log_File.INIRead(PercorsoRisultato, "RISULTATI", "ERRORI", "", NomeFileValidazione)
            ' No stored ERRORI value means a new log: all three totals start at zero and are
            ' written. Otherwise the stored totals are loaded so this run adds to them.
            If RisValorizzato = "" Then
                errorcount = 0
                filecount = 0
                nonvalidati = 0
                Ini_Log_File.INIWrite(PercorsoRisultato, "RISULTATI", "ERRORI", "0", NomeFileValidazione)
                Ini_Log_File.INIWrite(PercorsoRisultato, "RISULTATI", "CONTAFILE", "0", NomeFileValidazione)
                Ini_Log_File.INIWrite(PercorsoRisultato, "RISULTATI", "NON VALIDATI", "0", NomeFileValidazione)
            Else
                errorcount = CInt(RisValorizzato)
                filecount = CInt(Ini_Log_File.INIRead(PercorsoRisultato, "RISULTATI", "CONTAFILE", "0", NomeFileValidazione))
                nonvalidati = CInt(Ini_Log_File.INIRead(PercorsoRisultato, "RISULTATI", "NON VALIDATI", "0", NomeFileValidazione))
            End If

            ' A blank line and a timestamped line with the XML path open this file's section of
            ' the log.
            Dim Scrivi As System.IO.StreamWriter = New System.IO.StreamWriter(PercorsoRisultato, True)
            Scrivi.Write(vbCrLf)
            Scrivi.Write(Format(Date.Now, "dd/MM/yyyy hh:mm") + " " + fileXML + vbCrLf)
            Scrivi.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Scrive l'epilogo del documento di validazione
    ''' </summary>
    Private Shared Sub StampaCoda()
        ' Writes "File valido" only when no problem was reported, closes the section with a line
        ' of asterisks, then adds this run to the totals and saves them. Example: stored ERRORI 2,
        ' CONTAFILE 3, NON VALIDATI 1 and a run with 4 problems become 6, 4 and 2; a clean run
        ' gives 2, 4 and 1.
        Dim PercorsoRisultato As String = PathFileDaValidare & "\" & NomeFileValidazione
        Try
            Dim Scrivi As New System.IO.StreamWriter(PercorsoRisultato, True)
            If errori <> 0 Then
                nonvalidati = nonvalidati + 1
            End If

            If errori = 0 Then
                Scrivi.Write("File valido" & vbCrLf)
            End If

            Scrivi.Write("***********************************" & vbCrLf)
            Scrivi.Close()

            errorcount = errorcount + errori
            filecount = filecount + 1

            Ini_Log_File.INIWrite(PercorsoRisultato, "RISULTATI", "ERRORI", CStr(errorcount), NomeFileValidazione)
            Ini_Log_File.INIWrite(PercorsoRisultato, "RISULTATI", "CONTAFILE", CStr(filecount), NomeFileValidazione)
            Ini_Log_File.INIWrite(PercorsoRisultato, "RISULTATI", "NON VALIDATI", CStr(nonvalidati), NomeFileValidazione)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>Accede al file che contiene il risultato della validazione e vede se il file xml è stato validato senza errori</summary>
    ''' <param name="FileValidazione">file di validazione comprensivo di percorso</param>
    ''' <returns>TRUE se file xml validato correttamente, FALSE in tutti gli altri casi </returns>
    Public Shared Function VerificaXML(ByVal FileValidazione As String) As Boolean

        ' Reads the cumulative ERRORI total, so the answer covers every file logged in that result
        ' file, not only the last one. A missing file or missing key shows a message and gives
        ' False; a non-numeric value gives False silently; only a numeric zero gives True.
        Dim Risultato As Boolean = False
        If IO.File.Exists(FileValidazione) Then
            Dim errore As String = Ini_Log_File.INIRead(FileValidazione, "RISULTATI", "ERRORI", "", IO.Path.GetFileName(FileValidazione))
            If errore = "" Then
                MsgBox("Impossibile valutare la validazione dei file XML generati", MsgBoxStyle.Information)
            Else
                If IsNumeric(errore) Then
                    If Val(errore) = 0 Then
                        Risultato = True
                    End If
                End If
            End If
        Else
            MsgBox("Impossibile valutare la validazione dei file XML generati", MsgBoxStyle.Information)
        End If

        Return Risultato

    End Function


End Class
