/*
 * Maps four database tables, P_GesPresenzeLU_07 through P_GesPresenzeLU_10, to Entity Framework
 * Core entity classes that have exactly the same shape and differ only in their table name. Each
 * row is identified by a five-part composite key, holds two nullable float columns and 31 nullable
 * short string columns G01 to G31, and ends with Cofi, Blocco and Descrizione. The classes are
 * plain data holders with no behaviour and no links to each other, so copying data between tables
 * means copying each property by hand. They are declared partial, so other members can be added in
 * separate declarations without editing these.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace MiriMex.Models {
    [Microsoft.EntityFrameworkCore.PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Peri), nameof(CodDipendente), nameof(Codi))]
    [Table("P_GesPresenzeLU_07")]
    public partial class PGesPresenzeLu07 {
        /// <summary>
        /// First part of the composite key; key column order comes from the class-level PrimaryKey
        /// attribute, not from the order of these properties. The null! initializer only silences
        /// the nullable warning, so a new instance holds null here until it is set. Because the
        /// type is non-nullable, EF Core treats the column as required and sizes it to 6
        /// characters.
        /// </summary>
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; } = null!;

        /// <summary>
        /// The key is composite, so EF Core sets up no database-generated value for this int by
        /// convention. The caller must assign it, and an unassigned value is saved as 0 and counts
        /// toward key identity like any other number.
        /// </summary>
        [Key]
        public int CodErogante { get; set; }

        /// <summary>
        /// Required third key part, limited to 7 characters. EF Core does not check this limit when
        /// saving; it only records the column size, so an over-long value is left for the database
        /// to reject.
        /// </summary>
        [Key]
        [StringLength(7)]
        public string Peri { get; set; } = null!;

        /// <summary>
        /// Fourth key part. As with the other int key parts, it is never generated and defaults to
        /// 0.
        /// </summary>
        [Key]
        public int CodDipendente { get; set; }

        /// <summary>
        /// Last key part. A single DbContext refuses to track two instances whose five key values
        /// all match, for example two new rows both left at 0 with equal strings.
        /// </summary>
        [Key]
        public int Codi { get; set; }

        /// <summary>
        /// The Column attribute keeps the lowercase database name while the property uses Pascal
        /// case. The nullable float lets a database NULL come back as null instead of 0.
        /// </summary>
        [Column("tVmor")]
        public float? TVmor { get; set; }

        /// <summary>
        /// Same mapping as TVmor: explicit lowercase column name and nullable single precision, so
        /// null and 0 stay distinct.
        /// </summary>
        [Column("tVmgg")]
        public float? TVmgg { get; set; }

        /// <summary>
        /// First of 31 columns, G01 to G31, that share the same shape: nullable, at most 5
        /// characters, with lowercase names. Code that walks them has to name each property,
        /// because they are not a collection.
        /// </summary>
        [Column("g01")]
        [StringLength(5)]
        public string? G01 { get; set; }

        [Column("g02")]
        [StringLength(5)]
        public string? G02 { get; set; }

        [Column("g03")]
        [StringLength(5)]
        public string? G03 { get; set; }

        [Column("g04")]
        [StringLength(5)]
        public string? G04 { get; set; }

        [Column("g05")]
        [StringLength(5)]
        public string? G05 { get; set; }

        [Column("g06")]
        [StringLength(5)]
        public string? G06 { get; set; }

        [Column("g07")]
        [StringLength(5)]
        public string? G07 { get; set; }

        [Column("g08")]
        [StringLength(5)]
        public string? G08 { get; set; }

        [Column("g09")]
        [StringLength(5)]
        public string? G09 { get; set; }

        [Column("g10")]
        [StringLength(5)]
        public string? G10 { get; set; }

        [Column("g11")]
        [StringLength(5)]
        public string? G11 { get; set; }

        [Column("g12")]
        [StringLength(5)]
        public string? G12 { get; set; }

        [Column("g13")]
        [StringLength(5)]
        public string? G13 { get; set; }

        [Column("g14")]
        [StringLength(5)]
        public string? G14 { get; set; }

        [Column("g15")]
        [StringLength(5)]
        public string? G15 { get; set; }

        [Column("g16")]
        [StringLength(5)]
        public string? G16 { get; set; }

        [Column("g17")]
        [StringLength(5)]
        public string? G17 { get; set; }

        [Column("g18")]
        [StringLength(5)]
        public string? G18 { get; set; }

        [Column("g19")]
        [StringLength(5)]
        public string? G19 { get; set; }

        [Column("g20")]
        [StringLength(5)]
        public string? G20 { get; set; }

        [Column("g21")]
        [StringLength(5)]
        public string? G21 { get; set; }

        [Column("g22")]
        [StringLength(5)]
        public string? G22 { get; set; }

        [Column("g23")]
        [StringLength(5)]
        public string? G23 { get; set; }

        [Column("g24")]
        [StringLength(5)]
        public string? G24 { get; set; }

        [Column("g25")]
        [StringLength(5)]
        public string? G25 { get; set; }

        [Column("g26")]
        [StringLength(5)]
        public string? G26 { get; set; }

        [Column("g27")]
        [StringLength(5)]
        public string? G27 { get; set; }

        [Column("g28")]
        [StringLength(5)]
        public string? G28 { get; set; }

        [Column("g29")]
        [StringLength(5)]
        public string? G29 { get; set; }

        [Column("g30")]
        [StringLength(5)]
        public string? G30 { get; set; }

        /// <summary>
        /// Last of the G columns. Like G29 and G30, it is always present on the entity, and any
        /// rule that leaves it null for some rows lives outside this class.
        /// </summary>
        [Column("g31")]
        [StringLength(5)]
        public string? G31 { get; set; }

        /// <summary>
        /// There is no Column attribute, so the column name is the property name Cofi. The
        /// 16-character limit sets the column size, and its nullable type makes the column
        /// optional.
        /// </summary>
        [StringLength(16)]
        public string? Cofi { get; set; }

        /// <summary>
        /// Three states: null, true and false. A filter such as Blocco == true leaves out both
        /// false and null rows, while !Blocco.GetValueOrDefault() counts null as false.
        /// </summary>
        public bool? Blocco { get; set; }

        /// <summary>
        /// Optional text of up to 255 characters, with its column named after the property.
        /// </summary>
        [StringLength(255)]
        public string? Descrizione { get; set; }
    }

    [Microsoft.EntityFrameworkCore.PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Peri), nameof(CodDipendente), nameof(Codi))]
    [Table("P_GesPresenzeLU_08")]
    public partial class PGesPresenzeLu08 {
        /// <summary>
        /// Key declaration for the _08 table, matching _07 part for part. A change to the key must
        /// be repeated on all four classes to keep them matching.
        /// </summary>
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; } = null!;

        [Key]
        public int CodErogante { get; set; }

        [Key]
        [StringLength(7)]
        public string Peri { get; set; } = null!;

        [Key]
        public int CodDipendente { get; set; }

        /// <summary>
        /// Final key part. The same tracking rule applies: two instances with all five key values
        /// equal cannot both be tracked by one context.
        /// </summary>
        [Key]
        public int Codi { get; set; }

        /// <summary>
        /// Same lowercase column mapping and nullable float as the matching property on the _07
        /// class.
        /// </summary>
        [Column("tVmor")]
        public float? TVmor { get; set; }

        [Column("tVmgg")]
        public float? TVmgg { get; set; }

        /// <summary>
        /// Begins the same 31-column G01 to G31 block, each column nullable with a five-character
        /// limit.
        /// </summary>
        [Column("g01")]
        [StringLength(5)]
        public string? G01 { get; set; }

        [Column("g02")]
        [StringLength(5)]
        public string? G02 { get; set; }

        [Column("g03")]
        [StringLength(5)]
        public string? G03 { get; set; }

        [Column("g04")]
        [StringLength(5)]
        public string? G04 { get; set; }

        [Column("g05")]
        [StringLength(5)]
        public string? G05 { get; set; }

        [Column("g06")]
        [StringLength(5)]
        public string? G06 { get; set; }

        [Column("g07")]
        [StringLength(5)]
        public string? G07 { get; set; }

        [Column("g08")]
        [StringLength(5)]
        public string? G08 { get; set; }

        [Column("g09")]
        [StringLength(5)]
        public string? G09 { get; set; }

        [Column("g10")]
        [StringLength(5)]
        public string? G10 { get; set; }

        [Column("g11")]
        [StringLength(5)]
        public string? G11 { get; set; }

        [Column("g12")]
        [StringLength(5)]
        public string? G12 { get; set; }

        [Column("g13")]
        [StringLength(5)]
        public string? G13 { get; set; }

        [Column("g14")]
        [StringLength(5)]
        public string? G14 { get; set; }

        [Column("g15")]
        [StringLength(5)]
        public string? G15 { get; set; }

        [Column("g16")]
        [StringLength(5)]
        public string? G16 { get; set; }

        [Column("g17")]
        [StringLength(5)]
        public string? G17 { get; set; }

        [Column("g18")]
        [StringLength(5)]
        public string? G18 { get; set; }

        [Column("g19")]
        [StringLength(5)]
        public string? G19 { get; set; }

        [Column("g20")]
        [StringLength(5)]
        public string? G20 { get; set; }

        [Column("g21")]
        [StringLength(5)]
        public string? G21 { get; set; }

        [Column("g22")]
        [StringLength(5)]
        public string? G22 { get; set; }

        [Column("g23")]
        [StringLength(5)]
        public string? G23 { get; set; }

        [Column("g24")]
        [StringLength(5)]
        public string? G24 { get; set; }

        [Column("g25")]
        [StringLength(5)]
        public string? G25 { get; set; }

        [Column("g26")]
        [StringLength(5)]
        public string? G26 { get; set; }

        [Column("g27")]
        [StringLength(5)]
        public string? G27 { get; set; }

        [Column("g28")]
        [StringLength(5)]
        public string? G28 { get; set; }

        [Column("g29")]
        [StringLength(5)]
        public string? G29 { get; set; }

        [Column("g30")]
        [StringLength(5)]
        public string? G30 { get; set; }

        [Column("g31")]
        [StringLength(5)]
        public string? G31 { get; set; }

        /// <summary>
        /// Optional, at most 16 characters, with its column named after the property.
        /// </summary>
        [StringLength(16)]
        public string? Cofi { get; set; }

        /// <summary>
        /// Nullable flag with three states, so code reading it must decide how to handle null.
        /// </summary>
        public bool? Blocco { get; set; }

        [StringLength(255)]
        public string? Descrizione { get; set; }
    }

    [Microsoft.EntityFrameworkCore.PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Peri), nameof(CodDipendente), nameof(Codi))]
    [Table("P_GesPresenzeLU_09")]
    public partial class PGesPresenzeLu09 {
        /// <summary>
        /// Key for the _09 table, the same five parts in the same order, set by the class-level
        /// attribute.
        /// </summary>
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; } = null!;

        [Key]
        public int CodErogante { get; set; }

        [Key]
        [StringLength(7)]
        public string Peri { get; set; } = null!;

        [Key]
        public int CodDipendente { get; set; }

        /// <summary>
        /// Int key part with no value generation. The caller supplies it, otherwise 0 is stored.
        /// </summary>
        [Key]
        public int Codi { get; set; }

        [Column("tVmor")]
        public float? TVmor { get; set; }

        [Column("tVmgg")]
        public float? TVmgg { get; set; }

        /// <summary>
        /// Start of the G01 to G31 block for _09, the same per-column rules as in the other
        /// classes.
        /// </summary>
        [Column("g01")]
        [StringLength(5)]
        public string? G01 { get; set; }

        [Column("g02")]
        [StringLength(5)]
        public string? G02 { get; set; }

        [Column("g03")]
        [StringLength(5)]
        public string? G03 { get; set; }

        [Column("g04")]
        [StringLength(5)]
        public string? G04 { get; set; }

        [Column("g05")]
        [StringLength(5)]
        public string? G05 { get; set; }

        [Column("g06")]
        [StringLength(5)]
        public string? G06 { get; set; }

        [Column("g07")]
        [StringLength(5)]
        public string? G07 { get; set; }

        [Column("g08")]
        [StringLength(5)]
        public string? G08 { get; set; }

        [Column("g09")]
        [StringLength(5)]
        public string? G09 { get; set; }

        [Column("g10")]
        [StringLength(5)]
        public string? G10 { get; set; }

        [Column("g11")]
        [StringLength(5)]
        public string? G11 { get; set; }

        [Column("g12")]
        [StringLength(5)]
        public string? G12 { get; set; }

        [Column("g13")]
        [StringLength(5)]
        public string? G13 { get; set; }

        [Column("g14")]
        [StringLength(5)]
        public string? G14 { get; set; }

        [Column("g15")]
        [StringLength(5)]
        public string? G15 { get; set; }

        [Column("g16")]
        [StringLength(5)]
        public string? G16 { get; set; }

        [Column("g17")]
        [StringLength(5)]
        public string? G17 { get; set; }

        [Column("g18")]
        [StringLength(5)]
        public string? G18 { get; set; }

        [Column("g19")]
        [StringLength(5)]
        public string? G19 { get; set; }

        [Column("g20")]
        [StringLength(5)]
        public string? G20 { get; set; }

        [Column("g21")]
        [StringLength(5)]
        public string? G21 { get; set; }

        [Column("g22")]
        [StringLength(5)]
        public string? G22 { get; set; }

        [Column("g23")]
        [StringLength(5)]
        public string? G23 { get; set; }

        [Column("g24")]
        [StringLength(5)]
        public string? G24 { get; set; }

        [Column("g25")]
        [StringLength(5)]
        public string? G25 { get; set; }

        [Column("g26")]
        [StringLength(5)]
        public string? G26 { get; set; }

        [Column("g27")]
        [StringLength(5)]
        public string? G27 { get; set; }

        [Column("g28")]
        [StringLength(5)]
        public string? G28 { get; set; }

        [Column("g29")]
        [StringLength(5)]
        public string? G29 { get; set; }

        [Column("g30")]
        [StringLength(5)]
        public string? G30 { get; set; }

        [Column("g31")]
        [StringLength(5)]
        public string? G31 { get; set; }

        [StringLength(16)]
        public string? Cofi { get; set; }

        /// <summary>
        /// Nullable bool with three states. Comparing it to true or false never matches a null row.
        /// </summary>
        public bool? Blocco { get; set; }

        [StringLength(255)]
        public string? Descrizione { get; set; }
    }

    [Microsoft.EntityFrameworkCore.PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Peri), nameof(CodDipendente), nameof(Codi))]
    [Table("P_GesPresenzeLU_10")]
    public partial class PGesPresenzeLu10 {
        /// <summary>
        /// Key for the _10 table. Its five parts line up with the other three classes, so a row's
        /// key values can be copied between them unchanged.
        /// </summary>
        [Key]
        [StringLength(6)]
        public string AnnoMese { get; set; } = null!;

        [Key]
        public int CodErogante { get; set; }

        [Key]
        [StringLength(7)]
        public string Peri { get; set; } = null!;

        [Key]
        public int CodDipendente { get; set; }

        /// <summary>
        /// Last int key part. A context will not track two instances whose five key values all
        /// match.
        /// </summary>
        [Key]
        public int Codi { get; set; }

        [Column("tVmor")]
        public float? TVmor { get; set; }

        [Column("tVmgg")]
        public float? TVmgg { get; set; }

        /// <summary>
        /// G01 to G31 for _10, each nullable and capped at 5 characters.
        /// </summary>
        [Column("g01")]
        [StringLength(5)]
        public string? G01 { get; set; }

        [Column("g02")]
        [StringLength(5)]
        public string? G02 { get; set; }

        [Column("g03")]
        [StringLength(5)]
        public string? G03 { get; set; }

        [Column("g04")]
        [StringLength(5)]
        public string? G04 { get; set; }

        [Column("g05")]
        [StringLength(5)]
        public string? G05 { get; set; }

        [Column("g06")]
        [StringLength(5)]
        public string? G06 { get; set; }

        [Column("g07")]
        [StringLength(5)]
        public string? G07 { get; set; }

        [Column("g08")]
        [StringLength(5)]
        public string? G08 { get; set; }

        [Column("g09")]
        [StringLength(5)]
        public string? G09 { get; set; }

        [Column("g10")]
        [StringLength(5)]
        public string? G10 { get; set; }

        [Column("g11")]
        [StringLength(5)]
        public string? G11 { get; set; }

        [Column("g12")]
        [StringLength(5)]
        public string? G12 { get; set; }

        [Column("g13")]
        [StringLength(5)]
        public string? G13 { get; set; }

        [Column("g14")]
        [StringLength(5)]
        public string? G14 { get; set; }

        [Column("g15")]
        [StringLength(5)]
        public string? G15 { get; set; }

        [Column("g16")]
        [StringLength(5)]
        public string? G16 { get; set; }

        [Column("g17")]
        [StringLength(5)]
        public string? G17 { get; set; }

        [Column("g18")]
        [StringLength(5)]
        public string? G18 { get; set; }

        [Column("g19")]
        [StringLength(5)]
        public string? G19 { get; set; }

        [Column("g20")]
        [StringLength(5)]
        public string? G20 { get; set; }

        [Column("g21")]
        [StringLength(5)]
        public string? G21 { get; set; }

        [Column("g22")]
        [StringLength(5)]
        public string? G22 { get; set; }

        [Column("g23")]
        [StringLength(5)]
        public string? G23 { get; set; }

        [Column("g24")]
        [StringLength(5)]
        public string? G24 { get; set; }

        [Column("g25")]
        [StringLength(5)]
        public string? G25 { get; set; }

        [Column("g26")]
        [StringLength(5)]
        public string? G26 { get; set; }

        [Column("g27")]
        [StringLength(5)]
        public string? G27 { get; set; }

        [Column("g28")]
        [StringLength(5)]
        public string? G28 { get; set; }

        [Column("g29")]
        [StringLength(5)]
        public string? G29 { get; set; }

        [Column("g30")]
        [StringLength(5)]
        public string? G30 { get; set; }

        [Column("g31")]
        [StringLength(5)]
        public string? G31 { get; set; }

        [StringLength(16)]
        public string? Cofi { get; set; }

        /// <summary>
        /// Nullable flag, with null distinct from false.
        /// </summary>
        public bool? Blocco { get; set; }

        /// <summary>
        /// Optional description of up to 255 characters. Its length is not checked on save, so the
        /// database enforces it.
        /// </summary>
        [StringLength(255)]
        public string? Descrizione { get; set; }
    }
}
