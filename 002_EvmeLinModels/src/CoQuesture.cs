/*
 * Maps CO_QUESTURE rows keyed by a text Codice of up to 50 characters, each with an optional
 * description.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_QUESTURE", Schema = "dbo")]
public partial class CoQuesture
{
    [Key]
    [StringLength(50)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
