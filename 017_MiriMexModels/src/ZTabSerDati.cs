/*
 * Maps table Z_TabSerDati for Entity Framework Core. It stores manually entered amounts, each
 * addressed by erogante, month, row id and column id.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella importi: inserimento manuale di importi tramite finestra di servizi esterni
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "Idri", "Idco")]
[Table("Z_TabSerDati")]
public class ZTabSerDati
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDRi")]
    public int Idri { get; set; }

    /// <summary>
    /// Together with Idri, this identifies one cell of the grid.
    /// </summary>
    [Key]
    [Column("IDCo")]
    public int Idco { get; set; }

    [StringLength(25)]
    public string? Deco { get; set; }

    /// <summary>
    /// Nullable, so a keyed cell may exist with no amount.
    /// </summary>
    public double? Impo { get; set; }
}
