/*
 * Describes the SQL Server schema to EF Core. Each DbSet exposes one table or view, and
 * OnModelCreating adds composite primary keys with their constraint names, column defaults,
 * fixed-length string columns and view mappings. EF Core runs OnModelCreating once per context
 * type and caches the model, so every instance shares these settings. The two constructors here
 * pair with OnConfiguring in the other part of the class. Options that already name a provider
 * make IsConfigured true there, so it adds nothing. The parameterless constructor leaves the
 * provider and connection to that method.
 */
using Microsoft.EntityFrameworkCore;
using MiriMex.Models;

namespace MiriMex;

public partial class ApwstoricoContext : DbContext
{
    /// <summary>
    /// With no options supplied, the builder has no provider. OnConfiguring in the other part
    /// therefore calls UseSqlServer with GlobConnString, which keeps its field initializer value
    /// because nothing here assigns it.
    /// </summary>
    public ApwstoricoContext()
    {
    }

    /// <summary>
    /// Takes options built by the caller, for example through AddDbContext. When those options name
    /// a provider, IsConfigured is true and OnConfiguring adds nothing, so GlobConnString is never
    /// used.
    /// </summary>
    public ApwstoricoContext(DbContextOptions<ApwstoricoContext> options)
        : base(options)
    {
    }

    /// <summary>
    /// The DbContext base constructor fills every DbSet property, so none needs an initializer. By
    /// EF Core convention the property name becomes the table name unless the entity is mapped
    /// otherwise, so renaming one of these properties can change the table it queries.
    /// </summary>
    public virtual DbSet<AGlobSetup> AGlobSetups { get; set; }

    public virtual DbSet<AVersione> AVersiones { get; set; }

    public virtual DbSet<CAnagrafica> CAnagraficas { get; set; }

    public virtual DbSet<CParcelle> CParcelles { get; set; }

    public virtual DbSet<FF24comuni> FF24comunis { get; set; }

    public virtual DbSet<FF24enti> FF24entis { get; set; }

    public virtual DbSet<FF24erario> FF24erarios { get; set; }

    public virtual DbSet<FF24gen> FF24gens { get; set; }

    public virtual DbSet<FF24inail> FF24inails { get; set; }

    public virtual DbSet<FF24inp> FF24inps { get; set; }

    public virtual DbSet<FF24regioni> FF24regionis { get; set; }

    public virtual DbSet<GAnaErog> GAnaErogs { get; set; }

    public virtual DbSet<GAnaErog2> GAnaErog2s { get; set; }

    public virtual DbSet<GAnaErogDocumenti> GAnaErogDocumentis { get; set; }

    public virtual DbSet<GCreditiF24> GCreditiF24s { get; set; }

    public virtual DbSet<GMemoEmen> GMemoEmens { get; set; }

    public virtual DbSet<GNumeriLibroUnico> GNumeriLibroUnicos { get; set; }

    public virtual DbSet<GRiepInailnew> GRiepInailnews { get; set; }

    public virtual DbSet<Mod770> Mod770s { get; set; }

    public virtual DbSet<ModCu> ModCus { get; set; }

    public virtual DbSet<PContPresenze09> PContPresenze09s { get; set; }

    public virtual DbSet<PContPresenze10> PContPresenze10s { get; set; }

    /// <summary>
    /// OnModelCreating maps this set to the view P_GesPresenzeLU, so its property name does not
    /// pick the database object. The numbered PGesPresenzeLu sets that follow get no configuration
    /// in this file.
    /// </summary>
    public virtual DbSet<PGesPresenzeLu> PGesPresenzeLus { get; set; }

    public virtual DbSet<PGesPresenzeLu01> PGesPresenzeLu01s { get; set; }

    public virtual DbSet<PGesPresenzeLu02> PGesPresenzeLu02s { get; set; }

    public virtual DbSet<PGesPresenzeLu03> PGesPresenzeLu03s { get; set; }

    public virtual DbSet<PGesPresenzeLu04> PGesPresenzeLu04s { get; set; }

