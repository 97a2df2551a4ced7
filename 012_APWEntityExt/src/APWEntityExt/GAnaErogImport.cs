/*
 * Flat data record keyed by CodErogante. Its string fields all start as empty strings, so a new
 * instance has no null fields until one is assigned. Each StringLength gives the maximum length
 * checked by data-annotation validation and, when the type is mapped by Entity Framework, the
 * column size.
 */
using SyriVio.Models;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace APWEntityExt
{
    public class GAnaErogImport
    {
        /// <summary>
        /// Key marks CodErogante as the primary key for Entity Framework and data-annotation
        /// tooling. It is the only property that is not a string.
        /// </summary>
        [Key]
        public int CodErogante { get; set; }
        [StringLength(16)]
        public string PiCf { get; set; } = string.Empty;
        [StringLength(10)]
        public string Atti { get; set; } = string.Empty;
        [StringLength(20)]
        public string Ntel { get; set; } = string.Empty;
        [StringLength(50)]
        public string Emai { get; set; } = string.Empty;
        [StringLength(100)]
        public string Rags { get; set; } = string.Empty;
        [StringLength(1)]
        public string Stat { get; set; } = string.Empty;
        [StringLength(2)]
        public string Cong { get; set; } = string.Empty;
        [StringLength(1)]
        public string Situ { get; set; } = string.Empty;
        [StringLength(30)]
        public string Ragn { get; set; } = string.Empty;
        [StringLength(30)]
        public string Reno { get; set; } = string.Empty;
        [StringLength(40)]
        public string Cona { get; set; } = string.Empty;
        [StringLength(2)]
        public string Prna { get; set; } = string.Empty;
        /// <summary>
        /// Dnas, Dapr and Dnlr are held as plain strings of at most 10 characters, and no format is
        /// enforced.
        /// </summary>
        [StringLength(10)]
        public string Dnas { get; set; } = string.Empty;
        [StringLength(1)]
        public string Sess { get; set; } = string.Empty;
        [StringLength(16)]
        public string Cofr { get; set; } = string.Empty;
        [StringLength(2)]
        public string Cclr { get; set; } = string.Empty;
        [StringLength(10)]
        public string Dapr { get; set; } = string.Empty;
        [StringLength(30)]
        public string Colr { get; set; } = string.Empty;
        [StringLength(30)]
        public string Nolr { get; set; } = string.Empty;
        [StringLength(1)]
        public string Selr { get; set; } = string.Empty;
        [StringLength(10)]
        public string Dnlr { get; set; } = string.Empty;
        [StringLength(40)]
        public string Cnlr { get; set; } = string.Empty;
        [StringLength(2)]
        public string Pnlr { get; set; } = string.Empty;
        /// <summary>
        /// Column maps S51 to S56 onto lowercase column names. Every other property keeps its own
        /// name as the column name by convention.
        /// </summary>
        [Column("s51")]
        [StringLength(50)]
        public string S51 { get; set; } = string.Empty;
        [Column("s52")]
        [StringLength(50)]
        public string S52 { get; set; } = string.Empty;
        [Column("s53")]
        [StringLength(50)]
        public string S53 { get; set; } = string.Empty;
        [Column("s54")]
        [StringLength(50)]
        public string S54 { get; set; } = string.Empty;
        [Column("s55")]
        [StringLength(50)]
        public string S55 { get; set; } = string.Empty;
        [Column("s56")]
        [StringLength(50)]
        public string S56 { get; set; } = string.Empty;
    }
}
