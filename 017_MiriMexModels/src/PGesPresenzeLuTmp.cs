/*
 * Maps P_GesPresenzeLU_TMP rows for Entity Framework Core. The key is the five-column
 * PGesPresenzeLuPeriodi key with IdUtente added, so rows that match on the other five values can
 * coexist as long as IdUtente differs. Apart from the key, the class carries the tVmor, tVmgg, g01
 * to g31, Cofi, Blocco and Descrizione columns of PGesPresenzeLuCausali, with the same types and
 * lengths. It also adds Caus, DataModifica, ValoreAmmesso and Sessantesimi.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("AnnoMese", "IdUtente", "CodErogante", "Peri", "CodDipendente", "Codi")]
[Table("P_GesPresenzeLU_TMP")]
public partial class PGesPresenzeLuTmp
{
    /// <summary>
    /// The PrimaryKey attribute's list sets the key order: AnnoMese, then IdUtente, then
    /// CodErogante, Peri, CodDipendente and Codi, whatever the property order. AnnoMese and Peri
    /// are required; null! only silences the compiler, so each must be assigned before the entity
    /// is added.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int IdUtente { get; set; }

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [StringLength(7)]
    public string Peri { get; set; } = null!;

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    public int Codi { get; set; }

    /// <summary>
    /// Same nullable single-precision type as tVmor in PGesPresenzeLuCausali, so values move
    /// between the two without conversion.
    /// </summary>
    [Column("tVmor")]
    public float? TVmor { get; set; }

    [Column("tVmgg")]
    public float? TVmgg { get; set; }

    /// <summary>
    /// g01 to g31 each take at most 5 characters, matching the columns of the same names in
    /// PGesPresenzeLuCausali.
    /// </summary>
    [Column("g01")]
    [StringLength(5)]
    public string? G01 { get; set; }

    [Column("g02")]
    [StringLength(5)]
    public string? G02 { get; set; }

    [Column("g03")]
    [StringLength(5)]
    public string? G03 { get; set; }

    [Column("g04")]
    [StringLength(5)]
    public string? G04 { get; set; }

    [Column("g05")]
    [StringLength(5)]
    public string? G05 { get; set; }

    [Column("g06")]
    [StringLength(5)]
    public string? G06 { get; set; }

    [Column("g07")]
    [StringLength(5)]
    public string? G07 { get; set; }

    [Column("g08")]
    [StringLength(5)]
    public string? G08 { get; set; }

    [Column("g09")]
    [StringLength(5)]
    public string? G09 { get; set; }

    [Column("g10")]
    [StringLength(5)]
    public string? G10 { get; set; }

    [Column("g11")]
    [StringLength(5)]
    public string? G11 { get; set; }

    [Column("g12")]
    [StringLength(5)]
    public string? G12 { get; set; }

    [Column("g13")]
    [StringLength(5)]
    public string? G13 { get; set; }

    [Column("g14")]
    [StringLength(5)]
    public string? G14 { get; set; }

    [Column("g15")]
    [StringLength(5)]
    public string? G15 { get; set; }

    [Column("g16")]
    [StringLength(5)]
    public string? G16 { get; set; }

    [Column("g17")]
    [StringLength(5)]
    public string? G17 { get; set; }

    [Column("g18")]
    [StringLength(5)]
    public string? G18 { get; set; }

    [Column("g19")]
    [StringLength(5)]
    public string? G19 { get; set; }

    [Column("g20")]
    [StringLength(5)]
    public string? G20 { get; set; }

    [Column("g21")]
    [StringLength(5)]
    public string? G21 { get; set; }

    [Column("g22")]
    [StringLength(5)]
    public string? G22 { get; set; }

    [Column("g23")]
    [StringLength(5)]
    public string? G23 { get; set; }

    [Column("g24")]
    [StringLength(5)]
    public string? G24 { get; set; }

    [Column("g25")]
    [StringLength(5)]
    public string? G25 { get; set; }

    [Column("g26")]
    [StringLength(5)]
    public string? G26 { get; set; }

    [Column("g27")]
    [StringLength(5)]
    public string? G27 { get; set; }

    [Column("g28")]
    [StringLength(5)]
    public string? G28 { get; set; }

    [Column("g29")]
    [StringLength(5)]
    public string? G29 { get; set; }

    [Column("g30")]
    [StringLength(5)]
    public string? G30 { get; set; }

    [Column("g31")]
    [StringLength(5)]
    public string? G31 { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    public bool? Blocco { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Caus allows 25 characters here, while PTabCauPre.Caus allows 50.
    /// </summary>
    [StringLength(25)]
    public string? Caus { get; set; }

    /// <summary>
    /// smalldatetime drops seconds by rounding to the nearest minute when the value is stored.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    [StringLength(6)]
    public string? ValoreAmmesso { get; set; }

    public bool? Sessantesimi { get; set; }
}
