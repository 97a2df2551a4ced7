/*
 * Maps E_RegistroEventi rows under an int IDRegistro key, each holding an optional time, user,
 * event, application, a short description, a long Dettaglio text and an error flag.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("E_RegistroEventi", Schema = "dbo")]
public partial class ERegistroEventi
{
    [Key]
    [Column("IDRegistro")]
    public int Idregistro { get; set; }

    /// <summary>
    /// datetime stores times at about 3 ms precision, so finer DateTime ticks are rounded when the
    /// row is saved.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime? Data { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    /// <summary>
    /// IDEvento is a short (smallint), so it can hold only values from -32768 to 32767.
    /// </summary>
    [Column("IDEvento")]
    public short? Idevento { get; set; }

    [StringLength(200)]
    public string? Descrizione { get; set; }

    [Column("IDApplicazione")]
    public int? Idapplicazione { get; set; }

    [Column(TypeName = "ntext")]
    public string? Dettaglio { get; set; }

    public bool? Errore { get; set; }

    [Column("DB")]
    public int? Db { get; set; }

    public int? C1 { get; set; }

    [StringLength(255)]
    public string? C2 { get; set; }
}
