/*
 * Maps GF_RaggruppaProdotti rows keyed by int ID, each with a product text of up to 255 characters
 * and a description of up to 1000.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("GF_RaggruppaProdotti", Schema = "dbo")]
public partial class GfRaggruppaProdotti
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(255)]
    public string? Prodotto { get; set; }

    [StringLength(1000)]
    public string? Descrizione { get; set; }
}
