/*
 * Maps the Z_ControlloStato table with CodErogante as its only key, so each value has at most one
 * row. It carries nineteen nullable booleans, F1 to F19, and a 30-character LibMat text; a null
 * boolean stays distinct from false.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_ControlloStato")]
public class ZControlloStato
{
    [Key]
    public int CodErogante { get; set; }

    public bool? F1 { get; set; }

    public bool? F2 { get; set; }

    public bool? F3 { get; set; }

    public bool? F4 { get; set; }

    public bool? F5 { get; set; }

    public bool? F6 { get; set; }

    public bool? F7 { get; set; }

    public bool? F8 { get; set; }

    public bool? F9 { get; set; }

    public bool? F10 { get; set; }

    public bool? F11 { get; set; }

    public bool? F12 { get; set; }

    public bool? F13 { get; set; }

    public bool? F14 { get; set; }

    public bool? F15 { get; set; }

    public bool? F16 { get; set; }

    public bool? F17 { get; set; }

    public bool? F18 { get; set; }

    /// <summary>
    /// LibMat sits between F18 and F19 here, but EF Core matches columns by name, so declaration
    /// order does not change the mapping.
    /// </summary>
    [StringLength(30)]
    public string? LibMat { get; set; }

    public bool? F19 { get; set; }
}
