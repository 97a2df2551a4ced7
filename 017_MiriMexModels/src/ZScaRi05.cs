/*
 * Entity Framework Core maps the class to table Z_SCaRi_05: four key properties pick out a row,
 * and nine string properties hold its data, with their lengths sizing the columns and driving
 * DataAnnotations validation.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models
{
    /// <summary>
    /// The key order is the one listed in PrimaryKey. CoVo and NuRi are short, so neither can hold
    /// a value above 32767.
    /// </summary>
    [Table("Z_SCaRi_05")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(CoVo), nameof(NuRi))]
    public class ZScaRi05
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public short CoVo { get; set; }

        [Key]
        public short NuRi { get; set; }

        [StringLength(2)]
        public string DePa { get; set; }

        [StringLength(4)]
        public string Dein { get; set; }

        [StringLength(2)]
        public string OpP1 { get; set; }

        [StringLength(10)]
        public string OpI1 { get; set; }

        [StringLength(2)]
        public string Oper { get; set; }

        [StringLength(2)]
        public string OpP2 { get; set; }

        [StringLength(10)]
        public string OpI2 { get; set; }

        [StringLength(3)]
        public string Istr { get; set; }

        [StringLength(50)]
        public string Nota { get; set; }
    }
}
