/*
 * Entity Framework Core mapping for rows of dbo.T_ANFControllo: an Id key, an optional Dp number
 * and two text codes of up to 10 characters each.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_ANFControllo", Schema="dbo")]
    public class TAnfcontrollo
    {
        [Key]
        [Column("ID")]
        public int Id { get; set; }

        [Column("DP")]
        public int? Dp { get; set; }

        /// <summary>
        /// StringLength caps these codes at 10 characters, and EF Core also uses it as the column's
        /// maximum length when it builds the model.
        /// </summary>
        [StringLength(10)]
        public string? CodiceCausaleDebito { get; set; }

        [StringLength(10)]
        public string? CodiceCausaleCredito { get; set; }
    }
}