    public virtual DbSet<PGesPresenzeLu05> PGesPresenzeLu05s { get; set; }

    public virtual DbSet<PGesPresenzeLu06> PGesPresenzeLu06s { get; set; }

    public virtual DbSet<PGesPresenzeLu07> PGesPresenzeLu07s { get; set; }

    public virtual DbSet<PGesPresenzeLu08> PGesPresenzeLu08s { get; set; }

    public virtual DbSet<PGesPresenzeLu09> PGesPresenzeLu09s { get; set; }

    public virtual DbSet<PGesPresenzeLu10> PGesPresenzeLu10s { get; set; }

    public virtual DbSet<PGesPresenzeLu11> PGesPresenzeLu11s { get; set; }

    public virtual DbSet<PGesPresenzeLu12> PGesPresenzeLu12s { get; set; }

    public virtual DbSet<PGesPresenzeLu13> PGesPresenzeLu13s { get; set; }

    public virtual DbSet<PGesPresenzeLu14> PGesPresenzeLu14s { get; set; }

    public virtual DbSet<PGesPresenzeLu15> PGesPresenzeLu15s { get; set; }

    public virtual DbSet<PGesPresenzeLu20> PGesPresenzeLu20s { get; set; }

    public virtual DbSet<PGesPresenzeLu30> PGesPresenzeLu30s { get; set; }

    public virtual DbSet<PGesPresenzeLu40> PGesPresenzeLu40s { get; set; }

    public virtual DbSet<PGesPresenzeLuCausali> PGesPresenzeLuCausalis { get; set; }

    public virtual DbSet<PGesPresenzeLuDate> PGesPresenzeLuDates { get; set; }

    public virtual DbSet<PGesPresenzeLuPeriodi> PGesPresenzeLuPeriodis { get; set; }

    public virtual DbSet<PGesPresenzeLuTmp> PGesPresenzeLuTmps { get; set; }

    public virtual DbSet<PTabCauPre> PTabCauPres { get; set; }

    public virtual DbSet<PTabCollocTestum> PTabCollocTesta { get; set; }

    public virtual DbSet<PTabCollocamento> PTabCollocamentos { get; set; }

    public virtual DbSet<PTabLibroMatricola> PTabLibroMatricolas { get; set; }

    /// <summary>
    /// Both this set and the next one read from views named in OnModelCreating, not from objects
    /// named after the properties.
    /// </summary>
    public virtual DbSet<VwErogPeriodi> VwErogPeriodis { get; set; }

    public virtual DbSet<VwTabelleCampi> VwTabelleCampis { get; set; }

    public virtual DbSet<ZAnaDp> ZAnaDps { get; set; }

    public virtual DbSet<ZAnaFami> ZAnaFamis { get; set; }

    public virtual DbSet<ZAnaIndirizzi> ZAnaIndirizzis { get; set; }

    public virtual DbSet<ZAnfArretrati> ZAnfArretratis { get; set; }

    /// <summary>
    /// ZAnfarretrati1 gets a three-column key and a database-generated Idriga in OnModelCreating.
    /// </summary>
    public virtual DbSet<ZAnfarretrati1> ZAnfarretratis1 { get; set; }

    public virtual DbSet<ZAusMeseDe> ZAusMeseDes { get; set; }

    public virtual DbSet<ZAusMeseTab> ZAusMeseTabs { get; set; }

    public virtual DbSet<ZCampiDp> ZCampiDps { get; set; }

    public virtual DbSet<ZCampiPer> ZCampiPers { get; set; }

    public virtual DbSet<ZCampiPerSchemi> ZCampiPerSchemis { get; set; }

    public virtual DbSet<ZCampiPerVm> ZCampiPerVms { get; set; }

    public virtual DbSet<ZControlloAttivitum> ZControlloAttivita { get; set; }

    public virtual DbSet<ZControlloStato> ZControlloStatos { get; set; }

    public virtual DbSet<ZNumDpEla> ZNumDpElas { get; set; }

    public virtual DbSet<ZNumDpPer> ZNumDpPers { get; set; }

