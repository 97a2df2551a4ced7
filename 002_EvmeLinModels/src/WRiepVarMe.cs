/*
 * Maps dbo.W_RiepVarMe. Each row is identified by user id, Codice, dipendente code and VM
 * together, and holds CoNo text, a 16-character Cofi, a description, a Valore and an optional
 * order number.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("W_RiepVarMe", Schema = "dbo")]
public class WRiepVarMe
{
    [Key]
    public int IdUtente { get; set; }

    [Key]
    public int Codice { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("VM")]
    public int Vm { get; set; }

    [StringLength(100)]
    public string? CoNo { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(26)]
    public string? Deco { get; set; }

    /// <summary>
    /// Valore is a double, so it is binary floating point and decimal amounts may not be stored
    /// exactly.
    /// </summary>
    public double? Valore { get; set; }

    public int? Ordinamento { get; set; }
}
