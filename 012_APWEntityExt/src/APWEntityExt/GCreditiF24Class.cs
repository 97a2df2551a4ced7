/*
 * Loads and saves the F24 credit rows of one erogante; a credit and its recoveries share the
 * GCreditiF24 table, and a recovery points to its credit through Idcredito. CaricaCrediti returns
 * the credits with their remaining amount, and CaricaRecuperi returns the recoveries of one
 * credit, both as F24CreditiGrid rows typed as object. SalvaCrediti turns edited grid rows back
 * into records and replaces them in one SostituisciRighe call. Delete and Insert are separate
 * helpers that report a SaveChanges count.
 */
using SyriVio;
using SyriVio.Models;

namespace APWEntityExt
{
    public class GCreditiF24Class
    {

        public List<object> CaricaCrediti(int CodErogante, string ConnString)
        {
            List<F24CreditiGrid> listCreditiGrid = new List<F24CreditiGrid>();

            using (var db = new APWCORRENTEContext(ConnString))
            {
                int riga = 1;
                // Recovery rows are kept in this list as well, since the remaining amount below is
                // computed from them.
                List<GCreditiF24> listCrediti = db.GCreditiF24s.Where(x => x.CodErogante == CodErogante).OrderBy(x => x.Sezione).ThenBy(x => x.CodTributo).ToList();

                //riempio prima i dati del credito
                foreach (GCreditiF24 credito in listCrediti.Where(x => x.Recupero == false).ToList())
                {
                    F24CreditiGrid newF24G = new F24CreditiGrid();
                    // Riga counts only the credits emitted, starting at 1.
                    newF24G.Riga = riga++;
                    newF24G.DaDB = true;
                    newF24G.CodErogante = credito.CodErogante;
                    newF24G.Id = credito.Id;
                    newF24G.Sezione = credito.Sezione;
                    newF24G.CodTributo = credito.CodTributo;
                    newF24G.CodRegCom = credito.CodRegCom;
                    newF24G.Importo = credito.Importo;
                    // For example, a credit of 1000 with recoveries of 300 and 200 linked to its
                    // Id gets 500; with no recoveries Sum is 0 and the remainder equals Importo.
                    newF24G.ImportoResiduo = credito.Importo - listCrediti.Where(y => y.Idcredito == credito.Id && y.Recupero == true).Sum(y => y.Importo);

                    // Periodo is split as four year characters then two month characters; any
                    // other length leaves Anno and Mese null.
                    if (credito.Periodo.Length == 6)
                    {
                        newF24G.Anno = credito.Periodo.Substring(0, 4);
                        newF24G.Mese = credito.Periodo.Substring(4, 2);
                    }
                    newF24G.Recupero = credito.Recupero;
                    newF24G.IdCredito = credito.Idcredito;

                    listCreditiGrid.Add(newF24G);
                }
            }
            return listCreditiGrid.Cast<object>().ToList();
        }

        public List<object> CaricaRecuperi(int CodErogante, Guid IDCredito, string ConnString)
        {
            List<F24CreditiGrid> listCreditiGrid = new List<F24CreditiGrid>();

            using (var db = new APWCORRENTEContext(ConnString))
            {
                int riga = 1;
                // Only the code and credit filters go to the database; the Recupero filter runs in
                // memory on the rows read.
                List<GCreditiF24> listCrediti = db.GCreditiF24s.Where(x => x.CodErogante == CodErogante && x.Idcredito == IDCredito).ToList().Where(x => x.Recupero == true).ToList();

                foreach (GCreditiF24 credito in listCrediti)
                {
                    F24CreditiGrid newF24G = new F24CreditiGrid();
                    newF24G.Riga = riga++;
                    newF24G.DaDB = true;
                    newF24G.CodErogante = credito.CodErogante;
                    newF24G.Id = credito.Id;
                    newF24G.Sezione = credito.Sezione;
                    newF24G.CodTributo = credito.CodTributo;
                    newF24G.CodRegCom = credito.CodRegCom;
                    newF24G.Importo = credito.Importo;
                    // Recoveries have no remainder of their own, so it is fixed at 0.
                    newF24G.ImportoResiduo = 0;

                    if (credito.Periodo.Length == 6)
                    {
                        newF24G.Anno = credito.Periodo.Substring(0, 4);
                        newF24G.Mese = credito.Periodo.Substring(4, 2);
                    }
                    newF24G.Recupero = credito.Recupero;
                    newF24G.IdCredito = credito.Idcredito;

                    listCreditiGrid.Add(newF24G);
                }
            }
            return listCreditiGrid.Cast<object>().ToList();
        }

        public bool SalvaCrediti(int codErogante, List<object> listaDati, List<object> listaDatiDaEliminare, string ConnString)
        {
            bool esito = true;
            List<GCreditiF24> listaM = new List<GCreditiF24>();
            List<GCreditiF24> listaD = new List<GCreditiF24>();

            // Each element must be an F24CreditiGrid; these casts run outside the try, so a wrong
            // type throws rather than returning false.
            foreach (F24CreditiGrid cr in listaDatiDaEliminare.Cast<F24CreditiGrid>().ToList())
            {
                // Periodo is rebuilt by concatenating Anno and Mese, so a null part simply drops
                // out of the string.
                GCreditiF24 creditoF24 = new GCreditiF24
                {
                    CodErogante = cr.CodErogante,
                    Id = cr.Id,
                    Sezione = cr.Sezione,
                    CodTributo = cr.CodTributo,
                    CodRegCom = cr.CodRegCom,
                    Importo = cr.Importo,
                    Periodo = cr.Anno + cr.Mese,
                    Recupero = cr.Recupero,
                    Idcredito = cr.IdCredito
                };

                listaD.Add(creditoF24);
            }

            foreach (F24CreditiGrid cr in listaDati.Cast<F24CreditiGrid>().ToList())
            {
                GCreditiF24 creditoF24 = new GCreditiF24
                {
                    CodErogante = cr.CodErogante,
                    Id = cr.Id,
                    Sezione = cr.Sezione,
                    CodTributo = cr.CodTributo,
                    CodRegCom = cr.CodRegCom,
                    Importo = cr.Importo,
                    Periodo = cr.Anno + cr.Mese,
                    Recupero = cr.Recupero,
                    Idcredito = cr.IdCredito
                };

                listaM.Add(creditoF24);

                // Rows that came from the database are both deleted and reinserted, so an edited
                // row replaces its old version under the same Id.
                if (cr.DaDB == true)
                    listaD.Add(creditoF24);
            }

            // Inserts run only if the delete step did not fail; both steps share one
            // transaction, so a failed insert brings the deleted rows back.
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                    db.SostituisciRighe(listaD, listaM);
            }
            catch (Exception)
            {
                // Any exception from the replace step is reported only as false.
                esito = false;
            }
            return esito;
        }

        public int Delete(List<GCreditiF24> listCrediti, string ConnString)
        {
            int res = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.GCreditiF24s.RemoveRange(listCrediti);
                    // Returns the number of rows SaveChanges affected, or -1 if any exception
                    // occurred.
                    res = db.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return res;
        }

        public int Insert(List<GCreditiF24> listCrediti, string ConnString)
        {
            int res = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.GCreditiF24s.AddRange(listCrediti);
                    // Same contract as Delete: the affected row count, or -1 when adding fails.
                    res = db.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return res;
        }
    }
}
