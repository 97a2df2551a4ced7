/*
 * Maps the Z_Tab730-4 table, with one row per combination of CodErogante, CodDipendente and
 * Progressivo. Each row has an optional int Manuale and 81 text columns, R000 to R015 and R101 to
 * R165, each limited to 60 characters. The [Table] attribute gives the exact table name, and EF
 * Core delimits identifiers in the SQL it generates, so the hyphen needs no escaping in code. The
 * class holds no logic, so every rule on the data comes from the attributes.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models
{
    /// <summary>
    /// The order in [PrimaryKey] is the order of the composite key, so DbSet.Find takes
    /// (CodErogante, CodDipendente, Progressivo), for example Find(1, 42, 3). Swapping the values
    /// looks up a different row or none, and passing fewer than three values makes Find throw.
    /// </summary>
    [PrimaryKey(nameof(CodErogante), nameof(CodDipendente), nameof(Progressivo))]
    [Table("Z_Tab730-4")]
    public class ZTab7304
    {
        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int CodDipendente { get; set; }

        /// <summary>
        /// Progressivo separates rows of the same CodErogante and CodDipendente: the pair (1, 42)
        /// can hold rows with Progressivo 1, 2 and 3, but a second row with (1, 42, 1) breaks the
        /// key.
        /// </summary>
        [Key]
        public int Progressivo { get; set; }

        /// <summary>
        /// Nullable int, so a row may leave Manuale unset and the column stores NULL rather than 0.
        /// </summary>
        public int? Manuale { get; set; }
        /// <summary>
        /// StringLength(60) sets the column size for this and each following R property, so a
        /// 61-character value does not fit the column.
        /// </summary>
        [StringLength(60)]
        public string? R000 { get; set; }
        [StringLength(60)]
        public string? R001 { get; set; }
        [StringLength(60)]
        public string? R002 { get; set; }
        [StringLength(60)]
        public string? R003 { get; set; }
        [StringLength(60)]
        public string? R004 { get; set; }
        [StringLength(60)]
        public string? R005 { get; set; }
        [StringLength(60)]
        public string? R006 { get; set; }
        [StringLength(60)]
        public string? R007 { get; set; }
        [StringLength(60)]
        public string? R008 { get; set; }
        [StringLength(60)]
        public string? R009 { get; set; }
        [StringLength(60)]
        public string? R010 { get; set; }
        [StringLength(60)]
        public string? R011 { get; set; }
        [StringLength(60)]
        public string? R012 { get; set; }
        [StringLength(60)]
        public string? R013 { get; set; }
        [StringLength(60)]
        public string? R014 { get; set; }
        [StringLength(60)]
        public string? R015 { get; set; }
        /// <summary>
        /// The numbering jumps from R015 to R101, and there are no R016 to R100 properties, so any
        /// code that builds property names from a counter must skip that gap.
        /// </summary>
        [StringLength(60)]
        public string? R101 { get; set; }
        [StringLength(60)]
        public string? R102 { get; set; }
        [StringLength(60)]
        public string? R103 { get; set; }
        [StringLength(60)]
        public string? R104 { get; set; }
        [StringLength(60)]
        public string? R105 { get; set; }
        [StringLength(60)]
        public string? R106 { get; set; }
        [StringLength(60)]
        public string? R107 { get; set; }
        [StringLength(60)]
        public string? R108 { get; set; }
        [StringLength(60)]
        public string? R109 { get; set; }
        [StringLength(60)]
        public string? R110 { get; set; }
        [StringLength(60)]
        public string? R111 { get; set; }
        [StringLength(60)]
        public string? R112 { get; set; }
        [StringLength(60)]
        public string? R113 { get; set; }
        [StringLength(60)]
        public string? R114 { get; set; }
        [StringLength(60)]
        public string? R115 { get; set; }
        [StringLength(60)]
        public string? R116 { get; set; }
        [StringLength(60)]
        public string? R117 { get; set; }
        [StringLength(60)]
        public string? R118 { get; set; }
        [StringLength(60)]
        public string? R119 { get; set; }
        [StringLength(60)]
        public string? R120 { get; set; }
        [StringLength(60)]
        public string? R121 { get; set; }
        [StringLength(60)]
        public string? R122 { get; set; }
        [StringLength(60)]
        public string? R123 { get; set; }
        [StringLength(60)]
        public string? R124 { get; set; }
        [StringLength(60)]
        public string? R125 { get; set; }
        [StringLength(60)]
        public string? R126 { get; set; }
        [StringLength(60)]
        public string? R127 { get; set; }
        [StringLength(60)]
        public string? R128 { get; set; }
        /// <summary>
        /// From R129 onward the strings are declared without ?. Where the project enables nullable
        /// reference types, EF Core treats these as required and maps them to NOT NULL columns,
        /// while R000 to R128 stay nullable.
        /// </summary>
        [StringLength(60)]
        public string R129 { get; set; }

        [StringLength(60)]
        public string R130 { get; set; }

        [StringLength(60)]
        public string R131 { get; set; }

        [StringLength(60)]
        public string R132 { get; set; }

        [StringLength(60)]
        public string R133 { get; set; }

        [StringLength(60)]
        public string R134 { get; set; }

        [StringLength(60)]
        public string R135 { get; set; }

        [StringLength(60)]
        public string R136 { get; set; }

        [StringLength(60)]
        public string R137 { get; set; }

        [StringLength(60)]
        public string R138 { get; set; }

        [StringLength(60)]
        public string R139 { get; set; }

        [StringLength(60)]
        public string R140 { get; set; }

        [StringLength(60)]
        public string R141 { get; set; }

        [StringLength(60)]
        public string R142 { get; set; }

        [StringLength(60)]
        public string R143 { get; set; }

        [StringLength(60)]
        public string R144 { get; set; }

        [StringLength(60)]
        public string R145 { get; set; }

        [StringLength(60)]
        public string R146 { get; set; }

        [StringLength(60)]
        public string R147 { get; set; }

        [StringLength(60)]
        public string R148 { get; set; }

        [StringLength(60)]
        public string R149 { get; set; }

        [StringLength(60)]
        public string R150 { get; set; }

        [StringLength(60)]
        public string R151 { get; set; }

        [StringLength(60)]
        public string R152 { get; set; }

        [StringLength(60)]
        public string R153 { get; set; }

        [StringLength(60)]
        public string R154 { get; set; }

        [StringLength(60)]
        public string R155 { get; set; }

        [StringLength(60)]
        public string R156 { get; set; }

        [StringLength(60)]
        public string R157 { get; set; }

        [StringLength(60)]
        public string R158 { get; set; }

        [StringLength(60)]
        public string R159 { get; set; }

        [StringLength(60)]
        public string R160 { get; set; }

        [StringLength(60)]
        public string R161 { get; set; }

        [StringLength(60)]
        public string R162 { get; set; }

        [StringLength(60)]
        public string R163 { get; set; }

        [StringLength(60)]
        public string R164 { get; set; }

        /// <summary>
        /// A new property added without StringLength would map to an unbounded text column instead
        /// of taking the 60-character limit used by the R properties.
        /// </summary>
        [StringLength(60)]
        public string R165 { get; set; }
    }
}
