/*
 * Defines the Entity Framework Core context for a SQL Server database. It exposes one DbSet per
 * table or view, and OnModelCreating adds what conventions cannot infer: keys, key generation,
 * column defaults, fixed-length columns and view mappings. A context gets its connection in one of
 * two ways: from DbContextOptions passed in by the caller, or, when none were configured, from
 * GlobConnString, which OnConfiguring passes to UseSqlServer. OnModelCreating sets the default
 * schema first, configures entities one at a time, and ends by calling OnModelCreatingPartial to
 * declare table triggers. EF Core builds and caches the model per context type, so every query and
 * save goes through these rules.
 */
using EvmeLin.Models;
using Microsoft.EntityFrameworkCore;
using EvmeLin;

namespace EvmeLin;

/// <summary>
/// Each instance tracks the entities it loads and works as one unit of work; like any DbContext it
/// is not meant to be used from several threads at once.
/// </summary>
public class APWGENContext : DbContext
{
    

    /// <summary>
    /// Connection string read by OnConfiguring. It is public and mutable, so a context built with
    /// the parameterless constructor can have it assigned afterwards. OnConfiguring runs when the
    /// context is first initialised rather than during construction, so an assignment made before
    /// first use still takes effect.
    /// </summary>
    public string GlobConnString = string.Empty;

    /// <summary>
    /// Passes no options to the base class, so optionsBuilder arrives unconfigured and
    /// OnConfiguring selects SQL Server with the string stored here.
    /// </summary>
    public APWGENContext(string connectionString)
    {
         GlobConnString= connectionString;
    }

    /// <summary>
    /// Runs once, when the context first initialises. IsConfigured is true when the options
    /// constructor already chose a provider; that provider then wins and GlobConnString is ignored.
    /// Example: new APWGENContext(options built with UseSqlServer) skips the branch, while new
    /// APWGENContext(cs) takes it and connects with cs.
    /// </summary>
    protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
    {
        if (!optionsBuilder.IsConfigured)
        { optionsBuilder.UseSqlServer(GlobConnString); }
    }
    
    /// <summary>
    /// Leaves GlobConnString at its initialiser, so a caller must assign the field before first use
    /// for OnConfiguring to receive a usable connection string.
    /// </summary>
    public APWGENContext()
    {
    }

    /// <summary>
    /// Hands caller-built options to the base class; when they already select a provider,
    /// OnConfiguring adds nothing.
    /// </summary>
    public APWGENContext(DbContextOptions<APWGENContext> options)
        : base(options)
    {
    }

    /// <summary>
    /// Every set is virtual, so a derived context or a mocking library can replace it. EF Core
    /// assigns these properties when the context is created, so they are usable even without
    /// initialisers. Sets with no block in OnModelCreating take their keys and columns only from EF
    /// conventions and from attributes on the entity classes.
    /// </summary>
    public virtual DbSet<AAbilitazioni> AAbilitazionis { get; set; }

    public virtual DbSet<AGlobSetup> AGlobSetups { get; set; }

    public virtual DbSet<ATbconf> ATbconfs { get; set; }

    public virtual DbSet<AUtenti> AUtentis { get; set; }

    public virtual DbSet<AUtentiEroganti> AUtentiErogantis { get; set; }

    public virtual DbSet<AUtentiErogantiPercipienti> AUtentiErogantiPercipientis { get; set; }

    public virtual DbSet<CoAggiornamento> CoAggiornamentos { get; set; }

    public virtual DbSet<CoAliquote> CoAliquotes { get; set; }

    public virtual DbSet<CoAnagrafica> CoAnagraficas { get; set; }

    public virtual DbSet<CoComuni> CoComunis { get; set; }

    public virtual DbSet<CoLivellostudio> CoLivellostudios { get; set; }

    public virtual DbSet<CoNazioni> CoNazionis { get; set; }

    public virtual DbSet<CoPermessoSoggiorno> CoPermessoSoggiornos { get; set; }

    public virtual DbSet<CoProvincie> CoProvincies { get; set; }

