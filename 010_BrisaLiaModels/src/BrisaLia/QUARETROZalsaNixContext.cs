/*
 * Entity Framework Core context for a SQL Server database, with one DbSet per table or view model.
 * OnModelCreating supplies what the attributes do not express: composite keys, constraint names,
 * view bindings, column defaults and the two relationships. The context is built either from a raw
 * connection string, which OnConfiguring applies only when no provider came in through options, or
 * from injected options, which then take precedence. The parameterless constructor leaves the
 * connection string empty.
 */
using Microsoft.EntityFrameworkCore;
using BrisaLia.Models;

namespace BrisaLia;

public class QUARETROZalsaNixContext : DbContext
{
    /// <summary>
    /// Holds the string that OnConfiguring hands to UseSqlServer. Because the field is public and
    /// mutable, it can be set after construction, but only before the context is first used, since
    /// that is when OnConfiguring runs.
    /// </summary>
    public  string GlobConnString = string.Empty;

    /// <summary>
    /// No options reach the base constructor here, so IsConfigured is false and OnConfiguring
    /// always calls UseSqlServer with this string.
    /// </summary>
    public QUARETROZalsaNixContext(string connectionString)
    {
        this.GlobConnString = connectionString;
    }



    protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
    {
        // With the options constructor and a provider already set, the stored string is ignored.
        // For example, new QUARETROZalsaNixContext(options) from dependency injection keeps its
        // own connection, while the string constructor reaches UseSqlServer.
        if (!optionsBuilder.IsConfigured)
        {
            optionsBuilder.UseSqlServer(GlobConnString);
        }
    }


    /// <summary>
    /// Leaves GlobConnString empty, so UseSqlServer receives an empty string unless the field is
    /// assigned before first use.
    /// </summary>
    public QUARETROZalsaNixContext()
    {
    }

    /// <summary>
    /// Caller-supplied options win over GlobConnString, because OnConfiguring acts only when these
    /// options configure no provider.
    /// </summary>
    public QUARETROZalsaNixContext(DbContextOptions<QUARETROZalsaNixContext> options)
        : base(options)
    {
    }

    /// <summary>
    /// Keyless, view-backed sets like this one can be queried, but their rows are not tracked or
    /// saved.
    /// </summary>
    public virtual DbSet<AUtenti> AUtentis { get; set; }

    public virtual DbSet<Brani> Branis { get; set; }

    public virtual DbSet<BraniCantanti> BraniCantantis { get; set; }

    public virtual DbSet<Cantanti> Cantantis { get; set; }

    public virtual DbSet<CoAnagrafica> CoAnagraficas { get; set; }

    public virtual DbSet<EEventi> EEventis { get; set; }

    public virtual DbSet<ERegistroEventi> ERegistroEventis { get; set; }

    public virtual DbSet<ElencoBrani> ElencoBranis { get; set; }

    public virtual DbSet<Eroganti> Erogantis { get; set; }

    public virtual DbSet<LabelCopy> LabelCopies { get; set; }

    public virtual DbSet<LabelCopyBrani> LabelCopyBranis { get; set; }

    public virtual DbSet<Output> Outputs { get; set; }

    public virtual DbSet<OutputConsolidato> OutputConsolidatos { get; set; }

    public virtual DbSet<ParametriRetribuzione> ParametriRetribuziones { get; set; }

    public virtual DbSet<RilevamentoVenditum> RilevamentoVendita { get; set; }

    public virtual DbSet<StoricoBrani> StoricoBranis { get; set; }

    public virtual DbSet<TipiSupporto> TipiSupportos { get; set; }

    public virtual DbSet<VwArtistiLabelCopy> VwArtistiLabelCopies { get; set; }

    public virtual DbSet<VwArtistiPeriodo> VwArtistiPeriodos { get; set; }

    public virtual DbSet<VwBraniCantanti> VwBraniCantantis { get; set; }

    public virtual DbSet<VwCalcolaPregresso> VwCalcolaPregressos { get; set; }

    public virtual DbSet<VwDettaglioBrani> VwDettaglioBranis { get; set; }

    public virtual DbSet<VwElencoErroreBrani> VwElencoErroreBranis { get; set; }

    public virtual DbSet<VwIsrcFascium> VwIsrcFascia { get; set; }

    public virtual DbSet<VwLog> VwLogs { get; set; }

    public virtual DbSet<VwOutput> VwOutputs { get; set; }

    public virtual DbSet<VwRilevamentiAlbum> VwRilevamentiAlbums { get; set; }

    public virtual DbSet<VwStoricoBrani> VwStoricoBranis { get; set; }

