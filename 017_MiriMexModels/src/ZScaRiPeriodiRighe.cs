/*
 * Two Entity Framework Core mappings share a binary SHA column. One keys that value together with
 * CodErogante and AnnoMese. The other keys on it alone and carries the nine string columns of the
 * Z_SCaRi_NN types, but without their AnnoMese and CodErogante.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models
{
    /// <summary>
    /// The key order is CodErogante, AnnoMese, Sha, which differs from the declaration order, so
    /// the same Sha may recur under different erogante and period pairs.
    /// </summary>
    [Table("Z_SCaRi_Periodi")]
    [PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(Sha))]
    public class ZScaRiPeriodi
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        /// <summary>
        /// The key part is a byte array of at most 50 bytes, stored in the column named SHA.
        /// </summary>
        [Key]
        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }
    }

    /// <summary>
    /// Sha alone is the key here, so two rows with equal bytes cannot both be stored, and nothing
    /// in this class ties a row to a period.
    /// </summary>
    [Table("Z_SCaRi_Righe")]
    public class ZScaRiRighe
    {
        [Key]
        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short CoVo { get; set; }

        public short NuRi { get; set; }

        [StringLength(2)]
        public string DePa { get; set; }

        [StringLength(4)]
        public string Dein { get; set; }

        [StringLength(2)]
        public string OpP1 { get; set; }

        [StringLength(10)]
        public string OpI1 { get; set; }

        [StringLength(2)]
        public string Oper { get; set; }

        [StringLength(2)]
        public string OpP2 { get; set; }

        [StringLength(10)]
        public string OpI2 { get; set; }

        [StringLength(3)]
        public string Istr { get; set; }

        [StringLength(50)]
        public string Nota { get; set; }
    }
}
