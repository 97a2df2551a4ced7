/*
 * One grid row pairing a DP number with a Valore and a Descrizione. Here Riga is the key, next to
 * the Modificata and DaDB flags.
 */
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    public class DPRangeGrid
    {
        public Boolean Modificata { get; set; } = false;
        [Key]
        public Int32 Riga { get; set; }
        public Boolean DaDB { get; set; }
        public Int32 DP { get; set; }
        public String Valore { get; set; }
        public String Descrizione { get; set; }
    }
}
