/*
 * Maps rows of dbo.T_F24Ravvedimento. Each row has an Id key, an optional Tipo, a Dal and Al date
 * pair, and six optional doubles, Percentuale0 to Percentuale5.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_F24Ravvedimento", Schema="dbo")]
    public class TF24ravvedimento
    {
        [Key]
        [Column("ID")]
        public int Id { get; set; }

        public int? Tipo { get; set; }

        /// <summary>
        /// The date column type stores only the calendar day, so any time of day set on Dal or Al
        /// is lost once the row is saved.
        /// </summary>
        [Column(TypeName="date")]
        public DateTime? Dal { get; set; }

        [Column(TypeName="date")]
        public DateTime? Al { get; set; }

        public double? Percentuale0 { get; set; }

        public double? Percentuale1 { get; set; }

        public double? Percentuale2 { get; set; }

        public double? Percentuale3 { get; set; }

        public double? Percentuale4 { get; set; }

        public double? Percentuale5 { get; set; }
    }
}
