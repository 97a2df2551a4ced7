' Moves all rows that belong to one employer code between the database and a password-protected
' archive named with the three-digit code plus ARC99.jdt. CopiaTransitoria reads every table
' filtered by that code into a ClsTransitorie graph, serializes it to JSON, compresses it into
' mPercorsoFile and deletes the plain JSON. RipristinoTransitoria runs the same path backwards: it
' extracts the archive into a working folder, deserializes it, checks that the stored employer
' code matches, removes the employer's current data and adds every row before one save. When the
' instance is built for the base company, restore switches to code 1 and the update folder, and
' TestVersioneDittaBase compares the archive's version label with the database before asking the
' user. Both operations advance a progress form once per step and report failures in a message box
' instead of throwing.
Imports System.IO
Imports SyriVio
Imports APWUtilityCore.GestioneFile
Imports APWUtilityCore.Utilità
Imports FeniceUCCore
Imports QuaneLix
Imports Microsoft.EntityFrameworkCore
Imports Newtonsoft.Json

Public Class Transitorie
    ''' <summary>
    ''' Passed to every APWCORRENTEContext this class opens; each method creates and disposes its
    ''' own context, so no tracked entities survive from one call to the next.
    ''' </summary>
    Private mConnectionString As String
    ''' <summary>
    ''' Employer code that selects rows on copy and must equal the code stored in the file on
    ''' restore. A base-company restore overwrites it with 1 and never puts it back, so later calls
    ''' on the same instance also work on code 1.
    ''' </summary>
    Private mCodErogante As Integer
    ''' <summary>
    ''' Only written into the archive label's Utente by CopiaTransitoria; the restore path does not
    ''' read it.
    ''' </summary>
    Private mIDUtente As Integer
    ''' <summary>
    ''' When True, RipristinoTransitoria restores code 1 from the update folder, runs the version
    ''' prompt, deletes the .jdt after success and reports an unusable file; CopiaTransitoria
    ''' ignores it.
    ''' </summary>
    Private mRipristinoDittaBase As Boolean
    ''' <summary>
    ''' Folder holding the .jdt archives; every path built from it appends a backslash before the
    ''' file name.
    ''' </summary>
    Private mPercorsoFile As String
    Private mPeriodoStorico As String
    ''' <summary>
    ''' Used both to protect the archive in CopiaTransitoria and to extract it in
    ''' RipristinoTransitoria, so an archive written with one value can only be restored with the
    ''' same value.
    ''' </summary>
    Private Const passwordProtezioneTransitorie As String = "<ARCHIVE_PASSWORD>"
    ''' <summary>
    ''' Caption of every message box shown on the restore path, including those raised by
    ''' TestVersioneDittaBase.
    ''' </summary>
    Private Const TitoloFMBR As String = "Ripristino archivi"
    Private Const TitoloFMBC As String = "Copia archivi"
    ''' <summary>
    ''' Stored in the label's TipoCopia as its numeric value; CopiaTransitoria writes Transitoria,
    ''' 1000.
    ''' </summary>
    Public Enum ETipoCopia
        Transitoria = 1000
        ArchiviGenerali = 2000
    End Enum

    ''' <summary>
    ''' Both folders are two levels above the executable's folder (the application base: under Mono the process's
    ''' main module is the runtime itself). The plain JSON is written and
    ''' extracted there, while the .jdt lives in mPercorsoFile.
    ''' </summary>
    Private PathZipFiles As String = System.IO.Path.GetDirectoryName(System.AppDomain.CurrentDomain.BaseDirectory) & "\..\..\ZipFiles\"
    ''' <summary>
    ''' RipristinoTransitoria uses this folder in place of any caller-given path when
    ''' mRipristinoDittaBase is set, so a base-company archive is always extracted here.
    ''' </summary>
    Private PathZipFilesDittaBase As String = System.IO.Path.GetDirectoryName(System.AppDomain.CurrentDomain.BaseDirectory) & "\..\..\aggiornamenti\"

    ''' <summary>
    ''' Only stores the arguments; nothing is opened or checked until a copy or restore runs, so a
    ''' bad connection string or folder surfaces there, inside each method's own error handling.
    ''' </summary>
    Sub New(ByVal IDUtente As Integer, ByVal CodErogante As Integer, ByVal ConnectionString As String, ByVal PercorsoFile As String, Optional ByVal RipristinoDittaBase As Boolean = False, Optional ByVal PeriodoStorico As String = "")
        mIDUtente = IDUtente
        mCodErogante = CodErogante
        mConnectionString = ConnectionString
        mRipristinoDittaBase = RipristinoDittaBase
        mPercorsoFile = PercorsoFile
        mPeriodoStorico = PeriodoStorico
    End Sub


    ''' <summary>
    ''' Decides whether a base-company archive should be restored, using the version label read from
    ''' the file. It returns False without asking when the label version is not numeric or when the
    ''' database type is neither COR nor CUD with a C archive. Otherwise it always asks: a newer
    ''' label gets one wording, an equal or older one another, and declining the second also deletes
    ''' the .jdt. Any exception, for example a missing employer row making the Atfr read fail, is
    ''' swallowed and yields False.
    ''' </summary>
    Private Function TestVersioneDittaBase(ByVal etichetta As APWEntityExt._Versione) As Boolean
        Dim DaRipristinare = False
        Try
            Dim messaggio As String
            Using ctx As New APWCORRENTEContext(mConnectionString)
                ' VersioneCorrente is an Object, so the comparison with CDbl below is late-bound.
                ' A null Atfr becomes 0, so any positive numeric label version, for example 3.25,
                ' counts as newer than the database.
                Dim VersioneCorrente As Object = Nz(ctx.GAnaErogs.Find(CShort(mCodErogante)).Atfr, 0, True)
                ' Only the first AVersiones row is read. Its Tipo decides which archives qualify:
                ' COR accepts any label, CUD only labels whose TipoArchivio is C, which
                ' CopiaTransitoria writes when the employer's Rieu is set.
                Dim TipoDB = Nz(ctx.AVersiones(0).Tipo, String.Empty, True)
                If IsNumeric(etichetta.VersioneDittaBase) AndAlso (TipoDB = "COR" Or (TipoDB = "CUD" And Nz(etichetta.TipoArchivio, "", True) = "C")) Then
                    ' Worked case: label 3.25 against database 3.1 takes this branch and the
                    ' message shows 3.250 and 3.100, since the format pads to three decimals; a
                    ' label of 3.1 against 3.1 falls to the Else wording.
                    If CDbl(etichetta.VersioneDittaBase) > VersioneCorrente Then
                        messaggio = "E' presente una ditta base da ripristinare." & vbCrLf & "Versione da ripristinare: " & Format(CDbl(etichetta.VersioneDittaBase), "0.000") & vbCrLf & "Versione corrente:         " & Format(CDbl(VersioneCorrente), "0.000") & vbCrLf & vbCrLf & "Si vuole eseguire il ripristino automatico?"
                        Dim f As New frmMsgBox
                        If f.Init(messaggio, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, TitoloFMBR) = MsgBoxResult.Yes Then
                            DaRipristinare = True
                        End If
                    Else
                        'Messaggio ditta base già ripristinata
                        messaggio = "E' presente una versione precedente della ditta base da ripristinare." & vbCrLf & "Versione da ripristinare: " & Format(CDbl(etichetta.VersioneDittaBase), "0.000") & vbCrLf & "Versione corrente:         " & Format(CDbl(VersioneCorrente), "0.000") & vbCrLf & vbCrLf & "Si vuole eseguire il ripristino automatico?"
                        Dim f As New frmMsgBox
                        If f.Init(messaggio, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, TitoloFMBR) = MsgBoxResult.Yes Then
                            DaRipristinare = True
                        Else 'Elimina il file.
                            ' Declining an equal or older version removes the archive from
                            ' mPercorsoFile, so it is not offered again; at this point
                            ' mCodErogante is already 1, so the file is 001ARC99.jdt.
                            FileKill(mPercorsoFile & "\" & Format(mCodErogante, "000") & "ARC99.jdt")
                        End If
                    End If
                End If
            End Using
        Catch ex As Exception
        End Try
        ' True only after a Yes answer; every other route, including a swallowed exception,
        ' returns False and RipristinoTransitoria then restores nothing.
        Return DaRipristinare
    End Function


    ''' <summary>
    ''' Restores one employer from its .jdt archive: extract into PathZip, read the JSON, check the
    ''' stored code, clear the employer and add every list before a single SaveChanges. PathZip,
    ''' when given, must end with a path separator because file names are appended to it directly. A
    ''' missing archive or a code mismatch sets FileNonAbilitato, and only base-company mode reports
    ''' it. Any exception, including a failed save, is shown in a message box and not rethrown.
    ''' </summary>
    Public Sub RipristinoTransitoria(ByRef Ava As FeniceUCCore.frmAvanzamento, Optional ByVal PathZip As String = "")

        ' Set when the archive is absent or holds another employer's code; a JSON missing after
        ' extraction or a declined version prompt leaves it False.
        Dim FileNonAbilitato As Boolean = False

        ' Progress maximum for the restore. The steps below call IncBar 83 times, 84 in
        ' base-company mode, so the bar keeps a few steps of headroom.
        Ava.Max2 = 92
        Try
            ' An empty argument selects the shared ZipFiles folder; base-company mode then
            ' overrides whatever was chosen.
            If PathZip = String.Empty Then PathZip = PathZipFiles
            If mRipristinoDittaBase Then
                ' Overwrites the field, which the file names, the code check, the version prompt
                ' and the employer removal below all read.
                mCodErogante = 1
                PathZip = PathZipFilesDittaBase
            End If

            ' The format pads the code to three digits: code 7 gives 007ARC99.json and
            ' 007ARC99.jdt, while code 1234 gives 1234ARC99. Copy and restore must build the names
            ' the same way to find each other's files.
            Dim fileJSON As String = PathZip & Format(mCodErogante, "000") & "ARC99." & "json"
            Dim fileProtetto As String = mPercorsoFile & "\" & Format(mCodErogante, "000") & "ARC99." & "jdt"

            Dim Zip As New ZipClass()

            ' Without the archive nothing is extracted and control goes straight to the
            ' FileNonAbilitato report.
            If FileExists(fileProtetto) Then
                ' Extraction writes into PathZip; the check below expects it to yield the JSON
                ' name built above, the same name CopiaTransitoria compressed.
                Zip.EstraiFile(fileProtetto, PathZip, passwordProtezioneTransitorie)
                ' If extraction produced no such file, the whole restore is skipped without any
                ' message and FileNonAbilitato stays False.
                If FileExists(fileJSON) Then

                    Dim json As New JsonSerializerSettings
                    ' DateOnly members of the entity types are read through this converter.
                    json.Converters.Add(New DateOnlyJsonConverter)
                    ' The whole archive is read into memory as one string and one object graph;
                    ' every entity added below comes from this graph, not from the database.
                    Dim datasave As APWEntityExt.ClsTransitorie = JsonConvert.DeserializeObject(Of APWEntityExt.ClsTransitorie)(FileRead(fileJSON), json)

                    Dim rit As Boolean = True  ' se true il codice erogante  specificato nella restore è uguale a quello con cui è stata fatta la copia dati                


                    ' The employer code stored in the file must equal the target code, otherwise
                    ' FileNonAbilitato is set and nothing is restored. A file whose gErogante
                    ' is Nothing makes this comparison throw, and the catch shows the message.
                    If datasave.erogante.gErogante.CodErogante = mCodErogante Then
                        ' controllo se è un file ditta base da ripristinare
                        If mRipristinoDittaBase Then rit = TestVersioneDittaBase(datasave._versione)

                        ' False only in base-company mode, when TestVersioneDittaBase declined or
                        ' failed; then nothing is removed, added or deleted from disk.
                        If rit Then

                            ' One context for the removal and all adds, so everything is written
                            ' by the single SaveChanges at the end; an exception before that point
                            ' means none of the added rows reach the database.
                            Using ctx As New APWCORRENTEContext(mConnectionString)
                                Ava.IncBar("S", 1, , "Cancellazione erogante")
                                ' Runs before any row from the file is added, and the bar labels
                                ' it as the employer deletion, so the rows added below replace
                                ' what the database held for this code.
                                APWEntityExt.ModelsExtensions.DEErogante(mCodErogante, ctx)


                                Dim erogante As APWEntityExt.ClsErogante = datasave.erogante

                                Ava.IncBar("S", 1, , "Tabella: GAnaErog")
                                ' Single-row tables are guarded against Nothing; the list tables
                                ' below are not, so a list missing from the file makes its For
                                ' Each throw and the catch shows the message before SaveChanges is
                                ' reached.
                                If Not IsNothing(erogante.gErogante) Then
                                    ctx.GAnaErogs.Add(erogante.gErogante)
                                End If

                                Ava.IncBar("S", 1, , "Tabella: GAnaErog2")
                                If Not IsNothing(erogante.gErogante2) Then
                                    ctx.GAnaErog2s.Add(erogante.gErogante2)
                                End If

                                Ava.IncBar("S", 1, , "Tabella: gEroganteDocumenti")
                                For Each p As Models.GAnaErogDocumenti In erogante.gEroganteDocumenti
                                    ctx.GAnaErogDocumentis.Add(p)
                                Next


                                Ava.IncBar("S", 1, , "Tabella: GMemoEmens")
                                If Not IsNothing(erogante.gMemoEmens) Then
                                    ctx.GMemoEmens.Add(erogante.gMemoEmens)
                                End If

                                Ava.IncBar("S", 1, , "Tabella: GNumeriLibroUnico")
                                For Each p As Models.GNumeriLibroUnico In erogante.gNumeriunico
                                    ctx.GNumeriLibroUnicos.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: GRiepInailnew")
                                For Each p As Models.GRiepInailnew In erogante.gRiepInailnew
                                    ctx.GRiepInailnews.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: GCreditiF24")
                                For Each p As Models.GCreditiF24 In erogante.gCreditiF24
                                    ctx.GCreditiF24s.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24gen")
                                For Each p As Models.FF24gen In erogante.f24Gen
                                    ctx.FF24gens.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24comuni")
                                For Each p As Models.FF24comuni In erogante.f24comuni
                                    ctx.FF24comunis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24enti")
                                For Each p As Models.FF24enti In erogante.f24enti
                                    ctx.FF24entis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24erario")
                                For Each p As Models.FF24erario In erogante.f24erario
                                    ctx.FF24erarios.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24inail")
                                For Each p As Models.FF24inail In erogante.f24inail
                                    ctx.FF24inails.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24inp")
                                For Each p As Models.FF24inp In erogante.f24Inps
                                    ctx.FF24inps.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: FF24regioni")
                                For Each p As Models.FF24regioni In erogante.f24regioni
                                    ctx.FF24regionis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZAusMeseDes")
                                For Each p As Models.ZAusMeseDe In erogante.ZAusMeseDes
                                    ctx.ZAusMeseDes.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZAusMeseTab")
                                ' ZAusMeseTabs is one object, read with Find on copy, so like
                                ' GAnaErog it is added only when present.
                                If Not IsNothing(erogante.ZAusMeseTabs) Then
                                    ctx.ZAusMeseTabs.Add(erogante.ZAusMeseTabs)
                                End If

                                Ava.IncBar("S", 1, , "Tabella: ZCampiDp")
                                For Each p As Models.ZCampiDp In erogante.ZCampiDps
                                    ctx.ZCampiDps.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZCampiPers")
                                For Each p As Models.ZCampiPer In erogante.ZCampiPers
                                    ctx.ZCampiPers.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZCampiPerSchemi")
                                For Each p As Models.ZCampiPerSchemi In erogante.ZCampiPerSchemis
                                    ctx.ZCampiPerSchemis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZCampiPerVm")
                                For Each p As Models.ZCampiPerVm In erogante.ZCampiPerVms
                                    ctx.ZCampiPerVms.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZControlloAttivita")
                                For Each p As Models.ZControlloAttivitum In erogante.ZControlloAttivita
                                    ctx.ZControlloAttivita.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZControlloStato")
                                For Each p As Models.ZControlloStato In erogante.ZControlloStatos
                                    ctx.ZControlloStatos.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZScaRi")
                                For Each p As Models.ZScaRi In erogante.ZScaRis
                                    ctx.ZScaRis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZScaTe")
                                For Each p As Models.ZScaTe In erogante.ZScaTes
                                    ctx.ZScaTes.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabBanche")
                                For Each p As Models.ZTabBanche In erogante.ZTabBanches
                                    ctx.ZTabBanches.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabCatDati")
                                For Each p As Models.ZTabCatDati In erogante.ZTabCatDatis
                                    ctx.ZTabCatDatis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabCatDe")
                                For Each p As Models.ZTabCatDe In erogante.ZTabCatDes
                                    ctx.ZTabCatDes.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabCentriCosto")
                                For Each p As Models.ZTabCentriCosto In erogante.ZTabCentriCostos
                                    ctx.ZTabCentriCostos.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabCig")
                                For Each p As Models.ZTabCig In erogante.ZTabCigs
                                    ctx.ZTabCigs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabCodT")
                                For Each p As Models.ZTabCodTr In erogante.ZTabCodTrs
                                    ctx.ZTabCodTrs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabContrattiDescr")
                                For Each p As Models.ZTabContrattiDescr In erogante.ZTabContrattiDescrs
                                    ctx.ZTabContrattiDescrs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabDate")
                                For Each p As Models.ZTabDate In erogante.ZTabDates
                                    ctx.ZTabDates.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabDm10")
                                For Each p As Models.ZTabDm10 In erogante.ZTabDm10s
                                    ctx.ZTabDm10s.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabDupliche")
                                For Each p As Models.ZTabDupliche In erogante.ZTabDupliches
                                    ctx.ZTabDupliches.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabDuplicheDett")
                                For Each p As Models.ZTabDuplicheDett In erogante.ZTabDuplicheDetts
                                    ctx.ZTabDuplicheDetts.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabFiliali")
                                For Each p As Models.ZTabFiliali In erogante.ZTabFilialis
                                    ctx.ZTabFilialis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabInail")
                                For Each p As Models.ZTabInail In erogante.ZTabInails
                                    ctx.ZTabInails.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabIrpef")
                                For Each p As Models.ZTabIrpef In erogante.ZTabIrpefs
                                    ctx.ZTabIrpefs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabIrpeftfr")
                                For Each p As Models.ZTabIrpeftfr In erogante.ZTabIrpeftfrs
                                    ctx.ZTabIrpeftfrs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabMalattiaGen")
                                For Each p As Models.ZTabMalattiaGen In erogante.ZTabMalattiaGens
                                    ctx.ZTabMalattiaGens.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabMalattia")
                                For Each p As Models.ZTabMalattium In erogante.ZTabMalattia
                                    ctx.ZTabMalattia.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabMalattiaGiornaliera")
                                ' The daily rows of a case in the file are already added with it, through its
                                ' navigation; Find (tracked rows first) leaves only the others to add.
                                For Each p As Models.ZTabMalattiaGiornaliera In erogante.ZTabMalattiaGiornalieras
                                    If ctx.ZTabMalattiaGiornalieras.Find(p.CodErogante, p.Idpratica, p.Data) Is Nothing Then ctx.ZTabMalattiaGiornalieras.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabMansioni")
                                For Each p As Models.ZTabMansioni In erogante.ZTabMansionis
                                    ctx.ZTabMansionis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabO1m")
                                For Each p As Models.ZTabO1m In erogante.ZTabO1ms
                                    ctx.ZTabO1ms.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabOrdEla")
                                For Each p As Models.ZTabOrdEla In erogante.ZTabOrdElas
                                    ctx.ZTabOrdElas.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabPersonali")
                                For Each p As Models.ZTabPersonali In erogante.ZTabPersonalis
                                    ctx.ZTabPersonalis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabPersonaliExes")
                                For Each p As Models.ZTabPersonaliEx In erogante.ZTabPersonaliExes
                                    ctx.ZTabPersonaliExes.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabPersonaliPref")
                                For Each p As Models.ZTabPersonaliPref In erogante.ZTabPersonaliPrefs
                                    ctx.ZTabPersonaliPrefs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabPersonaliProt")
                                For Each p As Models.ZTabPersonaliProt In erogante.ZTabPersonaliProts
                                    ctx.ZTabPersonaliProts.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabProspContabili")
                                For Each p As Models.ZTabProspContabili In erogante.ZTabProspContabilis
                                    ctx.ZTabProspContabilis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabQualifiche")
                                For Each p As Models.ZTabQualifiche In erogante.ZTabQualifiches
                                    ctx.ZTabQualifiches.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabSerDati")
                                For Each p As Models.ZTabSerDati In erogante.ZTabSerDatis
                                    ctx.ZTabSerDatis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabSerRiga")
                                For Each p As Models.ZTabSerRiga In erogante.ZTabSerRigas
                                    ctx.ZTabSerRigas.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTabTrascodifica")
                                For Each p As Models.ZTabTrascodifica In erogante.ZTabTrascodificas
                                    ctx.ZTabTrascodificas.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: mod770")
                                For Each p As Models.Mod770 In erogante.mod770s
                                    ctx.Mod770s.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: modCu")
                                For Each p As Models.ModCu In erogante.modCus
                                    ctx.ModCus.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: cParcelle")
                                ' Idparcella values from the file are discarded: new ones continue
                                ' from the highest value in the whole table, not only this
                                ' employer's rows. Example: a table maximum of 40 and three
                                ' parcels in the file give 41, 42 and 43.
                                Dim IdParcella As Integer = 0
                                ' Max on an empty table would throw, so emptiness is tested first
                                ' and numbering then starts at 1.
                                If ctx.CParcelles.ToList.Count <> 0 Then
                                    IdParcella = ctx.CParcelles.Max(Function(x) x.Idparcella)
                                End If
                                ' These rows were selected on copy by Iderogante rather than
                                ' CodErogante, and that column is added back unchanged.
                                For Each p As Models.CParcelle In erogante.cParcelle
                                    IdParcella += 1
                                    p.Idparcella = IdParcella
                                    ctx.CParcelles.Add(p)
                                Next


                                Ava.IncBar("S", 1, , "Tabella: zAnaDp")
                                For Each p As Models.ZAnaDp In erogante.zAnaDp
                                    ctx.ZAnaDps.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: zAnaFami")
                                For Each p As Models.ZAnaFami In erogante.zAnaFami
                                    ctx.ZAnaFamis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: zAnaIndirizzi")
                                For Each p As Models.ZAnaIndirizzi In erogante.zAnaIndirizzi
                                    ctx.ZAnaIndirizzis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZAnaOreCc")
                                For Each p As Models.ZAnaOreCc In erogante.ZAnaOreCcs
                                    ctx.ZAnaOreCcs.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZAnfArretrati")
                                For Each p As Models.ZAnfArretrati In erogante.ZAnfArretratis
                                    ctx.ZAnfArretratis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZAnfarretratis1")
                                For Each p As Models.ZAnfarretrati1 In erogante.ZAnfarretratis1
                                    ctx.ZAnfarretratis1.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZNumDpEla")
                                For Each p As Models.ZNumDpEla In erogante.ZNumDpElas
                                    ctx.ZNumDpElas.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZNumDpPer")
                                For Each p As Models.ZNumDpPer In erogante.ZNumDpPers
                                    ctx.ZNumDpPers.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZNumDpTmp")
                                For Each p As Models.ZNumDpTmp In erogante.ZNumDpTmps
                                    ctx.ZNumDpTmps.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTab7304")
                                For Each p As Models.ZTab7304 In erogante.ZTab7304s
                                    ctx.ZTab7304s.Add(p)
                                Next


                                Ava.IncBar("S", 1, , "Tabella: ZTabCigSr41")
                                For Each p As Models.ZTabCigSr41 In erogante.ZTabCigSr41s
                                    ctx.ZTabCigSr41s.Add(p)
                                Next


                                Ava.IncBar("S", 1, , "Tabella: ZTabRisultati")
                                For Each p As Models.ZTabRisultati In erogante.ZTabRisultatis
                                    ctx.ZTabRisultatis.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTestiDpEla")
                                For Each p As Models.ZTestiDpEla In erogante.ZTestiDpElas
                                    ctx.ZTestiDpElas.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTestiDpPer")
                                For Each p As Models.ZTestiDpPer In erogante.ZTestiDpPers
                                    ctx.ZTestiDpPers.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZTestiDpTmp")
                                For Each p As Models.ZTestiDpTmp In erogante.ZTestiDpTmps
                                    ctx.ZTestiDpTmps.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: ZVarDp")
                                For Each p As Models.ZVarDp In erogante.ZVarDps
                                    ctx.ZVarDps.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: PContPresenze09")
                                For Each p As Models.PContPresenze09 In erogante.PContPresenze09s
                                    ctx.PContPresenze09s.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: PContPresenze10")
                                For Each p As Models.PContPresenze10 In erogante.PContPresenze10s
                                    ctx.PContPresenze10s.Add(p)
                                Next

                                ' Only PGesPresenzeLu itself is restored; the Date and Tmp lists
                                ' that CopiaTransitoria writes empty have no loop here.
                                Ava.IncBar("S", 1, , "Tabella: PGesPresenzeLu")
                                For Each p As Models.PGesPresenzeLu In erogante.PGesPresenzeLus
                                    ctx.PGesPresenzeLus.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: PTabCauPres")
                                For Each p As Models.PTabCauPre In erogante.PTabCauPres
                                    ctx.PTabCauPres.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: PTabCollocamento")
                                For Each p As Models.PTabCollocamento In erogante.PTabCollocamentos
                                    ctx.PTabCollocamentos.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: PTabCollocTesta")
                                For Each p As Models.PTabCollocTestum In erogante.PTabCollocTestas
                                    ctx.PTabCollocTesta.Add(p)
                                Next

                                Ava.IncBar("S", 1, , "Tabella: PTabLibroMatricola")
                                ' Last list. A new list in ClsErogante has to be handled both here
                                ' and in CopiaTransitoria, otherwise it is copied but not
                                ' restored, or the reverse.
                                For Each p As Models.PTabLibroMatricola In erogante.PTabLibroMatricolas
                                    ctx.PTabLibroMatricolas.Add(p)
                                Next


                                Ava.IncBar("S", 1, , "Salvataggio...")
                                ' Single save for all added rows. If it fails, the exception goes
                                ' to the catch, the JSON stays in PathZip and the .jdt stays in
                                ' mPercorsoFile, so the restore can be run again.
                                ctx.SaveChanges()

                                ' Clears only the local reference; datasave still holds the graph
                                ' until the method returns.
                                erogante = Nothing

                            End Using

                            Ava.IncBar("S", 1, , "Eliminazione file")
                            ' The extracted JSON is removed only after a successful save.
                            FileKill(fileJSON)

                            ' An ordinary archive stays in mPercorsoFile for later restores; a
                            ' base-company archive is consumed, so TestVersioneDittaBase does not
                            ' offer it again.
                            If mRipristinoDittaBase Then
                                Ava.IncBar("S", 1, , "Eliminazione file")
                                FileKill(fileProtetto)
                            End If
                        End If
                    Else
                        ' The file's employer code differs from mCodErogante; nothing has been
                        ' removed or added.
                        FileNonAbilitato = True
                    End If
                End If
            Else
                FileNonAbilitato = True
            End If
            ' Only base-company mode reports an absent or mismatched file; in ordinary mode the
            ' caller gets no sign that nothing was restored.
            If FileNonAbilitato AndAlso mRipristinoDittaBase Then
                Dim f As New frmMsgBox
                f.Init("Il file specificato non contiene dati congrui!", MsgBoxStyle.Exclamation, TitoloFMBR)
            End If
        Catch ex As Exception
            ' Any failure, from extraction to SaveChanges, ends here with the exception text under
            ' the restore caption; the caller is not told of it in any other way.
            Dim f As New frmMsgBox
            f.Init(ex.Message, MsgBoxStyle.Exclamation, TitoloFMBR)
        End Try


    End Sub

    ''' <summary>
    ''' Writes one employer's rows to the .jdt archive. Every table is queried by code inside one
    ''' context, and the graph is serialized after that context is disposed, compressed with the
    ''' shared password, and the plain JSON deleted. It always uses the ZipFiles folder and the
    ''' current mCodErogante, whatever mRipristinoDittaBase holds. Errors are shown with MsgBox;
    ''' when the failure comes before compression, an earlier archive with the same name is left as
    ''' it was.
    ''' </summary>
    Public Sub CopiaTransitoria(ByRef Ava As FeniceUCCore.frmAvanzamento)
        Dim datasave As New APWEntityExt.ClsTransitorie
        Dim erogante As APWEntityExt.ClsErogante
        Dim FileNonAbilitato As Boolean = False
        Dim NomeErogante As String = String.Empty

        ' Progress maximum for the copy: there are exactly 88 IncBar calls below, including the
        ' two with an empty table name and the four file steps, so adding or removing a step means
        ' changing this value.
        Ava.Max2 = 88
        Try
            'A partire dagli errori sulla pulizia del database ( il programma si è messo a riposare) si è deciso di mettere tutto in una using e
            'aggiungere  using var = ................. in modo da liberare memoria

            Using ctx As New APWCORRENTEContext(mConnectionString)
                Dim vers As Models.AVersione
                ' First throws when AVersiones is empty, ending the copy in the catch before any
                ' file is written. The row must be assigned before the label is filled, because
                ' VersioneDB is read back from it.
                vers = ctx.AVersiones.First
                datasave.versione = vers
                ' erogante refers to the same object as datasave.erogante, so every assignment
                ' below fills the graph that is serialized; neither erogante nor _versione is
                ' created here, so ClsTransitorie must supply both.
                erogante = datasave.erogante
                Ava.IncBar("S", 1, , "Tabella: GAnaErog")
                ' GAnaErogs takes a Short key, so a code above 32767 makes CShort throw. EF Core's
                ' Find needs the argument type to match the key type, which is why some tables
                ' below get the Integer and this one the Short.
                erogante.gErogante = ctx.GAnaErogs.Find(CShort(mCodErogante))
                Ava.IncBar("S", 1, , "Tabella: Etichetta")
                ' Without an employer row the label is left unfilled, but the copy goes on and
                ' writes a file with gErogante Nothing, which RipristinoTransitoria then rejects
                ' through the exception on its code check.
                If Not IsNothing(erogante.gErogante) Then
                    ' An empty string here makes TestVersioneDittaBase's IsNumeric test fail, so
                    ' such an archive never leads to a base-company restore prompt.
                    datasave._versione.VersioneDittaBase = Nz(erogante.gErogante.Atfr, "", True)
                    ' C marks archives from employers with Rieu set; TestVersioneDittaBase accepts
                    ' only those on a CUD database.
                    datasave._versione.TipoArchivio = IIf(Nz(erogante.gErogante.Rieu, False, True), "C", String.Empty)
                    datasave._versione.Utente = mIDUtente
                    datasave._versione.TipoCopia = ETipoCopia.Transitoria
                    datasave._versione.DataCreazione = Date.Now
                    datasave._versione.VersioneProgramma = String.Empty
                    datasave._versione.VersioneDB = datasave.versione.Versione
                End If


                Ava.IncBar("S", 1, , "Tabella: GAnaErog2")
                erogante.gErogante2 = ctx.GAnaErog2s.Find(CShort(mCodErogante))
                Ava.IncBar("S", 1, , "Tabella: GAnaErogDocumenti")
                ' ToList runs each query at once, inside the context, with the CodErogante filter
                ' applied in the database.
                erogante.gEroganteDocumenti = ctx.GAnaErogDocumentis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList
                Ava.IncBar("S", 1, , "Tabella: GMemoEmens")
                ' Single-row table read by key, like ZAusMeseTabs below; RipristinoTransitoria
                ' adds such rows only when they are not Nothing.
                erogante.gMemoEmens = ctx.GMemoEmens.Find(mCodErogante)
                Ava.IncBar("S", 1, , "Tabella: GNumeriLibroUnico")
                erogante.gNumeriunico = ctx.GNumeriLibroUnicos.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: GRiepInailnew")

                erogante.gRiepInailnew = ctx.GRiepInailnews.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: GCreditiF24")
                erogante.gCreditiF24 = ctx.GCreditiF24s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: FF24gen")
                erogante.f24Gen = ctx.FF24gens.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: FF24comuni")
                erogante.f24comuni = ctx.FF24comunis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: FF24enti")
                erogante.f24enti = ctx.FF24entis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: FF24erario")
                erogante.f24erario = ctx.FF24erarios.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: FF24inail")
                erogante.f24inail = ctx.FF24inails.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: FF24inps")
                erogante.f24Inps = ctx.FF24inps.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: .FF24regioni")
                erogante.f24regioni = ctx.FF24regionis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAusMeseDes")
                erogante.ZAusMeseDes = ctx.ZAusMeseDes.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAusMeseTab")
                erogante.ZAusMeseTabs = ctx.ZAusMeseTabs.Find(mCodErogante)

                Ava.IncBar("S", 1, , "Tabella: ZCampiDp")
                erogante.ZCampiDps = ctx.ZCampiDps.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZCampiPer")
                erogante.ZCampiPers = ctx.ZCampiPers.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZCampiPerSchemi")
                erogante.ZCampiPerSchemis = ctx.ZCampiPerSchemis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZCampiPerVm")
                erogante.ZCampiPerVms = ctx.ZCampiPerVms.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZControlloAttivita")
                erogante.ZControlloAttivita = ctx.ZControlloAttivita.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZControlloStato")
                erogante.ZControlloStatos = ctx.ZControlloStatos.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZScaRi")
                erogante.ZScaRis = ctx.ZScaRis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZScaTe")
                erogante.ZScaTes = ctx.ZScaTes.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabBanche")
                erogante.ZTabBanches = ctx.ZTabBanches.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabCatDati")
                erogante.ZTabCatDatis = ctx.ZTabCatDatis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabCatDe")
                erogante.ZTabCatDes = ctx.ZTabCatDes.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabCentriCostov")
                erogante.ZTabCentriCostos = ctx.ZTabCentriCostos.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList


                Ava.IncBar("S", 1, , "Tabella: ZTabCig")
                erogante.ZTabCigs = ctx.ZTabCigs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabCodTr")
                erogante.ZTabCodTrs = ctx.ZTabCodTrs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabContrattiDescr")
                erogante.ZTabContrattiDescrs = ctx.ZTabContrattiDescrs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabDate")
                erogante.ZTabDates = ctx.ZTabDates.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList


                Ava.IncBar("S", 1, , "Tabella: ZTabDm10")
                erogante.ZTabDm10s = ctx.ZTabDm10s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabDupliche")
                erogante.ZTabDupliches = ctx.ZTabDupliches.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabDuplicheDett")
                erogante.ZTabDuplicheDetts = ctx.ZTabDuplicheDetts.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabFiliali")
                erogante.ZTabFilialis = ctx.ZTabFilialis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabInail")
                erogante.ZTabInails = ctx.ZTabInails.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabIrpef")
                erogante.ZTabIrpefs = ctx.ZTabIrpefs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabIrpeftfr")
                erogante.ZTabIrpeftfrs = ctx.ZTabIrpeftfrs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabMalattiaGe")
                erogante.ZTabMalattiaGens = ctx.ZTabMalattiaGens.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabMalattia")
                erogante.ZTabMalattia = ctx.ZTabMalattia.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabMalattiaGiornaliera")
                ' Daily rows load into the same context as their ZTabMalattia cases, so EF links
                ' them through navigation and they reach the JSON twice, under their case and in
                ' this list, which is why the restore looks each one up before adding it.
                erogante.ZTabMalattiaGiornalieras = ctx.ZTabMalattiaGiornalieras.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabMansioni")
                erogante.ZTabMansionis = ctx.ZTabMansionis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabO1m")
                erogante.ZTabO1ms = ctx.ZTabO1ms.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabOrdEla")
                erogante.ZTabOrdElas = ctx.ZTabOrdElas.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabPersonali")
                erogante.ZTabPersonalis = ctx.ZTabPersonalis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabPersonaliEx")
                erogante.ZTabPersonaliExes = ctx.ZTabPersonaliExes.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabPersonaliPre")
                erogante.ZTabPersonaliPrefs = ctx.ZTabPersonaliPrefs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabPersonaliProt")
                erogante.ZTabPersonaliProts = ctx.ZTabPersonaliProts.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabProspContabili")
                erogante.ZTabProspContabilis = ctx.ZTabProspContabilis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabQualifiche")
                erogante.ZTabQualifiches = ctx.ZTabQualifiches.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabSerDati")
                erogante.ZTabSerDatis = ctx.ZTabSerDatis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabSerRiga")
                erogante.ZTabSerRigas = ctx.ZTabSerRigas.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabTrascodifica")
                erogante.ZTabTrascodificas = ctx.ZTabTrascodificas.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: Mod770")
                erogante.mod770s = ctx.Mod770s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ModCu")
                erogante.modCus = ctx.ModCus.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: CParcelle")
                ' Parcels are selected by Iderogante; their Idparcella values are renumbered on
                ' restore.
                erogante.cParcelle = ctx.CParcelles.Where(Function(x) x.Iderogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAnaDp")
                erogante.zAnaDp = ctx.ZAnaDps.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAnaFami")
                erogante.zAnaFami = ctx.ZAnaFamis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAnaIndirizzi")
                erogante.zAnaIndirizzi = ctx.ZAnaIndirizzis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAnaOreCc")
                erogante.ZAnaOreCcs = ctx.ZAnaOreCcs.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAnfArretrati")
                erogante.ZAnfArretratis = ctx.ZAnfArretratis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZAnfarretratis1")
                erogante.ZAnfarretratis1 = ctx.ZAnfarretratis1.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZNumDpEla")
                erogante.ZNumDpElas = ctx.ZNumDpElas.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZNumDpPer")
                erogante.ZNumDpPers = ctx.ZNumDpPers.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZNumDpTmp")
                erogante.ZNumDpTmps = ctx.ZNumDpTmps.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTab7304")
                erogante.ZTab7304s = ctx.ZTab7304s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabCigSr41")
                erogante.ZTabCigSr41s = ctx.ZTabCigSr41s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTabRisultati")
                erogante.ZTabRisultatis = ctx.ZTabRisultatis.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTestiDpEla")
                erogante.ZTestiDpElas = ctx.ZTestiDpElas.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTestiDpPer")
                erogante.ZTestiDpPers = ctx.ZTestiDpPers.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZTestiDpTmp")
                erogante.ZTestiDpTmps = ctx.ZTestiDpTmps.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: ZVarDp")
                erogante.ZVarDps = ctx.ZVarDps.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: PContPresenze09")
                erogante.PContPresenze09s = ctx.PContPresenze09s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: PContPresenze10")
                erogante.PContPresenze10s = ctx.PContPresenze10s.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: PGesPresenzeLu")
                erogante.PGesPresenzeLus = ctx.PGesPresenzeLus.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                ' Step with no table attached; it only counts toward the 88.
                Ava.IncBar("S", 1, , "Tabella: ")

                Ava.IncBar("S", 1, , "Tabella: PGesPresenzeLuDate")
                ' These two lists are never read from the database; the file always carries them
                ' empty and the restore has no loop for them.
                erogante.PGesPresenzeLuDates = New List(Of Models.PGesPresenzeLuDate)


                Ava.IncBar("S", 1, , "Tabella: PGesPresenzeLuTmp")
                erogante.PGesPresenzeLuTmps = New List(Of Models.PGesPresenzeLuTmp)

                Ava.IncBar("S", 1, , "Tabella: PTabCauPres")
                erogante.PTabCauPres = ctx.PTabCauPres.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: PTabCollocamento")
                erogante.PTabCollocamentos = ctx.PTabCollocamentos.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                ' Progress step for PTabCollocTesta, shown with an empty table name.
                Ava.IncBar("S", 1, , "Tabella: ")
                erogante.PTabCollocTestas = ctx.PTabCollocTesta.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                Ava.IncBar("S", 1, , "Tabella: PTabLibroMatricola")
                erogante.PTabLibroMatricolas = ctx.PTabLibroMatricolas.Where(Function(x) x.CodErogante.Equals(mCodErogante)).ToList

                ' Clears only the local alias; datasave keeps the full graph for serialization
                ' after the context is disposed.
                erogante = Nothing
            End Using
            'Salvataggio del file
            Dim fileJSON = PathZipFiles & Format(mCodErogante, "000") & "ARC99." & "json"
            ' JSON goes to the ZipFiles folder and the archive to mPercorsoFile, the same names
            ' RipristinoTransitoria builds for this code when called without a path outside
            ' base-company mode.
            Dim fileProtetto = mPercorsoFile & "\" & Format(mCodErogante, "000") & "ARC99." & "jdt"
            'Salvataggio del file
            Ava.IncBar("S", 1, , "Preparazione file")

            ' Entities loaded in one context point at each other through navigations, for example
            ' a sickness case and its daily rows; Ignore drops the back-references so Json.NET
            ' does not stop on a self-referencing loop.
            Dim jsonS As New JsonSerializerSettings With {.ReferenceLoopHandling = ReferenceLoopHandling.Ignore}
            Dim jsonX = JsonConvert.SerializeObject(datasave, jsonS)
            Dim Zip As New ZipClass()
            Ava.IncBar("S", 1, , "Creazione file")
            FileWrite(fileJSON, jsonX, True)

            Ava.IncBar("S", 1, , "Zip e protezione file")

            ' The JSON is compressed from the ZipFiles folder, and the restore expects extraction
            ' to give back a file of the same name in its working folder.
            Zip.ComprimiFile(fileJSON, fileProtetto, passwordProtezioneTransitorie)

            Ava.IncBar("S", 1, , "Eliminazione file temporaneo")
            ' The plain JSON is deleted only after compression succeeds; if compression throws, it
            ' stays in ZipFiles.
            FileKill(fileJSON)

        Catch ex As Exception
            ' Copy errors use a plain MsgBox, without the caption used on the restore path.
            MsgBox(ex.Message)
        End Try


    End Sub

End Class