    public virtual DbSet<ZNumDpTmp> ZNumDpTmps { get; set; }

    /// <summary>
    /// ZScaRi maps to the view Z_SCaRi, while the numbered ZScaRi sets below have no mapping in
    /// this file.
    /// </summary>
    public virtual DbSet<ZScaRi> ZScaRis { get; set; }

    public virtual DbSet<ZScaRi01> ZScaRi01s { get; set; }

    public virtual DbSet<ZScaRi02> ZScaRi02s { get; set; }

    public virtual DbSet<ZScaRi03> ZScaRi03s { get; set; }

    public virtual DbSet<ZScaRi04> ZScaRi04s { get; set; }

    public virtual DbSet<ZScaRi05> ZScaRi05s { get; set; }

    public virtual DbSet<ZScaRi06> ZScaRi06s { get; set; }

    public virtual DbSet<ZScaRi07> ZScaRi07s { get; set; }

    public virtual DbSet<ZScaRi08> ZScaRi08s { get; set; }

    public virtual DbSet<ZScaRi09> ZScaRi09s { get; set; }

    public virtual DbSet<ZScaRi10> ZScaRi10s { get; set; }

    public virtual DbSet<ZScaRi11> ZScaRi11s { get; set; }

    public virtual DbSet<ZScaRi12> ZScaRi12s { get; set; }

    public virtual DbSet<ZScaRi13> ZScaRi13s { get; set; }

    public virtual DbSet<ZScaRi14> ZScaRi14s { get; set; }

    public virtual DbSet<ZScaRi15> ZScaRi15s { get; set; }

    public virtual DbSet<ZScaRi20> ZScaRi20s { get; set; }

    public virtual DbSet<ZScaRi30> ZScaRi30s { get; set; }

    public virtual DbSet<ZScaRi40> ZScaRi40s { get; set; }

    public virtual DbSet<ZScaRiPeriodi> ZScaRiPeriodis { get; set; }

    public virtual DbSet<ZScaRiRighe> ZScaRiRighes { get; set; }

    /// <summary>
    /// ZScaTe maps to the view Z_SCaTe. Its numbered siblings are each given a Totalizzatori
    /// default in OnModelCreating.
    /// </summary>
    public virtual DbSet<ZScaTe> ZScaTes { get; set; }

    public virtual DbSet<ZScaTe01> ZScaTe01s { get; set; }

    public virtual DbSet<ZScaTe02> ZScaTe02s { get; set; }

    public virtual DbSet<ZScaTe03> ZScaTe03s { get; set; }

    public virtual DbSet<ZScaTe04> ZScaTe04s { get; set; }

    public virtual DbSet<ZScaTe05> ZScaTe05s { get; set; }

    public virtual DbSet<ZScaTe06> ZScaTe06s { get; set; }

    public virtual DbSet<ZScaTe07> ZScaTe07s { get; set; }

    public virtual DbSet<ZScaTe08> ZScaTe08s { get; set; }

    public virtual DbSet<ZScaTe09> ZScaTe09s { get; set; }

    public virtual DbSet<ZScaTe10> ZScaTe10s { get; set; }

    public virtual DbSet<ZScaTe11> ZScaTe11s { get; set; }

    public virtual DbSet<ZScaTe12> ZScaTe12s { get; set; }

    public virtual DbSet<ZScaTe13> ZScaTe13s { get; set; }

    public virtual DbSet<ZScaTe14> ZScaTe14s { get; set; }

    public virtual DbSet<ZScaTe15> ZScaTe15s { get; set; }

    public virtual DbSet<ZScaTe20> ZScaTe20s { get; set; }

    public virtual DbSet<ZScaTe30> ZScaTe30s { get; set; }

    public virtual DbSet<ZScaTe40> ZScaTe40s { get; set; }

    public virtual DbSet<ZScaTePeriodi> ZScaTePeriodis { get; set; }

    public virtual DbSet<ZScaTeRighe> ZScaTeRighes { get; set; }

    public virtual DbSet<ZTab7304> ZTab7304s { get; set; }

    public virtual DbSet<ZTabBanche> ZTabBanches { get; set; }

