using SyriVio;
using SyriVio.Models;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Reads and writes the monthly variables of each employee. Descriptions come from ZScaTes and
    /// values from ZVarDps.
    /// </summary>
    public class VariantiMensiliClass
    {
        /// <summary>
        /// Carica la griglia con le variaziani mensili
        /// </summary>
        /// <returns>elenco varianti mensili del dipendente</returns>
        public List<ZVarDp> CaricaValori(int CodErogante, int CodDipendente, string ConnString)
        {
            List<ZVarDp> lista = new List<ZVarDp>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                // Only the variables the employee has stored. Those never saved, or saved as 0, do
                // not appear.
                lista = ctx.ZVarDps.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)).ToList();
            }

            return lista;
        }
        /// <summary>
        /// Carica la griglia con le variaziani mensili
        /// </summary>
        /// <returns>elenco varianti mensili</returns>
        public List<object> CaricaDescrizioni(int CodErogante, string ConnString)
        {
            List<VMGrid> lista = new List<VMGrid>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                int riga = 1;
                // Builds one grid row for each variable the provider defines, with its value set
                // to 0. Callers fill in the stored values from CaricaValori.
                foreach (ZScaTe x in ctx.ZScaTes.Where(x => x.CodErogante.Equals(CodErogante)).ToList())
                {
                    VMGrid sc = new VMGrid();
                    sc.Riga = riga++;
                    sc.DaDB = true;
                    sc.Covo = x.Covo;
                    sc.Devo = x.Devo;
                    sc.ValoreVm = 0;
                    lista.Add(sc);
                }
            }

            // Returned as object for the generic grid, and the same as CaricaDescrizioniVM apart
            // from the element type.
            return lista.Cast<object>().ToList();
        }
        /// <summary>
        /// Carica la griglia con le variaziani mensili
        /// </summary>
        /// <returns>elenco varianti mensili</returns>
        public List<VMGrid> CaricaDescrizioniVM(int CodErogante, string ConnString)
        {
            List<VMGrid> lista = new List<VMGrid>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                int riga = 1;
                foreach (ZScaTe x in ctx.ZScaTes.Where(x => x.CodErogante.Equals(CodErogante)).ToList())
                {
                    VMGrid sc = new VMGrid();
                    sc.Riga = riga++;
                    sc.DaDB = true;
                    sc.Covo = x.Covo;
                    sc.Devo = x.Devo;
                    sc.ValoreVm = 0;
                    lista.Add(sc);
                }
            }

            return lista.ToList();
        }
        /// <summary>
        /// Elimina la variante per l'utente nel mese indcato
        /// </summary>
        /// <param name="CodErogante">codice dell'Erogante</param>
        /// <param name="CodDipendente">codice del dipendente</param>
        /// <param name="CodVM">codivce vm</param>
        /// <param name="ConnString">stringa di connessione</param>
        public void Delete(int CodErogante, int CodDipendente, int CodVM, string ConnString)
        {
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                // Removes only the first match, so a duplicate row for the same variable would
                // remain.
                ZVarDp val = ctx.ZVarDps.FirstOrDefault(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente) && x.CodVm.Equals(CodVM));
                if(val != null)
                {
                    ctx.ZVarDps.Remove(val);
                    // Nothing happens when no row matches. Exceptions are not caught here.
                    ctx.SaveChanges();
                }
            }
        }
        /// <summary>
        /// cancella il record dal DB
        /// </summary>
        /// <param name="listVM">elenco record da cancellare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito 1 ok, -1 errore</returns>
        public int Delete(List<ZVarDp> listVM, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Entities are marked deleted by their key values, which must match stored
                    // rows. Otherwise SaveChanges throws and the method returns -1.
                    ctx.ZVarDps.RemoveRange(listVM);
                    esito = ctx.SaveChanges();
                }
            }
            catch (Exception es)
            {

            }
            return esito;
        }


        /// <summary>
        /// Elimina tutte le varianti del dipendente
        /// </summary>
        /// <param name="CodErogante">codice dell'Erogante</param>
        /// <param name="CodDipendente">codice del dipendente</param>
        /// <param name="ConnString">stringa di connessione</param>
        public void Delete(int CodErogante, int CodDipendente,  string ConnString)
        {
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                List <ZVarDp> val = ctx.ZVarDps.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)).ToList();
                // Calls SaveChanges only when there is something to remove.
                if (val.Any())
                {
                    ctx.ZVarDps.RemoveRange(val);
                    ctx.SaveChanges();
                }
            }
        }
        /// <summary>
        /// salva il record sul DB
        /// </summary>
        /// <param name="listVM">elenco record da inserire</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito operazione, 1 ok, -1 errore</returns>
        public int Insert(List<ZVarDp> listVM, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Rows with a value of 0 are not inserted, so setting a variable to 0 deletes
                    // it. A null value is still inserted.
                    ctx.ZVarDps.AddRange(listVM.Where(x=> x.ValoreVm != 0));
                    esito = ctx.SaveChanges();

                }
            }
            catch (Exception es)
            {

            }
            return esito;
        }
        /// <summary>
        /// salva la tabella nel DB
        /// </summary>
        /// <param name="listaDati">elenco dati da salvare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito operazione, true ok, false errore</returns>
        public bool SalvaTabella(int codErogante, int codDipendente, List<object> listaDati, string ConnString)
        {
            bool esito = true;

            List<ZVarDp> daAgg = new List<ZVarDp>();
            List<ZVarDp> daCanc = new List<ZVarDp>();
            // Every item in listaDati must be a VMGrid, or the cast throws. Only rows marked
            // Modificata are processed.
            foreach (VMGrid x in ((List<VMGrid>)listaDati.Cast<VMGrid>().ToList()).Where(x => x.Modificata))
            {
                ZVarDp App = new ZVarDp { CodErogante = codErogante, CodDipendente = codDipendente, CodVm = x.Covo, ValoreVm = x.ValoreVm };
                daAgg.Add(App);

                if (x.DaDB)
                {
                    // The same object goes into both lists. It is deleted and then reinserted in a
                    // separate save, so it can be tracked twice without conflict.
                    daCanc.Add(App);
                }
            }

            try
            {
                // cancello i record modificati già presenti sul DB
                // Deleting and inserting share one transaction. If the insert fails
                // after a successful delete, the delete is rolled back as well.
                // Rows with a value of 0 are not inserted, as in Insert.
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                    ctx.SostituisciRighe(daCanc, daAgg.Where(x => x.ValoreVm != 0));
            }
            catch (Exception)
            {
                esito = false;
            }


            return esito;
        }

    }
}
