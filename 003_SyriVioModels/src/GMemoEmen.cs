// GMemoEmen: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Memorizza le Note per ogni Mese Estrazione
/// </summary>
[PrimaryKey("CodErogante")]
[Table("G_MemoEmens")]
public partial class GMemoEmen
{

    /// <summary>
    /// Codice Erogante
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Nota 01
    /// </summary>
    [StringLength(255)]
    public string? Mese01 { get; set; }

    /// <summary>
    /// Mese02 to Mese12 repeat the Mese01 pattern: nullable text of at most 255 characters, one
    /// column per month number. Because CodErogante is the whole key, one row holds all twelve
    /// notes for an erogante, and a second set for the same CodErogante cannot be stored.
    /// </summary>
    [StringLength(255)]
    public string? Mese02 { get; set; }

    [StringLength(255)]
    public string? Mese03 { get; set; }

    [StringLength(255)]
    public string? Mese04 { get; set; }

    [StringLength(255)]
    public string? Mese05 { get; set; }

    [StringLength(255)]
    public string? Mese06 { get; set; }

    [StringLength(255)]
    public string? Mese07 { get; set; }

    [StringLength(255)]
    public string? Mese08 { get; set; }

    [StringLength(255)]
    public string? Mese09 { get; set; }

    [StringLength(255)]
    public string? Mese10 { get; set; }

    [StringLength(255)]
    public string? Mese11 { get; set; }

    [StringLength(255)]
    public string? Mese12 { get; set; }

    /// <summary>
    /// Data Scadenza 01
    /// </summary>
    [StringLength(10)]
    public string? Data01 { get; set; }

    /// <summary>
    /// Data02 to Data12 repeat Data01 and pair by number with Mese02 to Mese12. They are strings
    /// capped at 10 characters, not DateTime, so nothing here checks their format, and any ordering
    /// or comparison on them in a query is textual.
    /// </summary>
    [StringLength(10)]
    public string? Data02 { get; set; }

    [StringLength(10)]
    public string? Data03 { get; set; }

    [StringLength(10)]
    public string? Data04 { get; set; }

    [StringLength(10)]
    public string? Data05 { get; set; }

    [StringLength(10)]
    public string? Data06 { get; set; }

    [StringLength(10)]
    public string? Data07 { get; set; }

    [StringLength(10)]
    public string? Data08 { get; set; }

    [StringLength(10)]
    public string? Data09 { get; set; }

    [StringLength(10)]
    public string? Data10 { get; set; }

    [StringLength(10)]
    public string? Data11 { get; set; }

    /// <summary>
    /// A null Data12 and a null Mese12 are independent, so either can be set without the other.
    /// </summary>
    [StringLength(10)]
    public string? Data12 { get; set; }
}
