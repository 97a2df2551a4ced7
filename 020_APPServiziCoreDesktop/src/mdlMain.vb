Imports System.Reflection
Imports FeniceUCCore.frmAvanzamento
Imports Serilog

Module mdlMain
   Public Parametri As New List(Of ClsParametri)
   Public GlobParametri As New ClsOggettiGlobali.ClsGlobParametri

   Public Sub Main(ByVal args As String())
      Dim NomeApplicazione As String = IO.Path.GetFileNameWithoutExtension(Process.GetCurrentProcess().MainModule.ModuleName)

      GlobParametri.F24.sCentriCosto = String.Empty

      Log.Logger = New LoggerConfiguration().WriteTo.File($".\Logs\{Assembly.GetExecutingAssembly.GetName.Name}_.txt", rollingInterval:=RollingInterval.Day, fileSizeLimitBytes:=1073741824, outputTemplate:="{Timestamp:yyyy-MM-dd HH:mm:ss.fff zzz} [{Level:u3}] {Message:lj}{NewLine}{Exception}", retainedFileCountLimit:=31).CreateLogger

      Dim sMesLog As String = String.Empty
      For Each sPar In args
         If sPar.ToLower.StartsWith("pwd=") Then
            sMesLog = $"{sMesLog}PWD=*** "
         Else
            sMesLog = $"{sMesLog}{sPar} "
         End If
      Next
      Log.Information(sMesLog)

      For Each sPar As String In args
         Dim parP As New ClsParametri
         Dim appPar() As String = sPar.Split(New Char() {"="c}, 2)

         parP.Nome = appPar(0)
         If appPar.Length > 1 Then
            parP.Valore = appPar(1)
         Else
            parP.Valore = String.Empty
         End If
         Parametri.Add(parP)
      Next

      If Parametri.Any(Function(x) x.Nome.Equals("?") Or x.Nome.Equals("\?")) Then
         MessaggioHelp()
         Exit Sub
      End If

      AnalizzaParametri()

      If GlobParametri.Utente.IDUtente <> 0 And GlobParametri.SVR <> "" Then
         GlobParametri.ConnStrings.Gen = $"Data Source={GlobParametri.SVR};Initial Catalog={GlobParametri.DBGEN};User Id={GlobParametri.UID};Password={GlobParametri.PWD};TrustServerCertificate=True"
         GlobParametri.ConnStrings.Sto = $"Data Source={GlobParametri.SVR};Initial Catalog={GlobParametri.DBSTO};User Id={GlobParametri.UID};Password={GlobParametri.PWD};TrustServerCertificate=True"
         If GlobParametri.DBLAV <> String.Empty Then
            GlobParametri.ConnStrings.Lav = $"Data Source={GlobParametri.SVR};Initial Catalog={GlobParametri.DBLAV};User Id={GlobParametri.UID};Password={GlobParametri.PWD};TrustServerCertificate=True"
         End If
         GlobParametri.ConnStrings.ZalsaNix = $"Data Source={GlobParametri.SVR};Initial Catalog={GlobParametri.DBBran};User Id={GlobParametri.UID};Password={GlobParametri.PWD};TrustServerCertificate=True"
         GlobParametri.ConnStrings.Arch = $"Data Source={GlobParametri.SVR};Initial Catalog={GlobParametri.DBArch};User Id={GlobParametri.UID};Password={GlobParametri.PWD};TrustServerCertificate=True"

         Call CaricaDatiUtente()
      Else
         Log.Error("Parametri insufficienti!")
         MsgBox("Parametri insufficienti!", MsgBoxStyle.Critical, "ERRORE DI CONNESSIONE")
         End
      End If

      Call StartSplash(NomeApplicazione, ".Resources.leadpagesLogoBRAVOLIN.png", String.Empty, GlobParametri.Utente.Username, $"vers. {GlobParametri.VerProg}")

      Select Case GlobParametri.Funzione
         Case 1
            Dim objFrm As New DraveRix.frmOreCentriCosto
            objFrm.Init(GlobParametri.CodErogante, GlobParametri.CodPercipiente, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen)

         Case 2
            Log.Information("Inizio Importazione F24")
            GlobParametri.F24.lCentriCosto = DraveRix.F24.ListaCentriCosto(GlobParametri.F24.sCentriCosto)
            Call DraveRix.F24.CreaF24(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen, GlobParametri.F24.Periodo, GlobParametri.F24.sCentriCosto, GlobParametri.F24.lCentriCosto, GlobParametri.F24.Complessivo, GlobParametri.Utente.IDUtente)
            Log.Information("Fine Importazione F24")

         Case 3    'copia transitoria verso ditta
            Log.Information("Inizio copia transitoria")
            Dim objFrmAv As New FeniceUCCore.frmAvanzamento
            objFrmAv.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, 1, 6, 0, "Copia archivi", "", Nothing, Nothing, Nothing)
            objFrmAv.IncBar("P", 1, $"Erogante: {GlobParametri.CodErogante}", "")

            Dim appTransitoria As New APWDataTransfer.Transitorie(GlobParametri.Utente.IDUtente, GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.PercorsoEsportazione, False, "")
            appTransitoria.CopiaTransitoria(objFrmAv)

            objFrmAv.Close()
            objFrmAv = Nothing
            Log.Information("Fine copia transitoria")

         Case 4  'ripristino transitoria
            Log.Information("Inizio ripristino transitoria")
            Dim objFrmAv As New FeniceUCCore.frmAvanzamento
            objFrmAv.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, 1, 6, 0, "Ripristino archivi", "", Nothing, Nothing, Nothing)
            objFrmAv.IncBar("P", 1, $"Erogante: {GlobParametri.CodErogante}", "")

            Dim appTransitoria As New APWDataTransfer.Transitorie(GlobParametri.Utente.IDUtente, GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.PercorsoEsportazione, False, "")
            appTransitoria.RipristinoTransitoria(objFrmAv, "")

            objFrmAv.Close()
            objFrmAv = Nothing
            Log.Information("Fine ripristino transitoria")

         Case 5  'ripristino ditta base
            Log.Information("Inizio ripristino ditta base")
            Dim objFrmAv As New FeniceUCCore.frmAvanzamento
            objFrmAv.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, 1, 6, 0, "Ripristino ditta base", "", Nothing, Nothing, Nothing)
            objFrmAv.IncBar("P", 1, $"Erogante: {GlobParametri.CodErogante}", "")

            Dim appTransitoria As New APWDataTransfer.Transitorie(GlobParametri.Utente.IDUtente, GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.PercorsoEsportazione, True, "")
            appTransitoria.RipristinoTransitoria(objFrmAv, "")

            objFrmAv.Close()
            objFrmAv = Nothing
            Log.Information("Fine ripristino ditta base")

         Case 6    'apertura registro eventi
            With GlobParametri
               Log.Information("Inizio apertura registro eventi")
               If (.Utente.Livello And 1) <> 0 Or (.Utente.Livello And 2) <> 0 Then
                  Dim objFrm As New FENRegistroEventiCore.frmRegistroEventi
                  objFrm.Init(GlobParametri.Utente.IDUtente, 100, GlobParametri.ConnStrings.Gen, (.Utente.Livello And 2) <> 0, True, True)
               End If
            End With

         Case 7 ' Importazione massiva F24 da tracciato CBI

            Log.Information("Inizio Importazione F24 da tracciato CBI")
            F24ImportCBI.ImportaF24CBI()
            Log.Information("Fine Importazione F24 da tracciato CBI")

         Case 8 'calcolo agibilità
            Dim objFrmCalc As New frmAgibilita
            objFrmCalc.ShowDialog()

         Case 9, 10  'funzione: creazione file XML (EMENS) o DM10 da file xlsx
            Dim objX As New frmXMLExport
            objX.ShowDialog()
            objX = Nothing

         Case 11   'Generazione transitorie da file verticale
            Dim frmMain As New frmXLSEsegui
            frmMain.ShowDialog()
            frmMain = Nothing

         Case 12   'Generazione file XLS verticale con eventuali correzioni aziende
            Dim frmMain As New frmXLSVerticale
            frmMain.ShowDialog()
            frmMain = Nothing

         Case 13   'Generazione file XLS verticale con codice fiscale al posto della matricola e date convertite
            Dim frmMain As New frmXLSCUVerticale
            frmMain.ShowDialog()
            frmMain = Nothing

         Case 14 ' Importazione massiva F24 da tracciato Entratel
            Log.Information("Inizio Importazione F24 da tracciato Entratel")
            F24ImportTelematico.ImportaF24Entratel()
            Log.Information("Fine Importazione F24 da tracciato Entratel")

         Case 15    'Esportazione archivi generali in file xml
            Log.Information("Inizio esportazione archivi generali")
            Dim objApp As New ArchiviGenerali
            objApp.EsportaArchiviGenerali()
            Log.Information("Fine esportazione archivi generali")

         Case 16    'Importazione archivi generali in file xml
            Log.Information("Inizio importazione archivi generali")
            Dim objApp As New ArchiviGenerali
            objApp.TabelleDaImportare()
            Log.Information("Fine importazione archivi generali")

         Case 17    'Importazione archivi generali in file xml
            Log.Information("Inizio importazione archivi generali")
            Dim objApp As New ArchiviGenerali
            objApp.ImportaArchiviGenerali(&H7FFFFF)
            Log.Information("Fine importazione archivi generali")

         Case 18  '  importa aliquote comunali
            Log.Information("Inizio importazione aliquote comunali")
            Dim objApp As New ArchiviGenerali
            objApp.ImportaArchiviGenerali(1024)
            Log.Information("Fine importazione aliquote comunali")

         Case 19   'copia storico
            Log.Information("Inizio copia storico")
            Dim objApp As New clsCopiaST
            objApp.CopiaStorico()
            Log.Information("Fine copia storico")

         Case 20
            Log.Information("Inizio importazione tracciato")
            Dim objApp As New clsImportazioneAssenze
            objApp.ImportaAssenze()
            Log.Information("Fine importazione tracciato")

         Case 24
            Log.Information("Inizio importazione foglio di lavoro")
            Dim objApp As New DraveRix.clsImportaExcelLavorazione
            objApp.ImportaLavorazione(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen, GlobParametri.Utente.IDUtente, GlobParametri.PercorsoEsportazione)
            Log.Information("Fine importazione foglio di lavoro")

         Case 21   'Estrazione file da archiviazione documentale
            Log.Information("Inizio estrazione file")
            Dim objApp As New APPArchiviazioneCore.ClsArchiviazione
            Select Case GlobParametri.Tipo
               Case 0, 1, 2
                  objApp.APPEstraiFile(GlobParametri.ConnStrings.Arch, GlobParametri.ConnStrings.Gen, GlobParametri.IDs, GlobParametri.PercorsoEsportazione, GlobParametri.Tipo)

               Case 3
                  objApp.APPEstraiFileVela(GlobParametri.ConnStrings.Arch, GlobParametri.ConnStrings.Gen, GlobParametri.IDs, GlobParametri.PercorsoEsportazione)

            End Select

            Log.Information("Fine estrazione file")

         Case 22
            Dim objFrm As New DraveRix.frmMalattia
            objFrm.Init(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen, GlobParametri.Utente.IDUtente, True, True)

         Case 23
            Call DraveRix.UniDM.GeneraUniDM(GlobParametri.ElencoErog, GlobParametri.ElencoPerc, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen, GlobParametri.Utente.IDUtente, GlobParametri.IncludiDMU, True)

         Case 25
            Dim objFrm As New DraveRix.frmF24Crediti
            objFrm.Init(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen, True)

         Case 26
            Dim objFrm As New DraveRix.frmImportaLC
            objFrm.Init(GlobParametri.ConnStrings.ZalsaNix, GlobParametri.Utente.IDUtente)

         Case 27
            Dim objFrm As New DraveRix.frmDuplicheAutoEdita
            objFrm.Init(GlobParametri.CodErogante, GlobParametri.ConnStrings.Lav, GlobParametri.ConnStrings.Gen, True)

         Case 100
            Call ProvaFunzione()

         Case 0

      End Select

      'visualizza errori
      If DraveRix.Variabili.ListaErrori.Any Then
         Dim sErrori As String = String.Empty

         For Each sErr In DraveRix.Variabili.ListaErrori
            sErrori &= $"{sErr}{vbNewLine}{vbNewLine}"
         Next

         MsgBox(sErrori, Microsoft.VisualBasic.MsgBoxStyle.Information, "ERRORI RISCONTRATI")
      End If

   End Sub

