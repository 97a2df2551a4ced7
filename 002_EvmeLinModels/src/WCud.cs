/*
 * Maps one row of dbo.W_CUD to an Entity Framework Core entity that holds no logic of its own. A
 * row is identified by four integers taken together, each marked [Key]: user id, CodErogante,
 * CodDipendente and Pagina. Each row carries one hundred optional text slots, CUD001 to CUD100, of
 * up to 100 characters each, plus an unbounded ntext Note. Because Pagina is part of the key, the
 * same user, erogante and dipendente codes can appear in several rows, one per page, and each page
 * row has its own hundred slots.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

/// <summary>
/// Certificazione
/// </summary>
[Table("W_CUD", Schema = "dbo")]
public class WCud
{
    /// <summary>
    /// Identificativo utente
    /// </summary>
    [Key]
    [Column("IDUtente")]
    public int Idutente { get; set; }

    /// <summary>
    /// Codice erogante
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Codice dipendente
    /// </summary>
    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Numero pagina
    /// </summary>
    [Key]
    public int Pagina { get; set; }

    /// <summary>
    /// The Column attribute fixes the upper-case name CUD001 on the table; without it EF Core would
    /// map to the property name Cud001, which only matches on a case-insensitive collation. Slot
    /// numbers are zero-padded to three digits, so slot 1 is Cud001/CUD001 and slot 100 is
    /// Cud100/CUD100.
    /// </summary>
    [Column("CUD001")]
    [StringLength(100)]
    public string? Cud001 { get; set; }

    /// <summary>
    /// StringLength(100) does two jobs. DataAnnotations validation rejects longer text, and EF Core
    /// takes it as the column's maximum length, so the model declares a 100-character string column
    /// for every slot.
    /// </summary>
    [Column("CUD002")]
    [StringLength(100)]
    public string? Cud002 { get; set; }

    /// <summary>
    /// The string? type lets any slot stay null, so a row with only a few slots filled keeps nulls
    /// in the rest unless the caller assigns empty strings.
    /// </summary>
    [Column("CUD003")]
    [StringLength(100)]
    public string? Cud003 { get; set; }

    /// <summary>
    /// Slots are separate properties rather than a list, so code that works with a slot by its
    /// number must turn the number into a property name. For example, 4 formats as 004 and selects
    /// Cud004.
    /// </summary>
    [Column("CUD004")]
    [StringLength(100)]
    public string? Cud004 { get; set; }

    [Column("CUD005")]
    [StringLength(100)]
    public string? Cud005 { get; set; }

    [Column("CUD006")]
    [StringLength(100)]
    public string? Cud006 { get; set; }

    [Column("CUD007")]
    [StringLength(100)]
    public string? Cud007 { get; set; }

    [Column("CUD008")]
    [StringLength(100)]
    public string? Cud008 { get; set; }

    [Column("CUD009")]
    [StringLength(100)]
    public string? Cud009 { get; set; }

    [Column("CUD010")]
    [StringLength(100)]
    public string? Cud010 { get; set; }

    [Column("CUD011")]
    [StringLength(100)]
    public string? Cud011 { get; set; }

    [Column("CUD012")]
    [StringLength(100)]
    public string? Cud012 { get; set; }

    [Column("CUD013")]
    [StringLength(100)]
    public string? Cud013 { get; set; }

    [Column("CUD014")]
    [StringLength(100)]
    public string? Cud014 { get; set; }

    [Column("CUD015")]
    [StringLength(100)]
    public string? Cud015 { get; set; }

    /// <summary>
    /// Every slot carries the same pair of attributes. Widening one slot means changing both its
    /// StringLength and the matching table column, or saves of longer text will fail validation or
    /// the database write.
    /// </summary>
    [Column("CUD016")]
    [StringLength(100)]
    public string? Cud016 { get; set; }

    [Column("CUD017")]
    [StringLength(100)]
    public string? Cud017 { get; set; }

    [Column("CUD018")]
    [StringLength(100)]
    public string? Cud018 { get; set; }

    [Column("CUD019")]
    [StringLength(100)]
    public string? Cud019 { get; set; }

    [Column("CUD020")]
    [StringLength(100)]
    public string? Cud020 { get; set; }

    [Column("CUD021")]
    [StringLength(100)]
    public string? Cud021 { get; set; }

    [Column("CUD022")]
    [StringLength(100)]
    public string? Cud022 { get; set; }

    [Column("CUD023")]
    [StringLength(100)]
    public string? Cud023 { get; set; }

    /// <summary>
    /// At 100 characters across 100 slots, one page row holds up to 10,000 characters of slot text,
    /// not counting Note.
    /// </summary>
    [Column("CUD024")]
    [StringLength(100)]
    public string? Cud024 { get; set; }

    [Column("CUD025")]
    [StringLength(100)]
    public string? Cud025 { get; set; }

    [Column("CUD026")]
    [StringLength(100)]
    public string? Cud026 { get; set; }

    [Column("CUD027")]
    [StringLength(100)]
    public string? Cud027 { get; set; }

    [Column("CUD028")]
    [StringLength(100)]
    public string? Cud028 { get; set; }

    [Column("CUD029")]
    [StringLength(100)]
    public string? Cud029 { get; set; }

    [Column("CUD030")]
    [StringLength(100)]
    public string? Cud030 { get; set; }

    [Column("CUD031")]
    [StringLength(100)]
    public string? Cud031 { get; set; }

    [Column("CUD032")]
    [StringLength(100)]
    public string? Cud032 { get; set; }

    [Column("CUD033")]
    [StringLength(100)]
    public string? Cud033 { get; set; }

    [Column("CUD034")]
    [StringLength(100)]
    public string? Cud034 { get; set; }

    [Column("CUD035")]
    [StringLength(100)]
    public string? Cud035 { get; set; }

    [Column("CUD036")]
    [StringLength(100)]
    public string? Cud036 { get; set; }

    [Column("CUD037")]
    [StringLength(100)]
    public string? Cud037 { get; set; }

    [Column("CUD038")]
    [StringLength(100)]
    public string? Cud038 { get; set; }

    [Column("CUD039")]
    [StringLength(100)]
    public string? Cud039 { get; set; }

    [Column("CUD040")]
    [StringLength(100)]
    public string? Cud040 { get; set; }

    [Column("CUD041")]
    [StringLength(100)]
    public string? Cud041 { get; set; }

    [Column("CUD042")]
    [StringLength(100)]
    public string? Cud042 { get; set; }

    [Column("CUD043")]
    [StringLength(100)]
    public string? Cud043 { get; set; }

    [Column("CUD044")]
    [StringLength(100)]
    public string? Cud044 { get; set; }

    [Column("CUD045")]
    [StringLength(100)]
    public string? Cud045 { get; set; }

    [Column("CUD046")]
    [StringLength(100)]
    public string? Cud046 { get; set; }

    [Column("CUD047")]
    [StringLength(100)]
    public string? Cud047 { get; set; }

    [Column("CUD048")]
    [StringLength(100)]
    public string? Cud048 { get; set; }

    [Column("CUD049")]
    [StringLength(100)]
    public string? Cud049 { get; set; }

    /// <summary>
    /// The number in each property name and the number in its column name agree for all hundred
    /// slots. If they drifted apart, reads and writes would go to a different column with no error.
    /// </summary>
    [Column("CUD050")]
    [StringLength(100)]
    public string? Cud050 { get; set; }

    [Column("CUD051")]
    [StringLength(100)]
    public string? Cud051 { get; set; }

    [Column("CUD052")]
    [StringLength(100)]
    public string? Cud052 { get; set; }

    [Column("CUD053")]
    [StringLength(100)]
    public string? Cud053 { get; set; }

    [Column("CUD054")]
    [StringLength(100)]
    public string? Cud054 { get; set; }

    [Column("CUD055")]
    [StringLength(100)]
    public string? Cud055 { get; set; }

    [Column("CUD056")]
    [StringLength(100)]
    public string? Cud056 { get; set; }

    [Column("CUD057")]
    [StringLength(100)]
    public string? Cud057 { get; set; }

    [Column("CUD058")]
    [StringLength(100)]
    public string? Cud058 { get; set; }

    [Column("CUD059")]
    [StringLength(100)]
    public string? Cud059 { get; set; }

    [Column("CUD060")]
    [StringLength(100)]
    public string? Cud060 { get; set; }

    [Column("CUD061")]
    [StringLength(100)]
    public string? Cud061 { get; set; }

    [Column("CUD062")]
    [StringLength(100)]
    public string? Cud062 { get; set; }

    [Column("CUD063")]
    [StringLength(100)]
    public string? Cud063 { get; set; }

    [Column("CUD064")]
    [StringLength(100)]
    public string? Cud064 { get; set; }

    [Column("CUD065")]
    [StringLength(100)]
    public string? Cud065 { get; set; }

    [Column("CUD066")]
    [StringLength(100)]
    public string? Cud066 { get; set; }

    [Column("CUD067")]
    [StringLength(100)]
    public string? Cud067 { get; set; }

    [Column("CUD068")]
    [StringLength(100)]
    public string? Cud068 { get; set; }

    [Column("CUD069")]
    [StringLength(100)]
    public string? Cud069 { get; set; }

    [Column("CUD070")]
    [StringLength(100)]
    public string? Cud070 { get; set; }

    [Column("CUD071")]
    [StringLength(100)]
    public string? Cud071 { get; set; }

    [Column("CUD072")]
    [StringLength(100)]
    public string? Cud072 { get; set; }

    [Column("CUD073")]
    [StringLength(100)]
    public string? Cud073 { get; set; }

    /// <summary>
    /// The same slot number occurs once per page row, so slot 74 on Pagina 1 and slot 74 on Pagina
    /// 2 are two separate values with different keys.
    /// </summary>
    [Column("CUD074")]
    [StringLength(100)]
    public string? Cud074 { get; set; }

    [Column("CUD075")]
    [StringLength(100)]
    public string? Cud075 { get; set; }

    [Column("CUD076")]
    [StringLength(100)]
    public string? Cud076 { get; set; }

    [Column("CUD077")]
    [StringLength(100)]
    public string? Cud077 { get; set; }

    [Column("CUD078")]
    [StringLength(100)]
    public string? Cud078 { get; set; }

    [Column("CUD079")]
    [StringLength(100)]
    public string? Cud079 { get; set; }

    [Column("CUD080")]
    [StringLength(100)]
    public string? Cud080 { get; set; }

    [Column("CUD081")]
    [StringLength(100)]
    public string? Cud081 { get; set; }

    [Column("CUD082")]
    [StringLength(100)]
    public string? Cud082 { get; set; }

    [Column("CUD083")]
    [StringLength(100)]
    public string? Cud083 { get; set; }

    [Column("CUD084")]
    [StringLength(100)]
    public string? Cud084 { get; set; }

    [Column("CUD085")]
    [StringLength(100)]
    public string? Cud085 { get; set; }

    [Column("CUD086")]
    [StringLength(100)]
    public string? Cud086 { get; set; }

    [Column("CUD087")]
    [StringLength(100)]
    public string? Cud087 { get; set; }

    [Column("CUD088")]
    [StringLength(100)]
    public string? Cud088 { get; set; }

    [Column("CUD089")]
    [StringLength(100)]
    public string? Cud089 { get; set; }

    [Column("CUD090")]
    [StringLength(100)]
    public string? Cud090 { get; set; }

    [Column("CUD091")]
    [StringLength(100)]
    public string? Cud091 { get; set; }

    [Column("CUD092")]
    [StringLength(100)]
    public string? Cud092 { get; set; }

    [Column("CUD093")]
    [StringLength(100)]
    public string? Cud093 { get; set; }

    [Column("CUD094")]
    [StringLength(100)]
    public string? Cud094 { get; set; }

    [Column("CUD095")]
    [StringLength(100)]
    public string? Cud095 { get; set; }

    [Column("CUD096")]
    [StringLength(100)]
    public string? Cud096 { get; set; }

    [Column("CUD097")]
    [StringLength(100)]
    public string? Cud097 { get; set; }

    [Column("CUD098")]
    [StringLength(100)]
    public string? Cud098 { get; set; }

    [Column("CUD099")]
    [StringLength(100)]
    public string? Cud099 { get; set; }

    /// <summary>
    /// This is the last slot. Three-digit padding reaches exactly 100, so the slots cover CUD001 to
    /// CUD100 with no gap, and the unbounded ntext Note follows as the row's only text field
    /// without a length limit.
    /// </summary>
    [Column("CUD100")]
    [StringLength(100)]
    public string? Cud100 { get; set; }

    /// <summary>
    /// Note
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Note { get; set; }
}
