// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("T_TabMalattiaGenN", Schema = "dbo")]
public partial class TTabMalattiaGenN
{
    /// <summary>
    /// Property Idpratica maps to column IDPratica. No attribute in this class marks a key, and no
    /// property is named Id or TTabMalattiaGenNId, so EF Core's conventions find none here. A key,
    /// or a keyless mapping, has to come from model configuration, or building the model fails.
    /// </summary>
    [Column("IDPratica")]
    public int Idpratica { get; set; }

    /// <summary>
    /// Non-nullable short: a new instance starts at 0. A NULL stored in this column makes
    /// materialising the row throw rather than yield 0.
    /// </summary>
    public short TipoEvento { get; set; }

    /// <summary>
    /// Like TipoEvento, never null in memory. A stored NULL cannot come back as a default value,
    /// and reading such a row fails instead.
    /// </summary>
    public int FineEvento { get; set; }

    /// <summary>
    /// Nd* and Tn* name, for the case field of the same name in Z_TabMalattia, where it goes: a
    /// payroll field code (positive), a monthly variable code (negative) or nowhere (0).
    /// </summary>
    [Column("ND01")]
    public double? Nd01 { get; set; }

    /// <summary>
    /// Each Nd code is held as a double, so a code such as 1205 reads back as 1205.0 and needs
    /// converting before use as an int. A cast truncates while Convert.ToInt32 rounds, so 2.6 gives
    /// 2 with a cast and 3 with Convert.
    /// </summary>
    [Column("ND02")]
    public double? Nd02 { get; set; }

    /// <summary>
    /// Null is a separate state next to positive, negative and 0. Reading with GetValueOrDefault()
    /// turns it into 0, which lands in the "nowhere" case.
    /// </summary>
    [Column("ND03")]
    public double? Nd03 { get; set; }

    /// <summary>
    /// The upper-case names in these Column attributes, ND01 to ND61 and TN01 to TN40, are the
    /// names SQL uses. Renaming a property keeps its column as long as the attribute stays.
    /// </summary>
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

    /// <summary>
    /// Nd60 closes the first run of 60 Nd properties. The series resumes with Nd61 only after the
    /// Tn block.
    /// </summary>
    [Column("ND60")]
    public double? Nd60 { get; set; }

    /// <summary>
    /// Tn codes are int? rather than double?, so code that walks both series by name, for instance
    /// by reflection, has to handle two property types. There are 40 Tn properties against 61 Nd
    /// ones.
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
    /// Nd61 follows Tn40 rather than Nd60, so the Nd run is not contiguous in declaration order.
    /// Code that gathers Nd fields by position up to Nd60 misses it, while matching on the Nd
    /// prefix does not.
    /// </summary>
    [Column("ND61")]
    public double? Nd61 { get; set; }
}
