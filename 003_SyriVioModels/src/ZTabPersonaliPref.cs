/*
 * Maps Z_TabPersonaliPref, where the composite key of two short columns, CodErogante then IDTab,
 * is the whole row.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabPersonaliPref")]
[PrimaryKey("CodErogante", "Idtab")]
public class ZTabPersonaliPref
{
    [Key]
    public short CodErogante { get; set; }

    [Key]
    [Column("IDTab")]
    public short Idtab { get; set; }
}
