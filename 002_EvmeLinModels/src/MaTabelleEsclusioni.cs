/*
 * Maps dbo.MA_TabelleEsclusioni, keyed by table names of up to 255 characters, each with an
 * optional integer Gruppo.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("MA_TabelleEsclusioni", Schema = "dbo")]
public partial class MaTabelleEsclusioni
{
    [Key]
    [StringLength(255)]
    public string NomeTabella { get; set; } = null!;

    public int? Gruppo { get; set; }
}
