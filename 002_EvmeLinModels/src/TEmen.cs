/*
 * Maps rows of dbo.T_EMENS, keyed by Livello together with Ordinamento. Each row carries
 * Sottolivello, Chiave and Sottochiave, the settings Multiplo, Obbligatorio, Tipo and a pair of
 * length bounds, and DP references with their origin codes, plus an Attributo name and value.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_EMENS", Schema="dbo")]
    public class TEmen
    {
        [Key]
        public int Livello { get; set; }

        [Key]
        public int Ordinamento { get; set; }

        public int? Sottolivello { get; set; }

        [StringLength(50)]
        public string? Chiave { get; set; }

        [StringLength(50)]
        public string? Sottochiave { get; set; }

        /// <summary>
        /// Multiplo is a non-nullable bool, so its column is required and a newly created object
        /// starts with false.
        /// </summary>
        public bool Multiplo { get; set; }

        public int? Obbligatorio { get; set; }

        public int? Tipo { get; set; }

        /// <summary>
        /// LunghMin and LunghMax are independent nullable ints, and nothing here keeps LunghMin at
        /// or below LunghMax.
        /// </summary>
        public int? LunghMin { get; set; }

        public int? LunghMax { get; set; }

        [Column("DP")]
        [StringLength(10)]
        public string? Dp { get; set; }

        [Column("DPSubordinato")]
        [StringLength(10)]
        public string? Dpsubordinato { get; set; }

        [Column("OrigineDP")]
        public int? OrigineDp { get; set; }

        [StringLength(50)]
        public string? Attributo { get; set; }

        [StringLength(50)]
        public string? ValoreAttributo { get; set; }

        [Column("DPAttributo")]
        [StringLength(10)]
        public string? Dpattributo { get; set; }

        [Column("OrigineDPAttributo")]
        public int? OrigineDpattributo { get; set; }

        [StringLength(250)]
        public string? Note { get; set; }
    }
}
