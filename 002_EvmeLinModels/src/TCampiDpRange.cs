/*
 * Maps rows of dbo.T_CampiDP_Range, keyed by the pair DP and Riga. Each row holds a Valore of up
 * to 50 characters and a Descrizione of up to 500.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_CampiDP_Range", Schema="dbo")]
    public class TCampiDpRange
    {
        [Key]
        [Column("DP")]
        public int Dp { get; set; }

        [Key]
        public int Riga { get; set; }

        [StringLength(50)]
        public string? Valore { get; set; }

        [StringLength(500)]
        public string? Descrizione { get; set; }
    }
}
