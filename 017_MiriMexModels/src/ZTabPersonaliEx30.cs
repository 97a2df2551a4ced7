using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella Personali di full extender 30 divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("AnnoMese", "CodErogante", "Idtab", "Riga")]
[Table("Z_TabPersonaliEx_30")]
public class ZTabPersonaliEx30
{
    /// <summary>
    /// The four key properties together form the composite primary key declared on the class, so a
    /// row is unique per month, provider, table id and row; the same IDTab and Riga may repeat
    /// across months and providers.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    /// <summary>
    /// Stored as int here, while the preference and protection tables key the provider as short, so
    /// values above 32767 cannot be matched there.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDTab")]
    public int Idtab { get; set; }

    [Key]
    public int Riga { get; set; }

    /// <summary>
    /// 1-&gt;4
    /// </summary>
    [StringLength(30)]
    public string? Tito { get; set; }

    /// <summary>
    /// Descrizione della voce presente nella causale
    /// </summary>
    [StringLength(45)]
    public string? Descri { get; set; }

    /// <summary>
    /// Id tabella delle descrizioni DipExtender: identifica a quale DP della lista è associata la formula
    /// </summary>
    [Column("DP")]
    public int? Dp { get; set; }

    /// <summary>
    /// Conto di costo
    /// </summary>
    [StringLength(15)]
    public string? Conto { get; set; }

    /// <summary>
    /// Riferito allo scadenziario. Se non è a NULL, indica che stanno andando in scadenziario
    /// </summary>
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

    /// <summary>
    /// Nuovo dato per GUN
    /// </summary>
    [Column("DP2")]
    public int? Dp2 { get; set; }

    /// <summary>
    /// Nuovo dato per GUN
    /// </summary>
    [StringLength(255)]
    public string? Formula { get; set; }

    /// <summary>
    /// The only untyped-text member of the coding group: an int, unlike the fifteen 30-character
    /// DPCodifica columns that follow.
    /// </summary>
    [Column("DPCodifica")]
    public int? Dpcodifica { get; set; }

    [Column("DPCodifica1")]
    [StringLength(30)]
    public string? Dpcodifica1 { get; set; }

    [Column("DPCodifica2")]
    [StringLength(30)]
    public string? Dpcodifica2 { get; set; }

    [Column("DPCodifica3")]
    [StringLength(30)]
    public string? Dpcodifica3 { get; set; }

    [Column("DPCodifica4")]
    [StringLength(30)]
    public string? Dpcodifica4 { get; set; }

    [Column("DPCodifica5")]
    [StringLength(30)]
    public string? Dpcodifica5 { get; set; }

    [Column("DPCodifica6")]
    [StringLength(30)]
    public string? Dpcodifica6 { get; set; }

    [Column("DPCodifica7")]
    [StringLength(30)]
    public string? Dpcodifica7 { get; set; }

    [Column("DPCodifica8")]
    [StringLength(30)]
    public string? Dpcodifica8 { get; set; }

    [Column("DPCodifica9")]
    [StringLength(30)]
    public string? Dpcodifica9 { get; set; }

    /// <summary>
    /// DPCodifica0 is mapped between 9 and 10, so column order does not follow the numeric suffix;
    /// match columns by name, not position.
    /// </summary>
    [Column("DPCodifica0")]
    [StringLength(30)]
    public string? Dpcodifica0 { get; set; }

    [Column("DPCodifica10")]
    [StringLength(30)]
    public string? Dpcodifica10 { get; set; }

    [Column("DPCodifica11")]
    [StringLength(30)]
    public string? Dpcodifica11 { get; set; }

    [Column("DPCodifica12")]
    [StringLength(30)]
    public string? Dpcodifica12 { get; set; }

    [Column("DPCodifica13")]
    [StringLength(30)]
    public string? Dpcodifica13 { get; set; }

    [Column("DPCodifica14")]
    [StringLength(30)]
    public string? Dpcodifica14 { get; set; }

}
