/*
 * Keyless EF Core read model for rows that hold a CodErogante and CodDipendente pair, a required
 * DataInizio and an optional DataFine. Because it has no key, EF Core can query these rows but
 * cannot track or save them.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwAnaIndirizzi
{
    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }

    public DateOnly DataInizio { get; set; }

    public DateOnly? DataFine { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(60)]
    public string? Cmre { get; set; }

    [StringLength(4)]
    public string? Pvre { get; set; }

    [StringLength(5)]
    public string? Capd { get; set; }

    [StringLength(5)]
    public string? Coco { get; set; }

    public bool? Blocco { get; set; }
}
