/*
 * Maps E_RegistroEventi_P rows using the log columns of E_RegistroEventi, minus DB and the two
 * extra columns, and adds optional IDPreventivo, IDOrdine and an int Durata. Every column except
 * the key is nullable, so a row can be saved with only IDRegistro.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("E_RegistroEventi_P", Schema = "dbo")]
public partial class ERegistroEventiP
{
    [Key]
    [Column("IDRegistro")]
    public int Idregistro { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? Data { get; set; }

    [Column("IDPreventivo")]
    public int? Idpreventivo { get; set; }

    [Column("IDOrdine")]
    public int? Idordine { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    [Column("IDEvento")]
    public short? Idevento { get; set; }

    [StringLength(200)]
    public string? Descrizione { get; set; }

    [Column("IDApplicazione")]
    public int? Idapplicazione { get; set; }

    /// <summary>
    /// ntext holds Unicode text of any length, and EF Core reads it as a plain string.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Dettaglio { get; set; }

    public int? Durata { get; set; }

    public bool? Errore { get; set; }
}