    public virtual DbSet<ZTabCatDati> ZTabCatDatis { get; set; }

    public virtual DbSet<ZTabCatDe> ZTabCatDes { get; set; }

    public virtual DbSet<ZTabCentriCosto> ZTabCentriCostos { get; set; }

    public virtual DbSet<ZTabCig> ZTabCigs { get; set; }

    public virtual DbSet<ZTabCigSr41> ZTabCigSr41s { get; set; }

    public virtual DbSet<ZTabCodTr> ZTabCodTrs { get; set; }

    public virtual DbSet<ZTabContrattiDescr> ZTabContrattiDescrs { get; set; }

    public virtual DbSet<ZTabDate> ZTabDates { get; set; }

    public virtual DbSet<ZTabDm10> ZTabDm10s { get; set; }

    public virtual DbSet<ZTabDupliche> ZTabDupliches { get; set; }

    public virtual DbSet<ZTabDuplicheDett> ZTabDuplicheDetts { get; set; }

    public virtual DbSet<ZTabFiliali> ZTabFilialis { get; set; }

    public virtual DbSet<ZTabInail> ZTabInails { get; set; }

    public virtual DbSet<ZTabIrpef> ZTabIrpefs { get; set; }

    public virtual DbSet<ZTabIrpeftfr> ZTabIrpeftfrs { get; set; }

    public virtual DbSet<ZTabMalattiaGen> ZTabMalattiaGens { get; set; }

    public virtual DbSet<ZTabMalattiaGiornaliera> ZTabMalattiaGiornalieras { get; set; }

    public virtual DbSet<ZTabMalattium> ZTabMalattia { get; set; }

    public virtual DbSet<ZTabMansioni> ZTabMansionis { get; set; }

    public virtual DbSet<ZTabO1m> ZTabO1ms { get; set; }

    public virtual DbSet<ZTabOrdEla> ZTabOrdElas { get; set; }

    public virtual DbSet<ZTabPersonali> ZTabPersonalis { get; set; }

    /// <summary>
    /// ZTabPersonaliExes reads the view Z_TabPersonaliEx. The numbered sets after it each get
    /// Formula and Preferito defaults.
    /// </summary>
    public virtual DbSet<ZTabPersonaliEx> ZTabPersonaliExes { get; set; }

    public virtual DbSet<ZTabPersonaliEx01> ZTabPersonaliEx01s { get; set; }

    public virtual DbSet<ZTabPersonaliEx02> ZTabPersonaliEx02s { get; set; }

    public virtual DbSet<ZTabPersonaliEx03> ZTabPersonaliEx03s { get; set; }

    public virtual DbSet<ZTabPersonaliEx04> ZTabPersonaliEx04s { get; set; }

    public virtual DbSet<ZTabPersonaliEx05> ZTabPersonaliEx05s { get; set; }

    public virtual DbSet<ZTabPersonaliEx06> ZTabPersonaliEx06s { get; set; }

    public virtual DbSet<ZTabPersonaliEx07> ZTabPersonaliEx07s { get; set; }

    public virtual DbSet<ZTabPersonaliEx08> ZTabPersonaliEx08s { get; set; }

    public virtual DbSet<ZTabPersonaliEx09> ZTabPersonaliEx09s { get; set; }

    public virtual DbSet<ZTabPersonaliEx10> ZTabPersonaliEx10s { get; set; }

    public virtual DbSet<ZTabPersonaliEx11> ZTabPersonaliEx11s { get; set; }

    public virtual DbSet<ZTabPersonaliEx12> ZTabPersonaliEx12s { get; set; }

    public virtual DbSet<ZTabPersonaliEx13> ZTabPersonaliEx13s { get; set; }

    public virtual DbSet<ZTabPersonaliEx14> ZTabPersonaliEx14s { get; set; }

    public virtual DbSet<ZTabPersonaliEx15> ZTabPersonaliEx15s { get; set; }

    public virtual DbSet<ZTabPersonaliEx20> ZTabPersonaliEx20s { get; set; }

