/*
 * Maps CO_Regioni rows keyed by int IDReg, with a short name, a two-character code and three
 * single-precision values.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_Regioni", Schema = "dbo")]
public partial class CoRegioni
{
    /// <summary>
    /// By EF Core convention, a single int key is generated by the database on insert unless
    /// configured otherwise.
    /// </summary>
    [Key]
    [Column("IDReg")]
    public int Idreg { get; set; }

    [Column("DERE")]
    [StringLength(20)]
    public string? Dere { get; set; }

    [Column("CORE")]
    [StringLength(2)]
    public string? Core { get; set; }

    [Column("IMAC")]
    public float? Imac { get; set; }

    [Column("IMAP")]
    public float? Imap { get; set; }

    [Column("ALAG")]
    public float? Alag { get; set; }
}
