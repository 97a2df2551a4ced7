/*
 * Maps one row of the P_TabLibroMatricola table for Entity Framework Core. The class holds no
 * logic: its attributes alone give EF the column names, SQL types and length limits, and
 * DataAnnotations validation reads the same StringLength and Key attributes. Nullable value types
 * mark columns that may hold NULL, while the two integer key parts are non-nullable.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models
{
    /// <summary>
    /// The PrimaryKey attribute sets the composite key order as AnnoMese, CodErogante, Matr. A row
    /// is unique only by all three together, so two rows may share one or two of these values.
    /// </summary>
    [PrimaryKey("AnnoMese", "CodErogante", "Matr")]
    [Table("P_TabLibroMatricola")]
    public class PTabLibroMatricola
    {
        /// <summary>
        /// Limited to six characters: EF uses this as the column's maximum length, and validation
        /// rejects longer values.
        /// </summary>
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int Matr { get; set; }

        public bool? Flst { get; set; }

        public int? CodDipendente { get; set; }

        [StringLength(40)]
        public string Cogd { get; set; }

        [StringLength(40)]
        public string Nomd { get; set; }

        [StringLength(16)]
        public string Cofi { get; set; }

        [StringLength(40)]
        public string Nasc { get; set; }

        /// <summary>
        /// Where the column name differs from the property name, even only in casing, it is mapped
        /// explicitly so that queries use the exact database name.
        /// </summary>
        [Column("pNasc")]
        [StringLength(2)]
        public string PNasc { get; set; }

        /// <summary>
        /// smalldatetime keeps only minutes and has a narrower range than datetime, so seconds in
        /// DNasc are rounded to the minute when stored.
        /// </summary>
        [Column("dNasc", TypeName = "smalldatetime")]
        public DateTime? DNasc { get; set; }

        [StringLength(40)]
        public string Indd { get; set; }

        [StringLength(40)]
        public string Cmre { get; set; }

        [Column(TypeName = "smalldatetime")]
        public DateTime? Inizio { get; set; }

        [Column(TypeName = "smalldatetime")]
        public DateTime? Fine { get; set; }

        [StringLength(20)]
        public string Cate { get; set; }

        [StringLength(15)]
        public string Ente { get; set; }

        [StringLength(10)]
        public string Maen { get; set; }

        [StringLength(40)]
        public string ComComu { get; set; }

        [StringLength(15)]
        public string ComNume { get; set; }

        [Column(TypeName = "smalldatetime")]
        public DateTime? ComData { get; set; }

        [StringLength(1000)]
        public string Annotazioni { get; set; }

        [StringLength(20)]
        public string Retribuzione { get; set; }

        [StringLength(20)]
        public string Livello { get; set; }

        public int? CodProduzione { get; set; }

        public int? Utente { get; set; }

        public short? Annullato { get; set; }

        [Column("GGColl")]
        public short? Ggcoll { get; set; }

        [StringLength(3)]
        public string TipoDich { get; set; }

        /// <summary>
        /// Importo, Diritti and Acconti are double and map to SQL Server float, so their values and
        /// any sums are binary floating-point rather than exact decimals.
        /// </summary>
        public double? Importo { get; set; }

        public double? Diritti { get; set; }

        public double? Acconti { get; set; }

        [StringLength(255)]
        public string Diaria { get; set; }

        public double? Straordinari { get; set; }

        [Column("nStraordinari")]
        public double? NStraordinari { get; set; }

        public double? TotaleGen { get; set; }

        [StringLength(1)]
        public string TipoRet { get; set; }

        [Column("DP101")]
        [StringLength(1)]
        public string Dp101 { get; set; }

        [Column("DP122")]
        [StringLength(1)]
        public string Dp122 { get; set; }

        [Column("DP428")]
        public double? Dp428 { get; set; }

        [Column("DP468")]
        public double? Dp468 { get; set; }

        [Column("DP998")]
        public double? Dp998 { get; set; }

        [Column("DP1026")]
        public double? Dp1026 { get; set; }

        public int? CodCat { get; set; }

        [StringLength(20)]
        public string Nuff { get; set; }

        [StringLength(2)]
        public string Pvre { get; set; }

        /// <summary>
        /// Unlike the smalldatetime columns above, DataColloc, DataVidima and DataScheda use
        /// datetime and keep seconds.
        /// </summary>
        [Column(TypeName = "datetime")]
        public DateTime? DataColloc { get; set; }

        public int? UteVidima { get; set; }

        [Column(TypeName = "datetime")]
        public DateTime? DataVidima { get; set; }

        public int? UteScheda { get; set; }

        [Column(TypeName = "datetime")]
        public DateTime? DataScheda { get; set; }

        public int? TipoCom { get; set; }

        [StringLength(16)]
        public string CodComPrec { get; set; }

        [Column("DP405")]
        public double? Dp405 { get; set; }

        [Column("DP270")]
        [StringLength(10)]
        public string Dp270 { get; set; }

        /// <summary>
        /// A byte array capped at 50 bytes, which the SQL Server provider maps to varbinary(50).
        /// </summary>
        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }
    }
}
