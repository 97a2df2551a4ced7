/*
 * Holds rows that EF Core reads without a primary key, because the class is marked [Keyless]. Such
 * rows can be queried but are not change-tracked, and they cannot be inserted, updated or deleted
 * through SaveChanges. Each row carries an int CodErogante, a 25-character Devo, one-character
 * flag strings, int and bool flags, audit fields and a byte array.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models
{
    [Keyless]
    public class ZScaTeRighe
    {
        /// <summary>
        /// Nothing here is unique: with no key, two rows sharing CodErogante and Devo both come
        /// back from a query as separate objects.
        /// </summary>
        public int CodErogante { get; set; }

        [StringLength(25)]
        public string Devo { get; set; }

        [StringLength(1)]
        public string Tipo { get; set; }

        [StringLength(1)]
        [Column("INPS")]
        public string Inps { get; set; }

        [StringLength(1)]
        [Column("IRPE")]
        public string Irpe { get; set; }

        [StringLength(1)]
        [Column("TFRA")]
        public string Tfra { get; set; }

        [StringLength(1)]
        public string D201 { get; set; }

        [StringLength(1)]
        public string D202 { get; set; }

        [StringLength(1)]
        public string D203 { get; set; }

        [StringLength(1)]
        public string D204 { get; set; }

        [StringLength(1)]
        public string D205 { get; set; }

        [StringLength(1)]
        public string D206 { get; set; }

        [StringLength(1)]
        public string D207 { get; set; }

        [StringLength(1)]
        public string D208 { get; set; }

        [StringLength(1)]
        public string D209 { get; set; }

        [StringLength(1)]
        public string D210 { get; set; }

        public int Qual { get; set; }

        public int Inib { get; set; }

        public bool Stdc { get; set; }

        public bool Prot { get; set; }

        [Column("STCe")]
        public bool Stce { get; set; }

        [Column("STBo")]
        public bool Stbo { get; set; }

        /// <summary>
        /// smalldatetime rounds to the minute, so a value read back has zero seconds; its range
        /// stops in 2079.
        /// </summary>
        [Column(TypeName = "smalldatetime")]
        public DateTime Modificata { get; set; }

        [StringLength(25)]
        public string Utente { get; set; }

        /// <summary>
        /// Maps to the T_Modifica column; as a byte it holds only 0 to 255.
        /// </summary>
        [Column("T_Modifica")]
        public byte TModifica { get; set; }

        public short Origine { get; set; }

        [StringLength(255)]
        public string Protezione { get; set; }

        [StringLength(1000)]
        public string Annotazioni { get; set; }

        /// <summary>
        /// MaxLength(8000) bounds the array and gives a varbinary(8000) column rather than an
        /// unbounded one.
        /// </summary>
        [Column("SHA")]
        [MaxLength(8000)]
        public byte[] Sha { get; set; }

        public short Covo { get; set; }
    }
}
