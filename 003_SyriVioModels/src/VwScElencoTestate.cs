/*
 * Defines the keyless, read-only EF Core row shape with a wide set of one-character settings, two
 * nullable flags, a modification timestamp and free-text fields. CodErogante and Covo are the
 * non-nullable keys of each row as read. The System using is needed for the DateTime type of
 * Modificata.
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
public partial class VwScElencoTestate
{
    public int CodErogante { get; set; }

    /// <summary>
    /// Covo is a non-nullable short, so a NULL in its column makes reading the row throw.
    /// </summary>
    public short Covo { get; set; }

    [StringLength(25)]
    public string? Devo { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    /// <summary>
    /// Inps, Irpe and Tfra map to upper-case column names and each holds a single character, or
    /// null.
    /// </summary>
    [Column("INPS")]
    [StringLength(1)]
    public string? Inps { get; set; }

    [Column("IRPE")]
    [StringLength(1)]
    public string? Irpe { get; set; }

    [Column("TFRA")]
    [StringLength(1)]
    public string? Tfra { get; set; }

    [StringLength(1)]
    public string? D201 { get; set; }

    [StringLength(1)]
    public string? D202 { get; set; }

    [StringLength(1)]
    public string? D203 { get; set; }

    [StringLength(1)]
    public string? D204 { get; set; }

    [StringLength(1)]
    public string? D205 { get; set; }

    [StringLength(1)]
    public string? D206 { get; set; }

    [StringLength(1)]
    public string? D207 { get; set; }

    [StringLength(1)]
    public string? D208 { get; set; }

    [StringLength(1)]
    public string? D209 { get; set; }

    [StringLength(1)]
    public string? D210 { get; set; }

    /// <summary>
    /// Q1 to Q9 and I1 to I4 are non-Unicode single characters. A value outside the column's code
    /// page can't be stored as written.
    /// </summary>
    [StringLength(1)]
    [Unicode(false)]
    public string? Q1 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q2 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q3 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q4 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q5 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q6 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q7 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q8 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? Q9 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? I1 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? I2 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? I3 { get; set; }

    [StringLength(1)]
    [Unicode(false)]
    public string? I4 { get; set; }

    /// <summary>
    /// Sstdc and Sprot keep their mixed-case column names SStdc and SProt through [Column].
    /// </summary>
    [Column("SStdc")]
    [StringLength(1)]
    [Unicode(false)]
    public string? Sstdc { get; set; }

    [Column("SProt")]
    [StringLength(1)]
    [Unicode(false)]
    public string? Sprot { get; set; }

    /// <summary>
    /// Stce and Stbo are nullable bools mapped to STCe and STBo. A NULL column reads as null, not
    /// false.
    /// </summary>
    [Column("STCe")]
    public bool? Stce { get; set; }

    [Column("STBo")]
    public bool? Stbo { get; set; }

    /// <summary>
    /// smalldatetime stores values to the minute, between 1900-01-01 and 2079-06-06. Seconds of 30
    /// or more round up, so 10:15:40 is stored as 10:16, and DateTime values outside that range are
    /// rejected by SQL Server.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Modificata { get; set; }

    [StringLength(30)]
    public string? Expr1 { get; set; }

    [StringLength(25)]
    public string? Utente { get; set; }

    /// <summary>
    /// TModifica is a nullable byte mapped to T_Modifica, so it holds 0 to 255 or null.
    /// </summary>
    [Column("T_Modifica")]
    public byte? TModifica { get; set; }

    public short? Origine { get; set; }

    [StringLength(255)]
    public string? Protezione { get; set; }

    /// <summary>
    /// Annotazioni allows up to 1000 characters, the longest limit in this class.
    /// </summary>
    [StringLength(1000)]
    public string? Annotazioni { get; set; }
}
