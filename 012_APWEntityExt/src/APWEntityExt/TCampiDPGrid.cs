/*
 * One grid row keyed by IDDP, with a one-character Tipo, a Deco of up to 26 characters, a nullable
 * f1 flag and the Modificata, Riga and DaDB fields.
 */
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    public class TCampiDPGrid
    {
        public Boolean Modificata { get; set; } = false;
        public Int32 Riga { get; set; }
        public Boolean DaDB { get; set; }
        [Key]
        public Int32 IDDP { get; set; }

        [StringLength(1)]
        public String? Tipo { get; set; }

        [StringLength(26)]
        public String? Deco { get; set; }

        public Boolean? f1 { get; set; }
    }

}
