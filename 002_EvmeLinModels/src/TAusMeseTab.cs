/*
 * Maps rows of dbo.T_AusMeseTab, one per Mese value. Each row holds a Desp text of up to 25
 * characters, four 10-character text fields and thirty-five optional floating-point values, Num1
 * to Num35.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_AusMeseTab", Schema="dbo")]
    public class TAusMeseTab
    {
        /// <summary>
        /// Mese is the only key, so no two rows can share the same Mese.
        /// </summary>
        [Key]
        public int Mese { get; set; }

        [StringLength(25)]
        public string? Desp { get; set; }

        /// <summary>
        /// Dat1 to Dat4 are plain strings of at most 10 characters, so the column type enforces no
        /// format on their contents beyond that length.
        /// </summary>
        [StringLength(10)]
        public string? Dat1 { get; set; }

        [StringLength(10)]
        public string? Dat2 { get; set; }

        [StringLength(10)]
        public string? Dat3 { get; set; }

        [StringLength(10)]
        public string? Dat4 { get; set; }

        /// <summary>
        /// Num1 to Num35 are nullable doubles, so null stays distinct from 0. Because they are
        /// binary floating point, a value such as 0.1 is held only approximately, and sums or
        /// equality tests can show small rounding differences.
        /// </summary>
        public double? Num1 { get; set; }

        public double? Num2 { get; set; }

        public double? Num3 { get; set; }

        public double? Num4 { get; set; }

        public double? Num5 { get; set; }

        public double? Num6 { get; set; }

        public double? Num7 { get; set; }

        public double? Num8 { get; set; }

        public double? Num9 { get; set; }

        public double? Num10 { get; set; }

        public double? Num11 { get; set; }

        public double? Num12 { get; set; }

        public double? Num13 { get; set; }

        public double? Num14 { get; set; }

        public double? Num15 { get; set; }

        public double? Num16 { get; set; }

        public double? Num17 { get; set; }

        public double? Num18 { get; set; }

        public double? Num19 { get; set; }

        public double? Num20 { get; set; }

        public double? Num21 { get; set; }

        public double? Num22 { get; set; }

        public double? Num23 { get; set; }

        public double? Num24 { get; set; }

        public double? Num25 { get; set; }

        public double? Num26 { get; set; }

        public double? Num27 { get; set; }

        public double? Num28 { get; set; }

        public double? Num29 { get; set; }

        public double? Num30 { get; set; }

        public double? Num31 { get; set; }

        public double? Num32 { get; set; }

        public double? Num33 { get; set; }

        public double? Num34 { get; set; }

        public double? Num35 { get; set; }
    }
}
