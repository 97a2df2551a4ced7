/*
 * Maps CO_PERMESSO_SOGGIORNO rows keyed by a code of up to 5 characters, each with a type text and
 * an optional start and end.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_PERMESSO_SOGGIORNO", Schema = "dbo")]
public partial class CoPermessoSoggiorno
{
    [Key]
    [Column("ID_PERMESSO_SOGGIORNO")]
    [StringLength(5)]
    public string IdPermessoSoggiorno { get; set; } = null!;

    [Column("TIPO_PERMESSO_SOGGIORNO")]
    [StringLength(50)]
    public string? TipoPermessoSoggiorno { get; set; }

    /// <summary>
    /// smalldatetime keeps only whole minutes and has a narrower range than DateTime, so seconds
    /// are rounded and out-of-range values fail on save.
    /// </summary>
    [Column("DAT_INIZIO", TypeName = "smalldatetime")]
    public DateTime? DatInizio { get; set; }

    [Column("DAT_FINE", TypeName = "smalldatetime")]
    public DateTime? DatFine { get; set; }
}
