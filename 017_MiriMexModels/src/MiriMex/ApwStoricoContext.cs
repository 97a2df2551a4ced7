/*
 * Builds the context from a raw connection string. The constructor stores it, and OnConfiguring
 * passes it to SQL Server when no database provider was set beforehand.
 */
using Microsoft.EntityFrameworkCore;

using MiriMex.Models;

namespace MiriMex
{
    /// <summary>
    /// DBContext
    /// </summary>
    public partial class ApwstoricoContext : DbContext
    {
        public string GlobConnString = string.Empty;

        /// <summary>
        /// Constructor con stringa di connessione
        /// </summary>
        /// <param name="connectionString">Stringa di connessione</param>
        public ApwstoricoContext(string connectionString)
        {
            GlobConnString = connectionString;
        }

        /// <summary>
        /// EF Core calls this lazily on first use, after the constructor body, so GlobConnString is
        /// already set. Changing the field after that has no effect.
        /// </summary>
        protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
        {
            if (!optionsBuilder.IsConfigured)
            {
                optionsBuilder.UseSqlServer(GlobConnString);
            }
        }
    }
}
