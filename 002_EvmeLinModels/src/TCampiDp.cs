/*
 * Maps rows of dbo.T_CampiDP, keyed by the IDDP column. Each row has a Deco text, a Campo name of
 * up to 15 characters, a two-character Tipo, an optional short Lung, a Note and an optional
 * DisattivaSelettivo flag.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_CampiDP", Schema="dbo")]
    public class TCampiDp
    {
        [Key]
        [Column("IDDP")]
        public int Iddp { get; set; }

        [StringLength(50)]
        public string? Deco { get; set; }

        [StringLength(15)]
        public string? Campo { get; set; }

        [StringLength(2)]
        public string? Tipo { get; set; }

        public short? Lung { get; set; }

        [StringLength(255)]
        public string? Note { get; set; }

        /// <summary>
        /// As a bool?, DisattivaSelettivo allows null as a third state beside true and false.
        /// </summary>
        public bool? DisattivaSelettivo { get; set; }
    }
}
