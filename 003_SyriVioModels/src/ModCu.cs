// ModCu: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Valori DA modello CU
/// </summary>
[PrimaryKey("Anno", "CodErogante", "Modulo", "Campo", "Bis", "Tipo", "CodFisc")]
[Table("MOD_CU")]
public partial class ModCu
{

    /// <summary>
    /// Valori del Modello CU per Erogante ANNO
    /// </summary>
    [Key]
    public int Anno { get; set; }

    /// <summary>
    /// Codice Erogante
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Codice Modello
    /// </summary>
    [Key]
    public int Modulo { get; set; }

    /// <summary>
    /// Codice Campo
    /// </summary>
    [Key]
    [StringLength(255)]
    public string Campo { get; set; } = null!;

    /// <summary>
    /// Codice Bis
    /// </summary>
    [Key]
    public int Bis { get; set; }

    /// <summary>
    /// Tipo Dato
    /// </summary>
    [Key]
    [StringLength(1)]
    public string Tipo { get; set; } = null!;

    /// <summary>
    /// Codice Fiscale riferito al Sostituto
    /// </summary>
    [Key]
    [StringLength(16)]
    public string CodFisc { get; set; } = null!;

    /// <summary>
    /// Valore del Dato
    /// </summary>
    [StringLength(255)]
    public string? Valore { get; set; }

    /// <summary>
    /// Codice Dipendente
    /// </summary>
    public int? CodDipendente { get; set; }

    /// <summary>
    /// Campo logico 0 - 1
    /// </summary>
    public bool Importa { get; set; }

    /// <summary>
    /// Note field
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Note { get; set; }
}
