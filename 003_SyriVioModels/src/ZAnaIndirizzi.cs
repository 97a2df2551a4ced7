/*
 * Maps the Z_AnaIndirizzi table as an Entity Framework Core entity whose rows are keyed by
 * CodErogante, CodDipendente and start date.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "CodDipendente", "DataInizio")]
[Table("Z_AnaIndirizzi")]
public class ZAnaIndirizzi
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Because DataInizio is part of the key, one CodDipendente can hold several rows that differ
    /// only in start date, but two rows with the same start date collide.
    /// </summary>
    [Key]
    public DateOnly DataInizio { get; set; }

    public DateOnly? DataFine { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    [StringLength(2)]
    public string? Pvre { get; set; }

    [StringLength(5)]
    public string? Capd { get; set; }

    [StringLength(5)]
    public string? Coco { get; set; }

    public bool? Blocco { get; set; }
}
