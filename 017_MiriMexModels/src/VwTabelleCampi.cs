/*
 * Keyless, read-only EF Core row with an integer object_id plus name and Campo, each capped at 128
 * characters, the length of SQL Server sysname.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models
{
    [Keyless]
    public class VwTabelleCampi
    {
        [Column("object_id")]
        public int ObjectId { get; set; }

        [Column("name")]
        [StringLength(128)]
        public string Name { get; set; }

        [StringLength(128)]
        public string Campo { get; set; }
    }
}
