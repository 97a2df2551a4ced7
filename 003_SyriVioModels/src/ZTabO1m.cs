// ZTabO1m: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// The two key parts are named as strings in PrimaryKey, so renaming CodErogante or Nuri without
/// updating these strings breaks the EF Core model when it is built. Table maps the class to
/// Z_TabO1M, whose last letter is upper case, unlike the class name.
/// </summary>
[PrimaryKey("CodErogante", "Nuri")]
[Table("Z_TabO1M")]
public class ZTabO1m
{

    /// <summary>
    /// CodErogante is a non-nullable int, so a new entity that never sets it carries 0 and is keyed
    /// under 0 together with its Nuri value.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Nuri is an int here, while ZTabOrdEla declares its Nuri as short. A value above 32767 fits
    /// in this table but not in that one.
    /// </summary>
    [Key]
    public int Nuri { get; set; }

    /// <summary>
    /// CodDipendente sits outside the key and is nullable. The model declares no uniqueness for it,
    /// so several rows under one CodErogante may share a value or leave it null.
    /// </summary>
    public int? CodDipendente { get; set; }

    /// <summary>
    /// The Column attributes map each property to its upper-case DPnnn column. Renaming a property
    /// does not change the column, but changing the attribute text does.
    /// </summary>
    [Column("DP009")]
    [StringLength(2)]
    public string? Dp009 { get; set; }

    /// <summary>
    /// StringLength passes null, so the attribute only limits non-null values, here to four
    /// characters.
    /// </summary>
    [Column("DP016")]
    [StringLength(4)]
    public string? Dp016 { get; set; }

    /// <summary>
    /// Dp017 holds at most one character, and null is accepted as well as any single character.
    /// </summary>
    [Column("DP017")]
    [StringLength(1)]
    public string? Dp017 { get; set; }

    /// <summary>
    /// Dp051 has the same four-character width as Dp016.
    /// </summary>
    [Column("DP051")]
    [StringLength(4)]
    public string? Dp051 { get; set; }

    /// <summary>
    /// This is the only non-nullable report figure. A missing value is stored as false, so false
    /// cannot be told apart from "not supplied".
    /// </summary>
    [Column("DP052")]
    public bool Dp052 { get; set; }

    /// <summary>
    /// The 10-character text fields from DP121 to DP276 are capped by StringLength. Longer values
    /// are rejected by annotation validation or by the database column width.
    /// </summary>
    [Column("DP121")]
    [StringLength(10)]
    public string? Dp121 { get; set; }

    /// <summary>
    /// The DP numbers jump from 121 to 134, and property names follow the column numbers, not a
    /// running count.
    /// </summary>
    [Column("DP134")]
    [StringLength(10)]
    public string? Dp134 { get; set; }

    [Column("DP149")]
    [StringLength(10)]
    public string? Dp149 { get; set; }

    [Column("DP152")]
    [StringLength(10)]
    public string? Dp152 { get; set; }

    [Column("DP156")]
    [StringLength(10)]
    public string? Dp156 { get; set; }

    [Column("DP160")]
    [StringLength(10)]
    public string? Dp160 { get; set; }

    [Column("DP161")]
    [StringLength(10)]
    public string? Dp161 { get; set; }

    /// <summary>
    /// DP160 to DP163 are consecutive, unlike the scattered numbers before them.
    /// </summary>
    [Column("DP162")]
    [StringLength(10)]
    public string? Dp162 { get; set; }

    [Column("DP163")]
    [StringLength(10)]
    public string? Dp163 { get; set; }

    /// <summary>
    /// DP268 to DP276 form a run of nine fields, counted as 276 − 268 + 1.
    /// </summary>
    [Column("DP268")]
    [StringLength(10)]
    public string? Dp268 { get; set; }

    [Column("DP269")]
    [StringLength(10)]
    public string? Dp269 { get; set; }

    [Column("DP270")]
    [StringLength(10)]
    public string? Dp270 { get; set; }

    [Column("DP271")]
    [StringLength(10)]
    public string? Dp271 { get; set; }

    [Column("DP272")]
    [StringLength(10)]
    public string? Dp272 { get; set; }

    [Column("DP273")]
    [StringLength(10)]
    public string? Dp273 { get; set; }

    [Column("DP274")]
    [StringLength(10)]
    public string? Dp274 { get; set; }

    [Column("DP275")]
    [StringLength(10)]
    public string? Dp275 { get; set; }

    /// <summary>
    /// Dp276 is the last text field, and the numeric figures start after it.
    /// </summary>
    [Column("DP276")]
    [StringLength(10)]
    public string? Dp276 { get; set; }

