/*
 * Maps M_200_trascodifica rows keyed by Tabella and Id together, each with an int DP, two tags of
 * up to 50 characters and Inizio/Fine text.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_200_trascodifica", Schema = "dbo")]
public partial class M200Trascodifica
{
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    /// <summary>
    /// DP is an optional int, unlike the SDP strings in the other trascodifica classes.
    /// </summary>
    [Column("DP")]
    public int? Dp { get; set; }

    [StringLength(50)]
    public string? Tag1 { get; set; }

    [StringLength(50)]
    public string? Tag2 { get; set; }

    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
