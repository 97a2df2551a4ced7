/*
 * Holds one grid row: the Modificata, Riga and DaDB bookkeeping fields, IDDeco marked as the key,
 * Deco limited to 25 characters by annotation, and a free Valore string.
 */
using SyriVio;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace APWEntityExt
{
    public class AMGrid
    {
        public Boolean Modificata { get; set; } = false;
        public Int32 Riga { get; set; }
        public Boolean DaDB { get; set; }
        [Key]
        public Int32 IDDeco { get; set; }

        [StringLength(25)]
        public String Deco { get; set; }
        public String Valore { get; set; }
    }
}
