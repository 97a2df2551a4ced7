// GAnaErog: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Maps the G_AnaErog table, one row per CodErogante. The Table attribute names no schema, so EF
/// Core places the table in the model's default schema, unlike the EvmeLin entities, which name dbo
/// explicitly. The class is not partial, so any extra members have to be added to this declaration
/// itself.
/// </summary>
[PrimaryKey(nameof(CodErogante))]
[Table("G_AnaErog")]
public class GAnaErog
{
    /// <summary>
    /// The key is declared twice, here with Key and above with PrimaryKey, so both must keep naming
    /// this property. As a short it covers -32768 to 32767. G_AnaErog2 is keyed by a short
    /// CodErogante too, so the same value looks up the matching row in both tables. A context
    /// tracks one instance per key, so attaching a second object with a CodErogante already tracked
    /// throws.
    /// </summary>
    [Key]
    public short CodErogante { get; set; }

    /// <summary>
    /// StringLength sets the model's maximum length for the column. EF Core does not check it on
    /// SaveChanges, so an overlong value is left to the database, or to DataAnnotations validation
    /// if it is run explicitly. The same holds for every StringLength in this class.
    /// </summary>
    [StringLength(20)]
    public string? UtBl { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    [StringLength(100)]
    public string? Rags { get; set; }

    [StringLength(20)]
    public string? Debr { get; set; }

    [StringLength(30)]
    public string? Ragn { get; set; }

    [StringLength(30)]
    public string? Reno { get; set; }

    [StringLength(1)]
    public string? Sess { get; set; }

    [StringLength(10)]
    public string? Dnas { get; set; }

    [StringLength(40)]
    public string? Cona { get; set; }

    [StringLength(2)]
    public string? Prna { get; set; }

    [StringLength(20)]
    public string? Ntel { get; set; }

    [StringLength(20)]
    public string? Nfax { get; set; }

    [StringLength(50)]
    public string? Emai { get; set; }

    [StringLength(40)]
    public string? Indi { get; set; }

    [StringLength(5)]
    public string? Coap { get; set; }

    [StringLength(40)]
    public string? Comu { get; set; }

    [StringLength(2)]
    public string? Prov { get; set; }

    [StringLength(40)]
    public string? Indl { get; set; }

    [StringLength(5)]
    public string? Capl { get; set; }

    [StringLength(40)]
    public string? Coml { get; set; }

    [StringLength(2)]
    public string? Prol { get; set; }

    [StringLength(40)]
    public string? Indf { get; set; }

    [StringLength(5)]
    public string? Capf { get; set; }

    [StringLength(40)]
    public string? Comf { get; set; }

    [StringLength(2)]
    public string? Prof { get; set; }

    [StringLength(16)]
    public string? Cofr { get; set; }

    [StringLength(2)]
    public string? Cclr { get; set; }

    [StringLength(30)]
    public string? Colr { get; set; }

    [StringLength(30)]
    public string? Nolr { get; set; }

    [StringLength(1)]
    public string? Selr { get; set; }

    [StringLength(10)]
    public string? Dnlr { get; set; }

    [StringLength(40)]
    public string? Cnlr { get; set; }

    [StringLength(2)]
    public string? Pnlr { get; set; }

    [StringLength(40)]
    public string? Inlr { get; set; }

    [StringLength(40)]
    public string? Crlr { get; set; }

    [StringLength(5)]
    public string? Cplr { get; set; }

    [StringLength(2)]
    public string? Prlr { get; set; }

    [StringLength(20)]
    public string? Telr { get; set; }

    [StringLength(10)]
    public string? Nagi { get; set; }

    [StringLength(50)]
    public string? Tiat { get; set; }

    [StringLength(13)]
    public string? Main { get; set; }

    [StringLength(5)]
    public string? Csc1 { get; set; }

    [StringLength(16)]
    public string? Coau { get; set; }

    /// <summary>
    /// A bool? maps to a nullable bit, which has three states: null, false and true. A test such as
    /// Dmqi == true treats null as false. Every bool? column below behaves the same way.
    /// </summary>
    public bool? Dmqi { get; set; }

    [StringLength(30)]
    public string? Sein { get; set; }

    [StringLength(4)]
    public string? Csap { get; set; }

    [StringLength(10)]
    public string? Cois { get; set; }

    public bool? Stdm { get; set; }

    [StringLength(50)]
    public string? Fila { get; set; }

    [StringLength(7)]
    public string? Csin { get; set; }

    [StringLength(15)]
    public string? Mail { get; set; }

    [StringLength(50)]
    public string? Piva { get; set; }

    [StringLength(10)]
    public string? Dces { get; set; }

    public bool? Rara { get; set; }

    [StringLength(1)]
    public string? Rcts { get; set; }

    public bool? Scoi { get; set; }

    [StringLength(255)]
    public string? Boll { get; set; }

    /// <summary>
    /// A double? maps to SQL Server float, a binary floating-point type. A value such as 0.1 is not
    /// stored exactly, so comparing Ct15 or any other double column with == can fail after
    /// arithmetic.
    /// </summary>
    public double? Ct15 { get; set; }

    public double? Crim { get; set; }

    public bool? Inas { get; set; }

    public double? Iacc { get; set; }

    public double? Iacp { get; set; }

    [StringLength(15)]
    public string? Maen { get; set; }

    [StringLength(3)]
    public string? Caim { get; set; }

    [StringLength(10)]
    public string? Foso { get; set; }

    [StringLength(5)]
    public string? Csen { get; set; }

    /// <summary>
    /// Nudi and CDP1 through CDP14 are smallint. Values outside -32768 to 32767 cannot be held in
    /// the short property.
    /// </summary>
    public short? Nudi { get; set; }

    /// <summary>
    /// The Column attribute fixes the database name CDP1 while the property is called Cdp1. The
    /// property can be renamed without breaking the mapping only while the attribute stays in
    /// place.
    /// </summary>
    [Column("CDP1")]
    public short? Cdp1 { get; set; }

    [Column("CDP2")]
    public short? Cdp2 { get; set; }

    [Column("CDP3")]
    public short? Cdp3 { get; set; }

    [Column("CDP4")]
    public short? Cdp4 { get; set; }

    [Column("CDP5")]
    public short? Cdp5 { get; set; }

    [Column("CDP6")]
    public short? Cdp6 { get; set; }

    [Column("CDP7")]
    public short? Cdp7 { get; set; }

    [Column("CDP8")]
    public short? Cdp8 { get; set; }

    [Column("CDP9")]
    public short? Cdp9 { get; set; }

    [Column("CDP10")]
    public short? Cdp10 { get; set; }

    [Column("CDP11")]
    public short? Cdp11 { get; set; }

    [Column("CDP12")]
    public short? Cdp12 { get; set; }

    [Column("CDP13")]
    public short? Cdp13 { get; set; }

    [Column("CDP14")]
    public short? Cdp14 { get; set; }

    /// <summary>
    /// From CDP15 to CDP17 the series switches to strings of up to 50 characters, and CDP18 further
    /// down is a short again. Code that loops over the CDP columns therefore cannot treat them as a
    /// single type.
    /// </summary>
    [Column("CDP15")]
    [StringLength(50)]
    public string? Cdp15 { get; set; }

    [Column("CDP16")]
    [StringLength(50)]
    public string? Cdp16 { get; set; }

    [Column("CDP17")]
    [StringLength(50)]
    public string? Cdp17 { get; set; }

    [StringLength(60)]
    public string? Fiel { get; set; }

    [StringLength(16)]
    public string? Cfsi { get; set; }

    [StringLength(10)]
    public string? Vasl { get; set; }

    [StringLength(10)]
    public string? Atti { get; set; }

    [StringLength(1)]
    public string? Stat { get; set; }

    [StringLength(2)]
    public string? Cong { get; set; }

    [StringLength(1)]
    public string? Situ { get; set; }

    public double? Crut { get; set; }

    public double? Imcr { get; set; }

    [StringLength(23)]
    public string? Expr { get; set; }

    /// <summary>
    /// M7701 and M7702 are 32-bit nullable ints, wider than the smallint columns around them.
    /// </summary>
    public int? M7701 { get; set; }

    public int? M7702 { get; set; }

    [StringLength(16)]
    public string? Cfit { get; set; }

    [StringLength(10)]
    public string? Niac { get; set; }

    [StringLength(11)]
    public string? Nupr { get; set; }

    [StringLength(10)]
    public string? Dapr { get; set; }

    [StringLength(1)]
    public string? Atqc { get; set; }

    [StringLength(16)]
    public string? Cfir { get; set; }

    [StringLength(5)]
    public string? Chac { get; set; }

    [StringLength(255)]
    public string? Chpe { get; set; }

    /// <summary>
    /// Fpda, Fpal, Rida, Rial and Nout are nullable ints. Null means no value is stored, which is
    /// not the same as zero: C# lifted arithmetic such as Fpal - Fpda gives null whenever either
    /// operand is null.
    /// </summary>
    public int? Fpda { get; set; }

    public int? Fpal { get; set; }

    public int? Rida { get; set; }

    public int? Rial { get; set; }

    public int? Nout { get; set; }

    public bool? Flse { get; set; }

    public bool? Euro { get; set; }

    [StringLength(10)]
    public string? Inpd { get; set; }

    /// <summary>
    /// The s columns are named in lower case in the database, and the attribute supplies that exact
    /// name; without it EF Core would use the property name S01. Their limits vary by group: 50 for
    /// s01 to s04, 30 for s05 to s10, 16 for s11 to s15, then 10, 15 and 5. One column's limit
    /// therefore says nothing about its neighbours'.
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
    [StringLength(10)]
    public string? S16 { get; set; }

    [Column("s17")]
    [StringLength(10)]
    public string? S17 { get; set; }

    [Column("s18")]
    [StringLength(10)]
    public string? S18 { get; set; }

    [Column("s19")]
    [StringLength(15)]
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
    /// Columns s26 to s30 each hold at most one character, and s31 and s32 return to five.
    /// </summary>
    [Column("s26")]
    [StringLength(1)]
    public string? S26 { get; set; }

    [Column("s27")]
    [StringLength(1)]
    public string? S27 { get; set; }

    [Column("s28")]
    [StringLength(1)]
    public string? S28 { get; set; }

    [Column("s29")]
    [StringLength(1)]
    public string? S29 { get; set; }

    [Column("s30")]
    [StringLength(1)]
    public string? S30 { get; set; }

    [Column("s31")]
    [StringLength(5)]
    public string? S31 { get; set; }

    [Column("s32")]
    [StringLength(5)]
    public string? S32 { get; set; }

    [Column("s33")]
    [StringLength(50)]
    public string? S33 { get; set; }

    [Column("s34")]
    [StringLength(50)]
    public string? S34 { get; set; }

    [Column("s35")]
    [StringLength(50)]
    public string? S35 { get; set; }

    [Column("s36")]
    [StringLength(50)]
    public string? S36 { get; set; }

    [Column("s37")]
    [StringLength(50)]
    public string? S37 { get; set; }

    [Column("s38")]
    [StringLength(50)]
    public string? S38 { get; set; }

    [Column("s39")]
    [StringLength(50)]
    public string? S39 { get; set; }

    [Column("s40")]
    [StringLength(50)]
    public string? S40 { get; set; }

    [Column("s41")]
    [StringLength(50)]
    public string? S41 { get; set; }

    [Column("s42")]
    [StringLength(50)]
    public string? S42 { get; set; }

    [Column("s43")]
    [StringLength(50)]
    public string? S43 { get; set; }

    [Column("s44")]
    [StringLength(50)]
    public string? S44 { get; set; }

    [Column("s45")]
    [StringLength(50)]
    public string? S45 { get; set; }

    [Column("s46")]
    [StringLength(50)]
    public string? S46 { get; set; }

    [Column("s47")]
    [StringLength(50)]
    public string? S47 { get; set; }

    [Column("s48")]
    [StringLength(50)]
    public string? S48 { get; set; }

    [Column("s49")]
    [StringLength(50)]
    public string? S49 { get; set; }

    [Column("s50")]
    [StringLength(50)]
    public string? S50 { get; set; }

    [Column("s51")]
    [StringLength(50)]
    public string? S51 { get; set; }

    [Column("s52")]
    [StringLength(50)]
    public string? S52 { get; set; }

    [Column("s53")]
    [StringLength(50)]
    public string? S53 { get; set; }

    [Column("s54")]
    [StringLength(50)]
    public string? S54 { get; set; }

    [Column("s55")]
    [StringLength(50)]
    public string? S55 { get; set; }

    [Column("s56")]
    [StringLength(50)]
    public string? S56 { get; set; }

    [Column("s57")]
    [StringLength(50)]
    public string? S57 { get; set; }

    [Column("s58")]
    [StringLength(50)]
    public string? S58 { get; set; }

    /// <summary>
    /// Columns d01 to d10 are smalldatetime. SQL Server keeps these to the minute and over a
    /// narrower range than DateTime. A time of 10:15:45 comes back as 10:16, and a DateTime outside
    /// the smalldatetime range fails when it is saved.
    /// </summary>
    [Column("d01", TypeName = "smalldatetime")]
    public DateTime? D01 { get; set; }

    [Column("d02", TypeName = "smalldatetime")]
    public DateTime? D02 { get; set; }

    [Column("d03", TypeName = "smalldatetime")]
    public DateTime? D03 { get; set; }

    [Column("d04", TypeName = "smalldatetime")]
    public DateTime? D04 { get; set; }

    [Column("d05", TypeName = "smalldatetime")]
    public DateTime? D05 { get; set; }

    [Column("d06", TypeName = "smalldatetime")]
    public DateTime? D06 { get; set; }

    [Column("d07", TypeName = "smalldatetime")]
    public DateTime? D07 { get; set; }

    [Column("d08", TypeName = "smalldatetime")]
    public DateTime? D08 { get; set; }

    [Column("d09", TypeName = "smalldatetime")]
    public DateTime? D09 { get; set; }

    [Column("d10", TypeName = "smalldatetime")]
    public DateTime? D10 { get; set; }

    /// <summary>
    /// Columns n01 to n20 are float, like Ct15. The series continues with n21, which is declared
    /// much further down, after Sfsr.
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

    /// <summary>
    /// O1 to O15 are nullable bits declared in several groups: O1 to O10 here, O11 after Logo, O12
    /// and O13 after Emai1, and O14 and O15 at the end. O11 here is bool? while AGlobSetup.O11 is
    /// int?, so values cannot be copied between the two without a conversion.
    /// </summary>
    public bool? O1 { get; set; }

    public bool? O2 { get; set; }

    public bool? O3 { get; set; }

    public bool? O4 { get; set; }

    public bool? O5 { get; set; }

    public bool? O6 { get; set; }

    public bool? O7 { get; set; }

    public bool? O8 { get; set; }

    public bool? O9 { get; set; }

    public bool? O10 { get; set; }

    [StringLength(255)]
    public string? Boll1 { get; set; }

    /// <summary>
    /// P01 to P10 each allow up to 255 characters, the same limit as Boll and Boll1.
    /// </summary>
    [StringLength(255)]
    public string? P01 { get; set; }

    [StringLength(255)]
    public string? P02 { get; set; }

    [StringLength(255)]
    public string? P03 { get; set; }

    [StringLength(255)]
    public string? P04 { get; set; }

    [StringLength(255)]
    public string? P05 { get; set; }

    [StringLength(255)]
    public string? P06 { get; set; }

    [StringLength(255)]
    public string? P07 { get; set; }

    [StringLength(255)]
    public string? P08 { get; set; }

    [StringLength(255)]
    public string? P09 { get; set; }

    [StringLength(255)]
    public string? P10 { get; set; }

    /// <summary>
    /// Cods is a ten-character string. It sits among the columns that are not in the s, d, n or O
    /// series, so it has no numbered neighbour to share its limit with.
    /// </summary>
    [StringLength(10)]
    public string? Cods { get; set; }

    /// <summary>
    /// Atfr is a float with the same precision caveats as Ct15.
    /// </summary>
    public double? Atfr { get; set; }

    public bool? Rieu { get; set; }

    public bool? Tidi { get; set; }

    public bool? Fipc { get; set; }

    public bool? Fidi { get; set; }

    public bool? Itdc { get; set; }

    public bool? Itds { get; set; }

    public bool? Rqtc { get; set; }

    [StringLength(50)]
    public string? Vadf { get; set; }

    /// <summary>
    /// The s series resumes here with s59 to s65, and s66 and s67 come further down. G_AnaErog2
    /// continues it from s68 to s74, so the s columns are split across the two tables.
    /// </summary>
    [Column("s59")]
    [StringLength(50)]
    public string? S59 { get; set; }

    [Column("s60")]
    [StringLength(50)]
    public string? S60 { get; set; }

    [Column("s61")]
    [StringLength(50)]
    public string? S61 { get; set; }

    [Column("s62")]
    [StringLength(50)]
    public string? S62 { get; set; }

    [Column("s63")]
    [StringLength(50)]
    public string? S63 { get; set; }

    [Column("s64")]
    [StringLength(50)]
    public string? S64 { get; set; }

    [Column("s65")]
    [StringLength(50)]
    public string? S65 { get; set; }

    /// <summary>
    /// Logo maps the image column to a byte array that is loaded along with the rest of the entity.
    /// Every query that materialises whole GAnaErog rows brings the image along, so a query that
    /// needs only a few columns should project them with Select.
    /// </summary>
    [Column(TypeName = "image")]
    public byte[]? Logo { get; set; }

    public bool? O11 { get; set; }

    /// <summary>
    /// The attribute fixes the lower-case column name sfsr. The property is a nullable int, unlike
    /// the short CDP columns.
    /// </summary>
    [Column("sfsr")]
    public int? Sfsr { get; set; }

    [Column("n21")]
    public double? N21 { get; set; }

    /// <summary>
    /// The database names PEC and emai1 differ in casing from their properties, and the Column
    /// attributes are what hold the mapping to those exact names.
    /// </summary>
    [Column("PEC")]
    [StringLength(50)]
    public string? Pec { get; set; }

    [Column("emai1")]
    [StringLength(50)]
    public string? Emai1 { get; set; }

    public bool? O12 { get; set; }

    public bool? O13 { get; set; }

    /// <summary>
    /// The attribute maps the database column SCEspanso to the property Scespanso, whose casing is
    /// different.
    /// </summary>
    [Column("SCEspanso")]
    public bool? Scespanso { get; set; }

    [Column("s66")]
    [StringLength(50)]
    public string? S66 { get; set; }

    /// <summary>
    /// CDP18 goes back to a short after the three string CDP columns above, so its range is -32768
    /// to 32767, like CDP1 to CDP14.
    /// </summary>
    [Column("CDP18")]
    public short? Cdp18 { get; set; }

    [Column("s67")]
    [StringLength(50)]
    public string? S67 { get; set; }

    /// <summary>
    /// O14 and O15 are the last mapped columns. EF Core reads and writes only the properties
    /// declared in this class, so a column added to the table stays out of reach until a property
    /// for it is added here.
    /// </summary>
    public bool? O14 { get; set; }

    public bool? O15 { get; set; }
}
