/*
 * Maps CO_Provincie rows keyed by the PR text code, with capital, region and code text and an
 * optional int IDReg.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_Provincie", Schema = "dbo")]
public partial class CoProvincie
{
    [Key]
    [Column("PR")]
    [StringLength(255)]
    public string Pr { get; set; } = null!;

    [Column("CAPOLUOGO")]
    [StringLength(255)]
    public string? Capoluogo { get; set; }

    [Column("REGIONE")]
    [StringLength(255)]
    public string? Regione { get; set; }

    [Column("CODICE")]
    [StringLength(255)]
    public string? Codice { get; set; }

    /// <summary>
    /// IDReg shares its column name with the CoRegioni key, but nothing in this class declares a
    /// navigation or foreign key between them.
    /// </summary>
    [Column("IDReg")]
    public int? Idreg { get; set; }
}
