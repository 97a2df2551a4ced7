/*
 * Carries one row of the family grid between AnaFamiClass and its caller. Modificata, Riga and
 * DaDB are bookkeeping fields, Progr and Parentela are set by position on load, and the remaining
 * fields mirror a ZAnaFami record, with its four numeric flags shown as Boolean.
 */
using SyriVio;

namespace APWEntityExt
{
    public class AnaFamiGrid
    {
        public Boolean Modificata { get; set; } = false;
        public Int32 Riga { get; set; }
        public Boolean DaDB { get; set; }

        public Int32 Progr { get; set; }
        public String Parentela { get; set; }
        public Boolean C1 { get; set; }
        public Boolean C2 { get; set; }
        public Boolean C3 { get; set; }
        public Boolean C4 { get; set; }
        public String Cofi { get; set; }
        public Int32 Mesi { get; set; }
        public Int32 Min3Anni { get; set; }
        public Int32 PercDetraz { get; set; }
        public String? ColC { get; set; }
        public String? AffDet100 { get; set; }
        public Int32 MesiDetr1 { get; set; }
        public Int32 MesiDetr2 { get; set; }
    }
}
