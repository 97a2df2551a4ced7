/*
 * Describes a keyless row shape for place records: a four-character Codice with name, province,
 * postal code, two alternative names, an ISTAT code and region fields. Being [Keyless], these rows
 * are read without change tracking and cannot be saved through SaveChanges. With no Table
 * attribute, the source name follows EF Core conventions or model configuration.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class RsComuniAnag
{
    [StringLength(4)]
    public string Codice { get; set; } = null!;

    [StringLength(60)]
    public string? Comune { get; set; }

    [StringLength(4)]
    public string? Provincia { get; set; }

    /// <summary>
    /// The postal code is kept as text of up to five characters, so leading zeros survive.
    /// </summary>
    [Column("CAP")]
    [StringLength(5)]
    public string? Cap { get; set; }

    [StringLength(60)]
    public string? Comune1 { get; set; }

    [StringLength(60)]
    public string? Comune2 { get; set; }

    [StringLength(4)]
    public string? Prov1 { get; set; }

    [Column("ISTAT")]
    [StringLength(6)]
    public string? Istat { get; set; }

    [Column("REGIONE")]
    [StringLength(20)]
    public string? Regione { get; set; }

    [Column("CODREG")]
    [StringLength(2)]
    public string? Codreg { get; set; }

    [Column("REGCOD")]
    [StringLength(25)]
    public string? Regcod { get; set; }
}
