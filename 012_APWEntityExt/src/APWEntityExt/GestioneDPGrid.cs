/*
 * Plain data row keyed by CodDP, holding a type, a description and two DP values, Per and Ela,
 * each with its own modified flag, plus Riga and DaDB.
 */
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    public class GestioneDPGrid
    {
        public bool ModificataPer { get; set; }
        public bool ModificataEla { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }

        [Key]
        public int CodDP { get; set; }
        public string Tipo { get; set; }
        public string Descrizione { get; set; }
        public string ValoreDPPer { get; set; }
        public string ValoreDPEla { get; set; }

        public GestioneDPGrid()
        {

        }
    }
}