    public virtual DbSet<ZTabPersonaliEx30> ZTabPersonaliEx30s { get; set; }

    public virtual DbSet<ZTabPersonaliEx40> ZTabPersonaliEx40s { get; set; }

    public virtual DbSet<ZTabPersonaliExCausali> ZTabPersonaliExCausalis { get; set; }

    public virtual DbSet<ZTabPersonaliExPeriodi> ZTabPersonaliExPeriodis { get; set; }

    public virtual DbSet<ZTabPersonaliPref> ZTabPersonaliPrefs { get; set; }

    public virtual DbSet<ZTabPersonaliProt> ZTabPersonaliProts { get; set; }

    public virtual DbSet<ZTabProspContabili> ZTabProspContabilis { get; set; }

    public virtual DbSet<ZTabQualifiche> ZTabQualifiches { get; set; }

    public virtual DbSet<ZTabRisultati> ZTabRisultatis { get; set; }

    public virtual DbSet<ZTabSerDati> ZTabSerDatis { get; set; }

    public virtual DbSet<ZTabSerRiga> ZTabSerRigas { get; set; }

    public virtual DbSet<ZTabTrascodifica> ZTabTrascodificas { get; set; }

    public virtual DbSet<ZTestiDpEla> ZTestiDpElas { get; set; }

    public virtual DbSet<ZTestiDpPer> ZTestiDpPers { get; set; }

    public virtual DbSet<ZTestiDpTmp> ZTestiDpTmps { get; set; }

    public virtual DbSet<ZVarDp> ZVarDps { get; set; }

