// ZAnaDp: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Rows are keyed by the pair CodErogante then CodDipendente, so Find takes them in that order, as
/// in Find(1, 42). Apart from the two keys every property is nullable, so a new row needs only
/// those two values. The class is not partial.
/// </summary>
[PrimaryKey("CodErogante", "CodDipendente")]
[Table("Z_AnaDP")]
public class ZAnaDp
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Flst is bool?, a nullable bit, so it has three states: null, false and true. Any code that
    /// treats null as false must do so itself.
    /// </summary>
    public bool? Flst { get; set; }

    /// <summary>
    /// Properties with no Column attribute, such as Cogd, map to a column named exactly like the
    /// property. StringLength sets the model's maximum length, and EF Core does not check it before
    /// saving.
    /// </summary>
    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    /// <summary>
    /// Pvre is capped at 2 characters, the same as every other Pv column and Erpr in this class.
    /// </summary>
    [StringLength(2)]
    public string? Pvre { get; set; }

    /// <summary>
    /// Capd and Coco are 5 characters wide in every group where they appear.
    /// </summary>
    [StringLength(5)]
    public string? Capd { get; set; }

    [StringLength(5)]
    public string? Coco { get; set; }

    /// <summary>
    /// Indd31, Cmre31, Pvre31, Capd31 and Coco31 repeat the Indd, Cmre, Pvre, Capd, Coco group with
    /// the same lengths of 40, 40, 2, 5 and 5, under a 31 suffix.
    /// </summary>
    [StringLength(40)]
    public string? Indd31 { get; set; }

    [StringLength(40)]
    public string? Cmre31 { get; set; }

    [StringLength(2)]
    public string? Pvre31 { get; set; }

    [StringLength(5)]
    public string? Capd31 { get; set; }

    [StringLength(5)]
    public string? Coco31 { get; set; }

    /// <summary>
    /// The ap suffix gives a third copy of the same five-column group with the same lengths.
    /// </summary>
    [StringLength(40)]
    public string? Inddap { get; set; }

    [StringLength(40)]
    public string? Cmreap { get; set; }

    [StringLength(2)]
    public string? Pvreap { get; set; }

    [StringLength(5)]
    public string? Capdap { get; set; }

    [StringLength(5)]
    public string? Cocoap { get; set; }

    /// <summary>
    /// The 31ap suffix gives a fourth copy. Changing a length in one group leaves the other three
    /// unchanged.
    /// </summary>
    [StringLength(40)]
    public string? Indd31ap { get; set; }

    [StringLength(40)]
    public string? Cmre31ap { get; set; }

    [StringLength(2)]
    public string? Pvre31ap { get; set; }

    [StringLength(5)]
    public string? Capd31ap { get; set; }

    [StringLength(5)]
    public string? Coco31ap { get; set; }

    /// <summary>
    /// The 01as group holds only copies of Cmre, Pvre and Coco, with no Indd or Capd counterpart.
    /// </summary>
    [StringLength(40)]
    public string? Cmre01as { get; set; }

    [StringLength(2)]
    public string? Pvre01as { get; set; }

    [StringLength(5)]
    public string? Coco01as { get; set; }

    /// <summary>
    /// Cmna and Pvna use the same 40 and 2 caps as Cmre and Pvre.
    /// </summary>
    [StringLength(40)]
    public string? Cmna { get; set; }

    [StringLength(2)]
    public string? Pvna { get; set; }

    /// <summary>
    /// Cofi is capped at 16 characters. Cfcf, Ercf, Pcf1, Pcf2, CofiOld, s11 to s15, S31 and S32
    /// use the same cap.
    /// </summary>
    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(30)]
    public string? Doba { get; set; }

    [StringLength(20)]
    public string? Fiba { get; set; }

    [StringLength(15)]
    public string? Tedi { get; set; }

    [StringLength(2)]
    public string? Pvla { get; set; }

    /// <summary>
    /// Ccon allows 4 characters and Tcon 1. Both are strings, so numeric-looking values keep any
    /// leading zeros.
    /// </summary>
    [StringLength(4)]
    public string? Ccon { get; set; }

    [StringLength(1)]
    public string? Tcon { get; set; }

    [StringLength(12)]
    public string? Mipa { get; set; }

    [StringLength(5)]
    public string? Cap1 { get; set; }

    public bool? Pev1 { get; set; }

    [StringLength(5)]
    public string? Cap2 { get; set; }

    public bool? Pev2 { get; set; }

    [StringLength(11)]
    public string? Ivad { get; set; }

    [StringLength(10)]
    public string? Maen { get; set; }

    [StringLength(15)]
    public string? Nuff { get; set; }

    [StringLength(3)]
    public string? Nazi { get; set; }

    [StringLength(10)]
    public string? Enda { get; set; }

    [StringLength(10)]
    public string? Enal { get; set; }

    /// <summary>
    /// Cfcf is mapped to the uppercase name CFCF, so the attribute, not the property's casing,
    /// decides the column.
    /// </summary>
    [Column("CFCF")]
    [StringLength(16)]
    public string? Cfcf { get; set; }

    [StringLength(40)]
    public string? Decf { get; set; }

    [StringLength(5)]
    public string? Nicf { get; set; }

    [StringLength(10)]
    public string? Dacf { get; set; }

    [StringLength(40)]
    public string? Erco { get; set; }

    [StringLength(40)]
    public string? Erno { get; set; }

    [StringLength(40)]
    public string? Erin { get; set; }

    [StringLength(40)]
    public string? Ercr { get; set; }

    [StringLength(2)]
    public string? Erpr { get; set; }

    [StringLength(5)]
    public string? Erca { get; set; }

    [StringLength(1)]
    public string? Ersx { get; set; }

    [StringLength(40)]
    public string? Ercn { get; set; }

    [StringLength(2)]
    public string? Erpn { get; set; }

    [StringLength(16)]
    public string? Ercf { get; set; }

    [StringLength(10)]
    public string? Erdn { get; set; }

    [StringLength(3)]
    public string? Cita { get; set; }

    [StringLength(16)]
    public string? Pcf1 { get; set; }

    [StringLength(16)]
    public string? Pcf2 { get; set; }

    /// <summary>
    /// Pca1 and Pca2 hold at most one character each and pair by number with Pcf1 and Pcf2.
    /// </summary>
    [StringLength(1)]
    public string? Pca1 { get; set; }

    [StringLength(1)]
    public string? Pca2 { get; set; }

    /// <summary>
    /// The s columns are numbered, and their caps step down in bands: s01 to s06 take 50, s07 to
    /// s10 take 30, s11 to s15 take 16, s16 to s20 take 10, and s21 to s25 take 5. Column keeps the
    /// lowercase stored names.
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

    [Column("s05")]
    [StringLength(50)]
    public string? S05 { get; set; }

    [Column("s06")]
    [StringLength(50)]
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
    [StringLength(10)]
    public string? S16 { get; set; }

    [Column("s17")]
    [StringLength(10)]
    public string? S17 { get; set; }

    [Column("s18")]
    [StringLength(10)]
    public string? S18 { get; set; }

    [Column("s19")]
    [StringLength(10)]
    public string? S19 { get; set; }

    [Column("s20")]
    [StringLength(10)]
    public string? S20 { get; set; }

    [Column("s21")]
    [StringLength(5)]
    public string? S21 { get; set; }

    [Column("s22")]
    [StringLength(5)]
    public string? S22 { get; set; }

    [Column("s23")]
    [StringLength(5)]
    public string? S23 { get; set; }

    [Column("s24")]
    [StringLength(5)]
    public string? S24 { get; set; }

    [Column("s25")]
    [StringLength(5)]
    public string? S25 { get; set; }

    /// <summary>
    /// s27 follows s25 directly. S26 is declared near the end of the class, and declaration order
    /// has no effect on the mapping.
    /// </summary>
    [Column("s27")]
    [StringLength(1)]
    public string? S27 { get; set; }

    [Column("s28")]
    [StringLength(50)]
    public string? S28 { get; set; }

    [Column("s29")]
    [StringLength(1)]
    public string? S29 { get; set; }

    [Column("s30")]
    [StringLength(1)]
    public string? S30 { get; set; }

    /// <summary>
    /// d01 to d10 use the SQL Server datetime type, whose range is narrower than that of .NET
    /// DateTime, so a value such as DateTime.MinValue cannot be saved into them. Null is the way to
    /// leave one empty.
    /// </summary>
    [Column("d01", TypeName = "datetime")]
    public DateTime? D01 { get; set; }

    [Column("d02", TypeName = "datetime")]
    public DateTime? D02 { get; set; }

    [Column("d03", TypeName = "datetime")]
    public DateTime? D03 { get; set; }

    [Column("d04", TypeName = "datetime")]
    public DateTime? D04 { get; set; }

    [Column("d05", TypeName = "datetime")]
    public DateTime? D05 { get; set; }

    [Column("d06", TypeName = "datetime")]
    public DateTime? D06 { get; set; }

    [Column("d07", TypeName = "datetime")]
    public DateTime? D07 { get; set; }

    [Column("d08", TypeName = "datetime")]
    public DateTime? D08 { get; set; }

    [Column("d09", TypeName = "datetime")]
    public DateTime? D09 { get; set; }

    [Column("d10", TypeName = "datetime")]
    public DateTime? D10 { get; set; }

    /// <summary>
    /// n01 to n55 are double?, which EF Core maps to the 8-byte SQL Server float. Null keeps an
    /// unset value apart from 0.
    /// </summary>
    [Column("n01")]
    public double? N01 { get; set; }

    [Column("n02")]
    public double? N02 { get; set; }

    [Column("n03")]
    public double? N03 { get; set; }

    [Column("n04")]
    public double? N04 { get; set; }

    [Column("n05")]
    public double? N05 { get; set; }

    [Column("n06")]
    public double? N06 { get; set; }

    [Column("n07")]
    public double? N07 { get; set; }

    [Column("n08")]
    public double? N08 { get; set; }

    [Column("n09")]
    public double? N09 { get; set; }

    [Column("n10")]
    public double? N10 { get; set; }

    [Column("n11")]
    public double? N11 { get; set; }

    [Column("n12")]
    public double? N12 { get; set; }

    [Column("n13")]
    public double? N13 { get; set; }

    [Column("n14")]
    public double? N14 { get; set; }

    [Column("n15")]
    public double? N15 { get; set; }

    [Column("n16")]
    public double? N16 { get; set; }

    [Column("n17")]
    public double? N17 { get; set; }

    [Column("n18")]
    public double? N18 { get; set; }

    [Column("n19")]
    public double? N19 { get; set; }

    [Column("n20")]
    public double? N20 { get; set; }

    [Column("n21")]
    public double? N21 { get; set; }

    [Column("n22")]
    public double? N22 { get; set; }

    [Column("n23")]
    public double? N23 { get; set; }

    [Column("n24")]
    public double? N24 { get; set; }

    [Column("n25")]
    public double? N25 { get; set; }

    [Column("n26")]
    public double? N26 { get; set; }

    [Column("n27")]
    public double? N27 { get; set; }

    [Column("n28")]
    public double? N28 { get; set; }

    [Column("n29")]
    public double? N29 { get; set; }

    [Column("n30")]
    public double? N30 { get; set; }

    [Column("n31")]
    public double? N31 { get; set; }

    [Column("n32")]
    public double? N32 { get; set; }

    [Column("n33")]
    public double? N33 { get; set; }

    [Column("n34")]
    public double? N34 { get; set; }

    [Column("n35")]
    public double? N35 { get; set; }

    [Column("n36")]
    public double? N36 { get; set; }

    [Column("n37")]
    public double? N37 { get; set; }

    [Column("n38")]
    public double? N38 { get; set; }

    [Column("n39")]
    public double? N39 { get; set; }

    [Column("n40")]
    public double? N40 { get; set; }

    [Column("n41")]
    public double? N41 { get; set; }

    [Column("n42")]
    public double? N42 { get; set; }

    [Column("n43")]
    public double? N43 { get; set; }

    [Column("n44")]
    public double? N44 { get; set; }

    [Column("n45")]
    public double? N45 { get; set; }

    [Column("n46")]
    public double? N46 { get; set; }

    [Column("n47")]
    public double? N47 { get; set; }

    [Column("n48")]
    public double? N48 { get; set; }

    [Column("n49")]
    public double? N49 { get; set; }

    [Column("n50")]
    public double? N50 { get; set; }

    [Column("n51")]
    public double? N51 { get; set; }

    [Column("n52")]
    public double? N52 { get; set; }

    [Column("n53")]
    public double? N53 { get; set; }

    [Column("n54")]
    public double? N54 { get; set; }

    [Column("n55")]
    public double? N55 { get; set; }

    /// <summary>
    /// O1 to O5 carry no Column attribute, so they map to uppercase columns O1 to O5. o6 to o13 are
    /// pinned to lowercase names, and O14 to O18 again rely on the property name.
    /// </summary>
    public bool? O1 { get; set; }

    public bool? O2 { get; set; }

    public bool? O3 { get; set; }

    public bool? O4 { get; set; }

    public bool? O5 { get; set; }

    /// <summary>
    /// M1 and M2 use ntext and carry no StringLength, so the model puts no length limit on them.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? M1 { get; set; }

    [Column(TypeName = "ntext")]
    public string? M2 { get; set; }

    /// <summary>
    /// Numa, like Nuff, Tedi and Nuco, is capped at 15 characters.
    /// </summary>
    [StringLength(15)]
    public string? Numa { get; set; }

    [Column("o6")]
    public bool? O6 { get; set; }

    [Column("s31")]
    [StringLength(16)]
    public string? S31 { get; set; }

    [Column("s32")]
    [StringLength(16)]
    public string? S32 { get; set; }

    [Column("s33")]
    [StringLength(1)]
    public string? S33 { get; set; }

    [Column("s34")]
    [StringLength(1)]
    public string? S34 { get; set; }

    [Column("s35")]
    [StringLength(1)]
    public string? S35 { get; set; }

    [Column("o7")]
    public bool? O7 { get; set; }

    [Column("o8")]
    public bool? O8 { get; set; }

    [Column("o9")]
    public bool? O9 { get; set; }

    [Column("o10")]
    public bool? O10 { get; set; }

    [Column("o11")]
    public bool? O11 { get; set; }

    [Column("o12")]
    public bool? O12 { get; set; }

    [Column("o13")]
    public bool? O13 { get; set; }

    /// <summary>
    /// S36 goes back to the 30-character cap of s07 to s10.
    /// </summary>
    [Column("s36")]
    [StringLength(30)]
    public string? S36 { get; set; }

    public bool? O14 { get; set; }

    /// <summary>
    /// From s37 on, the caps are 50 for s37 and s38 and 100 for s39 to s71, apart from s33 to s35,
    /// which are 1 character each and declared earlier.
    /// </summary>
    [Column("s37")]
    [StringLength(50)]
    public string? S37 { get; set; }

    [Column("s38")]
    [StringLength(50)]
    public string? S38 { get; set; }

    [Column("s39")]
    [StringLength(100)]
    public string? S39 { get; set; }

    [Column("s40")]
    [StringLength(100)]
    public string? S40 { get; set; }

    public bool? O15 { get; set; }

    /// <summary>
    /// O15, like O14 and O16, maps by property name, giving an uppercase column.
    /// </summary>
    [Column("s41")]
    [StringLength(100)]
    public string? S41 { get; set; }

    public bool? O16 { get; set; }

    /// <summary>
    /// n56 to n59 continue the n series after n55 with the same double? mapping, although they are
    /// declared far below it.
    /// </summary>
    [Column("n56")]
    public double? N56 { get; set; }

    [Column("n57")]
    public double? N57 { get; set; }

    [Column("n58")]
    public double? N58 { get; set; }

    [Column("n59")]
    public double? N59 { get; set; }

    [Column("s42")]
    [StringLength(100)]
    public string? S42 { get; set; }

    [Column("s43")]
    [StringLength(100)]
    public string? S43 { get; set; }

    [Column("s44")]
    [StringLength(100)]
    public string? S44 { get; set; }

    [Column("s45")]
    [StringLength(100)]
    public string? S45 { get; set; }

    [Column("s46")]
    [StringLength(100)]
    public string? S46 { get; set; }

    [Column("s47")]
    [StringLength(100)]
    public string? S47 { get; set; }

    [Column("s48")]
    [StringLength(100)]
    public string? S48 { get; set; }

    [Column("s49")]
    [StringLength(100)]
    public string? S49 { get; set; }

    [Column("s50")]
    [StringLength(100)]
    public string? S50 { get; set; }

    [Column("s51")]
    [StringLength(100)]
    public string? S51 { get; set; }

    [Column("s52")]
    [StringLength(100)]
    public string? S52 { get; set; }

    [Column("s53")]
    [StringLength(100)]
    public string? S53 { get; set; }

    [Column("s54")]
    [StringLength(100)]
    public string? S54 { get; set; }

    [Column("s55")]
    [StringLength(100)]
    public string? S55 { get; set; }

    [Column("s56")]
    [StringLength(100)]
    public string? S56 { get; set; }

    [Column("s57")]
    [StringLength(100)]
    public string? S57 { get; set; }

    [Column("s58")]
    [StringLength(100)]
    public string? S58 { get; set; }

    /// <summary>
    /// Cnel maps to the uppercase column CNEL and allows 255 characters. That is the largest cap in
    /// the class, leaving aside the unbounded M1, M2 and S26.
    /// </summary>
    [Column("CNEL")]
    [StringLength(255)]
    public string? Cnel { get; set; }

    [Column("s59")]
    [StringLength(100)]
    public string? S59 { get; set; }

    [Column("s60")]
    [StringLength(100)]
    public string? S60 { get; set; }

    [Column("s61")]
    [StringLength(100)]
    public string? S61 { get; set; }

    [Column("s62")]
    [StringLength(100)]
    public string? S62 { get; set; }

    [Column("s63")]
    [StringLength(100)]
    public string? S63 { get; set; }

    [Column("s64")]
    [StringLength(100)]
    public string? S64 { get; set; }

    [Column("s65")]
    [StringLength(100)]
    public string? S65 { get; set; }

    [Column("s66")]
    [StringLength(100)]
    public string? S66 { get; set; }

    [Column("s67")]
    [StringLength(100)]
    public string? S67 { get; set; }

    [Column("s68")]
    [StringLength(100)]
    public string? S68 { get; set; }

    /// <summary>
    /// CofiOld has the same 16-character cap as Cofi, so a value copied between them fits either
    /// way.
    /// </summary>
    [StringLength(16)]
    public string? CofiOld { get; set; }

    public bool? O17 { get; set; }

    public bool? O18 { get; set; }

    [Column("s69")]
    [StringLength(100)]
    public string? S69 { get; set; }

    [Column("s70")]
    [StringLength(100)]
    public string? S70 { get; set; }

    [Column("s71")]
    [StringLength(100)]
    public string? S71 { get; set; }

    [StringLength(5)]
    public string? Cabb { get; set; }

    [StringLength(5)]
    public string? Abib { get; set; }

    /// <summary>
    /// S26 has no StringLength, so EF Core treats it as unbounded and maps it to nvarchar(max) when
    /// it builds the schema, unlike every other s column.
    /// </summary>
    [Column("s26")]
    public string? S26 { get; set; }

    /// <summary>
    /// A new property added after Nuco maps by its own name unless it is given a Column attribute,
    /// as the lowercase s, d and n columns are.
    /// </summary>
    [StringLength(15)]
    public string? Nuco { get; set; }
}
