/*
 * Maps M_00_Aggiornamento rows keyed by a datetime value with an optional note, so two rows cannot
 * share the same instant.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_00_Aggiornamento", Schema = "dbo")]
public partial class M00Aggiornamento
{
    [Key]
    [Column(TypeName = "datetime")]
    public DateTime Aggiornamento { get; set; }

    [StringLength(255)]
    public string? Note { get; set; }
}
