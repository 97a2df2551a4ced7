/*
 * EF Core entity for dbo.T_TabSituaz: an integer primary key Codice and an optional Descrizione of
 * up to 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabSituaz", Schema = "dbo")]
public partial class TTabSituaz
{
    [Key]
    public int Codice { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