    /// <summary>
    /// The numeric figures from here on are nullable doubles. Null means no value was reported and
    /// stays distinct from zero, so sums over them must handle null explicitly.
    /// </summary>
    [Column("DP468")]
    public double? Dp468 { get; set; }

    /// <summary>
    /// DP1002 to DP1099 form one contiguous run of 98 nullable doubles. Adding a figure means
    /// adding both a property and its Column mapping, keeping the name in step with the DP number.
    /// </summary>
    [Column("DP1002")]
    public double? Dp1002 { get; set; }

    /// <summary>
    /// In C#, lifted arithmetic on nullable doubles yields null if either side is null. For
    /// example, Dp1002 + Dp1003 with 5.0 and null gives null, while GetValueOrDefault() treats the
    /// missing side as 0 and gives 5.0.
    /// </summary>
    [Column("DP1003")]
    public double? Dp1003 { get; set; }

    [Column("DP1004")]
    public double? Dp1004 { get; set; }

    [Column("DP1005")]
    public double? Dp1005 { get; set; }

    [Column("DP1006")]
    public double? Dp1006 { get; set; }

    [Column("DP1007")]
    public double? Dp1007 { get; set; }

    [Column("DP1008")]
    public double? Dp1008 { get; set; }

    [Column("DP1009")]
    public double? Dp1009 { get; set; }

    [Column("DP1010")]
    public double? Dp1010 { get; set; }

    [Column("DP1011")]
    public double? Dp1011 { get; set; }

    [Column("DP1012")]
    public double? Dp1012 { get; set; }

    [Column("DP1013")]
    public double? Dp1013 { get; set; }

    [Column("DP1014")]
    public double? Dp1014 { get; set; }

    [Column("DP1015")]
    public double? Dp1015 { get; set; }

    [Column("DP1016")]
    public double? Dp1016 { get; set; }

    [Column("DP1017")]
    public double? Dp1017 { get; set; }

    [Column("DP1018")]
    public double? Dp1018 { get; set; }

    [Column("DP1019")]
    public double? Dp1019 { get; set; }

    /// <summary>
    /// A double keeps about 15 to 17 significant digits, far more than the float Minimo in
    /// ZTabMansioni, so amounts copied between them can lose precision.
    /// </summary>
    [Column("DP1020")]
    public double? Dp1020 { get; set; }

    [Column("DP1021")]
    public double? Dp1021 { get; set; }

    [Column("DP1022")]
    public double? Dp1022 { get; set; }

    [Column("DP1023")]
    public double? Dp1023 { get; set; }

    [Column("DP1024")]
    public double? Dp1024 { get; set; }

    [Column("DP1025")]
    public double? Dp1025 { get; set; }

    [Column("DP1026")]
    public double? Dp1026 { get; set; }

    [Column("DP1027")]
    public double? Dp1027 { get; set; }

    [Column("DP1028")]
    public double? Dp1028 { get; set; }

    [Column("DP1029")]
    public double? Dp1029 { get; set; }

    [Column("DP1030")]
    public double? Dp1030 { get; set; }

    [Column("DP1031")]
    public double? Dp1031 { get; set; }

    [Column("DP1032")]
    public double? Dp1032 { get; set; }

    [Column("DP1033")]
    public double? Dp1033 { get; set; }

    [Column("DP1034")]
    public double? Dp1034 { get; set; }

    [Column("DP1035")]
    public double? Dp1035 { get; set; }

    [Column("DP1036")]
    public double? Dp1036 { get; set; }

    [Column("DP1037")]
    public double? Dp1037 { get; set; }

    [Column("DP1038")]
    public double? Dp1038 { get; set; }

    [Column("DP1039")]
    public double? Dp1039 { get; set; }

    /// <summary>
    /// Comparisons on nullable doubles also lift. Dp1040 &gt; 0 is false when Dp1040 is null, so a
    /// filter on a positive value silently drops rows where the figure is missing.
    /// </summary>
    [Column("DP1040")]
    public double? Dp1040 { get; set; }

    [Column("DP1041")]
    public double? Dp1041 { get; set; }

    [Column("DP1042")]
    public double? Dp1042 { get; set; }

    [Column("DP1043")]
    public double? Dp1043 { get; set; }

    [Column("DP1044")]
    public double? Dp1044 { get; set; }

    [Column("DP1045")]
    public double? Dp1045 { get; set; }

    [Column("DP1046")]
    public double? Dp1046 { get; set; }

