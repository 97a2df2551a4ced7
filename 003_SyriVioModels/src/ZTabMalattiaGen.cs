// ZTabMalattiaGen: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Maps the table through EF Core with a two-part primary key declared at class level. The strings
/// must match the property names exactly, so renaming CodErogante or Idpratica without updating
/// this list makes model building fail. The order here sets the key order: CodErogante, then
/// Idpratica. A row is identified only by the pair, so (1, 5) and (2, 5) are distinct rows.
/// Attaching a second object with key (1, 5) to a context that already tracks one throws.
/// </summary>
[PrimaryKey("CodErogante", "Idpratica")]
[Table("Z_TabMalattiaGen")]
public class ZTabMalattiaGen
{

    /// <summary>
    /// First part of the composite key. EF Core does not set up value generation for a key made of
    /// several properties, so the value assigned here is what gets stored. A new instance starts at
    /// 0, so an assignment that is forgotten stores 0 as real key data.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Second key part. The property name differs from the column only by letter case: the Column
    /// attribute keeps the database name IDPratica, while the class-level key list must keep the
    /// property spelling Idpratica.
    /// </summary>
    [Key]
    [Column("IDPratica")]
    public int Idpratica { get; set; }

    /// <summary>
    /// Nullable and outside the key, and nothing in this mapping makes it required or unique. A
    /// lookup by this value can return zero, one or many rows.
    /// </summary>
    public int? CodDipendente { get; set; }

    /// <summary>
    /// The length limit is model metadata. EF Core uses it for the column size, and DataAnnotations
    /// validation checks it when it is run. SaveChanges itself does not reject a longer string, so
    /// a 17-character value reaches the database without EF objecting.
    /// </summary>
    [Column("CFis")]
    [StringLength(16)]
    public string? Cfis { get; set; }

    /// <summary>
    /// Free text of up to 25 characters here and 60 for CoNo. Only a maximum is declared, with no
    /// format, and a missing value comes back as null rather than an empty string.
    /// </summary>
    [StringLength(25)]
    public string? Qualifica { get; set; }

    [StringLength(60)]
    public string? CoNo { get; set; }

    /// <summary>
    /// Month and year are stored as text of at most 2 and 4 characters, not as numbers, so
    /// comparisons and ordering in queries go by characters. For example, "10" sorts before "9",
    /// and "3" does not match "03". Writers and filters must keep to one padding convention.
    /// </summary>
    [StringLength(2)]
    public string? Mese { get; set; }

    /// <summary>
    /// A four-digit year fills the field exactly, but shorter text is also accepted because only a
    /// maximum length is declared.
    /// </summary>
    [StringLength(4)]
    public string? Anno { get; set; }

    /// <summary>
    /// These three event fields are short?, which holds -32768 to 32767. An int from elsewhere
    /// needs an explicit cast, and in an unchecked context an out-of-range value wraps:
    /// (short)40000 gives -25536.
    /// </summary>
    public short? CodEvento { get; set; }

    public short? TipoEvento { get; set; }

    public short? FineEvento { get; set; }

    /// <summary>
    /// Nullable bool, so it has three states: null, true and false. A test such as FamCar == true
    /// treats null like false, while FamCar.Value throws when the value is null.
    /// </summary>
    public bool? FamCar { get; set; }

    /// <summary>
    /// DT01 to DT60 form a fixed block of sixty text columns of at most 10 characters each. EF Core
    /// does no parsing or format check, so whatever text is written comes back unchanged, and any
    /// interpretation is left to the calling code. Each slot is a separate property, so code that
    /// walks the block must name each one or go through reflection or EF metadata, and sixty is the
    /// hard upper bound.
    /// </summary>
    [Column("DT01")]
    [StringLength(10)]
    public string? Dt01 { get; set; }

    [Column("DT02")]
    [StringLength(10)]
    public string? Dt02 { get; set; }

    [Column("DT03")]
    [StringLength(10)]
    public string? Dt03 { get; set; }

