/*
 * Maps one row of the P_TabCollocTesta table to an EF Core entity whose identity is the pair
 * CodErogante plus CodProduzione. Every other column is nullable, so a row can be inserted with
 * only the two key values set.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "CodProduzione")]
[Table("P_TabCollocTesta")]
public partial class PTabCollocTestum
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodProduzione { get; set; }

    [StringLength(50)]
    public string? Settore { get; set; }

    [StringLength(50)]
    public string? Produzione { get; set; }

    [StringLength(50)]
    public string? SedeProd { get; set; }

    public bool? Ordina { get; set; }

    public short? Ordina1 { get; set; }

    [Column("CDL")]
    [StringLength(15)]
    public string? Cdl { get; set; }

    /// <summary>
    /// smalldatetime keeps only minutes and is limited to SQL Server's smalldatetime range, so any
    /// seconds set on DataPaga are lost when it is saved.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? DataPaga { get; set; }

    [StringLength(50)]
    public string? Inail { get; set; }

    [StringLength(50)]
    public string? Enpals { get; set; }

    public int? Sede { get; set; }

    [StringLength(50)]
    public string? Inps { get; set; }
}