    public virtual DbSet<CoQuesture> CoQuestures { get; set; }

    public virtual DbSet<CoRegioni> CoRegionis { get; set; }

    public virtual DbSet<CoTipoAutorizzazione> CoTipoAutorizzaziones { get; set; }

    public virtual DbSet<EEventi> EEventis { get; set; }

    public virtual DbSet<TF24ComuniParametri> TF24ComuniParametris { get; set; }

    public virtual DbSet<ERegistroEventi> ERegistroEventis { get; set; }

    public virtual DbSet<ERegistroEventiP> ERegistroEventiPs { get; set; }

    public virtual DbSet<GfAttivitaSvolte> GfAttivitaSvoltes { get; set; }

    public virtual DbSet<GfAttivitum> GfAttivita { get; set; }

    public virtual DbSet<GfListino> GfListinos { get; set; }

    public virtual DbSet<GfRaggruppaProdotti> GfRaggruppaProdottis { get; set; }

    public virtual DbSet<M00Aggiornamento> M00Aggiornamentos { get; set; }

    public virtual DbSet<M000Trascodifica> M000Trascodificas { get; set; }

    public virtual DbSet<M100Trascodifica> M100Trascodificas { get; set; }

    public virtual DbSet<M200Trascodifica> M200Trascodificas { get; set; }

    public virtual DbSet<M300Trascodifica> M300Trascodificas { get; set; }

    public virtual DbSet<M400Trascodifica> M400Trascodificas { get; set; }

    public virtual DbSet<M500Trascodifica> M500Trascodificas { get; set; }

    public virtual DbSet<M600Trascodifica> M600Trascodificas { get; set; }

    public virtual DbSet<MChiavi> MChiavis { get; set; }

    public virtual DbSet<MEnpal> MEnpals { get; set; }

    public virtual DbSet<MQualifica1> MQualifica1s { get; set; }

    public virtual DbSet<MQualifica2> MQualifica2s { get; set; }

    public virtual DbSet<MTabellaObbligatorio> MTabellaObbligatorios { get; set; }

    public virtual DbSet<MTabellaOrigineDp> MTabellaOrigineDps { get; set; }

    public virtual DbSet<MTabellaTipologiaCampi> MTabellaTipologiaCampis { get; set; }

    public virtual DbSet<MUniemen> MUniemens { get; set; }

    public virtual DbSet<MUniemensAttributi> MUniemensAttributis { get; set; }

    public virtual DbSet<MaTabelleEsclusioni> MaTabelleEsclusionis { get; set; }

    public virtual DbSet<Mod770T> Mod770Ts { get; set; }

    public virtual DbSet<ModTabellaFormato> ModTabellaFormatos { get; set; }

    public virtual DbSet<RsComuniAnag> RsComuniAnags { get; set; }

    public virtual DbSet<RsComuniQ> RsComuniQs { get; set; }

    public virtual DbSet<RsListaDatabase> RsListaDatabases { get; set; }

    public virtual DbSet<RsRegEventi> RsRegEventis { get; set; }

    public virtual DbSet<SPianificazione> SPianificaziones { get; set; }

    public virtual DbSet<TAbiCab> TAbiCabs { get; set; }

    public virtual DbSet<TAnfassegni> TAnfassegnis { get; set; }

    public virtual DbSet<TAnfcontrollo> TAnfcontrollos { get; set; }

    public virtual DbSet<TAnftabelle> TAnftabelles { get; set; }

    public virtual DbSet<TArchiviazione> TArchiviaziones { get; set; }

    public virtual DbSet<TAusMeseTab> TAusMeseTabs { get; set; }

    public virtual DbSet<TCampiDp> TCampiDps { get; set; }

    public virtual DbSet<TCampiDpRange> TCampiDpRanges { get; set; }

    public virtual DbSet<TEmen> TEmens { get; set; }

    public virtual DbSet<TF24ravvedimento> TF24ravvedimentos { get; set; }

    public virtual DbSet<TF24ravvedimentoCodici> TF24ravvedimentoCodicis { get; set; }

