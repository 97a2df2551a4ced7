/*
 * Keyless lets EF Core read these rows but not track, insert, update or delete them. With no Table
 * attribute here, the source name comes from the context configuration or from conventions.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Keyless]
public class ZTabPersonaliEx
{
    /// <summary>
    /// Nullable here, unlike the required AnnoMese of the keyed entities.
    /// </summary>
    [StringLength(6)]
    public string? AnnoMese { get; set; }

    public int CodErogante { get; set; }

    [Column("IDTab")]
    public int Idtab { get; set; }

    public int Riga { get; set; }

    [StringLength(30)]
    public string? Tito { get; set; }

    [StringLength(45)]
    public string? Descri { get; set; }

    [Column("DP")]
    public int? Dp { get; set; }

    [StringLength(15)]
    public string? Conto { get; set; }

    [StringLength(1)]
    public string? DaAv { get; set; }

    public int? Tipo { get; set; }

    public bool? Preferito { get; set; }

    public int? Ordine { get; set; }
}
