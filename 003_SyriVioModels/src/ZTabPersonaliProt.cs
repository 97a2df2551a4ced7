/*
 * Maps Z_TabPersonaliProt, which has the same shape as ZTabPersonaliPref: a two-part short key,
 * CodErogante then IDTab, and no other columns.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabPersonaliProt")]
[PrimaryKey("CodErogante", "Idtab")]
public class ZTabPersonaliProt
{
    [Key]
    public short CodErogante { get; set; }

    [Key]
    [Column("IDTab")]
    public short Idtab { get; set; }
}
