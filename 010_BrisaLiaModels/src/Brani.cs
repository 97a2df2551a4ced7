/*
 * Maps one row of the Brani table, keyed by ISRC. It carries the StoricoBrani rows that point back
 * to it through their IsrcNavigation property.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("Brani")]
public class Brani
{
    [Key]
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    /// <summary>
    /// SQL Server smalldatetime keeps only whole minutes, so any seconds are rounded away on save.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    [StringLength(255)]
    public string? Titolo { get; set; }

    public bool? IgnoraElaborazione { get; set; }

    [StringLength(50)]
    public string? Esecutore { get; set; }

    [Column("Data_Modifica", TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    [Column("Tipo_Acquisizione")]
    [StringLength(10)]
    public string? TipoAcquisizione { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    /// <summary>
    /// Starts as an empty set, so adding history rows never meets null. The context binds it to the
    /// FK_StoricoBrani_Brani foreign key.
    /// </summary>
    [InverseProperty("IsrcNavigation")]
    public virtual ICollection<StoricoBrani> StoricoBranis { get; set; } = new HashSet<StoricoBrani>();
}