    [Column("DT04")]
    [StringLength(10)]
    public string? Dt04 { get; set; }

    [Column("DT05")]
    [StringLength(10)]
    public string? Dt05 { get; set; }

    [Column("DT06")]
    [StringLength(10)]
    public string? Dt06 { get; set; }

    [Column("DT07")]
    [StringLength(10)]
    public string? Dt07 { get; set; }

    [Column("DT08")]
    [StringLength(10)]
    public string? Dt08 { get; set; }

    [Column("DT09")]
    [StringLength(10)]
    public string? Dt09 { get; set; }

    [Column("DT10")]
    [StringLength(10)]
    public string? Dt10 { get; set; }

    [Column("DT11")]
    [StringLength(10)]
    public string? Dt11 { get; set; }

    [Column("DT12")]
    [StringLength(10)]
    public string? Dt12 { get; set; }

    [Column("DT13")]
    [StringLength(10)]
    public string? Dt13 { get; set; }

    [Column("DT14")]
    [StringLength(10)]
    public string? Dt14 { get; set; }

    [Column("DT15")]
    [StringLength(10)]
    public string? Dt15 { get; set; }

    [Column("DT16")]
    [StringLength(10)]
    public string? Dt16 { get; set; }

    [Column("DT17")]
    [StringLength(10)]
    public string? Dt17 { get; set; }

    [Column("DT18")]
    [StringLength(10)]
    public string? Dt18 { get; set; }

    [Column("DT19")]
    [StringLength(10)]
    public string? Dt19 { get; set; }

    [Column("DT20")]
    [StringLength(10)]
    public string? Dt20 { get; set; }

    [Column("DT21")]
    [StringLength(10)]
    public string? Dt21 { get; set; }

    [Column("DT22")]
    [StringLength(10)]
    public string? Dt22 { get; set; }

    [Column("DT23")]
    [StringLength(10)]
    public string? Dt23 { get; set; }

    [Column("DT24")]
    [StringLength(10)]
    public string? Dt24 { get; set; }

    [Column("DT25")]
    [StringLength(10)]
    public string? Dt25 { get; set; }

    [Column("DT26")]
    [StringLength(10)]
    public string? Dt26 { get; set; }

    [Column("DT27")]
    [StringLength(10)]
    public string? Dt27 { get; set; }

    [Column("DT28")]
    [StringLength(10)]
    public string? Dt28 { get; set; }

    [Column("DT29")]
    [StringLength(10)]
    public string? Dt29 { get; set; }

    [Column("DT30")]
    [StringLength(10)]
    public string? Dt30 { get; set; }

    [Column("DT31")]
    [StringLength(10)]
    public string? Dt31 { get; set; }

    [Column("DT32")]
    [StringLength(10)]
    public string? Dt32 { get; set; }

    [Column("DT33")]
    [StringLength(10)]
    public string? Dt33 { get; set; }

    [Column("DT34")]
    [StringLength(10)]
    public string? Dt34 { get; set; }

    [Column("DT35")]
    [StringLength(10)]
    public string? Dt35 { get; set; }

    [Column("DT36")]
    [StringLength(10)]
    public string? Dt36 { get; set; }

    [Column("DT37")]
    [StringLength(10)]
    public string? Dt37 { get; set; }

    [Column("DT38")]
    [StringLength(10)]
    public string? Dt38 { get; set; }

    [Column("DT39")]
    [StringLength(10)]
    public string? Dt39 { get; set; }

    [Column("DT40")]
    [StringLength(10)]
    public string? Dt40 { get; set; }

    [Column("DT41")]
    [StringLength(10)]
    public string? Dt41 { get; set; }

    [Column("DT42")]
    [StringLength(10)]
    public string? Dt42 { get; set; }

    [Column("DT43")]
    [StringLength(10)]
    public string? Dt43 { get; set; }

    [Column("DT44")]
    [StringLength(10)]
    public string? Dt44 { get; set; }

