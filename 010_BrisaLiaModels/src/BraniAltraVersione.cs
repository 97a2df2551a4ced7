/*
 * Maps the _Brani table as an EF Core entity keyed by the ISRC string, which holds up to 50
 * characters, with optional artist codes, title, date and user id.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("_Brani")]
public partial class Brani
{
    [Key]
    [StringLength(50)]
    [Column("ISRC")]
    public string Isrc { get; set; } = null!;

    [StringLength(16)]
    public string? ArtistaCodiceFiscale { get; set; }

    [StringLength(5)]
    public string? ArtistaCodiceAzienda { get; set; }

    [StringLength(255)]
    public string? Titolo { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? DataRegistrazione { get; set; }

    public int? IDutente { get; set; }

    /// <summary>
    /// This is the inverse of StoricoBrani.IsrcNavigation. It starts as an empty list, so rows can
    /// be added to a new Brani without a null check.
    /// </summary>
    [InverseProperty("IsrcNavigation")]
    public virtual ICollection<StoricoBrani> StoricoBranis { get; set; } = new List<StoricoBrani>();
}