    /// <summary>
    /// Fluent settings made here take precedence over the data annotations on the model classes
    /// wherever both configure the same thing.
    /// </summary>
    protected override void OnModelCreating(ModelBuilder modelBuilder)
    {
        modelBuilder.Entity<AUtenti>(entity =>
        {
            // ToView binds the entity to a database view, so migrations do not create a table for
            // it.
            entity.ToView("A_Utenti");
        });

        modelBuilder.Entity<Brani>(entity =>
        {
            // Gives the primary key the constraint name PK_Opera, the name migrations would use
            // for it. HasComment stores a description on the Data column.
            entity.HasKey(e => e.Isrc).HasName("PK_Opera");

            entity.Property(e => e.Data).HasComment("Data di registrazione del brano");
        });

        modelBuilder.Entity<BraniCantanti>(entity =>
        {
            // The composite key is declared here; the two [Key] attributes on BraniCantanti do not
            // define it by themselves. Each ISRC and CoFi pair can appear only once.
            entity.HasKey(e => new { e.Isrc, e.CoFi }).HasName("PK_OpereCantanti");
        });

        modelBuilder.Entity<Cantanti>(entity =>
        {
            entity.HasKey(e => e.CoFi).HasName("PK_Autori");
        });

        modelBuilder.Entity<CoAnagrafica>(entity =>
        {
            entity.ToView("CO_Anagrafica");
        });

        modelBuilder.Entity<EEventi>(entity =>
        {
            entity.ToView("E_Eventi");
        });

        modelBuilder.Entity<ERegistroEventi>(entity =>
        {
            entity.HasKey(e => e.Idregistro).HasName("PK_E_RegistroEventi1");
        });

        modelBuilder.Entity<Eroganti>(entity =>
        {
            // Eroganti is unique per PiCf and CodiceAzienda pair, and the same CodiceAzienda may
            // repeat under different PiCf values.
            entity.HasKey(e => new { e.PiCf, e.CodiceAzienda }).HasName("PK_Eroganti_1");

            entity.Property(e => e.CodiceAzienda).HasComment("Primo proprietario della registrazione (nel ISRC)");
        });

        modelBuilder.Entity<LabelCopy>(entity =>
        {
            entity.HasKey(e => e.CodLabelCopy).HasName("PK_Supporto");
        });

        modelBuilder.Entity<LabelCopyBrani>(entity =>
        {
            entity.HasKey(e => new { e.CodLabelCopy, e.Isrc }).HasName("PK_SupportiOpere");
        });

        modelBuilder.Entity<Output>(entity =>
        {
            // SQL Server fills Pagato with 0 when an insert omits the column.
            entity.Property(e => e.Pagato).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<OutputConsolidato>(entity =>
        {
            entity.Property(e => e.Pagato).HasDefaultValueSql("((0))");
        });

        modelBuilder.Entity<ParametriRetribuzione>(entity =>
        {
            // One row per Fascia and Data pair, so the same Fascia can hold several dated rows.
            entity.HasKey(e => new { e.Fascia, e.Data });
        });

        modelBuilder.Entity<RilevamentoVenditum>(entity =>
        {
            // One row per CodLabelCopy and Data pair; CodLabelCopy is also the foreign key
            // configured next.
            entity.HasKey(e => new { e.CodLabelCopy, e.Data });

            // With ClientSetNull, deleting a LabelCopy does not cascade to its RilevamentoVendita
            // rows, and the database constraint gets no cascade action.
            entity.HasOne(d => d.CodLabelCopyNavigation).WithMany(p => p.RilevamentoVendita)
                .HasForeignKey(d => d.CodLabelCopy)
                .OnDelete(DeleteBehavior.ClientSetNull)
                .HasConstraintName("FK_RilevamentoVendita_Supporto");
        });

        modelBuilder.Entity<StoricoBrani>(entity =>
        {
            // No OnDelete is given, so EF Core chooses the delete behaviour from whether the
            // StoricoBrani Isrc property is required.
            entity.HasOne(d => d.IsrcNavigation).WithMany(p => p.StoricoBranis)
                .HasForeignKey(d => d.Isrc)
                .HasConstraintName("FK_StoricoBrani_Brani");
        });

        // The view names, including their mixed casing, must match the database exactly, because
        // queries use them verbatim.
        modelBuilder.Entity<VwArtistiLabelCopy>(entity =>
        {
            entity.ToView("VW_ArtistiLabelCopy");
        });

        modelBuilder.Entity<VwArtistiPeriodo>(entity =>
        {
            entity.ToView("VW_ArtistiPeriodo");
        });

        modelBuilder.Entity<VwBraniCantanti>(entity =>
        {
            entity.ToView("VW_BraniCantanti");
        });

        modelBuilder.Entity<VwCalcolaPregresso>(entity =>
        {
            entity.ToView("vw_Calcola_Pregresso");
        });

        modelBuilder.Entity<VwDettaglioBrani>(entity =>
        {
            entity.ToView("VW_dettaglioBrani");
        });

        modelBuilder.Entity<VwElencoErroreBrani>(entity =>
        {
            entity.ToView("VW_ElencoErroreBrani");
        });

        modelBuilder.Entity<VwIsrcFascium>(entity =>
        {
            entity.ToView("VW_ISRC_Fascia");
        });

        modelBuilder.Entity<VwLog>(entity =>
        {
            entity.ToView("VW_log");
        });

        modelBuilder.Entity<VwOutput>(entity =>
        {
            entity.ToView("VW_Output");
        });

        modelBuilder.Entity<VwRilevamentiAlbum>(entity =>
        {
            entity.ToView("VW_RilevamentiAlbum");
        });

        modelBuilder.Entity<VwStoricoBrani>(entity =>
        {
            entity.ToView("VW_StoricoBrani");
        });
    }
}