    public virtual DbSet<TSediInp> TSediInps { get; set; }

    public virtual DbSet<TTabAltriEnti> TTabAltriEntis { get; set; }

    public virtual DbSet<TTabCasseAssistenza> TTabCasseAssistenzas { get; set; }

    public virtual DbSet<TTabCausaCong> TTabCausaCongs { get; set; }

    public virtual DbSet<TTabCodCar> TTabCodCars { get; set; }

    public virtual DbSet<TTabCodContratti> TTabCodContrattis { get; set; }

    public virtual DbSet<TTabContratti> TTabContrattis { get; set; }

    public virtual DbSet<TTabEmensCodAtt> TTabEmensCodAtts { get; set; }

    public virtual DbSet<TTabEmensCodCert> TTabEmensCodCerts { get; set; }

    public virtual DbSet<TTabEmensTipoRapp> TTabEmensTipoRapps { get; set; }

    public virtual DbSet<TTabGlaAssObb> TTabGlaAssObbs { get; set; }

    public virtual DbSet<TTabGlaCodAtt> TTabGlaCodAtts { get; set; }

    public virtual DbSet<TTabMalattiaGenN> TTabMalattiaGenNs { get; set; }

    public virtual DbSet<TTabNatGiu> TTabNatGius { get; set; }

    public virtual DbSet<TTabOede> TTabOedes { get; set; }

    public virtual DbSet<TTabOepar> TTabOepars { get; set; }

    public virtual DbSet<TTabPrevCompl> TTabPrevCompls { get; set; }

    public virtual DbSet<TTabQualificaProfessionale> TTabQualificaProfessionales { get; set; }

    public virtual DbSet<TTabScinp> TTabScinps { get; set; }

    public virtual DbSet<TTabScirpef> TTabScirpefs { get; set; }

    public virtual DbSet<TTabSctfr> TTabSctfrs { get; set; }

    public virtual DbSet<TTabSctipo> TTabSctipos { get; set; }

    public virtual DbSet<TTabSituaz> TTabSituazs { get; set; }

    public virtual DbSet<TTabStato> TTabStatos { get; set; }

    public virtual DbSet<TTabStatoCivile> TTabStatoCiviles { get; set; }

    public virtual DbSet<TTipiDocumento> TTipiDocumentos { get; set; }

    public virtual DbSet<TTipoCig> TTipoCigs { get; set; }

    public virtual DbSet<TVersioniDupliche> TVersioniDupliches { get; set; }

    public virtual DbSet<TVociComboBox> TVociComboBoxs { get; set; }

    public virtual DbSet<TWeb> TWebs { get; set; }

    /// <summary>
    /// The Vw sets, like CoComuni and the Rs sets, are bound to views in schema dbo through ToView
    /// in OnModelCreating, so they read view rows rather than tables.
    /// </summary>
    public virtual DbSet<VwArchiviazione> VwArchiviaziones { get; set; }

    public virtual DbSet<VwGfAttivitaListino> VwGfAttivitaListinos { get; set; }

    public virtual DbSet<VwGfAttivitaSvolte> VwGfAttivitaSvoltes { get; set; }

    public virtual DbSet<VwUtenti> VwUtentis { get; set; }

    public virtual DbSet<VwListaDB> VwListaDBs { get; set; }

    public virtual DbSet<VwYChiamateServer> VwYChiamateServers { get; set; }

    public virtual DbSet<VwYMonitor> VwYMonitors { get; set; }

    public virtual DbSet<VwYMonitorAll> VwYMonitorAlls { get; set; }

    public virtual DbSet<WCud> WCuds { get; set; }

    public virtual DbSet<WF24tmp> WF24tmps { get; set; }

    public virtual DbSet<WMsgelaborazione> WMsgelaboraziones { get; set; }

    public virtual DbSet<WNotizie> WNotizies { get; set; }

    public virtual DbSet<WOrdinamenti> WOrdinamentis { get; set; }

    public virtual DbSet<WRiepInailnewTmp> WRiepInailnewTmps { get; set; }

    public virtual DbSet<WRiepInailtmp> WRiepInailtmps { get; set; }