#Region "Variabili"
   Public Class ClsParametri
      Public Nome As String
      Public Valore As String
   End Class

   Private Sub ProvaFunzione()


   End Sub

#End Region

#Region "Procedure"
   Private Sub AnalizzaParametri()
      For Each objParam In Parametri
         Select Case objParam.Nome.ToLower

            Case "idu"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.Utente.IDUtente = objParam.Valore
               End If

            Case "srv"
               GlobParametri.SVR = objParam.Valore

            Case "dblav"
               GlobParametri.DBLAV = objParam.Valore


            Case "dbgen"
               GlobParametri.DBGEN = objParam.Valore

            Case "dbsto"
               GlobParametri.DBSTO = objParam.Valore

            Case "dbarch"
               GlobParametri.DBArch = objParam.Valore

            Case "uid"
               GlobParametri.UID = objParam.Valore

            Case "pwd"
               GlobParametri.PWD = objParam.Valore

            Case "csess"
               GlobParametri.CodSessione = New Guid(objParam.Valore)

            Case "log"
               GlobParametri.Utente.MostraLog = True

            Case "funz"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.Funzione = objParam.Valore
               End If

            Case "erog"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.CodErogante = objParam.Valore
               End If

            Case "perc"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.CodPercipiente = objParam.Valore
               End If

            Case "produzione"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.CodProduzione = objParam.Valore
               End If

            Case "anno"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.Anno = objParam.Valore
               End If

            Case "percorso"
               GlobParametri.PercorsoEsportazione = objParam.Valore.Replace("§", " ")

            Case "verprog"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.VerProg = objParam.Valore
               End If

            Case "ccosto"
               GlobParametri.F24.sCentriCosto = objParam.Valore

            Case "periodo"
               GlobParametri.F24.Periodo = objParam.Valore

            Case "complessivo"
               If IsNumeric(objParam.Valore) Or objParam.Valore.ToLower = "true" Or objParam.Valore.ToLower = "false" Then
                  GlobParametri.F24.Complessivo = CBool(objParam.Valore)
               End If

            Case "mascherafile"
               GlobParametri.F24.MascheraFile = objParam.Valore

            Case "elencoerog"
               GlobParametri.ElencoEroganti = objParam.Valore
               GlobParametri.ElencoErog = objParam.Valore.Split(","c).Select(Function(x) Integer.Parse(x)).ToList

            Case "elencoperc"
               GlobParametri.ElencoPerc = objParam.Valore.Split(","c).Select(Function(x) Integer.Parse(x)).ToList

            Case "azzera"
               If IsNumeric(objParam.Valore) Or objParam.Valore.ToLower = "true" Or objParam.Valore.ToLower = "false" Then
                  GlobParametri.Azzera = CBool(objParam.Valore)
               End If

            Case "includidmu"
               If IsNumeric(objParam.Valore) Or objParam.Valore.ToLower = "true" Or objParam.Valore.ToLower = "false" Then
                  GlobParametri.IncludiDMU = CBool(objParam.Valore)
               End If

            Case "usacodesternopercip"
               GlobParametri.UsaCodEsternoPercip = True

            Case "ids"
               If Not objParam.Valore = String.Empty Then
                  GlobParametri.IDs = ParseIDs(objParam.Valore)
               End If

            Case "tipo"
               If IsNumeric(objParam.Valore) Then
                  GlobParametri.Tipo = objParam.Valore
               End If
         End Select
      Next


   End Sub

   Private Function ParseIDs(input As String) As List(Of Integer)
      Dim lista As New List(Of Integer)
      Try
         lista = input.Split(","c).Select(Function(s) As Integer?
                                             Dim num As Integer
                                             If Integer.TryParse(s.Trim(), num) Then
                                                Return num
                                             Else
                                                Return Nothing
                                             End If
                                          End Function).Where(Function(x) x IsNot Nothing).Select(Function(x) x.Value).ToList()

      Catch ex As Exception

      End Try

      Return lista
   End Function

   Private Sub MessaggioHelp()
      Dim sMes As String = ""
      sMes &= "Esegue le operazioni richieste" & vbNewLine & vbNewLine
      sMes &= "APPServiziCore IDU=idutente SRV=servername [TIPO]=funzionedaeseguire [CSESS]=codicesessione [DBLAV]=dblavoroname [DBGEN]=dbgenname [DBSTO]=dbstoriconame [UID]=useriddb [PWD]=pwddb [LOG]" & vbNewLine & vbNewLine
      sMes &= "IDU               ID dell'utente che richiede il servizio" & vbNewLine
      sMes &= "SRV               Nome del server in cui risiede il database" & vbNewLine
      sMes &= "FUNZ              Funzione da eseguire" & vbNewLine
      sMes &= "CSESS             Codice sessione dell'attività da eseguire" & vbNewLine
      sMes &= "DBLAV             Nome del database di lavoro" & vbNewLine
      sMes &= "DBGEN             Nome del database generale" & vbNewLine
      sMes &= "DBSTO             Nome del database storico" & vbNewLine
      sMes &= "DBARCH            Nome del database archiviazione documentale" & vbNewLine
      sMes &= "UID               Username per collegamento al database" & vbNewLine
      sMes &= "PWD               Password per collegamento al database" & vbNewLine
      sMes &= "EROG              Codice erogante" & vbNewLine
      sMes &= "PERC              Codice percipiente" & vbNewLine
      sMes &= "PRODUZIONE        Codice produzione" & vbNewLine
      sMes &= "CCOSTO            Elenco centri di costo separati da virgola" & vbNewLine
      sMes &= "PERIODO           Periodo di riferimento" & vbNewLine
      sMes &= "COMPLESSIVO       F24 Complessivo o spezzatura per centro di costo (valori validi: 0, False, 1, True)" & vbNewLine
      sMes &= "PERCORSO          Percorso esportazione" & vbNewLine
      sMes &= "LOG               Alla fine dell'esecuzione visualizza il log delle attività" & vbNewLine
      sMes &= "ANNO              Anno di riferimento" & vbNewLine
      sMes &= "VERPROG           Versione del programma ZalberixPagPLUS che esegue l'operazione" & vbNewLine
      sMes &= "USACODESTERNOPERC La presenza del parametro indica che si vuole utilizzare il codice esterno del percipiente" & vbNewLine
      sMes &= "IDS               Lista degli ID dei documenti da gestire, separati da virgola" & vbNewLine
      sMes &= "Tipo              Tipologia nome file archiviazione documentale (0 = Standard, 1 = Cognome Nome, 2 = Cod.Fisc., 3 = Gest. Vela)" & vbNewLine
      MsgBox(sMes, Microsoft.VisualBasic.MsgBoxStyle.Information, "HELP")
   End Sub

   Private Sub CaricaDatiUtente()
      Using ctx As New EvmeLin.APWGENContext(GlobParametri.ConnStrings.Gen)
         Dim objU As EvmeLin.Models.AUtenti = ctx.AUtentis.Find(GlobParametri.Utente.IDUtente)
         If Not IsNothing(objU) Then
            With GlobParametri.Utente
               .Username = APWUtilityCore.Utilità.Nz(objU.UserName, "", True)
               .Livello = APWUtilityCore.Utilità.Nz(objU.Livello, 0, True)

               Log.Information("Dati utente caricati")
            End With
         End If
      End Using


   End Sub

#End Region

End Module
