Imports System.Data.SqlClient
Imports APPServiziCoreDesktop.mdlMain
Imports MelviTro
Imports APWEntityExt
Imports EvmeLin.Models
Imports APWUtilityCore
Imports QuaneLix
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports Newtonsoft.Json
''' <summary>
''' Moves the shared reference tables between the Gen database and the compressed ArchiviGen.jag
''' file in PercorsoEsportazione. Export writes all tables; import replaces only the groups selected
''' by an EAggiornamenti mask.
''' </summary>
Public Class ArchiviGenerali
    Const MaxTabellaDaImportare As Integer = 22
    ''' <summary>
    ''' Caption passed to the import progress form and to every frmMsgBox in this class, whether
    ''' raised by TabelleDaImportare or by ImportaArchiviGenerali, so import messages and errors
    ''' share one title.
    ''' </summary>
    Const TitoloFMBR As String = "Importazione"
    ''' <summary>
    ''' Caption used only for the export progress form; export errors are reported through a plain
    ''' MsgBox that shows the exception text with no title.
    ''' </summary>
    Const TitoloFMBC As String = "Esportazione"

    ''' <summary>
    ''' Every member is a distinct power of two, so any set of table groups fits in one Integer:
    ''' combine bits with Or and test them with And. ZalberixTutti is 2^23 − 1 = 8388607, which covers
    ''' every bit from 1 to 4194304. A new member must take 8388608, and ZalberixTutti as written would
    ''' not include it.
    ''' </summary>
    Enum EAggiornamenti
        ''' <summary>
        ''' Selects the largest group in ImportaArchiviGenerali, the one that starts with t_campidp.
        ''' TabelleDaImportare sets it for any stored VersioneImp below 326110, because 326110 is
        ''' the highest threshold that adds it.
        ''' </summary>
        [ZalberixTab] = 1
        ''' <summary>
        ''' TabelleDaImportare adds this bit for any VersioneImp below 317160, the highest threshold
        ''' naming it. From 317160 upward the three municipality tables it selects are no longer
        ''' refreshed on the automatic path.
        ''' </summary>
        [ZalberixComuniAnag] = 2
        ''' <summary>
        ''' Set by TabelleDaImportare for any VersioneImp below 326100, the highest threshold naming
        ''' it. Example: 326095 still collects it through the 326100 line, while a stored value of
        ''' exactly 326100 does not.
        ''' </summary>
        [ZalberixEmens] = 4
        ''' <summary>
        ''' Replaces only e_eventi. The thresholds that add it stop at 317150, so a stored
        ''' VersioneImp of 317150 or more leaves the events table as it is on the automatic path.
        ''' </summary>
        [ZalberixEventi] = 8
        ''' <summary>
        ''' Replaces only t_abicab, which EsportaArchiviGenerali always writes in full with no
        ''' filter.
        ''' </summary>
        [ZalberixABICAB] = 16
        ''' <summary>
        ''' Replaces only m_enpals, which the export writes unfiltered and the import handles
        ''' outside the Emens group.
        ''' </summary>
        [ZalberixEnpalsXML] = 32
        ''' <summary>
        ''' Replaces t_campidprange. TabelleDaImportare adds it below 316260, below 326010 and below
        ''' 326020, so in effect for every VersioneImp under 326020.
        ''' </summary>
        [ZalberixDPRange] = 64
        ''' <summary>
        ''' Replaces t_tabmalattiagenn. Three consecutive thresholds add it, 326080, 326090 and
        ''' 326100, so it is selected for any VersioneImp below 326100.
        ''' </summary>
        [ZalberixMalattiaGen] = 128
        ''' <summary>
        ''' Replaces mod_770t and mod_tabellaformato and weighs two progress steps. Its highest
        ''' threshold is 326110, so a VersioneImp of 326105 still selects it.
        ''' </summary>
        [Zalberix770T] = 256
        ''' <summary>
        ''' Replaces t_anftabelle and t_anfassegni together in one block, so an import never
        ''' refreshes the allowances without also refreshing their tables; it weighs two progress
        ''' steps, one per table.
        ''' </summary>
        [ZalberixANF] = 512
        ''' <summary>
        ''' Replaces co_aliquote, the one group whose delete and insert both depend on
        ''' GlobParametri.Anno. TabelleDaImportare adds it for any VersioneImp below 326040.
        ''' </summary>
        [ZalberixComuniAliq] = 1024
        ''' <summary>
        ''' Replaces t_sediinps.
        ''' </summary>
        [ZalberixSediINPS] = 2048
        ''' <summary>
        ''' Replaces only co_regioni; the export writes it unfiltered, so an import takes the
        ''' exporting database's whole table.
        ''' </summary>
        [ZalberixRegioni] = 4096
        ''' <summary>
        ''' Replaces t_archiviazione. Only the 326010 threshold adds it, so it is selected
        ''' automatically just for databases whose VersioneImp is below 326010.
        ''' </summary>
        [ZalberixArchiviazione] = 8192
        ''' <summary>
        ''' Replaces y_stati.
        ''' </summary>
        [ZalberixStati] = 16384
        ''' <summary>
        ''' Replaces y_attivita with the full list read from the file.
        ''' </summary>
        [ZalberixAttivita] = 32768
        ''' <summary>
        ''' Replaces ma_tabelleEsclusioni with the full list read from the file.
        ''' </summary>
        [ZalberixTabEsclusioni] = 65536
        ''' <summary>
        ''' Replaces t_tipidocumento with the full list read from the file.
        ''' </summary>
        [ZalberixTipiDocumento] = 131072
        ''' <summary>
        ''' Replaces both t_f24ravvedimento and t_f24ravvedimentocodici. TabelleDaImportare adds it
        ''' below 317020 and below 317160, so in effect for any VersioneImp under 317160.
        ''' </summary>
        [ZalberixF24Ravvedimento] = 262144
        ''' <summary>
        ''' Replaces t_Anfcontrollo only. It is independent of ZalberixANF, so the control table and
        ''' the ANF tables can be refreshed on separate runs.
        ''' </summary>
        [ZalberixANFControllo] = 524288
        ''' <summary>
        ''' Replaces t_f24comuniparametri with the full list read from the file.
        ''' </summary>
        [ZalberixF24Comuni] = 1048576
        ''' <summary>
        ''' Replaces t_web. Only the 316140 threshold, the lowest of all, adds it, so only databases
        ''' below 316140 collect it automatically.
        ''' </summary>
        [ZalberixWEB] = 2097152
        ''' <summary>
        ''' Replaces t_vocicombobox and regenerates its keys on insert. Thresholds 326040 and 326110
        ''' add it, so any VersioneImp below 326110 selects it.
        ''' </summary>
        [ZalberixVociComboBox] = 4194304
        ''' <summary>
        ''' Passing this value turns on every bit the import tests. The progress count then reaches
        ''' 72: the base 3 plus the weight of each flag tested in ImportaArchiviGenerali (32 + 3 + 2
        ''' + 12 + 2 + 2 + sixteen flags weighing 1).
        ''' </summary>
        [ZalberixTutti] = 8388607

    End Enum

    ''' <summary>
    ''' Builds the mask of table groups that the stored VersioneImp still needs, then imports them
    ''' from ArchiviGen.jag. Any exception is caught and shown in a message.
    ''' </summary>
    Sub TabelleDaImportare()
        ' Exceptions thrown inside the Try of ImportaArchiviGenerali are shown by that method's
        ' own handler. This Catch reports the failures raised here, such as opening the context or
        ' reading the version row.
        Try
            ' Starts with no group selected. The threshold lines below only ever add bits and
            ' never remove them, so the result is the union of every group whose threshold is
            ' above the stored VersioneImp.
            Dim IDTabelleDaImportare As Integer = 0
            Dim MyVersione As WVersione
            ' This short-lived context exists only to read the version. ImportaArchiviGenerali
            ' opens its own context and reads WVersiones again before raising VersioneImp, so the
            ' object loaded here is never written back.
            Using MyDb As New EvmeLin.APWGENContext(mdlMain.GlobParametri.ConnStrings.Gen)
                ' No ordering is applied, so the row that counts is whichever one the query
                ' returns first.
                MyVersione = MyDb.WVersiones.FirstOrDefault
            End Using

            ' If WVersiones is empty, MyVersione is Nothing and reading VersioneImp throws. The
            ' Catch below then ends the method without importing and shows the error.
            With MyVersione
                ' Each threshold adds its tables when the stored VersioneImp is below it. The
                ' checks add up, so an older database also collects the flags of every later
                ' threshold. Example: VersioneImp 326085 passes only the last three checks, giving
                ' ZalberixMalattiaGen Or ZalberixEmens Or ZalberixVociComboBox Or ZalberixTab Or Zalberix770T = 128 + 4 +
                ' 4194304 + 1 + 256 = 4194693.
                If .VersioneImp < 316140 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixWEB
                ' Example: VersioneImp 316200 fails the 316140 test but passes this line and every
                ' later one, so t_web is skipped while every other group named in these lines is
                ' selected.
                If .VersioneImp < 316250 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.Zalberix770T
                ' A database at 316255 fails the 316250 line but passes this one, so DPRange,
                ' Eventi and ComuniAliq come from here. Zalberix770T still reaches the mask
                ' through later thresholds such as 317030.
                If .VersioneImp < 316260 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixDPRange Or EAggiornamenti.ZalberixEventi Or EAggiornamenti.ZalberixComuniAliq
                ' Each threshold uses a strict less-than, so a stored VersioneImp equal to 316270
                ' does not collect these flags from this line, although later lines may still add
                ' them.
                If .VersioneImp < 316270 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixComuniAliq
                ' Or-ing a bit that is already set changes nothing, so the same flag can appear on
                ' many lines and the order of the lines does not affect the result.
                If .VersioneImp < 317000 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixComuniAnag Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixComuniAliq

                ' This is the lowest threshold that adds ZalberixF24Ravvedimento. The only other
                ' one is 317160, so in practice the group is selected for every VersioneImp below
                ' 317160.
                If .VersioneImp < 317020 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixF24Ravvedimento
                If .VersioneImp < 317030 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.Zalberix770T
                ' A line that adds a single flag matters only for values between the previous
                ' threshold and this one. Below 317030 the line above has already set
                ' ZalberixEmens, so here it changes nothing.
                If .VersioneImp < 317040 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens
                If .VersioneImp < 317060 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.Zalberix770T Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixEventi
                If .VersioneImp < 317070 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens
                If .VersioneImp < 317080 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixTab Or EAggiornamenti.Zalberix770T
                ' VersioneImp 317085 first passes on this line. With the lines after it, the mask
                ' gathers Tab, ComuniAnag, ComuniAliq, Emens, 770T, Eventi, SediINPS, Stati,
                ' F24Ravvedimento, DPRange, Archiviazione, VociComboBox and MalattiaGen, for a
                ' total of 4484559. That is every group these lines can set except ZalberixWEB.
                If .VersioneImp < 317090 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixComuniAnag Or EAggiornamenti.ZalberixComuniAliq
                If .VersioneImp < 317100 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixComuniAnag Or EAggiornamenti.ZalberixTab
                If .VersioneImp < 317110 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens
                If .VersioneImp < 317120 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.Zalberix770T Or EAggiornamenti.ZalberixTab

                If .VersioneImp < 317130 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.Zalberix770T
                If .VersioneImp < 317140 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens
                ' This line is the only source of ZalberixStati and ZalberixSediINPS. Those two
                ' tables are therefore refreshed automatically only while VersioneImp is below
                ' 317150.
                If .VersioneImp < 317150 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixComuniAnag Or EAggiornamenti.ZalberixComuniAliq Or EAggiornamenti.ZalberixStati Or EAggiornamenti.ZalberixEventi Or EAggiornamenti.ZalberixSediINPS Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixTab

                ' For 317155 the 317020 line no longer applies, so this line alone brings in
                ' ZalberixF24Ravvedimento, together with the municipality, Emens and Tab groups.
                If .VersioneImp < 317160 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixComuniAnag Or EAggiornamenti.ZalberixComuniAliq Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixF24Ravvedimento
                ' For values from 317160 to 326009 this is the first line that passes. Example:
                ' 320000 collects 770T, Tab, DPRange and Archiviazione here, then Emens,
                ' VociComboBox, ComuniAliq and MalattiaGen from later lines: 256 + 1 + 64 + 8192 +
                ' 4 + 4194304 + 1024 + 128 = 4203973.
                If .VersioneImp < 326010 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.Zalberix770T Or EAggiornamenti.ZalberixTab Or EAggiornamenti.ZalberixDPRange Or EAggiornamenti.ZalberixArchiviazione
                ' 326015 passes this line and the later ones but not the 326010 one, so
                ' t_archiviazione is no longer replaced for it, while t_campidprange still is.
                If .VersioneImp < 326020 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixDPRange
                If .VersioneImp < 326040 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixVociComboBox Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixComuniAliq Or EAggiornamenti.ZalberixTab
                If .VersioneImp < 326080 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixMalattiaGen
                ' For values from 326080 to 326089 this line alone contributes
                ' ZalberixMalattiaGen. Below 326080 the line above has already set it.
                If .VersioneImp < 326090 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixMalattiaGen
                If .VersioneImp < 326100 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixEmens Or EAggiornamenti.ZalberixMalattiaGen
                ' VersioneImp 326105 passes only this line, giving ZalberixVociComboBox Or
                ' ZalberixTab Or Zalberix770T = 4194304 + 1 + 256 = 4194561.
                If .VersioneImp < 326110 Then IDTabelleDaImportare = IDTabelleDaImportare Or EAggiornamenti.ZalberixVociComboBox Or EAggiornamenti.ZalberixTab Or EAggiornamenti.Zalberix770T

                ' This call runs even when the mask is 0. The import then replaces no tables, but
                ' it still extracts the file, updates VersioneImp and deletes the JSON. ZalberixABICAB,
                ' ZalberixEnpalsXML, ZalberixANF, ZalberixRegioni, ZalberixAttivita, ZalberixTabEsclusioni,
                ' ZalberixTipiDocumento, ZalberixANFControllo and ZalberixF24Comuni are never set here, so on
                ' this path those tables keep their current rows.
                ImportaArchiviGenerali(IDTabelleDaImportare)
            End With
        Catch ex As Exception
            ' Same message form and caption as the handler inside ImportaArchiviGenerali, so a
            ' failure while reading the version looks to the user like a failure during the import
            ' itself.
            Dim MyMsgBox As New frmMsgBox
            MyMsgBox.Init(ex.Message, MsgBoxStyle.Exclamation, TitoloFMBR)
        End Try
    End Sub


    ''' <summary>
    ''' Copies every reference table into clsTabelleGenerali, writes it as JSON and compresses it to
    ''' ArchiviGen.jag in PercorsoEsportazione. The export ignores the EAggiornamenti mask; only
    ''' co_aliquote, t_anftabelle, t_anfassegni and mod_770t are limited by the current Anno.
    ''' </summary>
    Sub EsportaArchiviGenerali()
        ' Container serialized as one JSON document. Its version fields describe the copy and its
        ' tabelle member holds one list per exported table. ImportaArchiviGenerali deserializes
        ' the same type, so property names must stay the same on both sides.
        Dim MyTabelle As New clsTabelleGenerali
        ' Progress form for the export. The reads below advance it by one step each, just before
        ' that table is loaded.
        Dim MyForm As New frmAvanzamento
        Dim msg As String = String.Empty
        Dim SerializerJSON As String
        Dim FileJson As String
        Dim FileJag As String
        Try

            ' Every list below is materialized with ToList inside this Using. All rows are in
            ' memory by the time the context is disposed, so serialization afterwards needs no
            ' connection.
            Using MyDbGen As New EvmeLin.APWGENContext(mdlMain.GlobParametri.ConnStrings.Gen)

                ' 76 is the number of progress steps the bar is sized for.
                MyForm.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, 76, 5, 0, TitoloFMBC, , , Nothing, Nothing)
                ' First throws when WVersiones is empty; the Catch then shows the message and no
                ' file is written.
                Dim ITEMP As EvmeLin.Models.WVersione = MyDbGen.WVersiones.First
                MyTabelle.versione = ITEMP
                With MyTabelle.tabelle

                    ' The 76 steps given to Init add up as one step here, one for each of the 71
                    ' tables read below, and four for the file steps after the Using block.
                    MyForm.IncBar("P", 1, "Tabella: Etichetta")
                    ' Clearing these fields and writing TipoCopia 2000 marks the file as a
                    ' general-archive copy; ImportaArchiviGenerali rejects any other TipoCopia.
                    ' VersioneDB records the Versione of the exporting database.
                    MyTabelle._versione.VersioneDittaBase = String.Empty
                    MyTabelle._versione.TipoArchivio = String.Empty
                    ' Records the ID of the user who ran the export, taken from the global
                    ' parameters.
                    MyTabelle._versione.Utente = mdlMain.GlobParametri.Utente.IDUtente
                    MyTabelle._versione.TipoCopia = 2000
                    ' Now is the local date and time of the machine that runs the export.
                    MyTabelle._versione.DataCreazione = Now
                    MyTabelle._versione.VersioneProgramma = String.Empty
                    MyTabelle._versione.VersioneDB = MyTabelle.versione.Versione
                    'Esportazione Archivi Generali sempre connessi ad archivio annuale
                    MyForm.IncBar("P", 1, "Tabella: t_abicab")
                    ' From here on every table takes the same two steps: a progress increment
                    ' labelled with the table name, then a full read into the matching list.
                    ' Adding a table means adding both lines here, plus a matching block in the
                    ' import.
                    .t_abicab = MyDbGen.TAbiCabs.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_aggiornamento")
                    .co_aggiornamento = MyDbGen.CoAggiornamentos.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_aliquote")
                    ' The lower bound is Anno followed by "000"; with Anno 2024 it is 2024000.
                    ' Rows with an older Versione are not written to the file.
                    .co_aliquote = MyDbGen.CoAliquotes.Where(Function(x) x.Versione >= mdlMain.GlobParametri.Anno & "000").ToList
                    MyForm.IncBar("P", 1, "Tabella: co_anagrafica")
                    .co_anagrafica = MyDbGen.CoAnagraficas.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_regioni")
                    .co_regioni = MyDbGen.CoRegionis.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_provincie")
                    .co_provincie = MyDbGen.CoProvincies.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_anftabelle")
                    ' Anno is converted to text, so this is a string comparison. With four-digit
                    ' years the text order matches the numeric order; Anno 2024 keeps rows for
                    ' 2024 and 2025 and leaves out 2023.
                    .t_anftabelle = MyDbGen.TAnftabelles.Where(Function(x) x.Anno >= CStr(mdlMain.GlobParametri.Anno)).ToList
                    MyForm.IncBar("P", 1, "Tabella: t_anfassegni")
                    ' Holds the Idtabella of each ANF table that passed the year filter above. It
                    ' is built only after .t_anftabelle has been assigned, because it reads that
                    ' list.
                    Dim listaID As List(Of Integer) = .t_anftabelle.Select(Function(f) f.Idtabella).ToList
                    ' TAnfassegnis is read in full and then filtered in memory. Only allowances
                    ' whose Idtabella belongs to an exported t_anftabelle row are kept, so the
                    ' file never holds assegni without their table.
                    .t_anfassegni = MyDbGen.TAnfassegnis.ToList.Where(Function(x) listaID.Contains(x.Idtabella)).ToList
                    MyForm.IncBar("P", 1, "Tabella: t_campidp")
                    ' The order of these reads has no effect on the import, which picks each table
                    ' from the deserialized object by property name and not by position.
                    .t_campidp = MyDbGen.TCampiDps.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_livellostudio")
                    .co_livellostudio = MyDbGen.CoLivellostudios.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_nazioni")
                    .co_nazioni = MyDbGen.CoNazionis.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_permessoSoggiorno")
                    .co_permessoSoggiorno = MyDbGen.CoPermessoSoggiornos.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_Questure")
                    .co_Questure = MyDbGen.CoQuestures.ToList
                    MyForm.IncBar("P", 1, "Tabella: co_TipoAutorizzazione")
                    .co_TipoAutorizzazione = MyDbGen.CoTipoAutorizzaziones.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabAltriEnti")
                    .t_tabAltriEnti = MyDbGen.TTabAltriEntis.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabcasseassistenza")
                    .t_tabcasseassistenza = MyDbGen.TTabCasseAssistenzas.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabcausacong")
                    .t_tabcausacong = MyDbGen.TTabCausaCongs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabcodcar")
                    .t_tabcodcar = MyDbGen.TTabCodCars.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabcodcontratti")
                    .t_tabcodcontratti = MyDbGen.TTabCodContrattis.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabcontratti")
                    .t_tabcontratti = MyDbGen.TTabContrattis.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabEmensCodAtt")
                    .t_tabEmensCodAtt = MyDbGen.TTabEmensCodAtts.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabemenscodcert")
                    .t_tabemenscodcert = MyDbGen.TTabEmensCodCerts.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabglaassobb")
                    .t_tabglaassobb = MyDbGen.TTabGlaAssObbs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabglacodatt")
                    .t_tabglacodatt = MyDbGen.TTabGlaCodAtts.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabnatgiu")
                    .t_tabnatgiu = MyDbGen.TTabNatGius.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_taboedes")
                    .t_taboedes = MyDbGen.TTabOedes.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_taboepar")
                    .t_taboepar = MyDbGen.TTabOepars.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabprevcompl")
                    .t_tabprevcompl = MyDbGen.TTabPrevCompls.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabqualificaprofessionale")
                    .t_tabqualificaprofessionale = MyDbGen.TTabQualificaProfessionales.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabscinps")
                    .t_tabscinps = MyDbGen.TTabScinps.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabscirpef")
                    .t_tabscirpef = MyDbGen.TTabScirpefs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabsctfr")
                    .t_tabsctfr = MyDbGen.TTabSctfrs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabsctipo")
                    .t_tabsctipo = MyDbGen.TTabSctipos.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabSituaz")
                    .t_tabSituaz = MyDbGen.TTabSituazs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabstato")
                    .t_tabstato = MyDbGen.TTabStatos.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabstatocivile")
                    .t_tabstatocivile = MyDbGen.TTabStatoCiviles.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tipocig")
                    .t_tipocig = MyDbGen.TTipoCigs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabemenstiporapp")
                    .t_tabemenstiporapp = MyDbGen.TTabEmensTipoRapps.ToList

                    MyForm.IncBar("P", 1, "Tabella: m_00Aggiornamento")
                    .m_00Aggiornamento = MyDbGen.M00Aggiornamentos.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_100trascodifica")
                    ' These trascodifica tables and the m_ tables that follow are written without
                    ' any filter, so the file carries their full contents.
                    .m_100trascodifica = MyDbGen.M100Trascodificas.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_200trascodifica")
                    .m_200trascodifica = MyDbGen.M200Trascodificas.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_300trascodifica")
                    .m_300trascodifica = MyDbGen.M300Trascodificas.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_400trascodifica")
                    .m_400trascodifica = MyDbGen.M400Trascodificas.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_500trascodifica")
                    .m_500trascodifica = MyDbGen.M500Trascodificas.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_600trascodifica")
                    .m_600trascodifica = MyDbGen.M600Trascodificas.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_chiavi")
                    .m_chiavi = MyDbGen.MChiavis.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_qualifica1")
                    .m_qualifica1 = MyDbGen.MQualifica1s.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_qualifica2")
                    .m_qualifica2 = MyDbGen.MQualifica2s.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_tabellaobbligatorio")
                    .m_tabellaobbligatorio = MyDbGen.MTabellaObbligatorios.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_TabellaOrigineDp")
                    .m_TabellaOrigineDp = MyDbGen.MTabellaOrigineDps.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_TabellaTipologiaCampi")
                    .m_TabellaTipologiaCampi = MyDbGen.MTabellaTipologiaCampis.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_uniemens")
                    .m_uniemens = MyDbGen.MUniemens.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_uniemensattributi")
                    .m_uniemensattributi = MyDbGen.MUniemensAttributis.ToList

                    MyForm.IncBar("P", 1, "Tabella: e_eventi")
                    ' From e_eventi onward most tables map to their own import bit. The exceptions
                    ' are the two ravvedimento tables and the two mod_ tables, each pair sharing
                    ' one bit.
                    .e_eventi = MyDbGen.EEventis.ToList
                    MyForm.IncBar("P", 1, "Tabella: ma_tabelleEsclusioni")
                    .ma_tabelleEsclusioni = MyDbGen.MaTabelleEsclusionis.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_Anfcontrollo")
                    .t_Anfcontrollo = MyDbGen.TAnfcontrollos.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_archiviazione")
                    .t_archiviazione = MyDbGen.TArchiviaziones.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_campidprange")
                    .t_campidprange = MyDbGen.TCampiDpRanges.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_f24comuniparametri")
                    .t_f24comuniparametri = MyDbGen.TF24ComuniParametris.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_f24ravvedimento")
                    .t_f24ravvedimento = MyDbGen.TF24ravvedimentos.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_f24ravvedimentocodici")
                    .t_f24ravvedimentocodici = MyDbGen.TF24ravvedimentoCodicis.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_sediinps")
                    .t_sediinps = MyDbGen.TSediInps.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tabmalattiagenn")
                    .t_tabmalattiagenn = MyDbGen.TTabMalattiaGenNs.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_tipidocumento")
                    .t_tipidocumento = MyDbGen.TTipiDocumentos.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_web")
                    .t_web = MyDbGen.TWebs.ToList
                    MyForm.IncBar("P", 1, "Tabella: y_attivita")
                    .y_attivita = MyDbGen.YAttivita.ToList
                    MyForm.IncBar("P", 1, "Tabella: y_stati")
                    .y_stati = MyDbGen.YStatis.ToList
                    MyForm.IncBar("P", 1, "Tabella: mod_770t")
                    ' This year filter compares Anno as it is, without the CStr used for
                    ' t_anftabelle above.
                    .mod_770t = MyDbGen.Mod770Ts.Where(Function(x) x.Anno >= mdlMain.GlobParametri.Anno).ToList
                    MyForm.IncBar("P", 1, "Tabella: mod_tabellaformato")
                    .mod_tabellaformato = MyDbGen.ModTabellaFormatos.ToList
                    MyForm.IncBar("P", 1, "Tabella: m_enpals")
                    .m_enpals = MyDbGen.MEnpals.ToList
                    MyForm.IncBar("P", 1, "Tabella: t_vocicombobox")
                    ' Rows are written with their current IDs. On import those IDs are reset to
                    ' zero before insertion, so the values stored here are not carried over.
                    .t_vocicombobox = MyDbGen.TVociComboBoxs.ToList
                End With
            End Using


            ' Both files sit directly in PercorsoEsportazione. The JSON is only an intermediate
            ' step and is removed once the .jag exists.
            FileJson = mdlMain.GlobParametri.PercorsoEsportazione & "\ArchiviGen.json"
            FileJag = mdlMain.GlobParametri.PercorsoEsportazione & "\ArchiviGen.jag"

            MyForm.IncBar("P", 1, "Preparazione file")

            ' The whole MyTabelle graph becomes one string in memory using Newtonsoft's default
            ' settings, so memory use grows with the combined size of every table.
            SerializerJSON = JsonConvert.SerializeObject(MyTabelle)

            Dim Zip As New ZipClass
            MyForm.IncBar("P", 1, "Creazione file")
            ' The plain JSON has to exist on disk because ComprimiFile takes a source file path,
            ' not the string.
            GestioneFile.FileWrite(FileJson, SerializerJSON)
            MyForm.IncBar("P", 1, "Zip e protezione file")

            ' The import extracts with the same password and then looks for ArchiviGen.json in
            ' PercorsoEsportazione. File names and password must stay the same on both sides.
            Zip.ComprimiFile(FileJson, FileJag, "ZIP_PASSWORD_PLACEHOLDER")
            MyForm.IncBar("P", 1, "Eliminazione file temporaneo")

            ' Only the compressed .jag remains after this. If writing or compression throws, the
            ' Catch skips this line and the uncompressed JSON stays in the folder.
            GestioneFile.FileKill(FileJson)
        Catch ex As Exception
            ' Unlike the import, export errors go through the plain MsgBox, which shows only the
            ' exception text and no caption.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces each table group whose bit is set in IDTabelleDaImportare with the rows from
    ''' ArchiviGen.jag, all in one SaveChanges. Groups whose bit is clear are not touched, even
    ''' though the file holds them.
    ''' </summary>
    Sub ImportaArchiviGenerali(IDTabelleDaImportare As Integer)

        Dim MyForm As New frmAvanzamento
        Dim NoFile As Boolean = False
        Try

            ' Total number of progress steps. It is computed from the mask before the form is
            ' initialised, so the bar is sized to the selected groups.
            Dim Incrementi As Integer
            Dim FileJson As String
            Dim FileJag As String
            ' The import always reads from PercorsoEsportazione, using the same names the export
            ' writes.
            FileJson = mdlMain.GlobParametri.PercorsoEsportazione & "\ArchiviGen.json"
            FileJag = mdlMain.GlobParametri.PercorsoEsportazione & "\ArchiviGen.jag"

            Dim Zip As New ZipClass
            ' NoFile is set only when the .jag is missing, and that is the only case that shows
            ' the "dati congrui" message.
            If GestioneFile.FileExists(FileJag) Then
                ' The archive must contain ArchiviGen.json. If it does not, the FileExists test
                ' below skips the import with no message.
                Zip.EstraiFile(FileJag, mdlMain.GlobParametri.PercorsoEsportazione, "ZIP_PASSWORD_PLACEHOLDER")
                If GestioneFile.FileExists(FileJson) Then
                    Dim MyTabelle As clsTabelleGenerali
                    ' FileRead returns the whole file as one string, and Newtonsoft maps it back
                    ' onto clsTabelleGenerali by property name. Malformed JSON throws and ends in
                    ' the Catch at the bottom.
                    MyTabelle = JsonConvert.DeserializeObject(Of clsTabelleGenerali)(GestioneFile.FileRead(FileJson))
                    ' 2000 is the value EsportaArchiviGenerali writes into TipoCopia. Any other
                    ' value skips the import with no message, and the extracted JSON stays on
                    ' disk.
                    If MyTabelle._versione.TipoCopia = 2000 Then 'Generali
                        ' Incrementi is the step count passed to MyForm.Init. The base of 3 stands
                        ' for the version, save and file-deletion steps, which run whatever the
                        ' mask is. Each set flag then adds its own weight; for the mask 4194693
                        ' the total is 3 + 32 + 12 + 1 + 2 + 1 = 51.
                        Incrementi = 3
                        ' A nonzero result of And converts to True, so each test checks a single
                        ' bit of the mask.
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixTab) Then
                            ' ZalberixTab carries the largest weight of any single flag, 32 steps.
                            Incrementi += 32
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixComuniAnag) Then
                            ' Three steps, one for each table in the ComuniAnag block.
                            Incrementi += 3
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixComuniAliq) Then
                            Incrementi += 2
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixEmens) Then
                            Incrementi += 12
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixEventi) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixABICAB) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixEnpalsXML) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixDPRange) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixMalattiaGen) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.Zalberix770T) Then
                            ' Two steps, one each for mod_770t and mod_tabellaformato.
                            Incrementi += 2
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixANF) Then
                            ' Two steps, one each for t_anftabelle and t_anfassegni.
                            Incrementi += 2
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixSediINPS) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixRegioni) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixArchiviazione) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixStati) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixAttivita) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixTabEsclusioni) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixTipiDocumento) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixANFControllo) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixF24Comuni) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixWEB) Then
                            Incrementi += 1
                        End If
                        If (IDTabelleDaImportare And EAggiornamenti.ZalberixVociComboBox) Then
                            ' With a mask of 0 none of these tests pass and Incrementi stays at 3,
                            ' so the bar covers only the steps that run after the table blocks.
                            Incrementi += 1
                        End If


                        ' The form is initialised only after the file has been found and accepted,
                        ' so its length depends on the mask passed in.
                        MyForm.Init(My.Resources.Splash, My.Resources.leadpagesLogoBRAVOLIN, Incrementi, 5, 0, TitoloFMBR, "", Nothing, Nothing, Nothing)
                        Using MyDbGen As New EvmeLin.APWGENContext(mdlMain.GlobParametri.ConnStrings.Gen)


                            ' Inside this With, names with a leading dot such as .t_abicab are the
                            ' lists deserialized from the file. The MyDbGen properties are the
                            ' live tables tracked by the context.
                            With MyTabelle.tabelle

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixABICAB) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_abicab")

                                    ' Every block follows this pattern. All current rows are
                                    ' marked for deletion, then every row from the file is added,
                                    ' so the table ends up as a copy of the exported one rather
                                    ' than a merge. If the matching list in the file is Nothing,
                                    ' For Each throws and the whole import is abandoned before
                                    ' SaveChanges.
                                    MyDbGen.TAbiCabs.RemoveRange(MyDbGen.TAbiCabs.ToList)
                                    ' Rows are added with the values they had in the file, keys
                                    ' included. Only t_vocicombobox, near the end, resets its key
                                    ' before adding.
                                    For Each Cur In .t_abicab
                                        MyDbGen.TAbiCabs.Add(Cur)

                                    Next
                                End If

                                ' ZalberixComuniAnag replaces three tables together: co_aggiornamento,
                                ' co_anagrafica and co_provincie. co_regioni has its own bit,
                                ' ZalberixRegioni.
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixComuniAnag) Then
                                    MyForm.IncBar("P", 1, "Tabella: co_aggiornamento")

                                    ' ToList loads every current row so the context can track each
                                    ' one as deleted. Memory use and time grow with the size of
                                    ' the table.
                                    MyDbGen.CoAggiornamentos.RemoveRange(MyDbGen.CoAggiornamentos.ToList)
                                    For Each Cur In .co_aggiornamento
                                        MyDbGen.CoAggiornamentos.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_anagrafica")

                                    MyDbGen.CoAnagraficas.RemoveRange(MyDbGen.CoAnagraficas.ToList)
                                    For Each Cur In .co_anagrafica
                                        MyDbGen.CoAnagraficas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_provincie")

                                    MyDbGen.CoProvincies.RemoveRange(MyDbGen.CoProvincies.ToList)
                                    For Each Cur In .co_provincie
                                        MyDbGen.CoProvincies.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixComuniAliq) Then
                                    MyForm.IncBar("P", 1, "Tabella: co_aliquote")
                                    ' With a year set, only rows whose Versione is at or above Anno
                                    ' followed by "000" are deleted, and only file rows in that same
                                    ' range are added. Rows for older versions stay as they are. When Anno
                                    ' is 0 or below, the whole table is replaced by every row in
                                    ' the file.
                                    If mdlMain.GlobParametri.Anno > 0 Then
                                        ' Deletion uses the same lower bound as the export filter,
                                        ' but computed from this installation's Anno. With Anno
                                        ' 2024 a row with Versione 2023150 stays below 2024000 and
                                        ' is left alone.
                                        MyDbGen.CoAliquotes.RemoveRange((From x In MyDbGen.CoAliquotes Where x.Versione >= mdlMain.GlobParametri.Anno & "000" Select x).ToList)
                                        ' The same bound is applied to the rows from the file. A
                                        ' file exported with Anno 2023 carries rows from 2023000
                                        ' up, but an import with Anno 2024 adds only those from
                                        ' 2024000 up, matching the rows it has just deleted.
                                        For Each Cur In .co_aliquote.Where(Function(x) x.Versione >= mdlMain.GlobParametri.Anno & "000")
                                            MyDbGen.CoAliquotes.Add(Cur)

                                        Next
                                    Else

                                        ' The export always filters co_aliquote by its own Anno,
                                        ' so the file holds no rows below that bound. Replacing
                                        ' the whole table here therefore drops any older rows this
                                        ' database had.
                                        MyDbGen.CoAliquotes.RemoveRange(MyDbGen.CoAliquotes.ToList)
                                        For Each Cur In .co_aliquote
                                            MyDbGen.CoAliquotes.Add(Cur)

                                        Next
                                    End If
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixRegioni) Then
                                    MyForm.IncBar("P", 1, "Tabella: co_regioni")

                                    ' co_regioni is replaced in full. The export writes it
                                    ' unfiltered, so afterwards it holds the exporting database's
                                    ' rows.
                                    MyDbGen.CoRegionis.RemoveRange(MyDbGen.CoRegionis.ToList)
                                    For Each Cur In .co_regioni
                                        MyDbGen.CoRegionis.Add(Cur)

                                    Next
                                End If


                                ' The export keeps only t_anftabelle rows from its Anno onward.
                                ' This block replaces both whole tables, so rows for earlier years
                                ' present here are removed.
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixANF) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_anftabelle")

                                    MyDbGen.TAnftabelles.RemoveRange(MyDbGen.TAnftabelles.ToList)
                                    For Each Cur In .t_anftabelle
                                        MyDbGen.TAnftabelles.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_anfassegni")

                                    MyDbGen.TAnfassegnis.RemoveRange(MyDbGen.TAnfassegnis.ToList)
                                    For Each Cur In .t_anfassegni
                                        MyDbGen.TAnfassegnis.Add(Cur)

                                    Next
                                End If

                                ' ZalberixTab covers the thirty tables from t_campidp to
                                ' t_tabemenstiporapp, which are always replaced together.
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixTab) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_campidp")

                                    ' First of the ZalberixTab tables. Like every table in the
                                    ' group, it is replaced without any year or version filter.
                                    MyDbGen.TCampiDps.RemoveRange(MyDbGen.TCampiDps.ToList)
                                    For Each Cur In .t_campidp
                                        MyDbGen.TCampiDps.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_livellostudio")

                                    MyDbGen.CoLivellostudios.RemoveRange(MyDbGen.CoLivellostudios.ToList)
                                    For Each Cur In .co_livellostudio
                                        MyDbGen.CoLivellostudios.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_nazioni")

                                    MyDbGen.CoNazionis.RemoveRange(MyDbGen.CoNazionis.ToList)
                                    For Each Cur In .co_nazioni
                                        MyDbGen.CoNazionis.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_permessoSoggiorno")

                                    MyDbGen.CoPermessoSoggiornos.RemoveRange(MyDbGen.CoPermessoSoggiornos.ToList)
                                    For Each Cur In .co_permessoSoggiorno
                                        MyDbGen.CoPermessoSoggiornos.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_Questure")

                                    MyDbGen.CoQuestures.RemoveRange(MyDbGen.CoQuestures.ToList)
                                    For Each Cur In .co_Questure
                                        MyDbGen.CoQuestures.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: co_TipoAutorizzazione")

                                    MyDbGen.CoTipoAutorizzaziones.RemoveRange(MyDbGen.CoTipoAutorizzaziones.ToList)
                                    For Each Cur In .co_TipoAutorizzazione
                                        MyDbGen.CoTipoAutorizzaziones.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabAltriEnti")

                                    MyDbGen.TTabAltriEntis.RemoveRange(MyDbGen.TTabAltriEntis.ToList)
                                    For Each Cur In .t_tabAltriEnti
                                        MyDbGen.TTabAltriEntis.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabcasseassistenza")

                                    MyDbGen.TTabCasseAssistenzas.RemoveRange(MyDbGen.TTabCasseAssistenzas.ToList)
                                    For Each Cur In .t_tabcasseassistenza
                                        MyDbGen.TTabCasseAssistenzas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabcausacong")

                                    MyDbGen.TTabCausaCongs.RemoveRange(MyDbGen.TTabCausaCongs.ToList)
                                    For Each Cur In .t_tabcausacong
                                        MyDbGen.TTabCausaCongs.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabcodcar")

                                    MyDbGen.TTabCodCars.RemoveRange(MyDbGen.TTabCodCars.ToList)
                                    For Each Cur In .t_tabcodcar
                                        MyDbGen.TTabCodCars.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabcodcontratti")

                                    MyDbGen.TTabCodContrattis.RemoveRange(MyDbGen.TTabCodContrattis.ToList)
                                    For Each Cur In .t_tabcodcontratti
                                        MyDbGen.TTabCodContrattis.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabcontratti")

                                    MyDbGen.TTabContrattis.RemoveRange(MyDbGen.TTabContrattis.ToList)
                                    For Each Cur In .t_tabcontratti
                                        MyDbGen.TTabContrattis.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabEmensCodAtt")

                                    MyDbGen.TTabEmensCodAtts.RemoveRange(MyDbGen.TTabEmensCodAtts.ToList)
                                    For Each Cur In .t_tabEmensCodAtt
                                        MyDbGen.TTabEmensCodAtts.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabemenscodcert")

                                    MyDbGen.TTabEmensCodCerts.RemoveRange(MyDbGen.TTabEmensCodCerts.ToList)
                                    For Each Cur In .t_tabemenscodcert
                                        MyDbGen.TTabEmensCodCerts.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabglaassobb")

                                    MyDbGen.TTabGlaAssObbs.RemoveRange(MyDbGen.TTabGlaAssObbs.ToList)
                                    For Each Cur In .t_tabglaassobb
                                        MyDbGen.TTabGlaAssObbs.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabglacodatt")

                                    MyDbGen.TTabGlaCodAtts.RemoveRange(MyDbGen.TTabGlaCodAtts.ToList)
                                    For Each Cur In .t_tabglacodatt
                                        MyDbGen.TTabGlaCodAtts.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabnatgiu")

                                    MyDbGen.TTabNatGius.RemoveRange(MyDbGen.TTabNatGius.ToList)
                                    For Each Cur In .t_tabnatgiu
                                        MyDbGen.TTabNatGius.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_taboedes")

                                    MyDbGen.TTabOedes.RemoveRange(MyDbGen.TTabOedes.ToList)
                                    For Each Cur In .t_taboedes
                                        MyDbGen.TTabOedes.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_taboepar")

                                    MyDbGen.TTabOepars.RemoveRange(MyDbGen.TTabOepars.ToList)
                                    For Each Cur In .t_taboepar
                                        MyDbGen.TTabOepars.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabprevcompl")

                                    MyDbGen.TTabPrevCompls.RemoveRange(MyDbGen.TTabPrevCompls.ToList)
                                    For Each Cur In .t_tabprevcompl
                                        MyDbGen.TTabPrevCompls.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabqualificaprofessionale")

                                    MyDbGen.TTabQualificaProfessionales.RemoveRange(MyDbGen.TTabQualificaProfessionales.ToList)
                                    For Each Cur In .t_tabqualificaprofessionale
                                        MyDbGen.TTabQualificaProfessionales.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabscinps")

                                    MyDbGen.TTabScinps.RemoveRange(MyDbGen.TTabScinps.ToList)
                                    For Each Cur In .t_tabscinps
                                        MyDbGen.TTabScinps.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabscirpef")

                                    MyDbGen.TTabScirpefs.RemoveRange(MyDbGen.TTabScirpefs.ToList)
                                    For Each Cur In .t_tabscirpef
                                        MyDbGen.TTabScirpefs.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabsctfr")

                                    MyDbGen.TTabSctfrs.RemoveRange(MyDbGen.TTabSctfrs.ToList)
                                    For Each Cur In .t_tabsctfr
                                        MyDbGen.TTabSctfrs.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabsctipo")

                                    MyDbGen.TTabSctipos.RemoveRange(MyDbGen.TTabSctipos.ToList)
                                    For Each Cur In .t_tabsctipo
                                        MyDbGen.TTabSctipos.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabSituaz")

                                    MyDbGen.TTabSituazs.RemoveRange(MyDbGen.TTabSituazs.ToList)
                                    For Each Cur In .t_tabSituaz
                                        MyDbGen.TTabSituazs.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabstato")

                                    MyDbGen.TTabStatos.RemoveRange(MyDbGen.TTabStatos.ToList)
                                    For Each Cur In .t_tabstato
                                        MyDbGen.TTabStatos.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabstatocivile")

                                    MyDbGen.TTabStatoCiviles.RemoveRange(MyDbGen.TTabStatoCiviles.ToList)
                                    For Each Cur In .t_tabstatocivile
                                        MyDbGen.TTabStatoCiviles.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tipocig")

                                    MyDbGen.TTipoCigs.RemoveRange(MyDbGen.TTipoCigs.ToList)
                                    For Each Cur In .t_tipocig
                                        MyDbGen.TTipoCigs.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_tabemenstiporapp")

                                    MyDbGen.TTabEmensTipoRapps.RemoveRange(MyDbGen.TTabEmensTipoRapps.ToList)
                                    For Each Cur In .t_tabemenstiporapp
                                        MyDbGen.TTabEmensTipoRapps.Add(Cur)

                                    Next
                                End If
                                ' ZalberixEmens covers the m_ tables from m_100trascodifica to
                                ' m_uniemensattributi; m_enpals belongs to ZalberixEnpalsXML instead.
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixEmens) Then
                                    MyForm.IncBar("P", 1, "Tabella: m_100trascodifica")

                                    ' The Emens block replaces fourteen m_ tables, none of them
                                    ' filtered by year or version.
                                    MyDbGen.M100Trascodificas.RemoveRange(MyDbGen.M100Trascodificas.ToList)
                                    For Each Cur In .m_100trascodifica
                                        MyDbGen.M100Trascodificas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_200trascodifica")

                                    MyDbGen.M200Trascodificas.RemoveRange(MyDbGen.M200Trascodificas.ToList)
                                    For Each Cur In .m_200trascodifica
                                        MyDbGen.M200Trascodificas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_300trascodifica")

                                    MyDbGen.M300Trascodificas.RemoveRange(MyDbGen.M300Trascodificas.ToList)
                                    For Each Cur In .m_300trascodifica
                                        MyDbGen.M300Trascodificas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_400trascodifica")

                                    MyDbGen.M400Trascodificas.RemoveRange(MyDbGen.M400Trascodificas.ToList)
                                    For Each Cur In .m_400trascodifica
                                        MyDbGen.M400Trascodificas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_500trascodifica")

                                    MyDbGen.M500Trascodificas.RemoveRange(MyDbGen.M500Trascodificas.ToList)
                                    For Each Cur In .m_500trascodifica
                                        MyDbGen.M500Trascodificas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_600trascodifica")

                                    MyDbGen.M600Trascodificas.RemoveRange(MyDbGen.M600Trascodificas.ToList)
                                    For Each Cur In .m_600trascodifica
                                        MyDbGen.M600Trascodificas.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_chiavi")

                                    MyDbGen.MChiavis.RemoveRange(MyDbGen.MChiavis.ToList)
                                    For Each Cur In .m_chiavi
                                        MyDbGen.MChiavis.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_qualifica1")

                                    MyDbGen.MQualifica1s.RemoveRange(MyDbGen.MQualifica1s.ToList)
                                    For Each Cur In .m_qualifica1
                                        MyDbGen.MQualifica1s.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_qualifica2")

                                    MyDbGen.MQualifica2s.RemoveRange(MyDbGen.MQualifica2s.ToList)
                                    For Each Cur In .m_qualifica2
                                        MyDbGen.MQualifica2s.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_tabellaobbligatorio")

                                    MyDbGen.MTabellaObbligatorios.RemoveRange(MyDbGen.MTabellaObbligatorios.ToList)
                                    For Each Cur In .m_tabellaobbligatorio
                                        MyDbGen.MTabellaObbligatorios.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_TabellaOrigineDp")

                                    MyDbGen.MTabellaOrigineDps.RemoveRange(MyDbGen.MTabellaOrigineDps.ToList)
                                    For Each Cur In .m_TabellaOrigineDp
                                        MyDbGen.MTabellaOrigineDps.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_TabellaTipologiaCampi")

                                    MyDbGen.MTabellaTipologiaCampis.RemoveRange(MyDbGen.MTabellaTipologiaCampis.ToList)
                                    For Each Cur In .m_TabellaTipologiaCampi
                                        MyDbGen.MTabellaTipologiaCampis.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_uniemens")

                                    MyDbGen.MUniemens.RemoveRange(MyDbGen.MUniemens.ToList)
                                    For Each Cur In .m_uniemens
                                        MyDbGen.MUniemens.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: m_uniemensattributi")

                                    MyDbGen.MUniemensAttributis.RemoveRange(MyDbGen.MUniemensAttributis.ToList)
                                    For Each Cur In .m_uniemensattributi
                                        MyDbGen.MUniemensAttributis.Add(Cur)

                                    Next

                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixEventi) Then
                                    MyForm.IncBar("P", 1, "Tabella: e_eventi")

                                    ' e_eventi is replaced in full from the file's e_eventi list.
                                    MyDbGen.EEventis.RemoveRange(MyDbGen.EEventis.ToList)
                                    For Each Cur In .e_eventi
                                        MyDbGen.EEventis.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixTabEsclusioni) Then
                                    MyForm.IncBar("P", 1, "Tabella: ma_tabelleEsclusioni")

                                    MyDbGen.MaTabelleEsclusionis.RemoveRange(MyDbGen.MaTabelleEsclusionis.ToList)
                                    For Each Cur In .ma_tabelleEsclusioni
                                        MyDbGen.MaTabelleEsclusionis.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixANFControllo) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_Anfcontrollo")
                                    MyDbGen.TAnfcontrollos.RemoveRange(MyDbGen.TAnfcontrollos.ToList)
                                    For Each Cur In .t_Anfcontrollo
                                        MyDbGen.TAnfcontrollos.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixArchiviazione) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_archiviazione")

                                    MyDbGen.TArchiviaziones.RemoveRange(MyDbGen.TArchiviaziones.ToList)
                                    For Each Cur In .t_archiviazione
                                        MyDbGen.TArchiviaziones.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixDPRange) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_campidprange")

                                    ' t_campidprange has a bit of its own, separate from t_campidp
                                    ' in the ZalberixTab group, so the two tables can be refreshed
                                    ' on different runs.
                                    MyDbGen.TCampiDpRanges.RemoveRange(MyDbGen.TCampiDpRanges.ToList)
                                    For Each Cur In .t_campidprange
                                        MyDbGen.TCampiDpRanges.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixF24Comuni) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_f24comuniparametri")

                                    ' t_f24comuniparametri is exported unfiltered, so this block
                                    ' restores the exporting database's whole table.
                                    MyDbGen.TF24ComuniParametris.RemoveRange(MyDbGen.TF24ComuniParametris.ToList)
                                    For Each Cur In .t_f24comuniparametri
                                        MyDbGen.TF24ComuniParametris.Add(Cur)

                                    Next
                                End If
                                ' Both ravvedimento tables are replaced together under this one
                                ' bit.
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixF24Ravvedimento) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_f24ravvedimento")

                                    MyDbGen.TF24ravvedimentos.RemoveRange(MyDbGen.TF24ravvedimentos.ToList)
                                    For Each Cur In .t_f24ravvedimento
                                        MyDbGen.TF24ravvedimentos.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: t_f24ravvedimentocodici")

                                    MyDbGen.TF24ravvedimentoCodicis.RemoveRange(MyDbGen.TF24ravvedimentoCodicis.ToList)
                                    For Each Cur In .t_f24ravvedimentocodici
                                        MyDbGen.TF24ravvedimentoCodicis.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixSediINPS) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_sediinps")

                                    MyDbGen.TSediInps.RemoveRange(MyDbGen.TSediInps.ToList)
                                    For Each Cur In .t_sediinps
                                        MyDbGen.TSediInps.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixMalattiaGen) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_tabmalattiagenn")

                                    MyDbGen.TTabMalattiaGenNs.RemoveRange(MyDbGen.TTabMalattiaGenNs.ToList)
                                    For Each Cur In .t_tabmalattiagenn
                                        MyDbGen.TTabMalattiaGenNs.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixTipiDocumento) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_tipidocumento")

                                    MyDbGen.TTipiDocumentos.RemoveRange(MyDbGen.TTipiDocumentos.ToList)
                                    For Each Cur In .t_tipidocumento
                                        MyDbGen.TTipiDocumentos.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixWEB) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_web")

                                    MyDbGen.TWebs.RemoveRange(MyDbGen.TWebs.ToList)
                                    For Each Cur In .t_web
                                        MyDbGen.TWebs.Add(Cur)

                                    Next
                                End If

                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixAttivita) Then
                                    MyForm.IncBar("P", 1, "Tabella: y_attivita")

                                    MyDbGen.YAttivita.RemoveRange(MyDbGen.YAttivita.ToList)
                                    For Each Cur In .y_attivita
                                        MyDbGen.YAttivita.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixStati) Then
                                    MyForm.IncBar("P", 1, "Tabella: y_stati")

                                    MyDbGen.YStatis.RemoveRange(MyDbGen.YStatis.ToList)
                                    For Each Cur In .y_stati
                                        MyDbGen.YStatis.Add(Cur)

                                    Next
                                End If

                                ' Zalberix770T replaces mod_770t and mod_tabellaformato together.
                                If (IDTabelleDaImportare And EAggiornamenti.Zalberix770T) Then
                                    MyForm.IncBar("P", 1, "Tabella: mod_770t")

                                    ' The export keeps only mod_770t rows from its Anno onward,
                                    ' and this replaces the whole table, so rows for earlier years
                                    ' present here are removed.
                                    MyDbGen.Mod770Ts.RemoveRange(MyDbGen.Mod770Ts.ToList)
                                    For Each Cur In .mod_770t
                                        MyDbGen.Mod770Ts.Add(Cur)

                                    Next
                                    MyForm.IncBar("P", 1, "Tabella: mod_tabellaformato")

                                    ' mod_tabellaformato is exported without a year filter, so it
                                    ' is replaced by the full exported table even though the
                                    ' mod_770t rows beside it were filtered by year.
                                    MyDbGen.ModTabellaFormatos.RemoveRange(MyDbGen.ModTabellaFormatos.ToList)
                                    For Each Cur In .mod_tabellaformato
                                        MyDbGen.ModTabellaFormatos.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixEnpalsXML) Then
                                    MyForm.IncBar("P", 1, "Tabella: m_enpals")

                                    MyDbGen.MEnpals.RemoveRange(MyDbGen.MEnpals.ToList)
                                    For Each Cur In .m_enpals
                                        MyDbGen.MEnpals.Add(Cur)

                                    Next
                                End If
                                If (IDTabelleDaImportare And EAggiornamenti.ZalberixVociComboBox) Then
                                    MyForm.IncBar("P", 1, "Tabella: t_vocicombobox")

                                    ' All current combo-box rows are deleted before the new ones
                                    ' are added with regenerated keys, so none of the old IDs
                                    ' remain after the import.
                                    MyDbGen.TVociComboBoxs.RemoveRange(MyDbGen.TVociComboBoxs.ToList)
                                    For Each Cur In .t_vocicombobox
                                        ' Zero is the default value of the integer key, and Entity
                                        ' Framework Core treats that as unset. Each combo-box row
                                        ' therefore gets a key generated on insert instead of the
                                        ' one stored in the file, and these IDs can differ from
                                        ' the ones in the exporting database.
                                        Cur.ID = 0
                                        MyDbGen.TVociComboBoxs.Add(Cur)

                                    Next
                                End If
                                MyForm.IncBar("P", 1, "Aggiornamento versione...")
                                If Not IsNothing(GlobParametri.VerProg) Then
                                    ' Raising VersioneImp shrinks the mask that TabelleDaImportare
                                    ' builds on the next run; with VerProg at 326110 or above that
                                    ' mask is 0. When VerProg is Nothing the version stays where
                                    ' it is, and the same tables are replaced again next time. If
                                    ' WVersiones has no row, FirstOrDefault returns Nothing, this
                                    ' line throws and nothing is saved.
                                    MyDbGen.WVersiones.FirstOrDefault.VersioneImp = GlobParametri.VerProg
                                End If
                                MyForm.IncBar("P", 1, "Salvataggio...")
                                ' This is the only write to the database. Every RemoveRange and
                                ' Add above is only tracked until this call. An exception earlier
                                ' leaves the database as it was, and the new VersioneImp is saved
                                ' together with the tables it belongs to.
                                MyDbGen.SaveChanges()
                            End With
                        End Using
                        MyForm.IncBar("P", 1, "Eliminazione file")
                        ' The JSON is deleted only after SaveChanges succeeds; on any earlier
                        ' exception it stays in PercorsoEsportazione. The .jag archive is not
                        ' removed here, so the same file can be imported again.
                        GestioneFile.FileKill(FileJson)

                    End If
                End If

            Else
                ' Reached only when FileExists(FileJag) is False, which means no extraction,
                ' deserialization or database work has taken place.
                NoFile = True
            End If
            If NoFile = True Then
                Dim MyMsgBox As New frmMsgBox
                MyMsgBox.Init("Il file specificato non contiene dati congrui!", MsgBoxStyle.Exclamation, TitoloFMBR)
            End If

        Catch ex As Exception
            ' Every exception ends up here, including those from extraction, deserialization and
            ' SaveChanges. SaveChanges did not complete, so the database is unchanged.
            Dim MyMsgBox As New frmMsgBox
            ' Shows the exception message itself with the Importazione caption, the same form used
            ' for the missing-file message above.
            MyMsgBox.Init(ex.Message, MsgBoxStyle.Exclamation, TitoloFMBR)

        End Try
        ' This call sits outside the Try, so the progress form is closed on every path, including
        ' those where Init was never reached.
        MyForm.Close()

    End Sub

End Class