    public virtual DbSet<WRiepVarMe> WRiepVarMes { get; set; }

    public virtual DbSet<WTmpMalattium> WTmpMalattia { get; set; }

    public virtual DbSet<WTmpStampa> WTmpStampas { get; set; }

    public virtual DbSet<WVersione> WVersiones { get; set; }

    public virtual DbSet<WebDatum> WebData { get; set; }

    public virtual DbSet<XFiltriTabPer> XFiltriTabPers { get; set; }

    public virtual DbSet<YAttivitum> YAttivita { get; set; }

    public virtual DbSet<YChiamateServer> YChiamateServers { get; set; }

    public virtual DbSet<YMonitor> YMonitors { get; set; }

    public virtual DbSet<YPianificazione> YPianificaziones { get; set; }

    public virtual DbSet<YRegErrori> YRegErroris { get; set; }

    public virtual DbSet<YStati> YStatis { get; set; }

    /// <summary>
    /// Called once per context type, because EF Core caches the finished model; later contexts in
    /// the same process reuse it without running this again.
    /// </summary>
    protected override void OnModelCreating(ModelBuilder modelBuilder)
    {
        // Every table mapping below lands in schema alapagwin unless it names a schema itself.
        // Each ToView call passes dbo explicitly, so views resolve there instead. Example: AUtenti
        // maps to a table in alapagwin, while VwUtenti maps to dbo.vw_Utenti.
        modelBuilder.HasDefaultSchema("alapagwin");

        modelBuilder.Entity<AAbilitazioni>(entity =>
        {
            // ValueGeneratedNever means the database is not expected to produce Idprog, so the
            // caller must set a distinct value before SaveChanges. An unset key is sent as its CLR
            // default, and a second new row with that same value makes EF Core throw when it
            // starts tracking it.
            entity.Property(e => e.Idprog).ValueGeneratedNever();
        });

        modelBuilder.Entity<AGlobSetup>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
            // When O11 still holds its CLR default at insert time, EF Core leaves it out of the
            // INSERT, so the column default 0 applies and is read back.
            entity.Property(e => e.O11).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<ATbconf>(entity =>
        {
            // Composite key: a row is identified by Chiave together with Idutente, so the same
            // Chiave can appear once for each user. HasName keeps the primary key constraint name
            // matching the database.
            entity.HasKey(e => new { e.Chiave, e.Idutente }).HasName("PK_TBConfig");
        });

        modelBuilder.Entity<AUtenti>(entity =>
        {
            entity.Property(e => e.IdUtente).ValueGeneratedNever();
        });

        modelBuilder.Entity<AUtentiEroganti>(entity =>
        {
            // The key grows by one column per set: IdUtente plus CodErogante here, and the same
            // pair plus CodDipendente in AUtentiErogantiPercipienti below.
            entity.HasKey(e => new { e.IdUtente, e.CodErogante });
        });

        modelBuilder.Entity<AUtentiErogantiPercipienti>(entity =>
        {
            entity.HasKey(e => new { e.IdUtente, e.CodErogante, e.CodDipendente });
        });

       
        modelBuilder.Entity<CoAliquote>(entity =>
        {
            // Codice and Versione form the key together, so one Codice can hold several rows that
            // differ only in Versione.
            entity.HasKey(e => new { e.Codice, e.Versione });

            // Modificato falls back to the database default 0 when left unset on insert.
            entity.Property(e => e.Modificato).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<CoQuesture>(entity =>
        {
            // A single-member anonymous type, equivalent to HasKey(e => e.Codice).
            entity.HasKey(e => new { e.Codice });
        });

        modelBuilder.Entity<CoComuni>(entity =>
        {
            // Reads the dbo view CO_Comuni instead of a table; ToView overrides HasDefaultSchema
            // for this entity.
            entity.ToView("CO_Comuni", "dbo");
        });

        modelBuilder.Entity<CoLivellostudio>(entity =>
        {
            // HasName fixes only the constraint name. The key column is Idlivello, and because of
            // ValueGeneratedNever the caller must supply it.
            entity.HasKey(e => e.Idlivello).HasName("PK_CO_LIVELLOSTUDIO_NEW");

            entity.Property(e => e.Idlivello).ValueGeneratedNever();
        });

        modelBuilder.Entity<CoNazioni>(entity =>
        {
            entity.HasKey(e => e.CodCittadinanza).HasName("PK_CO_Nazionalità");

            // IsFixedLength maps these columns as char or nchar, so values read back are padded
            // with trailing spaces to the column length. SQL Server comparisons ignore that
            // padding, but .NET string equality does not.
            entity.Property(e => e.CodCittadinanza).IsFixedLength();
            entity.Property(e => e.CodMf).IsFixedLength();
            entity.Property(e => e.FlgUe).IsFixedLength();
        });

        modelBuilder.Entity<CoRegioni>(entity =>
        {
            entity.Property(e => e.Idreg).ValueGeneratedNever();
        });

        modelBuilder.Entity<EEventi>(entity =>
        {
            entity.Property(e => e.Idevento).ValueGeneratedNever();
        });

        modelBuilder.Entity<TF24ComuniParametri>(entity =>
        {
            // IDDP is assigned by the caller; no generated value is read back after insert.
            entity.Property(e => e.IDDP).ValueGeneratedNever();
        });

        modelBuilder.Entity<ERegistroEventi>(entity =>
        {
            // Errore gets the database default 0 when it is left at its CLR default on insert;
            // ERegistroEventiP below follows the same rule.
            entity.Property(e => e.Errore).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<ERegistroEventiP>(entity =>
        {
            entity.Property(e => e.Errore).HasDefaultValueSql("((0))");
        });


        modelBuilder.Entity<GfAttivitaSvolte>(entity =>
        {
            // Both flags default to 0 in the database when unset on insert.
            entity.Property(e => e.Fatturato).HasDefaultValueSql("((0))");
            entity.Property(e => e.IsPeriodo).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<GfListino>(entity =>
        {
            // A list entry is unique per Idattivita and CodErogante pair.
            entity.HasKey(e => new { e.Idattivita, e.CodErogante });
        });

        modelBuilder.Entity<M000Trascodifica>(entity =>
        {
            // The M000 to M600 Trascodifica sets and MChiavi all share this shape: Tabella plus Id
            // is the key, so one Id may recur under different Tabella values. Example: rows
            // (Tabella X, Id 1) and (Tabella Y, Id 1) coexist, but tracking two instances with (X,
            // 1) makes EF Core throw.
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<M100Trascodifica>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<M200Trascodifica>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<M300Trascodifica>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<M400Trascodifica>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<M500Trascodifica>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<M600Trascodifica>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<MChiavi>(entity =>
        {
            entity.HasKey(e => new { e.Tabella, e.Id });
        });

        modelBuilder.Entity<MEnpal>(entity =>
        {
            // Livello plus Ordinamento is the key here and again in MUniemen, TArchiviazione and
            // TEmen, so each ordering position is unique within its level.
            entity.HasKey(e => new { e.Livello, e.Ordinamento });
        });

        modelBuilder.Entity<MTabellaObbligatorio>(entity =>
        {
            // Obbligatorio is both the key and a value the caller supplies; MTabellaOrigineDp
            // below follows the same pattern with Origine.
            entity.HasKey(e => e.Obbligatorio).HasName("PK_M_TabellaObbligatorio");

            entity.Property(e => e.Obbligatorio).ValueGeneratedNever();
        });

        modelBuilder.Entity<MTabellaOrigineDp>(entity =>
        {
            entity.HasKey(e => e.Origine).HasName("PK_M_TabellaOrigineDP");

            entity.Property(e => e.Origine).ValueGeneratedNever();
        });

        modelBuilder.Entity<MTabellaTipologiaCampi>(entity =>
        {
            entity.Property(e => e.Tipo).ValueGeneratedNever();
        });

        modelBuilder.Entity<MUniemen>(entity =>
        {

            entity.HasKey(e => new { e.Livello, e.Ordinamento }).HasName("PK_M_UniEMENS");


            // TipoXml falls back to the database default 1 when left unset on insert.
            entity.Property(e => e.TipoXml).HasDefaultValueSql("((1))");
        });

        modelBuilder.Entity<MUniemensAttributi>(entity =>
        {
            // Extends the Livello and Ordinamento pair with Progressivo, so several rows can share
            // one pair and be told apart by Progressivo.
            entity.HasKey(e => new { e.Livello, e.Ordinamento, e.Progressivo });
        });

        modelBuilder.Entity<RsComuniAnag>(entity =>
        {
            // The Rs entities map to dbo views, so EF Core creates no tables for them.
            entity.ToView("rs_ComuniAnag", "dbo");
        });

        modelBuilder.Entity<RsComuniQ>(entity =>
        {
            entity.ToView("rs_ComuniQ", "dbo");
        });

        modelBuilder.Entity<RsListaDatabase>(entity =>
        {
            entity.ToView("rs_ListaDatabases", "dbo");
        });

        modelBuilder.Entity<RsRegEventi>(entity =>
        {
            entity.ToView("rs_RegEventi", "dbo");
        });

        modelBuilder.Entity<SPianificazione>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
        });

        modelBuilder.Entity<TAbiCab>(entity =>
        {
            // A row is unique per Abi and Cab pair.
            entity.HasKey(e => new { e.Abi, e.Cab });
        });

        modelBuilder.Entity<TAnfassegni>(entity =>
        {
            // Rows are keyed by Idtabella and Fascia here, and by Idtabella and Anno in
            // TAnftabelle below, so both sets can hold many rows for one Idtabella.
            entity.HasKey(e => new { e.Idtabella, e.Fascia });
        });

        modelBuilder.Entity<TAnfcontrollo>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
        });

        modelBuilder.Entity<TAnftabelle>(entity =>
        {
            entity.HasKey(e => new { e.Idtabella, e.Anno });
        });

        modelBuilder.Entity<TArchiviazione>(entity =>
        {
            entity.HasKey(e => new { e.Livello, e.Ordinamento });
        });


        modelBuilder.Entity<TAusMeseTab>(entity =>
        {
            entity.Property(e => e.Mese).ValueGeneratedNever();
        });

        modelBuilder.Entity<TCampiDp>(entity =>
        {
            entity.Property(e => e.Iddp).ValueGeneratedNever();
        });

        modelBuilder.Entity<TCampiDpRange>(entity =>
        {
            // Dp plus Riga is the key, so one Dp can hold many numbered rows.
            entity.HasKey(e => new { e.Dp, e.Riga });
        });


        modelBuilder.Entity<TEmen>(entity =>
        {
            entity.HasKey(e => new { e.Livello, e.Ordinamento });
        });

        modelBuilder.Entity<TF24ravvedimento>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabCasseAssistenza>(entity =>
        {
            entity.Property(e => e.Idcodice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabCausaCong>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabCodCar>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabCodContratti>(entity =>
        {
            // Idriga is the key under the constraint name PK_G_TabCodContratti and is supplied by
            // the caller.
            entity.HasKey(e => e.Idriga).HasName("PK_G_TabCodContratti");

            entity.Property(e => e.Idriga).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabContratti>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabMalattiaGenN>(entity =>
        {
            // Three-part key: one row per Idpratica, TipoEvento and FineEvento combination.
            entity.HasKey(e => new { e.Idpratica, e.TipoEvento, e.FineEvento });
        });

        modelBuilder.Entity<TTabNatGiu>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });


        modelBuilder.Entity<TTabOede>(entity =>
        {
            // Nuri is a caller-supplied value in both TTabOede and TTabOepar.
            entity.Property(e => e.Nuri).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabOepar>(entity =>
        {
            entity.Property(e => e.Nuri).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabPrevCompl>(entity =>
        {
            entity.Property(e => e.Idcodice).ValueGeneratedNever();
        });


        modelBuilder.Entity<TTabSituaz>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabStato>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTabStatoCivile>(entity =>
        {
            entity.Property(e => e.Codice).ValueGeneratedNever();
        });

        modelBuilder.Entity<TTipiDocumento>(entity =>
        {
            entity.Property(e => e.Idtipo).ValueGeneratedNever();
        });

        modelBuilder.Entity<TVersioniDupliche>(entity =>
        {
            // Disabilita and Operazione both fall back to the database default 0 when unset on
            // insert.
            entity.Property(e => e.Disabilita).HasDefaultValueSql("((0))");
            entity.Property(e => e.Operazione).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<TWeb>(entity =>
        {
            // Single-member keys, here and in WVersione and ModTabellaFormato below, are
            // equivalent to passing the property directly.
            entity.HasKey(e => new { e.Chiave });
        });


        modelBuilder.Entity<WVersione>(entity =>
        {
            entity.HasKey(e => new { e.Versione });
        });

        modelBuilder.Entity<Mod770T>(entity =>
        {
            // One row per Anno, Quadro and Campo combination.
            entity.HasKey(e => new { e.Anno, e.Quadro, e.Campo });
        });

        modelBuilder.Entity<ModTabellaFormato>(entity =>
        {
            entity.HasKey(e => new { e.Formato });
        });

        modelBuilder.Entity<VwArchiviazione>(entity =>
        {
            entity.ToView("vw_Archiviazione", "dbo");

            // ValueGeneratedOnAdd tells EF Core that Id gets its value from the database when a
            // row is added, so an unset Id on a new entity is treated as not yet assigned.
            entity.Property(e => e.Id).ValueGeneratedOnAdd();
        });

        modelBuilder.Entity<VwGfAttivitaListino>(entity =>
        {
            entity.ToView("vw_GF_AttivitaListino", "dbo");
        });

        modelBuilder.Entity<VwGfAttivitaSvolte>(entity =>
        {
            entity.ToView("vw_GF_AttivitaSvolte", "dbo");
        });

        modelBuilder.Entity<VwUtenti>(entity =>
        {
            entity.ToView("vw_Utenti", "dbo");
        });

        modelBuilder.Entity<VwListaDB>(entity =>
        {
            entity.ToView("vw_ListaDB", "dbo");
        });

        modelBuilder.Entity<VwYChiamateServer>(entity =>
        {
            entity.ToView("vw_Y_ChiamateServer", "dbo");
        });

        modelBuilder.Entity<VwYMonitor>(entity =>
        {
            entity.ToView("vw_Y_Monitor", "dbo");
        });

        modelBuilder.Entity<VwYMonitorAll>(entity =>
        {
            entity.ToView("vw_Y_MonitorAll", "dbo");
        });

        modelBuilder.Entity<WCud>(entity =>
        {
            // Four-part key: the Pagina column lets one user, CodErogante and CodDipendente
            // combination hold several rows.
            entity.HasKey(e => new { e.Idutente, e.CodErogante, e.CodDipendente, e.Pagina });
        });


        // WOrdinamenti, WTmpMalattium, WMsgelaborazione and WF24tmp each use Id alone as their
        // key.
        modelBuilder.Entity<WOrdinamenti>(entity =>
        {
            entity.HasKey(e => new { e.Id });
        });


        modelBuilder.Entity<WTmpMalattium>(entity =>
        {
            entity.HasKey(e => new { e.Id });
        });


        modelBuilder.Entity<WMsgelaborazione>(entity =>
        {
            entity.HasKey(e => new { e.Id });
        });


        modelBuilder.Entity<WF24tmp>(entity =>
        {
            entity.HasKey(e => new { e.Id });
        });

        modelBuilder.Entity<WNotizie>(entity =>
        {
            // A row is unique per IdUtente and Codice. Eliminato and Letto default to 0 in the
            // database when left unset on insert.
            entity.HasKey(e => new { e.IdUtente, e.Codice });

            entity.Property(e => e.Eliminato).HasDefaultValueSql("((0))");
            entity.Property(e => e.Letto).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<WRiepInailnewTmp>(entity =>
        {
            // Keyed by IdUtente, NumCed and Codice; the three fixed-length columns below come back
            // space-padded to the column length.
            entity.HasKey(e => new { e.IdUtente, e.NumCed, e.Codice });

            entity.Property(e => e.CodSede).IsFixedLength();
            entity.Property(e => e.Periodo).IsFixedLength();
            entity.Property(e => e.Prov).IsFixedLength();
        });

        modelBuilder.Entity<WRiepInailtmp>(entity =>
        {
            // One row per IdUtente and Nuri pair.
            entity.HasKey(e => new { e.IdUtente, e.Nuri });
        });

        modelBuilder.Entity<WRiepVarMe>(entity =>
        {
            // Four-part key that includes Vm, so the same IdUtente, Codice and CodDipendente can
            // appear once for each Vm value.
            entity.HasKey(e => new { e.IdUtente, e.Codice, e.CodDipendente, e.Vm });
        });

        modelBuilder.Entity<WTmpStampa>(entity =>
        {
            // Idriga is part of the composite key but is generated on insert, so callers set only
            // Idutente. EF Core reads the generated Idriga back after SaveChanges and fixes up the
            // tracked key.
            entity.HasKey(e => new { e.Idutente, e.Idriga }).HasName("PK_W_TmpStampa_1");

            entity.Property(e => e.Idriga).ValueGeneratedOnAdd();
            // Both sort columns are fixed-length and default to 'C' in the database when left
            // unset on insert.
            entity.Property(e => e.Ordinamento)
                .IsFixedLength()
                .HasDefaultValueSql("('C')");
            entity.Property(e => e.TipoOrdinamento)
                .IsFixedLength()
                .HasDefaultValueSql("('C')");
        });

        modelBuilder.Entity<WebDatum>(entity =>
        {
            // Description is fixed-length, so values read back carry trailing padding.
            entity.Property(e => e.Description).IsFixedLength();
        });

        modelBuilder.Entity<YAttivitum>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
        });

        modelBuilder.Entity<YChiamateServer>(entity =>
        {
            // CodiceSessione is the key under the name PK_ZZ_ChiamateServer and must be supplied
            // by the caller.
            entity.HasKey(e => e.CodiceSessione).HasName("PK_ZZ_ChiamateServer");

            entity.Property(e => e.CodiceSessione).ValueGeneratedNever();
            // When DataInserimento is unset, the timestamp comes from the server clock through
            // getdate() rather than from the client, and EF Core reads it back after insert.
            entity.Property(e => e.DataInserimento).HasDefaultValueSql("(getdate())");
            entity.Property(e => e.Destinazione).HasDefaultValueSql("('')");
        });

        modelBuilder.Entity<YPianificazione>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
            // These three columns default to 0 in the database when unset on insert.
            entity.Property(e => e.CodDipendente).HasDefaultValueSql("((0))");
            entity.Property(e => e.CodErogante).HasDefaultValueSql("((0))");
            entity.Property(e => e.Idutente).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<YStati>(entity =>
        {
            entity.Property(e => e.Id).ValueGeneratedNever();
        });

        // Runs last, so the trigger declarations attach to entities that are already configured
        // above.
        OnModelCreatingPartial(modelBuilder);
    }

    /// <summary>
    /// Declares the triggers on the ATbconf and YChiamateServer tables. On SQL Server, EF Core
    /// otherwise reads generated values back with an OUTPUT clause without INTO, which the server
    /// rejects on tables with triggers. HasTrigger switches saves for these tables to a form that
    /// works with triggers. HasTrigger does not create the triggers; the names only inform EF Core.
    /// </summary>
    private void OnModelCreatingPartial(ModelBuilder modelBuilder)
    {
        modelBuilder.Entity<ATbconf>()
            .ToTable(tb => tb.HasTrigger("ModificaTBConf"));

        // YChiamateServer has database defaults such as DataInserimento that are read back after
        // insert, which is when this declaration matters.
        modelBuilder.Entity<YChiamateServer>()
            .ToTable(tb => tb.HasTrigger("AggiornaDataStato"));
    }
}
