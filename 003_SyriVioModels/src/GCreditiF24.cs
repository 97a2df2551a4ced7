// GCreditiF24: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Gestore crediti fiscali con F24 Delega 13.03.2007
/// </summary>
[PrimaryKey("CodErogante", "Id")]
[Table("G_CreditiF24")]
public partial class GCreditiF24
{

    /// <summary>
    /// CodErogante
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// ID
    /// </summary>
    [Key]
    [Column("ID")]
    public Guid Id { get; set; }

    /// <summary>
    /// Sezione
    /// </summary>
    [StringLength(255)]
    public string? Sezione { get; set; }

    /// <summary>
    /// CodTributo
    /// </summary>
    [StringLength(4)]
    public string? CodTributo { get; set; }

    /// <summary>
    /// CodRegCom
    /// </summary>
    [StringLength(4)]
    public string? CodRegCom { get; set; }

    /// <summary>
    /// Importo
    /// </summary>
    public double Importo { get; set; }

    /// <summary>
    /// Periodo
    /// </summary>
    [StringLength(6)]
    public string? Periodo { get; set; }

    /// <summary>
    /// The value is not nullable. A new row stores false unless the property is set.
    /// </summary>
    public bool Recupero { get; set; }

    /// <summary>
    /// The value maps to the column IDCredito. It is a non-nullable Guid and is not part of the
    /// key, so many rows may carry the same value.
    /// </summary>
    [Column("IDCredito")]
    public Guid Idcredito { get; set; }
}
