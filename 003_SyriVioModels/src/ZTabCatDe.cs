/*
 * Maps the Z_TabCatDes table, where each CodErogante keys its own Iddeco values, each with a Deco
 * text of up to 25 characters.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models
{
    [PrimaryKey(nameof(CodErogante), nameof(Iddeco))]
    [Table("Z_TabCatDes")]
    public class ZTabCatDe
    {
        [Key]
        public int CodErogante { get; set; }

        [Key]
        [Column("IDDeco")]
        public int Iddeco { get; set; }

        [StringLength(25)]
        public string Deco { get; set; }
    }
}
