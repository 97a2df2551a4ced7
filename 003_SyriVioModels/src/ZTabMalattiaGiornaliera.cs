/*
 * Maps table Z_TabMalattiaGiornaliera as an EF Core entity with one row per CodErogante, Idpratica
 * and Data, each row tied to the ZTabMalattium those first two columns identify.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// This attribute sets the composite key and its column order.
/// </summary>
[PrimaryKey("CodErogante", "Idpratica", "Data")]
[Table("Z_TabMalattiaGiornaliera")]
public class ZTabMalattiaGiornaliera
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDPratica")]
    public int Idpratica { get; set; }

    [Key]
    public DateOnly Data { get; set; }

    public int CodDipendente { get; set; }

    public int? TipoCoperturaGiorno { get; set; }

    [Column("IDPraticaIniziale")]
    public int? IdpraticaIniziale { get; set; }

    /// <summary>
    /// The foreign key reuses two primary key columns, so changing the parent changes this row's
    /// own key.
    /// </summary>
    [ForeignKey("CodErogante, Idpratica")]
    [InverseProperty("ZTabMalattiaGiornalieras")]
    public virtual ZTabMalattium ZTabMalattium { get; set; } = null!;
}
