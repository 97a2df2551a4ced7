/*
 * Row for editing F24 credits and recoveries: GCreditiF24Class builds these from GCreditiF24
 * records, numbering Riga from 1, and maps them back to records when saving.
 */
using SyriVio;
using SyriVio.Models;
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    public class F24CreditiGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        /// <summary>
        /// True for rows loaded from the database; SalvaCrediti deletes such rows before
        /// reinserting them.
        /// </summary>
        public bool DaDB { get; set; }

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public Guid Id { get; set; }
        public string Sezione { get; set; }
        public string CodTributo { get; set; }
        public string CodRegCom { get; set; }
        public double Importo { get; set; }
        public double ImportoResiduo { get; set; }
        public string Anno { get; set; }
        public string Mese { get; set; }
        public bool Recupero { get; set; }
        public Guid IdCredito { get; set; }


        public F24CreditiGrid()
        {

        }



    }

}