    /// <summary>
    /// EF Core calls this once, when it first builds the model for this context type, and caches
    /// the result. Settings made here take precedence over data annotations on the same members.
    /// </summary>
    protected override void OnModelCreating(ModelBuilder modelBuilder)
    {
        modelBuilder.Entity<AVersione>(entity =>
        {
            // A null Tipo is left out of the INSERT, so the database stores its default, an empty
            // string, and EF Core reads that value back into the entity.
            entity.Property(e => e.Tipo).HasDefaultValue("");
        });

        modelBuilder.Entity<CParcelle>(entity =>
        {
            // The database generates Idparcella on insert. While the property holds its CLR
            // default, EF Core omits it from the INSERT and copies the generated value back after
            // SaveChanges.
            entity.Property(e => e.Idparcella).ValueGeneratedOnAdd();
            // Each amount defaults to 0.0 in the database. A property still at its CLR default is
            // not sent, so a row saved without Lordo ends up with Lordo = 0.0. The literal is a
            // double because EF Core rejects a default whose type differs from the property's
            // type.
            entity.Property(e => e.Aliquota).HasDefaultValue(0.0);
            entity.Property(e => e.Contributi).HasDefaultValue(0.0);
            entity.Property(e => e.Imponibile).HasDefaultValue(0.0);
            entity.Property(e => e.Lordo).HasDefaultValue(0.0);
            entity.Property(e => e.NonSogg).HasDefaultValue(0.0);
            entity.Property(e => e.Previd).HasDefaultValue(0.0);
            entity.Property(e => e.Provv).HasDefaultValue(0.0);
            entity.Property(e => e.Ritenuta).HasDefaultValue(0.0);
            entity.Property(e => e.Spese).HasDefaultValue(0.0);
            // The cast to short makes the default's type match a short Tipo. A plain int literal 0
            // would not match, and EF Core would fail to build the model.
            entity.Property(e => e.Tipo).HasDefaultValue((short)0);
        });

        modelBuilder.Entity<GAnaErog>(entity =>
        {
            // CodErogante and AnnoMese form the primary key, in that column order, under the
            // constraint name PK_AnaErog. The context can track only one GAnaErog per pair, and
            // attaching a second entity with the same pair throws.
            entity.HasKey(e => new { e.CodErogante, e.AnnoMese }).HasName("PK_AnaErog");

            // The flags default to false in the database. Because false is also a bool's CLR
            // default, an unset flag is omitted from the INSERT and the column default supplies
            // the same value.
            entity.Property(e => e.O12).HasDefaultValue(false);
            entity.Property(e => e.O13).HasDefaultValue(false);
            entity.Property(e => e.O14).HasDefaultValue(false);
            entity.Property(e => e.O15).HasDefaultValue(false);
            entity.Property(e => e.S67).HasDefaultValue("");
            entity.Property(e => e.Scespanso).HasDefaultValue(false);
            // Selr and Sess default to a single space rather than an empty string, so rows
            // inserted without them hold one blank character.
            entity.Property(e => e.Selr).HasDefaultValue(" ");
            entity.Property(e => e.Sess).HasDefaultValue(" ");
        });

        modelBuilder.Entity<GCreditiF24>(entity =>
        {
            // When any of these four strings is left null, it is omitted and the stored row holds
            // an empty string in that column.
            entity.Property(e => e.CodRegCom).HasDefaultValue("");
            entity.Property(e => e.CodTributo).HasDefaultValue("");
            entity.Property(e => e.Periodo).HasDefaultValue("");
            entity.Property(e => e.Sezione).HasDefaultValue("");
        });

        modelBuilder.Entity<GRiepInailnew>(entity =>
        {
            // The key order NumCed, AnnoMese, CodErogante differs from GAnaErog's, where
            // CodErogante comes first. Find takes the key values in this order, for example
            // Find(numCed, annoMese, codErogante).
            entity.HasKey(e => new { e.NumCed, e.AnnoMese, e.CodErogante }).HasName("PK_RiepINAILNew");

            // These are fixed-length char/nchar columns, and SQL Server pads stored values with
            // trailing spaces to the column width. For example, "AB" in a width-5 column reads
            // back as "AB   ".
            entity.Property(e => e.CodSede).IsFixedLength();
            entity.Property(e => e.Periodo).IsFixedLength();
            entity.Property(e => e.Prov).IsFixedLength();
        });

        modelBuilder.Entity<PGesPresenzeLu>(entity =>
        {
            // Migrations do not create or alter a view mapped with ToView. The view's columns must
            // therefore match this class's properties in the database itself.
            entity.ToView("P_GesPresenzeLU");
        });

        modelBuilder.Entity<PTabCauPre>(entity =>
        {
            // The three-column key keeps the constraint name PK_Z_TabCauPre instead of a name
            // derived from the entity, so migrations that touch the key refer to that existing
            // name.
            entity.HasKey(e => new { e.CodErogante, e.AnnoMese, e.Codi }).HasName("PK_Z_TabCauPre");
        });

        modelBuilder.Entity<PTabCollocamento>(entity =>
        {
            // Matr completes the key after CodErogante and AnnoMese, so one row exists per Matr
            // within each CodErogante and AnnoMese.
            entity.HasKey(e => new { e.CodErogante, e.AnnoMese, e.Matr }).HasName("PK_p_TabCollocamento");

            // Dp101 and Dp122 are fixed-length columns, so shorter values come back padded with
            // trailing spaces.
            entity.Property(e => e.Dp101).IsFixedLength();
            entity.Property(e => e.Dp122).IsFixedLength();
        });

        modelBuilder.Entity<PTabLibroMatricola>(entity =>
        {
            entity.Property(e => e.Acconti).HasDefaultValue(0.0);
            // CodCat, UteScheda and UteVidima take the int literal 0, while the amounts take 0.0.
            // Each literal follows its property's CLR type, which the default must equal or the
            // model fails to build.
            entity.Property(e => e.CodCat).HasDefaultValue(0);
            entity.Property(e => e.Diritti).HasDefaultValue(0.0);
            entity.Property(e => e.Dp1026).HasDefaultValue(0.0);
            entity.Property(e => e.Dp405).HasDefaultValue(0.0);
            entity.Property(e => e.Dp428).HasDefaultValue(0.0);
            entity.Property(e => e.Dp468).HasDefaultValue(0.0);
            entity.Property(e => e.Dp998).HasDefaultValue(0.0);
            entity.Property(e => e.Importo).HasDefaultValue(0.0);
            entity.Property(e => e.NStraordinari).HasDefaultValue(0.0);
            entity.Property(e => e.Straordinari).HasDefaultValue(0.0);
            entity.Property(e => e.TotaleGen).HasDefaultValue(0.0);
            entity.Property(e => e.UteScheda).HasDefaultValue(0);
            entity.Property(e => e.UteVidima).HasDefaultValue(0);
        });

        modelBuilder.Entity<VwErogPeriodi>(entity =>
        {
            // Read from the view vw_ErogPeriodi, which migrations leave untouched.
            entity.ToView("vw_ErogPeriodi");
        });

        modelBuilder.Entity<VwTabelleCampi>(entity =>
        {
            // Read from the view vw_Tabelle_Campi, which migrations also leave alone.
            entity.ToView("vw_Tabelle_Campi");
        });

        modelBuilder.Entity<ZAnaDp>(entity =>
        {
            // Twelve flags, O7 through O18, all default to false, listed here out of numeric
            // order. An unset flag is omitted from the INSERT and gets false from the column
            // default.
            entity.Property(e => e.O10).HasDefaultValue(false);
            entity.Property(e => e.O11).HasDefaultValue(false);
            entity.Property(e => e.O12).HasDefaultValue(false);
            entity.Property(e => e.O13).HasDefaultValue(false);
            entity.Property(e => e.O14).HasDefaultValue(false);
            entity.Property(e => e.O15).HasDefaultValue(false);
            entity.Property(e => e.O16).HasDefaultValue(false);
            entity.Property(e => e.O17).HasDefaultValue(false);
            entity.Property(e => e.O18).HasDefaultValue(false);
            entity.Property(e => e.O7).HasDefaultValue(false);
            entity.Property(e => e.O8).HasDefaultValue(false);
            entity.Property(e => e.O9).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZAnfarretrati1>(entity =>
        {
            // Idriga is part of this key and is generated by the database (next line). For a new
            // row whose Idriga is still at its CLR default, EF Core assigns a temporary value so
            // the entity can be tracked, omits it from the INSERT, and swaps in the generated
            // value after SaveChanges.
            entity.HasKey(e => new { e.AnnoMese, e.Idriga, e.CodErogante }).HasName("PK_Z_ANFArretratiE");

            entity.Property(e => e.Idriga).ValueGeneratedOnAdd();
        });

        modelBuilder.Entity<ZCampiDp>(entity =>
        {
            // A null F1 is stored as an empty string through the column default.
            entity.Property(e => e.F1).HasDefaultValue("");
        });

        modelBuilder.Entity<ZScaRi>(entity =>
        {
            // Queries for ZScaRi read from the view Z_SCaRi.
            entity.ToView("Z_SCaRi");
        });

        modelBuilder.Entity<ZScaTe>(entity =>
        {
            // Queries for ZScaTe read from the view Z_SCaTe. The numbered ZScaTe types below are
            // not given ToView in this method.
            entity.ToView("Z_SCaTe");
        });

        modelBuilder.Entity<ZScaTe01>(entity =>
        {
            // The SQL expression replicate(' ', 10) yields ten spaces as the default of a
            // fixed-length column. EF Core reads the value back after insert, so an unset
            // Totalizzatori holds those ten spaces once SaveChanges returns.
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe02>(entity =>
        {
            // This repeats ZScaTe01's Totalizzatori setting. The blocks for 01 to 15, 20, 30 and
            // 40 are identical, and changing one leaves the others on the old setting.
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe03>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe04>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe05>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe06>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe07>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe08>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe09>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe10>(entity =>
        {
            // The same ten-space default and fixed length continue through ZScaTe10.
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe11>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe12>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe13>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe14>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe15>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe20>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe30>(entity =>
        {
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZScaTe40>(entity =>
        {
            // ZScaTe40 closes the run, whose numbering jumps 15, 20, 30, 40 in step with the
            // DbSets declared above.
            entity.Property(e => e.Totalizzatori)
                .HasDefaultValueSql("(replicate(' ',(10)))")
                .IsFixedLength();
        });

        modelBuilder.Entity<ZTab7304>(entity =>
        {
            // Progressivo separates rows that share the other three key values. For example, two
            // rows for one CodDipendente in the same CodErogante and AnnoMese differ only in
            // Progressivo.
            entity.HasKey(e => new { e.CodErogante, e.AnnoMese, e.CodDipendente, e.Progressivo })
                .HasName("PK_Z_730-4");
        });

        modelBuilder.Entity<ZTabCentriCosto>(entity =>
        {
            // Turni defaults to false, the same as a bool's CLR default, so an unset value is
            // omitted from the INSERT and the column default supplies false.
            entity.Property(e => e.Turni).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabCodTr>(entity =>
        {
            // Codi and Descri are fixed-length, so values come back with trailing spaces up to the
            // column width.
            entity.Property(e => e.Codi).IsFixedLength();
            entity.Property(e => e.Descri).IsFixedLength();
        });

        modelBuilder.Entity<ZTabDm10>(entity =>
        {
            // Codi, Descri and Stam are fixed-length columns, padded with trailing spaces on read.
            entity.Property(e => e.Codi).IsFixedLength();
            entity.Property(e => e.Descri).IsFixedLength();
            entity.Property(e => e.Stam).IsFixedLength();
        });

        modelBuilder.Entity<ZTabFiliali>(entity =>
        {
            // Selr gets a one-space default here too, matching the setting on GAnaErog.
            entity.Property(e => e.Selr).HasDefaultValue(" ");
        });

        modelBuilder.Entity<ZTabOrdEla>(entity =>
        {
            // Cres and Dett are fixed-length, so short values come back space-padded.
            entity.Property(e => e.Cres).IsFixedLength();
            entity.Property(e => e.Dett).IsFixedLength();
        });

        modelBuilder.Entity<ZTabPersonaliEx>(entity =>
        {
            // Reads from the view Z_TabPersonaliEx. The numbered variants below are configured
            // separately.
            entity.ToView("Z_TabPersonaliEx");
        });

        modelBuilder.Entity<ZTabPersonaliEx01>(entity =>
        {
            // Formula defaults to an empty string and Preferito to false. The same pair repeats
            // for each numbered ZTabPersonaliEx type through 40, while the Causali, Periodi, Pref
            // and Prot types get no defaults in this method.
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx02>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx03>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx04>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx05>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx06>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx07>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx08>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx09>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx10>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx11>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        // ZTabPersonaliEx12 repeats the same Formula and Preferito defaults.
        modelBuilder.Entity<ZTabPersonaliEx12>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx13>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx14>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx15>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx20>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx30>(entity =>
        {
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTabPersonaliEx40>(entity =>
        {
            // ZTabPersonaliEx40 is the last numbered type to receive these two defaults.
            entity.Property(e => e.Formula).HasDefaultValue("");
            entity.Property(e => e.Preferito).HasDefaultValue(false);
        });

        modelBuilder.Entity<ZTestiDpEla>(entity =>
        {
            // A null ValoreDp is stored as an empty string through the column default.
            entity.Property(e => e.ValoreDp).HasDefaultValue("");
        });

        modelBuilder.Entity<ZTestiDpPer>(entity =>
        {
            // CodErogante's default is given as the SQL literal ('') rather than a CLR constant,
            // and migrations emit that expression verbatim as the column default.
            entity.Property(e => e.CodErogante).HasDefaultValueSql("('')");
        });

        modelBuilder.Entity<ZTestiDpTmp>(entity =>
        {
            // ZTestiDpTmp uses the same SQL-expression default for CodErogante as ZTestiDpPer.
            entity.Property(e => e.CodErogante).HasDefaultValueSql("('')");
        });

        // This runs after every setting above, so an implementation in another part of the class
        // can override any of them.
        OnModelCreatingPartial(modelBuilder);
    }

    /// <summary>
    /// Declared without a body. If no other part of the class implements it, the compiler removes
    /// the call above entirely.
    /// </summary>
    partial void OnModelCreatingPartial(ModelBuilder modelBuilder);
}
