// ZTabPersonaliExCausali: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

/// <summary>
/// Tabella Causali divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[Table("Z_TabPersonaliEx_Causali")]
public class ZTabPersonaliExCausali
{
    [Key]
    [Column("SHA")]
    [MaxLength(50)]
    public byte[] Sha { get; set; } = null!;

    /// <summary>
    /// Not part of the key, so two rows with the same IDTab and Riga are allowed as long as their
    /// SHA differs.
    /// </summary>
    [Column("IDTab")]
    public int Idtab { get; set; }

    public int Riga { get; set; }

    /// <summary>
    /// 1-&gt;4
    /// </summary>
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

    /// <summary>
    /// Indica se la formula è riferita ad uno scadenziario (1), riferito ad un periodo (2) o come variabile di programma (3)
    /// </summary>
    public int? Tipo { get; set; }

    /// <summary>
    /// Indica se un campo è stato inserito in tabella preferiti
    /// </summary>
    public bool? Preferito { get; set; }

    /// <summary>
    /// Ordine di apparizione delle voci
    /// </summary>
    public int? Ordine { get; set; }

}
