/*
 * Maps CO_NAZIONI rows keyed by a text Cod_Cittadinanza code of up to 10 characters, with optional
 * codes, names and a one-character FLG_UE value.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_NAZIONI", Schema = "dbo")]
public partial class CoNazioni
{
    /// <summary>
    /// The null! initializer only silences nullable warnings; a new instance holds null here until
    /// the key is assigned, and it must be assigned before saving.
    /// </summary>
    [Key]
    [Column("Cod_Cittadinanza")]
    [StringLength(10)]
    public string CodCittadinanza { get; set; } = null!;

    [Column("Cod_MF")]
    [StringLength(4)]
    public string? CodMf { get; set; }

    [Column("Des_Nazione")]
    [StringLength(50)]
    public string? DesNazione { get; set; }

    [Column("Des_Nazionalità")]
    [StringLength(50)]
    public string? DesNazionalità { get; set; }

    [Column("FLG_UE")]
    [StringLength(1)]
    public string? FlgUe { get; set; }

    [StringLength(50)]
    public string? Cod770 { get; set; }
}
