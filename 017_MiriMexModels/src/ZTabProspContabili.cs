using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Nuova scheda prospetti contabili divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "Idprospetto")]
[Table("Z_TabProspContabili")]
public class ZTabProspContabili
{
    /// <summary>
    /// The key is declared as provider, month, report id; property order here does not change that
    /// order.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Tiene conto dell'ordine di stampa dei prospetti. A seconda dei quadri presenti, potranno esserci prospetti di tutti
    /// e 10 i tipi. 1=Imputazione generale; 2=Casse totali; 3=Casse Annualità; 4=Casse dipendenti;
    /// 5=Quoziente fisso; 6=Stika Piemonte; 7=Quoziente statico;  8=Ulss; 9=Totali; 10=Personale
    /// </summary>
    [Key]
    [Column("IDProspetto")]
    public int Idprospetto { get; set; }

    /// <summary>
    /// Limited to 30 characters; longer descriptions fail on save against the column length.
    /// </summary>
    [StringLength(30)]
    public string? DescProspetto { get; set; }
}
