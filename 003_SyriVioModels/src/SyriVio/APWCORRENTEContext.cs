/*
 * Builds an Entity Framework Core context over a SQL Server database, exposing many tables and
 * database views as DbSet properties and adjusting how they are mapped. The connection comes
 * either from a DbContextOptions passed in or, when those options name no provider, from the
 * string in GlobConnString, which OnConfiguring hands to UseSqlServer when the context is first
 * used. OnModelCreating then sets composite keys and their constraint names, store defaults for
 * inserts, fixed-length character columns, view mappings, two table triggers and a sequence. It
 * finishes by calling OnModelCreatingPartial, so another part of this partial class can add to
 * that setup or replace it.
 */
using Microsoft.EntityFrameworkCore;
using Microsoft.EntityFrameworkCore.Metadata;
using SyriVio.Models;

#nullable disable

namespace SyriVio
{
    public partial class APWCORRENTEContext : DbContext
    {
        /// <summary>
        /// Read only inside OnConfiguring, which EF Core runs when the instance is first used
        /// rather than when it is constructed. A value assigned after construction therefore still
        /// takes effect if it is set before the first query or save, but later changes do not reach
        /// an instance that is already configured.
        /// </summary>
        public string GlobConnString = string.Empty;
        /// <summary>
        /// Passes no options to the base class, so the provider and connection must come from
        /// OnConfiguring, which reads the string stored here.
        /// </summary>
        public APWCORRENTEContext(string connectionString)
        {
            GlobConnString = connectionString;
        }
        protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
        {
            // IsConfigured is true when options given to the options constructor already chose a
            // provider. The stored string is then ignored, so the two connection sources never
            // both apply.
            if (!optionsBuilder.IsConfigured)
            {
                // Builds the SQL Server provider from whatever GlobConnString holds at this
                // moment.
                optionsBuilder.UseSqlServer(GlobConnString);
            }
        }
        /// <summary>
        /// Leaves GlobConnString at its field initializer. A caller using this constructor and
        /// relying on OnConfiguring has to assign GlobConnString before the first query or save.
        /// </summary>
        public APWCORRENTEContext()
        {
        }

        /// <summary>
        /// When these options already name a provider, OnConfiguring skips its own setup and
        /// GlobConnString plays no part.
        /// </summary>
        public APWCORRENTEContext(DbContextOptions<APWCORRENTEContext> options)
            : base(options)
        {
        }

