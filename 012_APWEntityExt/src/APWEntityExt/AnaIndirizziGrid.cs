/*
 * Carries one address row between AnaIndirizziClass and its caller. CodErogante and CodDipendente
 * are both marked as keys, the text fields carry length limits, the two dates map to date columns,
 * and DataFine may be null.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace APWEntityExt
{
    public class AnaIndirizziGrid
    {
        public Boolean Modificata { get; set; } = false;
        public Int32 Riga { get; set; }
        public Boolean DaDB { get; set; }
        [Key]
        public Int32 CodErogante { get; set; }
        [Key]
        public Int32 CodDipendente { get; set; }
        public String Indd { get; set; }
        [StringLength(40)]

        public String Cmre { get; set; }
        [StringLength(2)]

        public String Pvre { get; set; }
        [StringLength(5)]

        public String Capd { get; set; }
        [StringLength(5)]

        public String Coco { get; set; }
        [Column(TypeName = "date")]
        public DateOnly DataInizio { get; set; }
        [Column(TypeName = "date")]
        public DateOnly? DataFine { get; set; }
        [StringLength(40)]
        public Boolean? Blocco { get; set; }
    }
}
