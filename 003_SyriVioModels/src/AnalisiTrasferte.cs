/*
 * Maps a keyless table or view with upper-case column names, for read-only EF Core queries.
 * Because it has no key, rows are not change-tracked and cannot be saved back through the context.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Keyless]
public partial class AnalisiTrasferte
{
    /// <summary>
    /// Unicode(false) maps these columns to varchar, so characters outside the database code page
    /// may be lost.
    /// </summary>
    [Column("MATRICOLA")]
    [StringLength(7)]
    [Unicode(false)]
    public string? Matricola { get; set; }

    [Column("COGNOME")]
    [StringLength(20)]
    [Unicode(false)]
    public string? Cognome { get; set; }

    [Column("NOME")]
    [StringLength(20)]
    [Unicode(false)]
    public string? Nome { get; set; }

    [Column("CENCO")]
    [StringLength(8)]
    [Unicode(false)]
    public string? Cenco { get; set; }

    [Column("BADGE")]
    [StringLength(10)]
    [Unicode(false)]
    public string? Badge { get; set; }

    [Column("INIZIO", TypeName = "datetime")]
    public DateTime? Inizio { get; set; }

    [Column("FINE", TypeName = "datetime")]
    public DateTime? Fine { get; set; }

    /// <summary>
    /// Unlike Inizio and Fine, this column is text of up to 11 characters, so it sorts and compares
    /// as a string rather than as a date.
    /// </summary>
    [Column("DATA")]
    [StringLength(11)]
    public string? Data { get; set; }

    [Column("T141CODTERMINALE")]
    [StringLength(8)]
    public string? T141codterminale { get; set; }

    [StringLength(40)]
    public string? CentroCostoAtteso { get; set; }

    [StringLength(40)]
    public string? CentroCostoRilevato { get; set; }
}
