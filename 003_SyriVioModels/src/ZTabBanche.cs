/*
 * Maps the Z_TabBanche table, keyed by CodErogante together with an Id stored in the ID column.
 * Each row holds five short text fields, thirty-two text slots S01 to S32 mapped to lower-case
 * columns s01 to s32, and an optional Predefinita int. Every non-key property is nullable, so a
 * row needs only its two key values to be stored.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models
{
    /// <summary>
    /// Find takes (CodErogante, Id) in this order. Id alone is not unique, so two CodErogante
    /// values may each have a row with Id 1.
    /// </summary>
    [PrimaryKey(nameof(CodErogante), nameof(Id))]
    [Table("Z_TabBanche")]
    public class ZTabBanche
    {
        [Key]
        public int CodErogante { get; set; }

        [Key]
        [Column("ID")]
        public int Id { get; set; }

        [StringLength(40)]
        public string? Azcr { get; set; }

        [StringLength(40)]
        public string? Azdi { get; set; }

        /// <summary>
        /// Azpr takes at most 2 characters, and Azco and Azca at most 5, so these fit only short
        /// codes, unlike the 40-character Azcr and Azdi.
        /// </summary>
        [StringLength(2)]
        public string? Azpr { get; set; }

        [StringLength(5)]
        public string? Azco { get; set; }

        [StringLength(5)]
        public string? Azca { get; set; }

        /// <summary>
        /// Column("s01") pins the lower-case column name, so renaming the property keeps the
        /// mapping only while this attribute stays.
        /// </summary>
        [Column("s01")]
        [StringLength(50)]
        public string? S01 { get; set; }

        [Column("s02")]
        [StringLength(50)]
        public string? S02 { get; set; }

        [Column("s03")]
        [StringLength(50)]
        public string? S03 { get; set; }

        [Column("s04")]
        [StringLength(50)]
        public string? S04 { get; set; }

        /// <summary>
        /// Widths step down by group: S01 to S04 allow 50 characters, S05 to S10 allow 30, and S11
        /// to S32 allow 16. Moving a value between slots can therefore overflow the target; a
        /// 20-character S05 value does not fit in S11.
        /// </summary>
        [Column("s05")]
        [StringLength(30)]
        public string? S05 { get; set; }

        [Column("s06")]
        [StringLength(30)]
        public string? S06 { get; set; }

        [Column("s07")]
        [StringLength(30)]
        public string? S07 { get; set; }

        [Column("s08")]
        [StringLength(30)]
        public string? S08 { get; set; }

        [Column("s09")]
        [StringLength(30)]
        public string? S09 { get; set; }

        [Column("s10")]
        [StringLength(30)]
        public string? S10 { get; set; }

        [Column("s11")]
        [StringLength(16)]
        public string? S11 { get; set; }

        [Column("s12")]
        [StringLength(16)]
        public string? S12 { get; set; }

        [Column("s13")]
        [StringLength(16)]
        public string? S13 { get; set; }

        [Column("s14")]
        [StringLength(16)]
        public string? S14 { get; set; }

        [Column("s15")]
        [StringLength(16)]
        public string? S15 { get; set; }

        [Column("s16")]
        [StringLength(16)]
        public string? S16 { get; set; }

        [Column("s17")]
        [StringLength(16)]
        public string? S17 { get; set; }

        [Column("s18")]
        [StringLength(16)]
        public string? S18 { get; set; }

        [Column("s19")]
        [StringLength(16)]
        public string? S19 { get; set; }

        [Column("s20")]
        [StringLength(16)]
        public string? S20 { get; set; }

        [Column("s21")]
        [StringLength(16)]
        public string? S21 { get; set; }

        [Column("s22")]
        [StringLength(16)]
        public string? S22 { get; set; }

        [Column("s23")]
        [StringLength(16)]
        public string? S23 { get; set; }

        [Column("s24")]
        [StringLength(16)]
        public string? S24 { get; set; }

        [Column("s25")]
        [StringLength(16)]
        public string? S25 { get; set; }

        [Column("s26")]
        [StringLength(16)]
        public string? S26 { get; set; }

        [Column("s27")]
        [StringLength(16)]
        public string? S27 { get; set; }

        [Column("s28")]
        [StringLength(16)]
        public string? S28 { get; set; }

        [Column("s29")]
        [StringLength(16)]
        public string? S29 { get; set; }

        [Column("s30")]
        [StringLength(16)]
        public string? S30 { get; set; }

        [Column("s31")]
        [StringLength(16)]
        public string? S31 { get; set; }

        [Column("s32")]
        [StringLength(16)]
        public string? S32 { get; set; }

        /// <summary>
        /// Nullable int, so a row with no value stores NULL rather than 0.
        /// </summary>
        public int? Predefinita { get; set; }
    }
}
