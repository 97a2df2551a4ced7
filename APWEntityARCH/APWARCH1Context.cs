using APWEntityARCH.Models;
using Microsoft.EntityFrameworkCore;

namespace APWEntityARCH;

/// <summary>
/// The EF Core context of the archive database APWARCH1, built like the other model contexts: from a
/// SQL Server connection string or from DbContextOptions.
/// </summary>
public class APWARCH1Context : DbContext
{
    /// <summary>Read by OnConfiguring when no options were supplied.</summary>
    public string GlobConnString = string.Empty;

    public APWARCH1Context(string connectionString)
    {
        GlobConnString = connectionString;
    }

    public APWARCH1Context()
    {
    }

    public APWARCH1Context(DbContextOptions<APWARCH1Context> options)
        : base(options)
    {
    }

    protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
    {
        if (!optionsBuilder.IsConfigured)
        { optionsBuilder.UseSqlServer(GlobConnString); }
    }

    public virtual DbSet<DArchiviazione> DArchiviaziones { get; set; }

    public virtual DbSet<DUtenti> DUtentis { get; set; }

    public virtual DbSet<VwDArchiviazione> VwDArchiviaziones { get; set; }

    protected override void OnModelCreating(ModelBuilder modelBuilder)
    {
        modelBuilder.Entity<VwDArchiviazione>(entity =>
        {
            entity.ToView("vw_D_Archiviazione");
        });
    }
}
