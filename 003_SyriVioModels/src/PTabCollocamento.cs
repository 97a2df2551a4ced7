using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Hiring record keyed by provider and Matr, not by CodDipendente. CodDipendente is nullable, so a
/// record may exist with no employee link, and joins to the attendance sheets must handle that.
/// </summary>
[PrimaryKey("CodErogante", "Matr")]
[Table("P_TabCollocamento")]
public class PTabCollocamento
{
    /// <summary>
    /// Primary key
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Matricola
    /// </summary>
    [Key]
    public int Matr { get; set; }

    /// <summary>
    /// Nullable link to the employee code used as a key in the attendance tables.
    /// </summary>
    public int? CodDipendente { get; set; }

    /// <summary>
    /// Cognome e nome
    /// </summary>
    [StringLength(80)]
    public string? CoNo { get; set; }

    /// <summary>
    /// Data inzio validità
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Inizio { get; set; }

    /// <summary>
    /// Data fine validità
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Fine { get; set; }

    /// <summary>
    /// Tipologia di rapporto (AP, SO, ecc.)
    /// </summary>
    [StringLength(3)]
    public string? Tipodich { get; set; }

    /// <summary>
    /// Nullable amount, stored as double.
    /// </summary>
    public double? Importo { get; set; }

    /// <summary>
    /// Tipo retribuzione
    /// </summary>
    [StringLength(1)]
    public string? TipoRet { get; set; }

    /// <summary>
    /// Categoria descrizione
    /// </summary>
    [StringLength(20)]
    public string? Cate { get; set; }

    /// <summary>
    /// Codice categoria
    /// </summary>
    public int? CodCat { get; set; }

    /// <summary>
    /// Free text, at most 10 characters.
    /// </summary>
    [StringLength(10)]
    public string? Maen { get; set; }

    /// <summary>
    /// Free text, at most 20 characters.
    /// </summary>
    [StringLength(20)]
    public string? Nuff { get; set; }

    /// <summary>
    /// Data di nascita
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Dnas { get; set; }

    /// <summary>
    /// Indirizzo di residenza
    /// </summary>
    [StringLength(40)]
    public string? Indd { get; set; }

    /// <summary>
    /// Comune di nascita
    /// </summary>
    [StringLength(40)]
    public string? Cmre { get; set; }

    /// <summary>
    /// Localita di nascita
    /// </summary>
    [Column("LNas")]
    [StringLength(40)]
    public string? Lnas { get; set; }

    /// <summary>
    /// Provincia residenza
    /// </summary>
    [StringLength(2)]
    public string? Pvre { get; set; }

    /// <summary>
    /// Nullable integer code.
    /// </summary>
    public int? CodProduzione { get; set; }

    /// <summary>
    /// Single non-Unicode character, mapped as varchar(1).
    /// </summary>
    [Column("DP101")]
    [StringLength(1)]
    [Unicode(false)]
    public string? Dp101 { get; set; }

    /// <summary>
    /// Single non-Unicode character, mapped as varchar(1).
    /// </summary>
    [Column("DP122")]
    [StringLength(1)]
    [Unicode(false)]
    public string? Dp122 { get; set; }

    /// <summary>
    /// Nullable double, mapped to column DP428.
    /// </summary>
    [Column("DP428")]
    public double? Dp428 { get; set; }

    /// <summary>
    /// Nullable double, mapped to column DP468.
    /// </summary>
    [Column("DP468")]
    public double? Dp468 { get; set; }

    /// <summary>
    /// Nullable double, mapped to column DP998.
    /// </summary>
    [Column("DP998")]
    public double? Dp998 { get; set; }

    /// <summary>
    /// Nullable double, mapped to column DP1026.
    /// </summary>
    [Column("DP1026")]
    public double? Dp1026 { get; set; }

    /// <summary>
    /// Id utente di modifica
    /// </summary>
    public int? Utente { get; set; }

    /// <summary>
    /// Progressivo stampe
    /// </summary>
    public int? Stampe { get; set; }

    /// <summary>
    /// id tipologia di collocamento
    /// </summary>
    public int? TipoCom { get; set; }

    /// <summary>
    /// codice comunicazine associato al CodErogante
    /// </summary>
    [StringLength(16)]
    public string? CodComPrec { get; set; }

    /// <summary>
    /// residuo di ferie spettante per il periodo contrattuale
    /// </summary>
    [Column("DP405")]
    public double? Dp405 { get; set; }

    /// <summary>
    /// matricola interna
    /// </summary>
    [Column("DP270")]
    [StringLength(10)]
    public string? Dp270 { get; set; }

    /// <summary>
    /// Three-character code, mapped to column CCon.
    /// </summary>
    [Column("CCon")]
    [StringLength(3)]
    public string? Ccon { get; set; }
}
