/*
 * Maps a read-only user row. It is keyless, so Entity Framework Core can query it but never track,
 * update or delete it, and the context binds it to the A_Utenti view.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class AUtenti
{
    public int IdUtente { get; set; }

    [StringLength(30)]
    public string? UserName { get; set; }

    [StringLength(255)]
    public string? Password { get; set; }

    [StringLength(50)]
    public string? Descrizione { get; set; }

    public int? Livello { get; set; }

    /// <summary>
    /// This column is stored as datetime, unlike the smalldatetime columns of the other models, so
    /// it keeps seconds instead of rounding to the minute.
    /// </summary>
    [Column("DataPWD", TypeName = "datetime")]
    public DateTime? DataPwd { get; set; }

    public bool? Inibito { get; set; }

    [Column("DBLavoro")]
    [StringLength(255)]
    public string? Dblavoro { get; set; }

    [StringLength(255)]
    public string? ErogAbilitati { get; set; }

    [StringLength(255)]
    public string? PercAbilitati { get; set; }
}
