// ZTabInail: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models
{
    /// <summary>
    /// Maps one row of table Z_TabINAIL for Entity Framework Core, keyed by CodErogante and Codice
    /// through the PrimaryKey attribute, whose nameof arguments keep the key in step if a property
    /// is renamed. The row is wide and positional: two 10-character text columns, 71 double columns
    /// ND00 to ND70, 16 float columns AL00 to AL15 and 15 one-character text columns TX03 to TX17.
    /// Each is a separate property mapped to its uppercase column name.
    /// </summary>
    [Table("Z_TabINAIL")]
    [PrimaryKey(nameof(CodErogante), nameof(Codice))]
    public class ZTabInail
    {
        /// <summary>
        /// The key order is CodErogante then Codice, so Find(codErogante, codice) must pass the
        /// values in that order.
        /// </summary>
        [Key]
        public int CodErogante { get; set; }
        [Key]
        public int Codice { get; set; }
        /// <summary>
        /// This is declared as a non-nullable string, unlike the nullable numeric columns; when
        /// nullable reference types are enabled, EF Core treats such a property as a required
        /// column.
        /// </summary>
        [Column("DT00")]
        [StringLength(10)]
        public string Dt00 { get; set; }
        /// <summary>
        /// Same mapping as Dt00: ten characters, with a non-nullable string type.
        /// </summary>
        [Column("DT01")]
        [StringLength(10)]
        public string Dt01 { get; set; }
        /// <summary>
        /// Each ND value is its own property, so code that picks one by position must name it.
        /// EF.Property uses the property name, for example EF.Property&lt;double?&gt;(row, "Nd05"),
        /// not the column name "ND05".
        /// </summary>
        [Column("ND00")]
        public double? Nd00 { get; set; }
        [Column("ND01")]
        public double? Nd01 { get; set; }
        [Column("ND02")]
        public double? Nd02 { get; set; }
        [Column("ND03")]
        public double? Nd03 { get; set; }
        [Column("ND04")]
        public double? Nd04 { get; set; }
        [Column("ND05")]
        public double? Nd05 { get; set; }
        [Column("ND06")]
        public double? Nd06 { get; set; }
        [Column("ND07")]
        public double? Nd07 { get; set; }
        [Column("ND08")]
        public double? Nd08 { get; set; }
        [Column("ND09")]
        public double? Nd09 { get; set; }
        [Column("ND10")]
        public double? Nd10 { get; set; }
        [Column("ND11")]
        public double? Nd11 { get; set; }
        [Column("ND12")]
        public double? Nd12 { get; set; }
        [Column("ND13")]
        public double? Nd13 { get; set; }
        [Column("ND14")]
        public double? Nd14 { get; set; }
        [Column("ND15")]
        public double? Nd15 { get; set; }
        [Column("ND16")]
        public double? Nd16 { get; set; }
        [Column("ND17")]
        public double? Nd17 { get; set; }
        [Column("ND18")]
        public double? Nd18 { get; set; }
        [Column("ND19")]
        public double? Nd19 { get; set; }
        /// <summary>
        /// A double holds about 15 to 17 significant digits, so sums over these columns keep far
        /// more precision than the float AL columns below.
        /// </summary>
        [Column("ND20")]
        public double? Nd20 { get; set; }
        [Column("ND21")]
        public double? Nd21 { get; set; }
        [Column("ND22")]
        public double? Nd22 { get; set; }
        [Column("ND23")]
        public double? Nd23 { get; set; }
        [Column("ND24")]
        public double? Nd24 { get; set; }
        [Column("ND25")]
        public double? Nd25 { get; set; }
        [Column("ND26")]
        public double? Nd26 { get; set; }
        [Column("ND27")]
        public double? Nd27 { get; set; }
        [Column("ND28")]
        public double? Nd28 { get; set; }
        [Column("ND29")]
        public double? Nd29 { get; set; }
        [Column("ND30")]
        public double? Nd30 { get; set; }
        [Column("ND31")]
        public double? Nd31 { get; set; }
        [Column("ND32")]
        public double? Nd32 { get; set; }
        [Column("ND33")]
        public double? Nd33 { get; set; }
        [Column("ND34")]
        public double? Nd34 { get; set; }
        [Column("ND35")]
        public double? Nd35 { get; set; }
        [Column("ND36")]
        public double? Nd36 { get; set; }
        [Column("ND37")]
        public double? Nd37 { get; set; }
        [Column("ND38")]
        public double? Nd38 { get; set; }
        [Column("ND39")]
        public double? Nd39 { get; set; }
        /// <summary>
        /// These are nullable doubles, so adding a null ND value to a number with + yields null in
        /// C#; totals need ?? 0 or GetValueOrDefault for each column.
        /// </summary>
        [Column("ND40")]
        public double? Nd40 { get; set; }
        [Column("ND41")]
        public double? Nd41 { get; set; }
        [Column("ND42")]
        public double? Nd42 { get; set; }
        [Column("ND43")]
        public double? Nd43 { get; set; }
        [Column("ND44")]
        public double? Nd44 { get; set; }
        [Column("ND45")]
        public double? Nd45 { get; set; }
        [Column("ND46")]
        public double? Nd46 { get; set; }
        [Column("ND47")]
        public double? Nd47 { get; set; }
        [Column("ND48")]
        public double? Nd48 { get; set; }
        [Column("ND49")]
        public double? Nd49 { get; set; }
        [Column("ND50")]
        public double? Nd50 { get; set; }
        [Column("ND51")]
        public double? Nd51 { get; set; }
        [Column("ND52")]
        public double? Nd52 { get; set; }
        [Column("ND53")]
        public double? Nd53 { get; set; }
        [Column("ND54")]
        public double? Nd54 { get; set; }
        [Column("ND55")]
        public double? Nd55 { get; set; }
        [Column("ND56")]
        public double? Nd56 { get; set; }
        [Column("ND57")]
        public double? Nd57 { get; set; }
        [Column("ND58")]
        public double? Nd58 { get; set; }
        [Column("ND59")]
        public double? Nd59 { get; set; }
        [Column("ND60")]
        public double? Nd60 { get; set; }
        [Column("ND61")]
        public double? Nd61 { get; set; }
        [Column("ND62")]
        public double? Nd62 { get; set; }
        [Column("ND63")]
        public double? Nd63 { get; set; }
        [Column("ND64")]
        public double? Nd64 { get; set; }
        [Column("ND65")]
        public double? Nd65 { get; set; }
        [Column("ND66")]
        public double? Nd66 { get; set; }
        [Column("ND67")]
        public double? Nd67 { get; set; }
        [Column("ND68")]
        public double? Nd68 { get; set; }
        [Column("ND69")]
        public double? Nd69 { get; set; }
        /// <summary>
        /// This is the last ND column. Adding another one needs its own property and Column
        /// attribute, because nothing maps the group by index.
        /// </summary>
        [Column("ND70")]
        public double? Nd70 { get; set; }
        /// <summary>
        /// AL columns are float, single precision with about 7 significant digits. When mixed with
        /// an ND double, the float is widened first, so 0.1f enters the sum as 0.100000001490116.
        /// </summary>
        [Column("AL00")]
        public float? Al00 { get; set; }
        [Column("AL01")]
        public float? Al01 { get; set; }
        [Column("AL02")]
        public float? Al02 { get; set; }
        [Column("AL03")]
        public float? Al03 { get; set; }
        [Column("AL04")]
        public float? Al04 { get; set; }
        [Column("AL05")]
        public float? Al05 { get; set; }
        [Column("AL06")]
        public float? Al06 { get; set; }
        /// <summary>
        /// This is a nullable float, so a NULL column reads as null, and float? times double? gives
        /// a null double? when either side is null.
        /// </summary>
        [Column("AL07")]
        public float? Al07 { get; set; }
        [Column("AL08")]
        public float? Al08 { get; set; }
        [Column("AL09")]
        public float? Al09 { get; set; }
        [Column("AL10")]
        public float? Al10 { get; set; }
        [Column("AL11")]
        public float? Al11 { get; set; }
        [Column("AL12")]
        public float? Al12 { get; set; }
        [Column("AL13")]
        public float? Al13 { get; set; }
        [Column("AL14")]
        public float? Al14 { get; set; }
        [Column("AL15")]
        public float? Al15 { get; set; }
        /// <summary>
        /// TX columns are non-nullable strings of one character each; StringLength(1) makes
        /// DataAnnotations validation reject a value such as "AB".
        /// </summary>
        [Column("TX03")]
        [StringLength(1)]
        public string Tx03 { get; set; }
        [Column("TX04")]
        [StringLength(1)]
        public string Tx04 { get; set; }
        [Column("TX05")]
        [StringLength(1)]
        public string Tx05 { get; set; }
        [Column("TX06")]
        [StringLength(1)]
        public string Tx06 { get; set; }
        [Column("TX07")]
        [StringLength(1)]
        public string Tx07 { get; set; }
        [Column("TX08")]
        [StringLength(1)]
        public string Tx08 { get; set; }
        [Column("TX09")]
        [StringLength(1)]
        public string Tx09 { get; set; }
        /// <summary>
        /// Like every TX property, this maps a one-character column and carries no ?, so with
        /// nullable reference types on it is configured as required.
        /// </summary>
        [Column("TX10")]
        [StringLength(1)]
        public string Tx10 { get; set; }
        [Column("TX11")]
        [StringLength(1)]
        public string Tx11 { get; set; }
        [Column("TX12")]
        [StringLength(1)]
        public string Tx12 { get; set; }
        [Column("TX13")]
        [StringLength(1)]
        public string Tx13 { get; set; }
        [Column("TX14")]
        [StringLength(1)]
        public string Tx14 { get; set; }
        [Column("TX15")]
        [StringLength(1)]
        public string Tx15 { get; set; }
        [Column("TX16")]
        [StringLength(1)]
        public string Tx16 { get; set; }
        /// <summary>
        /// In memory, == on this string is ordinal, so "a" and "A" differ. The same comparison
        /// inside an EF query runs in SQL under the column's collation.
        /// </summary>
        [Column("TX17")]
        [StringLength(1)]
        public string Tx17 { get; set; }
    }
}
