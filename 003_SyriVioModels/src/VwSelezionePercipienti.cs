/*
 * Read-only EF Core shape for rows of a keyless view: queries fill it, but the context never
 * tracks it, so it cannot be saved back.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwSelezionePercipienti
{
    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }

    [StringLength(4000)]
    public string? CodDipendenteF { get; set; }

    [StringLength(81)]
    public string? CoNo { get; set; }

    [Column("DPCessazione")]
    public bool? Dpcessazione { get; set; }

    [Column("DPObbligoPresenze")]
    public bool? DpobbligoPresenze { get; set; }

    [Column("DPUfficiale")]
    public bool? Dpufficiale { get; set; }

    /// <summary>
    /// Plain bool, unlike the nullable DP flags above, so every row must carry a value.
    /// </summary>
    public bool Elaborato { get; set; }
}