        /// <summary>
        /// The DbContext base constructor finds these public settable DbSet properties and fills
        /// them, and each element type joins the model by being listed here. Being virtual lets a
        /// derived class or a mocking library replace a set.
        /// </summary>
        public virtual DbSet<ANumeriLibroUnico> ANumeriLibroUnicos { get; set; }
        public virtual DbSet<AVersione> AVersiones { get; set; }
        public virtual DbSet<CAnagrafica> CAnagraficas { get; set; }
        public virtual DbSet<CParcelle> CParcelles { get; set; }
        /// <summary>
        /// The explicit SyriVio.Models qualification binds these to the model types even if a type
        /// of the same name existed directly in namespace SyriVio, which would otherwise win over
        /// the using directive.
        /// </summary>
        public virtual DbSet<SyriVio.Models.FF24comuni> FF24comunis { get; set; }
        public virtual DbSet<SyriVio.Models.FF24enti> FF24entis { get; set; }
        public virtual DbSet<SyriVio.Models.FF24erario> FF24erarios { get; set; }
        public virtual DbSet<SyriVio.Models.FF24gen> FF24gens { get; set; }
        public virtual DbSet<SyriVio.Models.FF24inail> FF24inails { get; set; }
        public virtual DbSet<SyriVio.Models.FF24inp> FF24inps { get; set; }
        public virtual DbSet<SyriVio.Models.FF24regioni> FF24regionis { get; set; }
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
        /// PGesPresenzeLu is a table with triggers, while its Causali and Periodi companions are
        /// mapped to views in OnModelCreating. The names alone do not tell which sets are views;
        /// only the ToView calls do.
        /// </summary>
        public virtual DbSet<PGesPresenzeLu> PGesPresenzeLus { get; set; }
        public virtual DbSet<PGesPresenzeLuCausali> PGesPresenzeLuCausalis { get; set; }
        public virtual DbSet<PGesPresenzeLuDate> PGesPresenzeLuDates { get; set; }
        public virtual DbSet<PGesPresenzeLuPeriodi> PGesPresenzeLuPeriodis { get; set; }
        public virtual DbSet<PGesPresenzeLuTmp> PGesPresenzeLuTmps { get; set; }
        public virtual DbSet<PSchema> PSchemas { get; set; }
        public virtual DbSet<PTabCauPre> PTabCauPres { get; set; }
        public virtual DbSet<PTabCollocTestum> PTabCollocTesta { get; set; }
        public virtual DbSet<PTabCollocamento> PTabCollocamentos { get; set; }
        public virtual DbSet<PTabLibroMatricola> PTabLibroMatricolas { get; set; }
        /// <summary>
        /// Each Vw set from here on is mapped with ToView. Migrations therefore neither create nor
        /// alter these objects, and their shape follows the view definitions in the database.
        /// </summary>
        public virtual DbSet<VwAnaIndirizzi> VwAnaIndirizzis { get; set; }
        public virtual DbSet<VwAnaOreCc> VwAnaOreCcs { get; set; }
        public virtual DbSet<VwAnagCollocamento> VwAnagCollocamentos { get; set; }
        public virtual DbSet<VwCollocamenti> VwCollocamentis { get; set; }
        public virtual DbSet<VwConteggioCedolini> VwConteggioCedolinis { get; set; }
        public virtual DbSet<VwConteggioCedoliniErogante> VwConteggioCedoliniErogantes { get; set; }
        public virtual DbSet<VwControlloAnf> VwControlloAnfs { get; set; }
        public virtual DbSet<VwErogAusMese> VwErogAusMeses { get; set; }
        public virtual DbSet<VwEstraiPercipientiMultipli> VwEstraiPercipientiMultiplis { get; set; }
        public virtual DbSet<VwF24Comuni> VwF24Comunis { get; set; }
        public virtual DbSet<VwF24Enti> VwF24Entis { get; set; }
        public virtual DbSet<VwF24Erario> VwF24Erarios { get; set; }
        public virtual DbSet<VwF24Fornitore> VwF24Fornitores { get; set; }
        public virtual DbSet<VwF24Gen> VwF24Gens { get; set; }
        public virtual DbSet<VwF24Inail> VwF24Inails { get; set; }
        public virtual DbSet<VwF24Inp> VwF24Inps { get; set; }
        public virtual DbSet<VwF24Regioni> VwF24Regionis { get; set; }
        public virtual DbSet<VwLibroPresenze> VwLibroPresenzes { get; set; }
        public virtual DbSet<VwOrdinamentoElaborati> VwOrdinamentoElaboratis { get; set; }
        public virtual DbSet<VwRiepDettF24> VwRiepDettF24s { get; set; }
        public virtual DbSet<VwRiepilogoF24> VwRiepilogoF24s { get; set; }
        public virtual DbSet<VwScElencoTestate> VwScElencoTestates { get; set; }
        public virtual DbSet<VwSearchLibMatricola> VwSearchLibMatricolas { get; set; }
        public virtual DbSet<VwSelezionePercipienti> VwSelezionePercipientis { get; set; }
        public virtual DbSet<VwTabLibroMatricola> VwTabLibroMatricolas { get; set; }
        public virtual DbSet<VwTabMalattiaGiornaliera> VwTabMalattiaGiornalieras { get; set; }
        public virtual DbSet<VwTabPersonaliEx> VwTabPersonaliExes { get; set; }
        public virtual DbSet<VwTabRisultati> VwTabRisultatis { get; set; }
        public virtual DbSet<VwTabelleCampi> VwTabelleCampis { get; set; }
        public virtual DbSet<VwTipiDocumento> VwTipiDocumentos { get; set; }
        public virtual DbSet<ZAnaDp> ZAnaDps { get; set; }
        public virtual DbSet<ZAnaFami> ZAnaFamis { get; set; }
        public virtual DbSet<ZAnaIndirizzi> ZAnaIndirizzis { get; set; }
        public virtual DbSet<ZAnaOreCc> ZAnaOreCcs { get; set; }
        public virtual DbSet<ZAnfArretrati> ZAnfArretratis { get; set; }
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
        public virtual DbSet<ZScaRi> ZScaRis { get; set; }
        public virtual DbSet<ZScaRiPeriodi> ZScaRiPeriodis { get; set; }
        public virtual DbSet<ZScaRiRighe> ZScaRiRighes { get; set; }
        public virtual DbSet<ZScaTe> ZScaTes { get; set; }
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
        public virtual DbSet<ZTabPersonaliEx> ZTabPersonaliExes { get; set; }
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
        /// EF Core builds the model from this method once per context type and reuses it for every
        /// later instance, so nothing here may depend on per-instance state such as GlobConnString.
        /// Fluent settings here take precedence over data annotations on the same properties.
        /// </summary>
        protected override void OnModelCreating(ModelBuilder modelBuilder)
        {
            modelBuilder.Entity<AVersione>(entity =>
            {
                // If a new AVersione is saved with Tipo still null, it is stored as an empty
                // string, and EF reads that stored value back into the entity after SaveChanges.
                entity.Property(e => e.Tipo).HasDefaultValue("");
            });

            modelBuilder.Entity<CAnagrafica>(entity =>
            {
                // EF never generates Idpercipiente itself and never expects the database to do so,
                // so the value the caller assigns is sent unchanged on insert.
                entity.Property(e => e.Idpercipiente).ValueGeneratedNever();
            });

            modelBuilder.Entity<CParcelle>(entity =>
            {
                // As with Idpercipiente, Idparcella must be assigned by the caller before the row
                // is added.
                entity.Property(e => e.Idparcella).ValueGeneratedNever();

                // For each of these amounts, an unset value on insert ends up as 0 in the row. If
                // the property is a nullable double, null is left out and the database supplies 0;
                // if it is a plain double, 0 is itself the CLR default, is left out, and gives the
                // same result. A nullable amount therefore cannot be inserted as null through EF.
                entity.Property(e => e.Aliquota).HasDefaultValue(0d);

                entity.Property(e => e.Contributi).HasDefaultValue(0d);

                entity.Property(e => e.Imponibile).HasDefaultValue(0d);

                entity.Property(e => e.Lordo).HasDefaultValue(0d);

                entity.Property(e => e.NonSogg).HasDefaultValue(0d);

                entity.Property(e => e.Previd).HasDefaultValue(0d);

                entity.Property(e => e.Provv).HasDefaultValue(0d);

                entity.Property(e => e.Ritenuta).HasDefaultValue(0d);

                entity.Property(e => e.Spese).HasDefaultValue(0d);

                // The short cast gives the literal the property's type. HasDefaultValue requires
                // that match, and an int literal on a short property is rejected when the model is
                // built.
                entity.Property(e => e.Tipo).HasDefaultValue((short)0);
            });

            modelBuilder.Entity<GAnaErog>(entity =>
            {
                // HasName only sets the primary key constraint's name used by migrations and
                // generated SQL. Lookups and tracking depend only on CodErogante being the key.
                entity.HasKey(e => e.CodErogante).HasName("PK_AnaErog");

                // The key is never generated, so every new GAnaErog needs its CodErogante set by
                // the caller.
                entity.Property(e => e.CodErogante).ValueGeneratedNever();

                // When a property has a store default, EF Core leaves the column out of the INSERT
                // if the property holds the CLR default. Dmqi is a bool?, so that default is null: a
                // new row saved with Dmqi = null takes the database default of true, while false is
                // sent and stored as false. The same applies to Scoi and Stdm.
                entity.Property(e => e.Dmqi).HasDefaultValue(true);

                // Unlike Dmqi, Scoi and Stdm, the O11 to O15 flags and Scespanso default to false,
                // so an unset flag on a new row is stored as false.
                entity.Property(e => e.O11).HasDefaultValue(false);

                entity.Property(e => e.O12).HasDefaultValue(false);

                entity.Property(e => e.O13).HasDefaultValue(false);

                entity.Property(e => e.O14).HasDefaultValue(false);

                entity.Property(e => e.O15).HasDefaultValue(false);

                // A null string on insert becomes an empty string for S67 but a single space for
                // Selr and Sess, so code reading these back must not treat the three alike.
                entity.Property(e => e.S67).HasDefaultValue("");

                entity.Property(e => e.Scespanso).HasDefaultValue(false);

                // Same as Dmqi: a new row saved with Scoi = null takes the database default of
                // true.
                entity.Property(e => e.Scoi).HasDefaultValue(true);

                entity.Property(e => e.Selr).HasDefaultValue(" ");

                entity.Property(e => e.Sess).HasDefaultValue(" ");

                // Same as Dmqi: a new row saved with Stdm = null takes the database default of
                // true.
                entity.Property(e => e.Stdm).HasDefaultValue(true);
            });

            modelBuilder.Entity<GAnaErog2>(entity =>
            {
                entity.Property(e => e.CodErogante).ValueGeneratedNever();

                // HasComment only attaches a description to the column through migrations and has
                // no effect on queries or saves.
                entity.Property(e => e.S74).HasComment("Indirizzo Mail per esportazione su UniLav");

                entity.Property(e => e.UsaCodExtDip).HasDefaultValue(false);
            });

            modelBuilder.Entity<GCreditiF24>(entity =>
            {
                // All four codes of a new GCreditiF24 become empty strings when left null, so rows
                // inserted through EF hold "" rather than null in these columns.
                entity.Property(e => e.CodRegCom).HasDefaultValue("");

                entity.Property(e => e.CodTributo).HasDefaultValue("");

                entity.Property(e => e.Periodo).HasDefaultValue("");

                entity.Property(e => e.Sezione).HasDefaultValue("");
            });

            modelBuilder.Entity<GMemoEmen>(entity =>
            {
                // As for GAnaErog, CodErogante is taken as given and never generated.
                entity.Property(e => e.CodErogante).ValueGeneratedNever();
            });

            modelBuilder.Entity<GRiepInailnew>(entity =>
            {
                // The key order is NumCed then CodErogante, so Find on this set takes its values
                // in that order, for example Find(numCed, codErogante). Swapping the two looks up
                // a different row or fails on a type mismatch.
                entity.HasKey(e => new { e.NumCed, e.CodErogante }).HasName("PK_RiepINAILNew");

                // IsFixedLength maps these strings to fixed-length char columns, which SQL Server
                // pads with trailing spaces: in a column of length 4, "12" reads back as "12  ".
                // SQL comparisons ignore that padding, but C# string equality does not.
                entity.Property(e => e.CodSede).IsFixedLength();

                entity.Property(e => e.Periodo).IsFixedLength();

                entity.Property(e => e.Prov).IsFixedLength();
            });

            modelBuilder.Entity<PGesPresenzeLu>(entity =>
            {
                // Declaring the triggers makes the SQL Server provider save rows of
                // P_GesPresenzeLU without a bare OUTPUT clause, which SQL Server rejects on tables
                // with enabled triggers. Without these declarations, inserts and updates to this
                // table would fail. EF only needs to know the triggers exist; it neither creates
                // nor calls them.
                entity.ToTable("P_GesPresenzeLU", tb =>
                {
                    tb.HasTrigger("ModificaPresenzeInsert");
                    tb.HasTrigger("ModificaPresenzeUpdate");
                });
            });

            modelBuilder.Entity<PGesPresenzeLuCausali>(entity =>
            {
                // ToView maps this entity to a database view of this exact name, so migrations
                // leave that object alone and queries read from it.
                entity.ToView("P_GesPresenzeLU_Causali");
            });

            modelBuilder.Entity<PGesPresenzeLuPeriodi>(entity =>
            {
                entity.ToView("P_GesPresenzeLU_Periodi");
            });

            modelBuilder.Entity<PSchema>(entity =>
            {
                entity.ToView("P_Schema");
            });

            modelBuilder.Entity<PTabCauPre>(entity =>
            {
                // The composite key is CodErogante then Codi, and Find takes the two values in
                // that order.
                entity.HasKey(e => new { e.CodErogante, e.Codi }).HasName("PK_Z_TabCauPre");

                // These int defaults are given as values, while Stampa's below is SQL text. At
                // runtime both make the property generated on insert, so an unset value is left
                // out of the INSERT and the stored 0 is read back after SaveChanges. The
                // difference shows only in migrations, which write "((0))" verbatim as the column
                // default.
                entity.Property(e => e.Blocco).HasDefaultValue(0);

                entity.Property(e => e.Decrementa).HasDefaultValue(0);

                entity.Property(e => e.EsportaExcel).HasDefaultValue(0);

                entity.Property(e => e.Preferita).HasDefaultValue(0);

                entity.Property(e => e.PreferitaWeb).HasDefaultValue(0);

                entity.Property(e => e.Stampa).HasDefaultValueSql("((0))");
            });

            modelBuilder.Entity<PTabCollocamento>(entity =>
            {
                // The composite key is CodErogante then Matr, in that order for Find.
                entity.HasKey(e => new { e.CodErogante, e.Matr }).HasName("PK_p_TabCollocamento");

                // Dp122 is also marked fixed-length in the VwCollocamenti mapping below, so both
                // sides type it as char.
                entity.Property(e => e.Dp101).IsFixedLength();

                entity.Property(e => e.Dp122).IsFixedLength();
            });

            modelBuilder.Entity<PTabLibroMatricola>(entity =>
            {
                // The literal types track the property types: 0d for the double amounts, and the
                // int literal 0 for CodCat, UteScheda and UteVidima. A literal whose type differs
                // from its property is rejected when the model is built.
                entity.Property(e => e.Acconti).HasDefaultValue(0d);

                entity.Property(e => e.CodCat).HasDefaultValue(0);

                entity.Property(e => e.Diritti).HasDefaultValue(0d);

                entity.Property(e => e.Dp1026).HasDefaultValue(0d);

                entity.Property(e => e.Dp405).HasDefaultValue(0d);

                entity.Property(e => e.Dp428).HasDefaultValue(0d);

                entity.Property(e => e.Dp468).HasDefaultValue(0d);

                entity.Property(e => e.Dp998).HasDefaultValue(0d);

                entity.Property(e => e.Importo).HasDefaultValue(0d);

                entity.Property(e => e.NStraordinari).HasDefaultValue(0d);

                entity.Property(e => e.Straordinari).HasDefaultValue(0d);

                entity.Property(e => e.TotaleGen).HasDefaultValue(0d);

                entity.Property(e => e.UteScheda).HasDefaultValue(0);

                entity.Property(e => e.UteVidima).HasDefaultValue(0);
            });

            modelBuilder.Entity<VwAnaIndirizzi>(entity =>
            {
                // Each view name must match an object in the database exactly, because EF issues
                // queries against these names without checking them at startup.
                entity.ToView("vw_AnaIndirizzi");
            });

            modelBuilder.Entity<VwAnaOreCc>(entity =>
            {
                entity.ToView("vw_AnaOreCC");
            });

            modelBuilder.Entity<VwAnagCollocamento>(entity =>
            {
                entity.ToView("vw_AnagCollocamento");
            });

            modelBuilder.Entity<VwCollocamenti>(entity =>
            {
                entity.ToView("vw_Collocamenti");

                // On a view, IsFixedLength sets how EF types parameters compared against Dp122,
                // matching the fixed-length mapping of PTabCollocamento.Dp122.
                entity.Property(e => e.Dp122).IsFixedLength();
            });

            modelBuilder.Entity<VwConteggioCedolini>(entity =>
            {
                entity.ToView("vw_ConteggioCedolini");
            });

            modelBuilder.Entity<VwConteggioCedoliniErogante>(entity =>
            {
                entity.ToView("vw_ConteggioCedoliniErogante");
            });

            modelBuilder.Entity<VwControlloAnf>(entity =>
            {
                entity.ToView("vw_ControlloANF");
            });

            modelBuilder.Entity<VwErogAusMese>(entity =>
            {
                entity.ToView("vw_ErogAusMese");
            });

            modelBuilder.Entity<VwEstraiPercipientiMultipli>(entity =>
            {
                entity.ToView("vw_EstraiPercipientiMultipli");
            });

            modelBuilder.Entity<VwF24Comuni>(entity =>
            {
                entity.ToView("vw_F24_Comuni");
            });

            modelBuilder.Entity<VwF24Enti>(entity =>
            {
                entity.ToView("vw_F24_Enti");
            });

            modelBuilder.Entity<VwF24Erario>(entity =>
            {
                entity.ToView("vw_F24_Erario");
            });

            modelBuilder.Entity<VwF24Fornitore>(entity =>
            {
                entity.ToView("vw_F24_Fornitore");
            });

            modelBuilder.Entity<VwF24Gen>(entity =>
            {
                entity.ToView("vw_F24_Gen");
            });

            modelBuilder.Entity<VwF24Inail>(entity =>
            {
                entity.ToView("vw_F24_Inail");
            });

            // The view name vw_F24_Inps differs from the class name VwF24Inp. Renaming the class
            // or its DbSet does not change which view is read; only this string does.
            modelBuilder.Entity<VwF24Inp>(entity =>
            {
                entity.ToView("vw_F24_Inps");
            });

            modelBuilder.Entity<VwF24Regioni>(entity =>
            {
                entity.ToView("vw_F24_Regioni");
            });

            modelBuilder.Entity<VwLibroPresenze>(entity =>
            {
                entity.ToView("vw_LibroPresenze");
            });

            modelBuilder.Entity<VwOrdinamentoElaborati>(entity =>
            {
                entity.ToView("vw_OrdinamentoElaborati");

                // Cres and Dett mirror the fixed-length settings on ZTabOrdEla further down.
                entity.Property(e => e.Cres).IsFixedLength();

                entity.Property(e => e.Dett).IsFixedLength();
            });

            modelBuilder.Entity<VwRiepDettF24>(entity =>
            {
                entity.ToView("vw_RiepDettF24");
            });

            modelBuilder.Entity<VwRiepilogoF24>(entity =>
            {
                entity.ToView("vw_RiepilogoF24");
            });

            modelBuilder.Entity<VwScElencoTestate>(entity =>
            {
                entity.ToView("vw_SC_ElencoTestate");
            });

            modelBuilder.Entity<VwSearchLibMatricola>(entity =>
            {
                entity.ToView("vw_SearchLibMatricola");
            });

            modelBuilder.Entity<VwSelezionePercipienti>(entity =>
            {
                entity.ToView("vw_SelezionePercipienti");
            });

            modelBuilder.Entity<VwTabLibroMatricola>(entity =>
            {
                entity.ToView("vw_TabLibroMatricola");
            });

            modelBuilder.Entity<VwTabMalattiaGiornaliera>(entity =>
            {
                entity.ToView("vw_TabMalattiaGiornaliera");
            });

            modelBuilder.Entity<VwTabPersonaliEx>(entity =>
            {
                entity.ToView("vw_TabPersonaliEx");
            });

            modelBuilder.Entity<VwTabRisultati>(entity =>
            {
                entity.ToView("vw_TabRisultati");
            });

            modelBuilder.Entity<VwTabelleCampi>(entity =>
            {
                entity.ToView("vw_Tabelle_Campi");
            });

            modelBuilder.Entity<VwTipiDocumento>(entity =>
            {
                entity.ToView("vw_TipiDocumento");
            });

            modelBuilder.Entity<ZAnaDp>(entity =>
            {
                // All fourteen flags, O5 to O18, default to false. They are listed out of numeric
                // order, which changes nothing, since each call sets one property.
                entity.Property(e => e.O10).HasDefaultValue(false);

                entity.Property(e => e.O11).HasDefaultValue(false);

                entity.Property(e => e.O12).HasDefaultValue(false);

                entity.Property(e => e.O13).HasDefaultValue(false);

                entity.Property(e => e.O14).HasDefaultValue(false);

                entity.Property(e => e.O15).HasDefaultValue(false);

                entity.Property(e => e.O16).HasDefaultValue(false);

                entity.Property(e => e.O17).HasDefaultValue(false);

                entity.Property(e => e.O18).HasDefaultValue(false);

                entity.Property(e => e.O5).HasDefaultValue(false);

                entity.Property(e => e.O6).HasDefaultValue(false);

                entity.Property(e => e.O7).HasDefaultValue(false);

                entity.Property(e => e.O8).HasDefaultValue(false);

                entity.Property(e => e.O9).HasDefaultValue(false);
            });

            modelBuilder.Entity<ZAnfarretrati1>(entity =>
            {
                // The key is Idriga then CodErogante; the constraint name matters only to
                // migrations and generated SQL.
                entity.HasKey(e => new { e.Idriga, e.CodErogante }).HasName("PK_Z_ANFArretratiE");
            });

            modelBuilder.Entity<ZAusMeseTab>(entity =>
            {
                // CodErogante is never generated here, so the caller supplies it.
                entity.Property(e => e.CodErogante).ValueGeneratedNever();
            });

            modelBuilder.Entity<ZCampiDp>(entity =>
            {
                entity.Property(e => e.F1).HasDefaultValue("");
            });

            modelBuilder.Entity<ZControlloStato>(entity =>
            {
                // As above, CodErogante must be supplied by the caller on insert.
                entity.Property(e => e.CodErogante).ValueGeneratedNever();
            });

            modelBuilder.Entity<ZScaRiPeriodi>(entity =>
            {
                // Both Z_ScaRi objects are views even though their entity names follow the Z table
                // pattern.
                entity.ToView("Z_ScaRi_Periodi");
            });

            modelBuilder.Entity<ZScaRiRighe>(entity =>
            {
                entity.ToView("Z_ScaRi_Righe");
            });

            modelBuilder.Entity<ZScaTe>(entity =>
            {
                // NoSum gets both a default of false and a column comment: the comment matters
                // only to migrations, while the default also affects inserts.
                entity.Property(e => e.NoSum).HasDefaultValue(false).HasComment("Non somma la voce su Cedolone");

                entity.Property(e => e.Stbo).HasComment("Non stampare su bollato");

                entity.Property(e => e.Stce).HasComment("Non stampare su cedolino");

                // When Totalizzatori is left null on insert, it gets the SQL default replicate('
                // ',(10)), a string of ten spaces, which EF reads back. Because the column is
                // fixed-length, shorter values written later are padded with spaces to its
                // declared length.
                entity.Property(e => e.Totalizzatori)
                    .IsFixedLength()
                    .HasDefaultValueSql("(replicate(' ',(10)))");
            });

            modelBuilder.Entity<ZScaTePeriodi>(entity =>
            {
                entity.ToView("Z_ScaTe_Periodi");
            });

            modelBuilder.Entity<ZScaTeRighe>(entity =>
            {
                entity.ToView("Z_ScaTe_Righe");
            });

            modelBuilder.Entity<ZTab7304>(entity =>
            {
                // The three-part key is CodErogante, CodDipendente, Progressivo, so Find needs all
                // three in that order. The hyphen in the constraint name is handled by the
                // delimiters EF puts around identifiers in generated SQL.
                entity.HasKey(e => new { e.CodErogante, e.CodDipendente, e.Progressivo }).HasName("PK_Z_730-4");
            });

            modelBuilder.Entity<ZTabCentriCosto>(entity =>
            {
                entity.Property(e => e.Turni).HasDefaultValue(false);
            });

            modelBuilder.Entity<ZTabDm10>(entity =>
            {
                // All three ZTabDm10 strings are fixed-length, so values read back may carry
                // trailing spaces.
                entity.Property(e => e.Codi).IsFixedLength();

                entity.Property(e => e.Descri).IsFixedLength();

                entity.Property(e => e.Stam).IsFixedLength();
            });

            modelBuilder.Entity<ZTabFiliali>(entity =>
            {
                entity.Property(e => e.Selr).HasDefaultValue(" ");
            });

            modelBuilder.Entity<ZTabMalattiaGiornaliera>(entity =>
            {
                // One ZTabMalattium has many ZTabMalattiaGiornaliera rows through these two
                // navigations. EF keeps both sides in step for tracked entities, so either adding
                // a child to the collection or setting its reference sets the foreign key on
                // SaveChanges. HasConstraintName only names that foreign key.
                entity.HasOne(d => d.ZTabMalattium)
                    .WithMany(p => p.ZTabMalattiaGiornalieras)
                    .HasConstraintName("FK_Z_TabMalattiaGiornaliera_Z_TabMalattia");
            });

            modelBuilder.Entity<ZTabOrdEla>(entity =>
            {
                // These match the Cres and Dett settings on the VwOrdinamentoElaborati view
                // mapping.
                entity.Property(e => e.Cres).IsFixedLength();

                entity.Property(e => e.Dett).IsFixedLength();
            });

            modelBuilder.Entity<ZTabPersonaliEx>(entity =>
            {
                // A new ZTabPersonaliEx saved with Formula null gets an empty string from the
                // database.
                entity.Property(e => e.Formula).HasDefaultValue("");
            });

            modelBuilder.Entity<ZTabPersonaliExCausali>(entity =>
            {
                // Both Z_TabPersonaliEx companions are views, while ZTabPersonaliEx itself is a
                // table with a store default.
                entity.ToView("Z_TabPersonaliEx_Causali");
            });

            modelBuilder.Entity<ZTabPersonaliExPeriodi>(entity =>
            {
                entity.ToView("Z_TabPersonaliEx_Periodi");
            });

            modelBuilder.Entity<ZTestiDpEla>(entity =>
            {
                entity.Property(e => e.ValoreDp).HasDefaultValue("");
            });

            modelBuilder.Entity<ZTestiDpPer>(entity =>
            {
                // The default is SQL text here, whereas ZTestiDpEla uses the value form. At
                // runtime both have the same effect: a null CodErogante is left out of the INSERT,
                // and the stored value is read back.
                entity.Property(e => e.CodErogante).HasDefaultValueSql("('')");
            });

            modelBuilder.Entity<ZTestiDpTmp>(entity =>
            {
                entity.Property(e => e.CodErogante).HasDefaultValueSql("('')");
            });

            // Registers a sequence named CountBy1 in the model with EF's defaults, a bigint
            // starting at 1 and stepping by 1, so migrations can create it.
            modelBuilder.HasSequence("CountBy1");

            // Runs last, so configuration in OnModelCreatingPartial overrides the settings above
            // for the same property. When no other part of the class implements it, the call does
            // nothing.
            OnModelCreatingPartial(modelBuilder);
        }

        /// <summary>
        /// Declared without a body, so another part of APWCORRENTEContext may supply one. Because
        /// it returns void and has no access modifier, an implementation is optional.
        /// </summary>
        partial void OnModelCreatingPartial(ModelBuilder modelBuilder);
    }
}
