/*
 * Maps M_300_trascodifica rows keyed by Tabella and Id together, each with a code, a description
 * of up to 250 characters, a one-character Codifica and Inizio/Fine text.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_300_trascodifica", Schema = "dbo")]
public partial class M300Trascodifica
{
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Codice { get; set; }

    [StringLength(250)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Codifica holds at most one character.
    /// </summary>
    [StringLength(1)]
    public string? Codifica { get; set; }

    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
