/*
 * Maps one row of the Cantanti table, keyed by a 16-character CoFi. The context names that key
 * PK_Autori, and BraniCantanti links rows to tracks through the same CoFi value.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("Cantanti")]
public class Cantanti
{
    [Key]
    [StringLength(16)]
    public string CoFi { get; set; } = null!;

    [StringLength(100)]
    public string? Pseudonimo { get; set; }

    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(4)]
    public string? Cona { get; set; }

    [StringLength(1)]
    public string? Sesso { get; set; }

    /// <summary>
    /// The database column is dNascita, starting with a lowercase d. As smalldatetime, it rounds
    /// times to the nearest minute.
    /// </summary>
    [Column("dNascita", TypeName = "smalldatetime")]
    public DateTime? DNascita { get; set; }

    [Column("Data_Modifica", TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    [Column("Tipo_Acquisizione")]
    [StringLength(10)]
    public string? TipoAcquisizione { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }
}