    [Column("DP1047")]
    public double? Dp1047 { get; set; }

    [Column("DP1048")]
    public double? Dp1048 { get; set; }

    [Column("DP1049")]
    public double? Dp1049 { get; set; }

    [Column("DP1050")]
    public double? Dp1050 { get; set; }

    [Column("DP1051")]
    public double? Dp1051 { get; set; }

    [Column("DP1052")]
    public double? Dp1052 { get; set; }

    [Column("DP1053")]
    public double? Dp1053 { get; set; }

    [Column("DP1054")]
    public double? Dp1054 { get; set; }

    [Column("DP1055")]
    public double? Dp1055 { get; set; }

    [Column("DP1056")]
    public double? Dp1056 { get; set; }

    [Column("DP1057")]
    public double? Dp1057 { get; set; }

    [Column("DP1058")]
    public double? Dp1058 { get; set; }

    [Column("DP1059")]
    public double? Dp1059 { get; set; }

    /// <summary>
    /// Every property in this run is settable and independent, and the model declares no relation
    /// or total linking one figure to another.
    /// </summary>
    [Column("DP1060")]
    public double? Dp1060 { get; set; }

    [Column("DP1061")]
    public double? Dp1061 { get; set; }

    [Column("DP1062")]
    public double? Dp1062 { get; set; }

    [Column("DP1063")]
    public double? Dp1063 { get; set; }

    [Column("DP1064")]
    public double? Dp1064 { get; set; }

    [Column("DP1065")]
    public double? Dp1065 { get; set; }

    [Column("DP1066")]
    public double? Dp1066 { get; set; }

    [Column("DP1067")]
    public double? Dp1067 { get; set; }

    [Column("DP1068")]
    public double? Dp1068 { get; set; }

    [Column("DP1069")]
    public double? Dp1069 { get; set; }

    [Column("DP1070")]
    public double? Dp1070 { get; set; }

    [Column("DP1071")]
    public double? Dp1071 { get; set; }

    [Column("DP1072")]
    public double? Dp1072 { get; set; }

    [Column("DP1073")]
    public double? Dp1073 { get; set; }

    /// <summary>
    /// Because each figure has its own column, code that loops over them must use reflection or
    /// list the properties explicitly. Naming a column DP followed by the number only matches while
    /// property and column names stay in step.
    /// </summary>
    [Column("DP1074")]
    public double? Dp1074 { get; set; }

    [Column("DP1075")]
    public double? Dp1075 { get; set; }

    [Column("DP1076")]
    public double? Dp1076 { get; set; }

    [Column("DP1077")]
    public double? Dp1077 { get; set; }

    [Column("DP1078")]
    public double? Dp1078 { get; set; }

    [Column("DP1079")]
    public double? Dp1079 { get; set; }

    [Column("DP1080")]
    public double? Dp1080 { get; set; }

    [Column("DP1081")]
    public double? Dp1081 { get; set; }

    [Column("DP1082")]
    public double? Dp1082 { get; set; }

    [Column("DP1083")]
    public double? Dp1083 { get; set; }

    [Column("DP1084")]
    public double? Dp1084 { get; set; }

    [Column("DP1085")]
    public double? Dp1085 { get; set; }

    [Column("DP1086")]
    public double? Dp1086 { get; set; }

    /// <summary>
    /// A null here and a stored 0.0 are different values, and both pass any annotation validation,
    /// since none is declared on these properties.
    /// </summary>
    [Column("DP1087")]
    public double? Dp1087 { get; set; }

    [Column("DP1088")]
    public double? Dp1088 { get; set; }

    [Column("DP1089")]
    public double? Dp1089 { get; set; }

    [Column("DP1090")]
    public double? Dp1090 { get; set; }

    [Column("DP1091")]
    public double? Dp1091 { get; set; }

    [Column("DP1092")]
    public double? Dp1092 { get; set; }

    [Column("DP1093")]
    public double? Dp1093 { get; set; }

    [Column("DP1094")]
    public double? Dp1094 { get; set; }

    [Column("DP1095")]
    public double? Dp1095 { get; set; }

    [Column("DP1096")]
    public double? Dp1096 { get; set; }

    [Column("DP1097")]
    public double? Dp1097 { get; set; }

    [Column("DP1098")]
    public double? Dp1098 { get; set; }

    /// <summary>
    /// Dp1099 closes the run. A DP1100 figure would need its own property and Column attribute
    /// after this one.
    /// </summary>
    [Column("DP1099")]
    public double? Dp1099 { get; set; }
}
