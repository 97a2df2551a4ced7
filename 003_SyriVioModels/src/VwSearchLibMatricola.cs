/*
 * Defines the keyless, untracked EF Core row shape holding a company name, a number, production
 * data, a person's names and tax code, and a start and end date. CodErogante and Matr are the only
 * non-nullable columns.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using System.Linq.Expressions;
using Microsoft.Data.SqlClient;

namespace SyriVio.Models;

[Keyless]
public partial class VwSearchLibMatricola
{
    public int CodErogante { get; set; }

    [StringLength(100)]
    public string? Rags { get; set; }

    /// <summary>
    /// Matr is a non-nullable int, unlike CodProduzione, so a NULL in its column makes EF Core
    /// throw on read.
    /// </summary>
    public int Matr { get; set; }

    public int? CodProduzione { get; set; }

    [StringLength(50)]
    public string? Produzione { get; set; }

    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    /// <summary>
    /// Inizio and Fine use smalldatetime, which keeps minutes but not seconds. A missing end date
    /// reads as null, so date-range checks must handle a null Fine.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Inizio { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Fine { get; set; }
}
