/*
 * Maps Z_TabSerRiga, with one optional 25-character description per erogante and IDRi pair;
 * ZTabSerDati uses the same IDRi column name.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabSerRiga")]
[PrimaryKey("CodErogante", "Idri")]
public class ZTabSerRiga
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDRi")]
    public int Idri { get; set; }

    [StringLength(25)]
    public string? Deri { get; set; }
}
