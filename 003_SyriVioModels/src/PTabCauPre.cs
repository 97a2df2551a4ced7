using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Absence-reason table keyed per provider. The same Codi may mean different reasons under
/// different providers, so always filter by CodErogante too. Vmor and Vmgg are whole numbers here,
/// while the sheet tables store fractional hours as float.
/// </summary>
[PrimaryKey("CodErogante", "Codi")]
[Table("P_TabCauPre")]
public class PTabCauPre
{
    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int Codi { get; set; }

    /// <summary>
    /// Codice esterno
    /// </summary>
    [StringLength(15)]
    public string? CodExt { get; set; }

    /// <summary>
    /// Causale
    /// </summary>
    [StringLength(50)]
    public string Caus { get; set; } = null!;

    /// <summary>
    /// Valore ore mese
    /// </summary>
    public int? Vmor { get; set; }

    /// <summary>
    /// Valore ore giorno
    /// </summary>
    public int? Vmgg { get; set; }

    /// <summary>
    /// Causale aggregazione
    /// </summary>
    [StringLength(15)]
    public string? Cagg { get; set; }

    /// <summary>
    /// Operatore
    /// </summary>
    [StringLength(1)]
    public string? Ope { get; set; }

    /// <summary>
    /// Blocco
    /// </summary>
    public int? Blocco { get; set; }

    /// <summary>
    /// Stampa
    /// </summary>
    [StringLength(1)]
    public string? Stampa { get; set; }

    /// <summary>
    /// Tipo
    /// </summary>
    [StringLength(10)]
    public string? Tipo { get; set; }

    /// <summary>
    /// Id evento
    /// </summary>
    public int? Evento { get; set; }

    /// <summary>
    /// Indica se ammette l'uso della presenza in sessantesimi di ora.
    /// </summary>
    public bool? Sessantesimi { get; set; }

    /// <summary>
    /// Indica se deve essere posta come preferita
    /// </summary>
    public int? Preferita { get; set; }

    /// <summary>
    /// Tipo copertura
    /// </summary>
    [StringLength(1)]
    public string? TipoCopertura { get; set; }

    /// <summary>
    /// Riservato ad uso interno.
    /// </summary>
    [StringLength(1)]
    public string? Lavorato { get; set; }

    /// <summary>
    /// Indica se deve essere posta come preferita per la gestione WEb
    /// </summary>
    [Column("PreferitaWEB")]
    public int? PreferitaWeb { get; set; }

    /// <summary>
    /// Specifica se la scehda delle presenze da esportare in excel
    /// </summary>
    public int? EsportaExcel { get; set; }

    /// <summary>
    /// indica se la causale col quale viene inserita la presenza che deve essere decrementata nei residui orari
    /// </summary>
    public int? Decrementa { get; set; }
}
