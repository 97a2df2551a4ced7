/*
 * Maps rows of P_GesPresenzeLU_40 to an Entity Framework Core entity with the same columns and key
 * as PGesPresenzeLu15, PGesPresenzeLu20 and PGesPresenzeLu30. These classes are separate types, so
 * a query on one of them never returns rows from the other tables.
 */
namespace MiriMex.Models
{
    using Microsoft.EntityFrameworkCore;
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    /// <summary>
    /// The PrimaryKey attribute sets both which properties form the key and their order. Changing
    /// this list alters the key EF Core uses to find, track and update rows.
    /// </summary>
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Peri), nameof(CodDipendente), nameof(Codi))]
    [Table("P_GesPresenzeLU_40")]
    public class PGesPresenzeLu40
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; } = null!;
        [Key]
        public int CodErogante { get; set; }
        [Key]
        [StringLength(7)]
        public string Peri { get; set; } = null!;
        /// <summary>
        /// CodDipendente, like the other int key parts, defaults to zero in a new instance, and
        /// this class does not prevent zero from being stored.
        /// </summary>
        [Key]
        public int CodDipendente { get; set; }
        [Key]
        public int Codi { get; set; }
        /// <summary>
        /// The Column names tie the properties to the table. Renaming the property keeps the
        /// mapping, but changing the string points it at a different column.
        /// </summary>
        [Column("tVmor")]
        public float? TVmor { get; set; }
        [Column("tVmgg")]
        public float? TVmgg { get; set; }
        /// <summary>
        /// EF Core reads StringLength for the column size, and data-annotation validation reads it
        /// too. The entity does not enforce it when a value is set.
        /// </summary>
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
        [Column("g31")]
        [StringLength(5)]
        public string? G31 { get; set; }
        /// <summary>
        /// Cofi must be non-null and at most sixteen characters. The null! initializer leaves it
        /// null in a new object, so it must be assigned before saving.
        /// </summary>
        [StringLength(16)]
        public string Cofi { get; set; } = null!;
        public bool? Blocco { get; set; }
        /// <summary>
        /// Descrizione is optional text of up to 255 characters, and null and an empty string are
        /// distinct values here.
        /// </summary>
        [StringLength(255)]
        public string? Descrizione { get; set; }
    }
}
