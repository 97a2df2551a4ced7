using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// IdUtente leads the key, so each user holds a separate working copy of the same provider, period,
/// employee and row. Two users editing the same sheet therefore never collide on this table. The
/// rest of the key matches the sheet table, so a row maps one to one onto P_GesPresenzeLU for that
/// user.
/// </summary>
[PrimaryKey("IdUtente", "CodErogante", "Peri", "CodDipendente", "Codi")]
[Table("P_GesPresenzeLU_TMP")]
public class PGesPresenzeLuTmp
{
    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int IdUtente { get; set; }

    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    [StringLength(7)]
    public string Peri { get; set; } = null!;

    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int Codi { get; set; }

    /// <summary>
    /// Ore convenzionali mensili
    /// </summary>
    [Column("tVmor")]
    public float? TVmor { get; set; }

    /// <summary>
    /// Ore lavorate giornaliere
    /// </summary>
    [Column("tVmgg")]
    public float? TVmgg { get; set; }

    /// <summary>
    /// Giorno 1
    /// </summary>
    [Column("g01")]
    [StringLength(5)]
    public string? G01 { get; set; }

    /// <summary>
    /// Giorno 2
    /// </summary>
    [Column("g02")]
    [StringLength(5)]
    public string? G02 { get; set; }

    /// <summary>
    /// Giorno 3
    /// </summary>
    [Column("g03")]
    [StringLength(5)]
    public string? G03 { get; set; }

    /// <summary>
    /// Giorno 4
    /// </summary>
    [Column("g04")]
    [StringLength(5)]
    public string? G04 { get; set; }

    /// <summary>
    /// Giorno 5
    /// </summary>
    [Column("g05")]
    [StringLength(5)]
    public string? G05 { get; set; }

    /// <summary>
    /// Giorno 6
    /// </summary>
    [Column("g06")]
    [StringLength(5)]
    public string? G06 { get; set; }

    /// <summary>
    /// Giorno 7
    /// </summary>
    [Column("g07")]
    [StringLength(5)]
    public string? G07 { get; set; }

    /// <summary>
    /// Giorno 8
    /// </summary>
    [Column("g08")]
    [StringLength(5)]
    public string? G08 { get; set; }

    /// <summary>
    /// Giorno 9
    /// </summary>
    [Column("g09")]
    [StringLength(5)]
    public string? G09 { get; set; }

    /// <summary>
    /// Giorno 10
    /// </summary>
    [Column("g10")]
    [StringLength(5)]
    public string? G10 { get; set; }

    /// <summary>
    /// Giorno 11
    /// </summary>
    [Column("g11")]
    [StringLength(5)]
    public string? G11 { get; set; }

    /// <summary>
    /// Giorno 12
    /// </summary>
    [Column("g12")]
    [StringLength(5)]
    public string? G12 { get; set; }

    /// <summary>
    /// Giorno 13
    /// </summary>
    [Column("g13")]
    [StringLength(5)]
    public string? G13 { get; set; }

    /// <summary>
    /// Giorno 14
    /// </summary>
    [Column("g14")]
    [StringLength(5)]
    public string? G14 { get; set; }

    /// <summary>
    /// Giorno 15
    /// </summary>
    [Column("g15")]
    [StringLength(5)]
    public string? G15 { get; set; }

    /// <summary>
    /// Giorno 16
    /// </summary>
    [Column("g16")]
    [StringLength(5)]
    public string? G16 { get; set; }

    /// <summary>
    /// Giorno 17
    /// </summary>
    [Column("g17")]
    [StringLength(5)]
    public string? G17 { get; set; }

    /// <summary>
    /// Giorno 18
    /// </summary>
    [Column("g18")]
    [StringLength(5)]
    public string? G18 { get; set; }

    /// <summary>
    /// Giorno 19
    /// </summary>
    [Column("g19")]
    [StringLength(5)]
    public string? G19 { get; set; }

    /// <summary>
    /// Giorno 20
    /// </summary>
    [Column("g20")]
    [StringLength(5)]
    public string? G20 { get; set; }

    /// <summary>
    /// Giorno 21
    /// </summary>
    [Column("g21")]
    [StringLength(5)]
    public string? G21 { get; set; }

    /// <summary>
    /// Giorno 22
    /// </summary>
    [Column("g22")]
    [StringLength(5)]
    public string? G22 { get; set; }

    /// <summary>
    /// Giorno 23
    /// </summary>
    [Column("g23")]
    [StringLength(5)]
    public string? G23 { get; set; }

    /// <summary>
    /// Giorno 24
    /// </summary>
    [Column("g24")]
    [StringLength(5)]
    public string? G24 { get; set; }

    /// <summary>
    /// Giorno 25
    /// </summary>
    [Column("g25")]
    [StringLength(5)]
    public string? G25 { get; set; }

    /// <summary>
    /// Giorno 26
    /// </summary>
    [Column("g26")]
    [StringLength(5)]
    public string? G26 { get; set; }

    /// <summary>
    /// Giorno 27
    /// </summary>
    [Column("g27")]
    [StringLength(5)]
    public string? G27 { get; set; }

    /// <summary>
    /// Giorno 28
    /// </summary>
    [Column("g28")]
    [StringLength(5)]
    public string? G28 { get; set; }

    /// <summary>
    /// Giorno 29
    /// </summary>
    [Column("g29")]
    [StringLength(5)]
    public string? G29 { get; set; }

    /// <summary>
    /// Giorno 30
    /// </summary>
    [Column("g30")]
    [StringLength(5)]
    public string? G30 { get; set; }

    /// <summary>
    /// Giorno 31
    /// </summary>
    [Column("g31")]
    [StringLength(5)]
    public string? G31 { get; set; }

    /// <summary>
    /// Copertura finanziaria
    /// </summary>
    [StringLength(16)]
    public string? Cofi { get; set; }

    /// <summary>
    /// Blocco/Non blocco dell'utenza
    /// </summary>
    public bool? Blocco { get; set; }

    /// <summary>
    /// Descrizione del dipendente
    /// </summary>
    [StringLength(255)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Causale assenza
    /// </summary>
    [StringLength(25)]
    public string? Caus { get; set; }

    /// <summary>
    /// Data di modifica
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    /// <summary>
    /// valore ammesso per il gestionale
    /// </summary>
    [StringLength(6)]
    public string? ValoreAmmesso { get; set; }

    /// <summary>
    /// Indica se il mese ha intervalli di 15 sessantesimi.
    /// </summary>
    public bool? Sessantesimi { get; set; }
}