    [Column("DT45")]
    [StringLength(10)]
    public string? Dt45 { get; set; }

    [Column("DT46")]
    [StringLength(10)]
    public string? Dt46 { get; set; }

    [Column("DT47")]
    [StringLength(10)]
    public string? Dt47 { get; set; }

    [Column("DT48")]
    [StringLength(10)]
    public string? Dt48 { get; set; }

    [Column("DT49")]
    [StringLength(10)]
    public string? Dt49 { get; set; }

    [Column("DT50")]
    [StringLength(10)]
    public string? Dt50 { get; set; }

    [Column("DT51")]
    [StringLength(10)]
    public string? Dt51 { get; set; }

    [Column("DT52")]
    [StringLength(10)]
    public string? Dt52 { get; set; }

    [Column("DT53")]
    [StringLength(10)]
    public string? Dt53 { get; set; }

    [Column("DT54")]
    [StringLength(10)]
    public string? Dt54 { get; set; }

    [Column("DT55")]
    [StringLength(10)]
    public string? Dt55 { get; set; }

    [Column("DT56")]
    [StringLength(10)]
    public string? Dt56 { get; set; }

    [Column("DT57")]
    [StringLength(10)]
    public string? Dt57 { get; set; }

    [Column("DT58")]
    [StringLength(10)]
    public string? Dt58 { get; set; }

    [Column("DT59")]
    [StringLength(10)]
    public string? Dt59 { get; set; }

    /// <summary>
    /// Last slot of the DT block. There is no Dt61, so a sixty-first value has no column on this
    /// entity.
    /// </summary>
    [Column("DT60")]
    [StringLength(10)]
    public string? Dt60 { get; set; }

    /// <summary>
    /// ND01 to ND60 are sixty nullable double values. Their numbering matches the DT block, but
    /// nothing in the mapping links a DT slot to the ND slot with the same number. A double keeps
    /// about 15 to 17 significant digits: 0.1 + 0.2 yields 0.30000000000000004, so equality tests
    /// on these values need a tolerance.
    /// </summary>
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

    /// <summary>
    /// TN01 to TN40 are forty nullable ints, fewer slots than the DT and ND blocks. An index that
    /// is valid there, such as 45, has no TN counterpart.
    /// </summary>
    [Column("TN01")]
    public int? Tn01 { get; set; }

    [Column("TN02")]
    public int? Tn02 { get; set; }

    [Column("TN03")]
    public int? Tn03 { get; set; }

    [Column("TN04")]
    public int? Tn04 { get; set; }

    [Column("TN05")]
    public int? Tn05 { get; set; }

    [Column("TN06")]
    public int? Tn06 { get; set; }

    [Column("TN07")]
    public int? Tn07 { get; set; }

    [Column("TN08")]
    public int? Tn08 { get; set; }

    [Column("TN09")]
    public int? Tn09 { get; set; }

    [Column("TN10")]
    public int? Tn10 { get; set; }

    [Column("TN11")]
    public int? Tn11 { get; set; }

    [Column("TN12")]
    public int? Tn12 { get; set; }

    [Column("TN13")]
    public int? Tn13 { get; set; }

    [Column("TN14")]
    public int? Tn14 { get; set; }

    [Column("TN15")]
    public int? Tn15 { get; set; }

    [Column("TN16")]
    public int? Tn16 { get; set; }

    [Column("TN17")]
    public int? Tn17 { get; set; }

    [Column("TN18")]
    public int? Tn18 { get; set; }

    [Column("TN19")]
    public int? Tn19 { get; set; }

    [Column("TN20")]
    public int? Tn20 { get; set; }

    [Column("TN21")]
    public int? Tn21 { get; set; }

    [Column("TN22")]
    public int? Tn22 { get; set; }

    [Column("TN23")]
    public int? Tn23 { get; set; }

    [Column("TN24")]
    public int? Tn24 { get; set; }

