/*
 * String codes for the three operations that MalattiaScaricoGrid.Operazione accepts.
 */
using SyriVio;
using SyriVio.Models;

namespace APWEntityExt {
    public class OperatoriDPVM {
        public const string Sostituisci = "";
        public const string Incrementa = "I";
        public const string Decrementa = "D";

    }
}
