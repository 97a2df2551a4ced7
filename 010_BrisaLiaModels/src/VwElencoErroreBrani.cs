/*
 * Keyless read-only row pairing a required ISRC with an Errore text.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwElencoErroreBrani
{
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    /// <summary>
    /// Unicode(false) maps this column to non-Unicode varchar on SQL Server.
    /// </summary>
    [StringLength(39)]
    [Unicode(false)]
    public string? Errore { get; set; }
}
