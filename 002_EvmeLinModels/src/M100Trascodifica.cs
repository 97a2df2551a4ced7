/*
 * Maps M_100_trascodifica rows keyed by Tabella and Id together, each with a code, an ntext
 * description and Inizio/Fine bounds.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_100_trascodifica", Schema = "dbo")]
public partial class M100Trascodifica
{
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Codice { get; set; }

    [Column(TypeName = "ntext")]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Inizio and Fine are strings of up to 8 characters, so any ordering or range check on them
    /// compares text.
    /// </summary>
    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