    [Column("TN25")]
    public int? Tn25 { get; set; }

    [Column("TN26")]
    public int? Tn26 { get; set; }

    [Column("TN27")]
    public int? Tn27 { get; set; }

    [Column("TN28")]
    public int? Tn28 { get; set; }

    [Column("TN29")]
    public int? Tn29 { get; set; }

    [Column("TN30")]
    public int? Tn30 { get; set; }

    [Column("TN31")]
    public int? Tn31 { get; set; }

    [Column("TN32")]
    public int? Tn32 { get; set; }

    [Column("TN33")]
    public int? Tn33 { get; set; }

    [Column("TN34")]
    public int? Tn34 { get; set; }

    [Column("TN35")]
    public int? Tn35 { get; set; }

    [Column("TN36")]
    public int? Tn36 { get; set; }

    [Column("TN37")]
    public int? Tn37 { get; set; }

    [Column("TN38")]
    public int? Tn38 { get; set; }

    [Column("TN39")]
    public int? Tn39 { get; set; }

    [Column("TN40")]
    public int? Tn40 { get; set; }

    /// <summary>
    /// TX01 to TX20 are twenty text slots of up to 25 characters. The same length rule applies as
    /// for the other string columns: EF does not enforce it on save.
    /// </summary>
    [Column("TX01")]
    [StringLength(25)]
    public string? Tx01 { get; set; }

    [Column("TX02")]
    [StringLength(25)]
    public string? Tx02 { get; set; }

    [Column("TX03")]
    [StringLength(25)]
    public string? Tx03 { get; set; }

    [Column("TX04")]
    [StringLength(25)]
    public string? Tx04 { get; set; }

    [Column("TX05")]
    [StringLength(25)]
    public string? Tx05 { get; set; }

    [Column("TX06")]
    [StringLength(25)]
    public string? Tx06 { get; set; }

    [Column("TX07")]
    [StringLength(25)]
    public string? Tx07 { get; set; }

    [Column("TX08")]
    [StringLength(25)]
    public string? Tx08 { get; set; }

    [Column("TX09")]
    [StringLength(25)]
    public string? Tx09 { get; set; }

    [Column("TX10")]
    [StringLength(25)]
    public string? Tx10 { get; set; }

    [Column("TX11")]
    [StringLength(25)]
    public string? Tx11 { get; set; }

    [Column("TX12")]
    [StringLength(25)]
    public string? Tx12 { get; set; }

    [Column("TX13")]
    [StringLength(25)]
    public string? Tx13 { get; set; }

    [Column("TX14")]
    [StringLength(25)]
    public string? Tx14 { get; set; }

    [Column("TX15")]
    [StringLength(25)]
    public string? Tx15 { get; set; }

    [Column("TX16")]
    [StringLength(25)]
    public string? Tx16 { get; set; }

    [Column("TX17")]
    [StringLength(25)]
    public string? Tx17 { get; set; }

    [Column("TX18")]
    [StringLength(25)]
    public string? Tx18 { get; set; }

    [Column("TX19")]
    [StringLength(25)]
    public string? Tx19 { get; set; }

    [Column("TX20")]
    [StringLength(25)]
    public string? Tx20 { get; set; }

    /// <summary>
    /// AL01 to AL20 are single-precision floats, which keep about 7 significant digits. 0.1f
    /// widened to double reads 0.100000001490116, and 16777217 is stored as 16777216, since 2^24 is
    /// the last point where every integer fits exactly.
    /// </summary>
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

    [Column("AL16")]
    public float? Al16 { get; set; }

    [Column("AL17")]
    public float? Al17 { get; set; }

    [Column("AL18")]
    public float? Al18 { get; set; }

    [Column("AL19")]
    public float? Al19 { get; set; }

    /// <summary>
    /// Last mapped property. The class declares no navigation property, so loading a row brings
    /// back only these columns.
    /// </summary>
    [Column("AL20")]
    public float? Al20 { get; set; }
}
