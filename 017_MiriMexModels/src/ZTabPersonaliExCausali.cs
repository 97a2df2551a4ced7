using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella Causali divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[Table("Z_TabPersonaliEx_Causali")]
public class ZTabPersonaliExCausali
{
    /// <summary>
    /// The byte array SHA column is the sole primary key, so unlike the numbered personal tables
    /// this table has no month or provider key; IDTab and Riga are plain columns and may repeat.
    /// </summary>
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
