/*
 * Maps rows of the A_NumeriLibroUnico table for EF Core. A row is identified by the Numced and
 * CodErogante pair, and every other column is nullable.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("Numced", "CodErogante")]
[Table("A_NumeriLibroUnico")]
public partial class ANumeriLibroUnico
{
    [Key]
    public int Numced { get; set; }

    [Key]
    public int CodErogante { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    /// <summary>
    /// The smalldatetime type keeps only minutes, so seconds are rounded when a value is saved.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    public int? Tipo { get; set; }

    [StringLength(10)]
    public string? CodSede { get; set; }

    [StringLength(2)]
    public string? Prov { get; set; }

    public int? Ristampa { get; set; }

    public int? CodPercipiente { get; set; }

    [StringLength(100)]
    public string? Erogante { get; set; }
}
