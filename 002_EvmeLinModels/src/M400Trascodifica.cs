/*
 * Maps M_400_trascodifica rows keyed by Tabella and Id together, with the M_300 columns plus a
 * Contatore text.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_400_trascodifica", Schema = "dbo")]
public partial class M400Trascodifica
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

    [StringLength(1)]
    public string? Codifica { get; set; }

    /// <summary>
    /// Contatore is text of up to 50 characters, so it is not a numeric counter column.
    /// </summary>
    [StringLength(50)]
    public string? Contatore { get; set; }

    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
