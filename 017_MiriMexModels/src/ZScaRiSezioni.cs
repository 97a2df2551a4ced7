/*
 * Thirteen Entity Framework Core mappings, one per Z_SCaRi_ table, are all keyed by AnnoMese,
 * CodErogante and an int ROW_ID, in that order. Each also has a SHA byte column outside its key,
 * so, unlike in ZScaRiRighe, many rows may share one SHA value. Apart from the key and Sha, every
 * property is a string or a nullable value type, so a stored row may leave any of its payload
 * empty.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models
{
    /// <summary>
    /// ROW_ID in the key lets several rows share one AnnoMese and CodErogante pair. The only
    /// payload, CodTrattamento, is a nullable short, so it is either null or within -32768 to
    /// 32767.
    /// </summary>
    [Table("Z_SCaRi_ALG")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiALG
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? CodTrattamento { get; set; }
    }

    /// <summary>
    /// Six nullable short codes are followed by two strings of different widths: CoCatte allows
    /// fifty characters.
    /// </summary>
    [Table("Z_SCaRi_CAP")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiCAP
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? ResTerr { get; set; }
        public short? NuMesDe { get; set; }
        public short? NuMesAs { get; set; }
        public short? CoLiAfv { get; set; }
        public short? CoAtASL { get; set; }
        public short? CoAtReg { get; set; }

        [StringLength(50)]
        public string CoCatte { get; set; }

        /// <summary>
        /// The property Urn is stored in the column URN and holds at most eight characters. A
        /// nine-character value fails validation.
        /// </summary>
        [Column("URN")]
        [StringLength(8)]
        public string Urn { get; set; }
    }

    /// <summary>
    /// Every payload property here is a nullable short, with no strings or decimals, so each one is
    /// either null or a whole number within the short range.
    /// </summary>
    [Table("Z_SCaRi_CAS")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiCAS
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? CoRiciap { get; set; }
        public short? CoRiciep { get; set; }
        public short? CoTiRic { get; set; }
        public short? CoTiGre { get; set; }
        public short? CoAsp { get; set; }
    }

    /// <summary>
    /// Four short codes are followed by four decimal amounts.
    /// </summary>
    [Table("Z_SCaRi_CIG")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiCIG
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? CoRiCIE { get; set; }
        public short? CoDRG { get; set; }
        public short? GGDeg { get; set; }
        public short? CoMoDeg { get; set; }
        /// <summary>
        /// No precision is configured for these decimals, so the database provider's default
        /// decides how many digits and decimal places the columns keep.
        /// </summary>
        public decimal? ImSpInf { get; set; }
        public decimal? EImpDRG { get; set; }
        public decimal? EImpSup { get; set; }
        public decimal? EImpAder { get; set; }
    }

    /// <summary>
    /// Unlike most payloads in this file, this one mixes an int, two strings and six shorts.
    /// </summary>
    [Table("Z_SCaRi_CRUA")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiCRUA
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        /// <summary>
        /// NReAut is an int rather than a short, so it can exceed 32767, up to 2147483647.
        /// </summary>
        public int? NReAut { get; set; }

        /// <summary>
        /// Crufc and Cruf map to upper-case column names. Their widths differ by one, 16 characters
        /// against 15, so a value valid for one may be too long for the other.
        /// </summary>
        [Column("CRUFC")]
        [StringLength(16)]
        public string Crufc { get; set; }

        [Column("CRUF")]
        [StringLength(15)]
        public string Cruf { get; set; }

        public short? FineMese { get; set; }
        public short? CoPrest { get; set; }
        public short? CoColloca { get; set; }
        public short? CoErog { get; set; }
        public short? CoVodaPi { get; set; }
        public short? NuRiPi { get; set; }
    }

    /// <summary>
    /// Two short codes precede five decimal values, all nullable.
    /// </summary>
    [Table("Z_SCaRi_DIA")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiDIA
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? CoRiAsd { get; set; }
        public short? SdoDIA { get; set; }
        public decimal? GiRicDIA { get; set; }
        public decimal? ScoSp { get; set; }
        public decimal? ScoSu { get; set; }
        public decimal? ScoSpDIA { get; set; }
        /// <summary>
        /// With no Column attribute, Cos_DIA keeps its underscore in the column name. Renaming the
        /// property renames the mapped column as well.
        /// </summary>
        public decimal? Cos_DIA { get; set; }
    }

    /// <summary>
    /// The class name ZScaRiDIA_TH and the table name Z_SCaRi_DIA_TH differ in form. The payload
    /// holds one nullable short and five decimals, again with no precision set.
    /// </summary>
    [Table("Z_SCaRi_DIA_TH")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiDIA_TH
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? SogVP { get; set; }
        public decimal? ImSogVP { get; set; }
        public decimal? SIE { get; set; }
        public decimal? CSSog { get; set; }
        public decimal? ImCSSog { get; set; }
        public decimal? Cos_DIA_TH { get; set; }
    }

    /// <summary>
    /// One short code is followed by five decimals. Cos_DPA is mapped by its own name, underscore
    /// included.
    /// </summary>
    [Table("Z_SCaRi_DPA")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiDPA
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? CoRiDPA { get; set; }
        public decimal? GGPer { get; set; }
        public decimal? ScoDe { get; set; }
        public decimal? ScoTot { get; set; }
        public decimal? EntSet { get; set; }
        public decimal? Cos_DPA { get; set; }
    }

    /// <summary>
    /// This is the only section here whose payload is all decimals. Each of its six values may be
    /// null independently of the others.
    /// </summary>
    [Table("Z_SCaRi_DPA_Com")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiDPA_Com
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public decimal? SpCom { get; set; }
        public decimal? CS { get; set; }
        public decimal? Eccedenza { get; set; }
        public decimal? ImRimb { get; set; }
        public decimal? TariffaPI { get; set; }
        public decimal? Cos_DPA_Com { get; set; }
    }

    /// <summary>
    /// The payload is three strings only, with no numeric columns, so a row may exist with all
    /// three null.
    /// </summary>
    [Table("Z_SCaRi_Erogante")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiErogante
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        [StringLength(11)]
        public string CoFisc { get; set; }

        [StringLength(16)]
        public string Cufida { get; set; }

        /// <summary>
        /// ScadPF has the same six-character limit as AnnoMese but is not part of the key, so rows
        /// with equal ScadPF values may coexist.
        /// </summary>
        [StringLength(6)]
        public string ScadPF { get; set; }
    }

    /// <summary>
    /// Two short counts or codes, two decimals and one int make up the payload.
    /// </summary>
    [Table("Z_SCaRi_FED")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiFED
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? Sedute { get; set; }
        public short? CoRiFed { get; set; }
        public decimal? GiDeg { get; set; }
        /// <summary>
        /// GiTraSed is an int among decimals, so any fractional value must be rounded or cut before
        /// it is assigned.
        /// </summary>
        public int? GiTraSed { get; set; }
        public decimal? CosFed { get; set; }
    }

    /// <summary>
    /// Three shorts and one short code precede four decimal values, all nullable.
    /// </summary>
    [Table("Z_SCaRi_ProDia")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiProDia
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        public short? AnniPatol { get; set; }
        public short? IndAltriTra { get; set; }
        public short? PresAltriTra { get; set; }
        public short? CoRiPD { get; set; }
        public decimal? GiErog { get; set; }
        public decimal? GiRic { get; set; }
        public decimal? TarProD { get; set; }
        public decimal? CosProD1 { get; set; }
    }

    /// <summary>
    /// The payload mixes an int, a short, a ten-character string and a decimal.
    /// </summary>
    [Table("Z_SCaRi_Titoli")]
    [PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(ROW_ID))]
    public class ZScaRiTitoli
    {
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int ROW_ID { get; set; }

        [Column("SHA")]
        [MaxLength(50)]
        public byte[] Sha { get; set; }

        /// <summary>
        /// CCAAId is an int, so it allows values above the short range used by most codes in this
        /// file.
        /// </summary>
        public int? CCAAId { get; set; }
        public short? Serie { get; set; }

        [StringLength(10)]
        public string NrCert { get; set; }

        public decimal? ImpServ { get; set; }
    }
}
