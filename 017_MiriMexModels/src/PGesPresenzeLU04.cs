using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models
{
    /// <summary>
    /// EF Core takes the composite key and its column order from this attribute. No key part is
    /// generated, so callers supply all five. A lookup by key, such as Find, must pass the values
    /// in this same order.
    /// </summary>
    [PrimaryKey("AnnoMese", "CodErogante", "Peri", "CodDipendente", "Codi")]
    [Table("P_GesPresenzeLU_04")]
    public class PGesPresenzeLu04
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; } = null!;
        [Key]
        public int CodErogante { get; set; }
        /// <summary>
        /// Seven characters at most, and required. The null! default does not stop a null reaching
        /// EF Core, which then refuses to track the row.
        /// </summary>
        [Key]
        [StringLength(7)]
        public string Peri { get; set; } = null!;
        /// <summary>
        /// As an int key part with no generation, 0 is a valid stored value, so an unset property
        /// goes undetected.
        /// </summary>
        [Key]
        public int CodDipendente { get; set; }
        [Key]
        public int Codi { get; set; }
        [Column("tVmor")]
        public float? TVmor { get; set; }
        /// <summary>
        /// Single precision and nullable; Column supplies the lower-case name tVmgg, which the
        /// property name does not match.
        /// </summary>
        [Column("tVmgg")]
        public float? TVmgg { get; set; }
        [Column("g01")]
        [StringLength(5)]
        public string? G01 { get; set; }
        [Column("g02")]
        [StringLength(5)]
        public string? G02 { get; set; }
        [Column("g03")]
        [StringLength(5)]
        public string? G03 { get; set; }
        [Column("g04")]
        [StringLength(5)]
        public string? G04 { get; set; }
        [Column("g05")]
        [StringLength(5)]
        public string? G05 { get; set; }
        [Column("g06")]
        [StringLength(5)]
        public string? G06 { get; set; }
        [Column("g07")]
        [StringLength(5)]
        public string? G07 { get; set; }
        [Column("g08")]
        [StringLength(5)]
        public string? G08 { get; set; }
        [Column("g09")]
        [StringLength(5)]
        public string? G09 { get; set; }
        [Column("g10")]
        [StringLength(5)]
        public string? G10 { get; set; }
        [Column("g11")]
        [StringLength(5)]
        public string? G11 { get; set; }
        [Column("g12")]
        [StringLength(5)]
        public string? G12 { get; set; }
        [Column("g13")]
        [StringLength(5)]
        public string? G13 { get; set; }
        [Column("g14")]
        [StringLength(5)]
        public string? G14 { get; set; }
        [Column("g15")]
        [StringLength(5)]
        public string? G15 { get; set; }
        [Column("g16")]
        [StringLength(5)]
        public string? G16 { get; set; }
        [Column("g17")]
        [StringLength(5)]
        public string? G17 { get; set; }
        [Column("g18")]
        [StringLength(5)]
        public string? G18 { get; set; }
        [Column("g19")]
        [StringLength(5)]
        public string? G19 { get; set; }
        [Column("g20")]
        [StringLength(5)]
        public string? G20 { get; set; }
        [Column("g21")]
        [StringLength(5)]
        public string? G21 { get; set; }
        [Column("g22")]
        [StringLength(5)]
        public string? G22 { get; set; }
        [Column("g23")]
        [StringLength(5)]
        public string? G23 { get; set; }
        [Column("g24")]
        [StringLength(5)]
        public string? G24 { get; set; }
        [Column("g25")]
        [StringLength(5)]
        public string? G25 { get; set; }
        [Column("g26")]
        [StringLength(5)]
        public string? G26 { get; set; }
        [Column("g27")]
        [StringLength(5)]
        public string? G27 { get; set; }
        [Column("g28")]
        [StringLength(5)]
        public string? G28 { get; set; }
        [Column("g29")]
        [StringLength(5)]
        public string? G29 { get; set; }
        [Column("g30")]
        [StringLength(5)]
        public string? G30 { get; set; }
        /// <summary>
        /// g31 closes the run of same-shaped columns that starts at g01. A change to the length or
        /// type of one of them does not carry over to the others.
        /// </summary>
        [Column("g31")]
        [StringLength(5)]
        public string? G31 { get; set; }
        [StringLength(16)]
        public string? Cofi { get; set; }
        /// <summary>
        /// Nullable bool, so a missing value reads as null, not false.
        /// </summary>
        public bool? Blocco { get; set; }
        [StringLength(255)]
        public string? Descrizione { get; set; }
    }
}
