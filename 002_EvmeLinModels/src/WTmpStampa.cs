/*
 * Maps one row of the SQL Server table dbo.W_TmpStampa to an Entity Framework Core entity with no
 * behaviour of its own. Every member is an auto-property, and its attributes set the column name,
 * the maximum length, the Unicode flag or the store type. A row is found by the pair Idutente and
 * Idriga, and every other column is nullable, so a row can be saved with only its key set. Most of
 * the shape is generic: 200 text slots Tmp001 to Tmp200, 30 flags T01 to T30 and 15 numbers N01 to
 * N15, plus a long Note, a binary Logo and a few integer codes. Data goes in and out only through
 * a DbContext that exposes this type; the class keeps no shared state and needs no call order.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("W_TmpStampa", Schema = "dbo")]
public partial class WTmpStampa
{
    /// <summary>
    /// First half of the composite key. Both this and Idriga carry [Key], so neither is unique
    /// alone: two rows may share an Idriga if their Idutente values differ. As a non-nullable int
    /// it holds 0 until it is set, and EF Core does not make a composite key part store-generated
    /// by default. An entity added without setting it is therefore saved with 0.
    /// </summary>
    [Key]
    [Column("IDUtente")]
    public int Idutente { get; set; }

    /// <summary>
    /// Second half of the composite key, stored as bigint. EF Core refuses to change a key value on
    /// an entity it already tracks. To move a row to another Idriga, delete the old entity and add
    /// a new one; reassigning the property and saving will not work.
    /// </summary>
    [Key]
    [Column("IDRiga")]
    public long Idriga { get; set; }

    /// <summary>
    /// With no [Column] attribute, EF Core maps this to a column of the same name. Because the type
    /// is int?, a database NULL comes back as null rather than 0. Code that reads it must handle
    /// the missing case before doing arithmetic.
    /// </summary>
    public int? CodErogante { get; set; }

    /// <summary>
    /// Same mapping rule as CodErogante: the column takes the property name and allows NULL. In a
    /// LINQ query, comparing it with null becomes IS NULL in SQL, so filtering for a missing value
    /// works as written.
    /// </summary>
    public int? CodDipendente { get; set; }

    /// <summary>
    /// Nullable int column named after the property. A page number of 0 and no page at all are
    /// different stored values here: 0 versus NULL.
    /// </summary>
    public int? Pagina { get; set; }

    /// <summary>
    /// Nullable int mapped by name like the fields around it; no range is checked on this side, so
    /// any int value can be stored.
    /// </summary>
    public int? Modello { get; set; }

    /// <summary>
    /// Nullable int with no limits set in the model; negative values and null are both accepted as
    /// they are.
    /// </summary>
    public int? Quadro { get; set; }

    /// <summary>
    /// StringLength(100) has two effects. Validators based on DataAnnotations reject values longer
    /// than 100 characters, and EF Core uses it as the column's maximum length, which is
    /// nvarchar(100) by default. EF Core does not run that validation in SaveChanges. A
    /// 101-character value therefore reaches SQL Server, which rejects it with a truncation error.
    /// </summary>
    [StringLength(100)]
    public string? Livello1 { get; set; }

    /// <summary>
    /// Same 100-character limit as Livello1, with the same rule that an over-long value fails at
    /// the database and not in the entity.
    /// </summary>
    [StringLength(100)]
    public string? Livello2 { get; set; }

    /// <summary>
    /// Third text field of the same shape; the limit counts UTF-16 characters, not bytes, because
    /// the column stays Unicode.
    /// </summary>
    [StringLength(100)]
    public string? Livello3 { get; set; }

    /// <summary>
    /// StringLength(1) combined with Unicode(false) maps to a one-character non-Unicode column
    /// (varchar(1)) rather than nvarchar. A character outside the column's code page may be stored
    /// changed, and any two-character value fails on save.
    /// </summary>
    [StringLength(1)]
    [Unicode(false)]
    public string? TipoOrdinamento { get; set; }

    /// <summary>
    /// Same one-character varchar mapping as TipoOrdinamento; an empty string and null are
    /// different stored values here.
    /// </summary>
    [StringLength(1)]
    [Unicode(false)]
    public string? Ordinamento { get; set; }

    /// <summary>
    /// First of 200 text slots that all share one shape: a nullable string capped at 100
    /// characters, stored in the upper-case column TMP001 to TMP200. Nothing in the class links a
    /// slot number to a property. Code that fills them by position has to build the name itself,
    /// for example "Tmp" + n.ToString("D3"), which gives Tmp007 for 7 and Tmp150 for 150.
    /// </summary>
    [Column("TMP001")]
    [StringLength(100)]
    public string? Tmp001 { get; set; }

    /// <summary>
    /// The [Column] name must keep the three-digit padding. Renaming it to TMP2 would point the
    /// property at a different, probably missing, column and fail when the entity is queried.
    /// </summary>
    [Column("TMP002")]
    [StringLength(100)]
    public string? Tmp002 { get; set; }

    [Column("TMP003")]
    [StringLength(100)]
    public string? Tmp003 { get; set; }

    [Column("TMP004")]
    [StringLength(100)]
    public string? Tmp004 { get; set; }

    [Column("TMP005")]
    [StringLength(100)]
    public string? Tmp005 { get; set; }

    [Column("TMP006")]
    [StringLength(100)]
    public string? Tmp006 { get; set; }

    [Column("TMP007")]
    [StringLength(100)]
    public string? Tmp007 { get; set; }

    [Column("TMP008")]
    [StringLength(100)]
    public string? Tmp008 { get; set; }

    [Column("TMP009")]
    [StringLength(100)]
    public string? Tmp009 { get; set; }

    [Column("TMP010")]
    [StringLength(100)]
    public string? Tmp010 { get; set; }

    [Column("TMP011")]
    [StringLength(100)]
    public string? Tmp011 { get; set; }

    [Column("TMP012")]
    [StringLength(100)]
    public string? Tmp012 { get; set; }

    [Column("TMP013")]
    [StringLength(100)]
    public string? Tmp013 { get; set; }

    [Column("TMP014")]
    [StringLength(100)]
    public string? Tmp014 { get; set; }

    [Column("TMP015")]
    [StringLength(100)]
    public string? Tmp015 { get; set; }

    [Column("TMP016")]
    [StringLength(100)]
    public string? Tmp016 { get; set; }

    [Column("TMP017")]
    [StringLength(100)]
    public string? Tmp017 { get; set; }

    [Column("TMP018")]
    [StringLength(100)]
    public string? Tmp018 { get; set; }

    [Column("TMP019")]
    [StringLength(100)]
    public string? Tmp019 { get; set; }

    [Column("TMP020")]
    [StringLength(100)]
    public string? Tmp020 { get; set; }

    [Column("TMP021")]
    [StringLength(100)]
    public string? Tmp021 { get; set; }

    [Column("TMP022")]
    [StringLength(100)]
    public string? Tmp022 { get; set; }

    [Column("TMP023")]
    [StringLength(100)]
    public string? Tmp023 { get; set; }

    [Column("TMP024")]
    [StringLength(100)]
    public string? Tmp024 { get; set; }

    [Column("TMP025")]
    [StringLength(100)]
    public string? Tmp025 { get; set; }

    [Column("TMP026")]
    [StringLength(100)]
    public string? Tmp026 { get; set; }

    [Column("TMP027")]
    [StringLength(100)]
    public string? Tmp027 { get; set; }

    [Column("TMP028")]
    [StringLength(100)]
    public string? Tmp028 { get; set; }

    [Column("TMP029")]
    [StringLength(100)]
    public string? Tmp029 { get; set; }

    [Column("TMP030")]
    [StringLength(100)]
    public string? Tmp030 { get; set; }

    [Column("TMP031")]
    [StringLength(100)]
    public string? Tmp031 { get; set; }

    [Column("TMP032")]
    [StringLength(100)]
    public string? Tmp032 { get; set; }

    [Column("TMP033")]
    [StringLength(100)]
    public string? Tmp033 { get; set; }

    [Column("TMP034")]
    [StringLength(100)]
    public string? Tmp034 { get; set; }

    [Column("TMP035")]
    [StringLength(100)]
    public string? Tmp035 { get; set; }

    [Column("TMP036")]
    [StringLength(100)]
    public string? Tmp036 { get; set; }

    [Column("TMP037")]
    [StringLength(100)]
    public string? Tmp037 { get; set; }

    [Column("TMP038")]
    [StringLength(100)]
    public string? Tmp038 { get; set; }

    [Column("TMP039")]
    [StringLength(100)]
    public string? Tmp039 { get; set; }

    [Column("TMP040")]
    [StringLength(100)]
    public string? Tmp040 { get; set; }

    [Column("TMP041")]
    [StringLength(100)]
    public string? Tmp041 { get; set; }

    [Column("TMP042")]
    [StringLength(100)]
    public string? Tmp042 { get; set; }

    [Column("TMP043")]
    [StringLength(100)]
    public string? Tmp043 { get; set; }

    [Column("TMP044")]
    [StringLength(100)]
    public string? Tmp044 { get; set; }

    [Column("TMP045")]
    [StringLength(100)]
    public string? Tmp045 { get; set; }

    [Column("TMP046")]
    [StringLength(100)]
    public string? Tmp046 { get; set; }

    [Column("TMP047")]
    [StringLength(100)]
    public string? Tmp047 { get; set; }

    [Column("TMP048")]
    [StringLength(100)]
    public string? Tmp048 { get; set; }

    [Column("TMP049")]
    [StringLength(100)]
    public string? Tmp049 { get; set; }

    /// <summary>
    /// Tmp050 follows the same pattern: a 100-character limit, a nullable value, and a column name
    /// that differs from the property only in letter case.
    /// </summary>
    [Column("TMP050")]
    [StringLength(100)]
    public string? Tmp050 { get; set; }

    [Column("TMP051")]
    [StringLength(100)]
    public string? Tmp051 { get; set; }

    [Column("TMP052")]
    [StringLength(100)]
    public string? Tmp052 { get; set; }

    [Column("TMP053")]
    [StringLength(100)]
    public string? Tmp053 { get; set; }

    [Column("TMP054")]
    [StringLength(100)]
    public string? Tmp054 { get; set; }

    [Column("TMP055")]
    [StringLength(100)]
    public string? Tmp055 { get; set; }

    [Column("TMP056")]
    [StringLength(100)]
    public string? Tmp056 { get; set; }

    [Column("TMP057")]
    [StringLength(100)]
    public string? Tmp057 { get; set; }

    [Column("TMP058")]
    [StringLength(100)]
    public string? Tmp058 { get; set; }

    [Column("TMP059")]
    [StringLength(100)]
    public string? Tmp059 { get; set; }

    [Column("TMP060")]
    [StringLength(100)]
    public string? Tmp060 { get; set; }

    [Column("TMP061")]
    [StringLength(100)]
    public string? Tmp061 { get; set; }

    [Column("TMP062")]
    [StringLength(100)]
    public string? Tmp062 { get; set; }

    [Column("TMP063")]
    [StringLength(100)]
    public string? Tmp063 { get; set; }

    [Column("TMP064")]
    [StringLength(100)]
    public string? Tmp064 { get; set; }

    [Column("TMP065")]
    [StringLength(100)]
    public string? Tmp065 { get; set; }

    [Column("TMP066")]
    [StringLength(100)]
    public string? Tmp066 { get; set; }

    [Column("TMP067")]
    [StringLength(100)]
    public string? Tmp067 { get; set; }

    [Column("TMP068")]
    [StringLength(100)]
    public string? Tmp068 { get; set; }

    [Column("TMP069")]
    [StringLength(100)]
    public string? Tmp069 { get; set; }

    [Column("TMP070")]
    [StringLength(100)]
    public string? Tmp070 { get; set; }

    [Column("TMP071")]
    [StringLength(100)]
    public string? Tmp071 { get; set; }

    [Column("TMP072")]
    [StringLength(100)]
    public string? Tmp072 { get; set; }

    [Column("TMP073")]
    [StringLength(100)]
    public string? Tmp073 { get; set; }

    [Column("TMP074")]
    [StringLength(100)]
    public string? Tmp074 { get; set; }

    [Column("TMP075")]
    [StringLength(100)]
    public string? Tmp075 { get; set; }

    [Column("TMP076")]
    [StringLength(100)]
    public string? Tmp076 { get; set; }

    [Column("TMP077")]
    [StringLength(100)]
    public string? Tmp077 { get; set; }

    [Column("TMP078")]
    [StringLength(100)]
    public string? Tmp078 { get; set; }

    [Column("TMP079")]
    [StringLength(100)]
    public string? Tmp079 { get; set; }

    [Column("TMP080")]
    [StringLength(100)]
    public string? Tmp080 { get; set; }

    [Column("TMP081")]
    [StringLength(100)]
    public string? Tmp081 { get; set; }

    [Column("TMP082")]
    [StringLength(100)]
    public string? Tmp082 { get; set; }

    [Column("TMP083")]
    [StringLength(100)]
    public string? Tmp083 { get; set; }

    [Column("TMP084")]
    [StringLength(100)]
    public string? Tmp084 { get; set; }

    [Column("TMP085")]
    [StringLength(100)]
    public string? Tmp085 { get; set; }

    [Column("TMP086")]
    [StringLength(100)]
    public string? Tmp086 { get; set; }

    [Column("TMP087")]
    [StringLength(100)]
    public string? Tmp087 { get; set; }

    [Column("TMP088")]
    [StringLength(100)]
    public string? Tmp088 { get; set; }

    [Column("TMP089")]
    [StringLength(100)]
    public string? Tmp089 { get; set; }

    [Column("TMP090")]
    [StringLength(100)]
    public string? Tmp090 { get; set; }

    [Column("TMP091")]
    [StringLength(100)]
    public string? Tmp091 { get; set; }

    [Column("TMP092")]
    [StringLength(100)]
    public string? Tmp092 { get; set; }

    [Column("TMP093")]
    [StringLength(100)]
    public string? Tmp093 { get; set; }

    [Column("TMP094")]
    [StringLength(100)]
    public string? Tmp094 { get; set; }

    [Column("TMP095")]
    [StringLength(100)]
    public string? Tmp095 { get; set; }

    [Column("TMP096")]
    [StringLength(100)]
    public string? Tmp096 { get; set; }

    [Column("TMP097")]
    [StringLength(100)]
    public string? Tmp097 { get; set; }

    [Column("TMP098")]
    [StringLength(100)]
    public string? Tmp098 { get; set; }

    [Column("TMP099")]
    [StringLength(100)]
    public string? Tmp099 { get; set; }

    /// <summary>
    /// At 100 the padded number reaches three digits. The "D3" format still produces Tmp100 with no
    /// extra zero, so the naming formula holds across the whole range.
    /// </summary>
    [Column("TMP100")]
    [StringLength(100)]
    public string? Tmp100 { get; set; }

    [Column("TMP101")]
    [StringLength(100)]
    public string? Tmp101 { get; set; }

    [Column("TMP102")]
    [StringLength(100)]
    public string? Tmp102 { get; set; }

    [Column("TMP103")]
    [StringLength(100)]
    public string? Tmp103 { get; set; }

    [Column("TMP104")]
    [StringLength(100)]
    public string? Tmp104 { get; set; }

    [Column("TMP105")]
    [StringLength(100)]
    public string? Tmp105 { get; set; }

    [Column("TMP106")]
    [StringLength(100)]
    public string? Tmp106 { get; set; }

    [Column("TMP107")]
    [StringLength(100)]
    public string? Tmp107 { get; set; }

    [Column("TMP108")]
    [StringLength(100)]
    public string? Tmp108 { get; set; }

    [Column("TMP109")]
    [StringLength(100)]
    public string? Tmp109 { get; set; }

    [Column("TMP110")]
    [StringLength(100)]
    public string? Tmp110 { get; set; }

    [Column("TMP111")]
    [StringLength(100)]
    public string? Tmp111 { get; set; }

    [Column("TMP112")]
    [StringLength(100)]
    public string? Tmp112 { get; set; }

    [Column("TMP113")]
    [StringLength(100)]
    public string? Tmp113 { get; set; }

    [Column("TMP114")]
    [StringLength(100)]
    public string? Tmp114 { get; set; }

    [Column("TMP115")]
    [StringLength(100)]
    public string? Tmp115 { get; set; }

    [Column("TMP116")]
    [StringLength(100)]
    public string? Tmp116 { get; set; }

    [Column("TMP117")]
    [StringLength(100)]
    public string? Tmp117 { get; set; }

    [Column("TMP118")]
    [StringLength(100)]
    public string? Tmp118 { get; set; }

    [Column("TMP119")]
    [StringLength(100)]
    public string? Tmp119 { get; set; }

    [Column("TMP120")]
    [StringLength(100)]
    public string? Tmp120 { get; set; }

    [Column("TMP121")]
    [StringLength(100)]
    public string? Tmp121 { get; set; }

    [Column("TMP122")]
    [StringLength(100)]
    public string? Tmp122 { get; set; }

    [Column("TMP123")]
    [StringLength(100)]
    public string? Tmp123 { get; set; }

    [Column("TMP124")]
    [StringLength(100)]
    public string? Tmp124 { get; set; }

    [Column("TMP125")]
    [StringLength(100)]
    public string? Tmp125 { get; set; }

    [Column("TMP126")]
    [StringLength(100)]
    public string? Tmp126 { get; set; }

    [Column("TMP127")]
    [StringLength(100)]
    public string? Tmp127 { get; set; }

    [Column("TMP128")]
    [StringLength(100)]
    public string? Tmp128 { get; set; }

    [Column("TMP129")]
    [StringLength(100)]
    public string? Tmp129 { get; set; }

    [Column("TMP130")]
    [StringLength(100)]
    public string? Tmp130 { get; set; }

    [Column("TMP131")]
    [StringLength(100)]
    public string? Tmp131 { get; set; }

    [Column("TMP132")]
    [StringLength(100)]
    public string? Tmp132 { get; set; }

    [Column("TMP133")]
    [StringLength(100)]
    public string? Tmp133 { get; set; }

    [Column("TMP134")]
    [StringLength(100)]
    public string? Tmp134 { get; set; }

    [Column("TMP135")]
    [StringLength(100)]
    public string? Tmp135 { get; set; }

    [Column("TMP136")]
    [StringLength(100)]
    public string? Tmp136 { get; set; }

    [Column("TMP137")]
    [StringLength(100)]
    public string? Tmp137 { get; set; }

    [Column("TMP138")]
    [StringLength(100)]
    public string? Tmp138 { get; set; }

    [Column("TMP139")]
    [StringLength(100)]
    public string? Tmp139 { get; set; }

    [Column("TMP140")]
    [StringLength(100)]
    public string? Tmp140 { get; set; }

    [Column("TMP141")]
    [StringLength(100)]
    public string? Tmp141 { get; set; }

    [Column("TMP142")]
    [StringLength(100)]
    public string? Tmp142 { get; set; }

    [Column("TMP143")]
    [StringLength(100)]
    public string? Tmp143 { get; set; }

    [Column("TMP144")]
    [StringLength(100)]
    public string? Tmp144 { get; set; }

    [Column("TMP145")]
    [StringLength(100)]
    public string? Tmp145 { get; set; }

    [Column("TMP146")]
    [StringLength(100)]
    public string? Tmp146 { get; set; }

    [Column("TMP147")]
    [StringLength(100)]
    public string? Tmp147 { get; set; }

    [Column("TMP148")]
    [StringLength(100)]
    public string? Tmp148 { get; set; }

    [Column("TMP149")]
    [StringLength(100)]
    public string? Tmp149 { get; set; }

    /// <summary>
    /// Each of these slots can hold up to 100 Unicode characters. A row that fills all 200 slots
    /// therefore carries a large amount of text, and loading whole entities reads every slot even
    /// when only a few are used.
    /// </summary>
    [Column("TMP150")]
    [StringLength(100)]
    public string? Tmp150 { get; set; }

    [Column("TMP151")]
    [StringLength(100)]
    public string? Tmp151 { get; set; }

    [Column("TMP152")]
    [StringLength(100)]
    public string? Tmp152 { get; set; }

    [Column("TMP153")]
    [StringLength(100)]
    public string? Tmp153 { get; set; }

    [Column("TMP154")]
    [StringLength(100)]
    public string? Tmp154 { get; set; }

    [Column("TMP155")]
    [StringLength(100)]
    public string? Tmp155 { get; set; }

    [Column("TMP156")]
    [StringLength(100)]
    public string? Tmp156 { get; set; }

    [Column("TMP157")]
    [StringLength(100)]
    public string? Tmp157 { get; set; }

    [Column("TMP158")]
    [StringLength(100)]
    public string? Tmp158 { get; set; }

    [Column("TMP159")]
    [StringLength(100)]
    public string? Tmp159 { get; set; }

    [Column("TMP160")]
    [StringLength(100)]
    public string? Tmp160 { get; set; }

    [Column("TMP161")]
    [StringLength(100)]
    public string? Tmp161 { get; set; }

    [Column("TMP162")]
    [StringLength(100)]
    public string? Tmp162 { get; set; }

    [Column("TMP163")]
    [StringLength(100)]
    public string? Tmp163 { get; set; }

    [Column("TMP164")]
    [StringLength(100)]
    public string? Tmp164 { get; set; }

    [Column("TMP165")]
    [StringLength(100)]
    public string? Tmp165 { get; set; }

    [Column("TMP166")]
    [StringLength(100)]
    public string? Tmp166 { get; set; }

    [Column("TMP167")]
    [StringLength(100)]
    public string? Tmp167 { get; set; }

    [Column("TMP168")]
    [StringLength(100)]
    public string? Tmp168 { get; set; }

    [Column("TMP169")]
    [StringLength(100)]
    public string? Tmp169 { get; set; }

    [Column("TMP170")]
    [StringLength(100)]
    public string? Tmp170 { get; set; }

    [Column("TMP171")]
    [StringLength(100)]
    public string? Tmp171 { get; set; }

    [Column("TMP172")]
    [StringLength(100)]
    public string? Tmp172 { get; set; }

    [Column("TMP173")]
    [StringLength(100)]
    public string? Tmp173 { get; set; }

    [Column("TMP174")]
    [StringLength(100)]
    public string? Tmp174 { get; set; }

    [Column("TMP175")]
    [StringLength(100)]
    public string? Tmp175 { get; set; }

    [Column("TMP176")]
    [StringLength(100)]
    public string? Tmp176 { get; set; }

    [Column("TMP177")]
    [StringLength(100)]
    public string? Tmp177 { get; set; }

    [Column("TMP178")]
    [StringLength(100)]
    public string? Tmp178 { get; set; }

    [Column("TMP179")]
    [StringLength(100)]
    public string? Tmp179 { get; set; }

    [Column("TMP180")]
    [StringLength(100)]
    public string? Tmp180 { get; set; }

    [Column("TMP181")]
    [StringLength(100)]
    public string? Tmp181 { get; set; }

    [Column("TMP182")]
    [StringLength(100)]
    public string? Tmp182 { get; set; }

    [Column("TMP183")]
    [StringLength(100)]
    public string? Tmp183 { get; set; }

    [Column("TMP184")]
    [StringLength(100)]
    public string? Tmp184 { get; set; }

    [Column("TMP185")]
    [StringLength(100)]
    public string? Tmp185 { get; set; }

    [Column("TMP186")]
    [StringLength(100)]
    public string? Tmp186 { get; set; }

    [Column("TMP187")]
    [StringLength(100)]
    public string? Tmp187 { get; set; }

    [Column("TMP188")]
    [StringLength(100)]
    public string? Tmp188 { get; set; }

    [Column("TMP189")]
    [StringLength(100)]
    public string? Tmp189 { get; set; }

    [Column("TMP190")]
    [StringLength(100)]
    public string? Tmp190 { get; set; }

    [Column("TMP191")]
    [StringLength(100)]
    public string? Tmp191 { get; set; }

    [Column("TMP192")]
    [StringLength(100)]
    public string? Tmp192 { get; set; }

    [Column("TMP193")]
    [StringLength(100)]
    public string? Tmp193 { get; set; }

    [Column("TMP194")]
    [StringLength(100)]
    public string? Tmp194 { get; set; }

    [Column("TMP195")]
    [StringLength(100)]
    public string? Tmp195 { get; set; }

    [Column("TMP196")]
    [StringLength(100)]
    public string? Tmp196 { get; set; }

    [Column("TMP197")]
    [StringLength(100)]
    public string? Tmp197 { get; set; }

    [Column("TMP198")]
    [StringLength(100)]
    public string? Tmp198 { get; set; }

    [Column("TMP199")]
    [StringLength(100)]
    public string? Tmp199 { get; set; }

    /// <summary>
    /// Last text slot. Any slot number above 200 built by a formula has no matching property, so
    /// lookup code must keep n between 1 and 200.
    /// </summary>
    [Column("TMP200")]
    [StringLength(100)]
    public string? Tmp200 { get; set; }

    /// <summary>
    /// Mapped to the legacy SQL Server ntext type, with no length limit from any attribute. SQL
    /// Server does not allow ntext in equality comparisons or ORDER BY, so a LINQ query that
    /// compares or sorts on Note fails in the database. Testing it for null still works.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Note { get; set; }

    /// <summary>
    /// First of 30 flags, t01 to t30, each mapped to a nullable bit column. Each flag has three
    /// states: true, false and null. A condition written as !flag.Value throws when the flag is
    /// null, while flag == true treats null as false.
    /// </summary>
    [Column("t01")]
    public bool? T01 { get; set; }

    [Column("t02")]
    public bool? T02 { get; set; }

    [Column("t03")]
    public bool? T03 { get; set; }

    [Column("t04")]
    public bool? T04 { get; set; }

    [Column("t05")]
    public bool? T05 { get; set; }

    [Column("t06")]
    public bool? T06 { get; set; }

    [Column("t07")]
    public bool? T07 { get; set; }

    [Column("t08")]
    public bool? T08 { get; set; }

    [Column("t09")]
    public bool? T09 { get; set; }

    /// <summary>
    /// The property name is upper-case but the column name t10 is lower-case. The [Column]
    /// attribute is what ties them together, so it must stay if the property is renamed.
    /// </summary>
    [Column("t10")]
    public bool? T10 { get; set; }

    [Column("t11")]
    public bool? T11 { get; set; }

    [Column("t12")]
    public bool? T12 { get; set; }

    [Column("t13")]
    public bool? T13 { get; set; }

    [Column("t14")]
    public bool? T14 { get; set; }

    [Column("t15")]
    public bool? T15 { get; set; }

    [Column("t16")]
    public bool? T16 { get; set; }

    [Column("t17")]
    public bool? T17 { get; set; }

    [Column("t18")]
    public bool? T18 { get; set; }

    [Column("t19")]
    public bool? T19 { get; set; }

    /// <summary>
    /// Same nullable bit mapping as the other flags; no default is set here, so a new entity saves
    /// NULL unless the flag is assigned.
    /// </summary>
    [Column("t20")]
    public bool? T20 { get; set; }

    [Column("t21")]
    public bool? T21 { get; set; }

    [Column("t22")]
    public bool? T22 { get; set; }

    [Column("t23")]
    public bool? T23 { get; set; }

    [Column("t24")]
    public bool? T24 { get; set; }

    [Column("t25")]
    public bool? T25 { get; set; }

    [Column("t26")]
    public bool? T26 { get; set; }

    [Column("t27")]
    public bool? T27 { get; set; }

    [Column("t28")]
    public bool? T28 { get; set; }

    [Column("t29")]
    public bool? T29 { get; set; }

    /// <summary>
    /// Last flag; the set ends at 30, so code that indexes flags by number must stay within 1 to
    /// 30.
    /// </summary>
    [Column("t30")]
    public bool? T30 { get; set; }

    /// <summary>
    /// First of 15 numeric slots, n01 to n15, each a nullable double that EF Core stores as SQL
    /// Server float. Values are binary floating point, so 0.1 + 0.2 is stored as
    /// 0.30000000000000004 and not exactly 0.3. Compare these values with a tolerance, not with ==.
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

    /// <summary>
    /// Same float mapping; null means no value was stored and is not treated as zero when summing
    /// in C#.
    /// </summary>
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

    /// <summary>
    /// Last numeric slot; the set ends at 15.
    /// </summary>
    [Column("n15")]
    public double? N15 { get; set; }

    /// <summary>
    /// Stored in the legacy SQL Server image type with no size limit from the model. The whole
    /// array is read whenever the full entity is loaded, so queries that only need other columns
    /// can avoid reading it by projecting.
    /// </summary>
    [Column(TypeName = "image")]
    public byte[]? Logo { get; set; }

    /// <summary>
    /// Has no StringLength or [Column] attribute. Unlike the capped text fields, it maps by
    /// convention to an nvarchar(max) column named CodSede and can be null.
    /// </summary>
    public string? CodSede { get; set; }
}
