/*
 * Maps dbo.X_FiltriTabPer to an entity with an int ID key, a description and four numbered groups
 * of DP, OP, Val and T columns. Groups 1 to 3 also carry a CO column.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("X_FiltriTabPer", Schema="dbo")]
public class XFiltriTabPer
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(100)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// The database spells these columns in upper case (DP1, OP1, CO1), and the Column attributes
    /// map them to the Pascal-case property names.
    /// </summary>
    [Column("DP1")]
    [StringLength(255)]
    public string? Dp1 { get; set; }

    /// <summary>
    /// StringLength declares a limit for validation and for the column size: at most two characters
    /// for OP columns and four for CO columns.
    /// </summary>
    [Column("OP1")]
    [StringLength(2)]
    public string? Op1 { get; set; }

    [StringLength(100)]
    public string? Val1 { get; set; }

    [Column("CO1")]
    [StringLength(4)]
    public string? Co1 { get; set; }

    [StringLength(2)]
    public string? T1 { get; set; }

    [Column("DP2")]
    [StringLength(255)]
    public string? Dp2 { get; set; }

    [Column("OP2")]
    [StringLength(2)]
    public string? Op2 { get; set; }

    [StringLength(100)]
    public string? Val2 { get; set; }

    [Column("CO2")]
    [StringLength(4)]
    public string? Co2 { get; set; }

    [StringLength(2)]
    public string? T2 { get; set; }

    [Column("DP3")]
    [StringLength(255)]
    public string? Dp3 { get; set; }

    [Column("OP3")]
    [StringLength(2)]
    public string? Op3 { get; set; }

    [StringLength(100)]
    public string? Val3 { get; set; }

    [Column("CO3")]
    [StringLength(4)]
    public string? Co3 { get; set; }

    [StringLength(2)]
    public string? T3 { get; set; }

    /// <summary>
    /// Unlike groups 1 to 3, group 4 maps no CO column.
    /// </summary>
    [Column("DP4")]
    [StringLength(255)]
    public string? Dp4 { get; set; }

    [Column("OP4")]
    [StringLength(2)]
    public string? Op4 { get; set; }

    [StringLength(100)]
    public string? Val4 { get; set; }

    [StringLength(2)]
    public string? T4 { get; set; }
}
