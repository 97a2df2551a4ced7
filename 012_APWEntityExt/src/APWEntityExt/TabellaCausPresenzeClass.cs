using SyriVio;
using SyriVio.Models;
using APWUtility;
using Microsoft.EntityFrameworkCore.Query;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Converts attendance reasons between the grid model and the database entity, loads them with
    /// a usage flag, and inserts or deletes them.
    /// </summary>
    public class TabellaCausPresenzeClass
    {
        /// <summary>
        /// Trasforma un oggetto di tipo CauPreGrid in uno di tipo PTabCauPre
        /// </summary>
        /// <param name="x">oggetto da convertire</param>
        /// <returns>oggetto convertito</returns>
        public PTabCauPre CauPreGridToPCauPre(CauPreGrid x, int CodErogante)
        {
            // Nullable grid booleans become integer flags, where only true gives 1 and both null
            // and false give 0. Stampa becomes "X" or an empty string. Movimentata, Riga and
            // Modificata are not carried over.
            PTabCauPre CauPre = new PTabCauPre()
            {
                CodErogante = CodErogante,
                Codi= x.Codi,
                CodExt = x.CodExt,
                Caus = x.Caus,
                Vmor = x.Vmor,
                Vmgg = x.Vmgg,
                Cagg = x.Cagg,
                Ope = x.Ope,
                Blocco = x.Blocco == true ? 1 : 0,
                Stampa  = x.Stampa == true ? "X" : string.Empty,
                Tipo = x.Tipo,
                Evento = x.Evento,
                Sessantesimi = x.Sessantesimi,
                Preferita = x.Preferita == true ? 1 : 0,
                TipoCopertura = x.TipoCopertura,
                Lavorato = x.Lavorato,
                PreferitaWeb = x.PreferitaWeb == true ? 1 : 0,
                EsportaExcel = x.EsportaExcel == true ? 1 : 0,
                Decrementa = x.Decrementa == true ? 1 : 0,
            };

            return CauPre;
        }
        /// <summary>
        /// Trasforma un oggetto di tipo PTabCauPre in uno di tipo CauPreGrid
        /// </summary>
        /// <param name="x">oggetto da convertire</param>
        /// <returns>oggetto convertito</returns>
        public CauPreGrid PTabCauPreToCauPreGrid(PTabCauPre x)
        {
            // Caus is trimmed, which matters if the column pads values with spaces. Integer flags
            // count as true when they are not zero, and null counts as false. Stampa is true for
            // either "X" or "1". DaDB is set so that the row is known to come from the database.
            CauPreGrid CauPre = new CauPreGrid()
            {
                DaDB = true,
                Codi = x.Codi,
                CodExt = x.CodExt,
                Caus = x.Caus?.Trim(),
                Vmor = x.Vmor,
                Vmgg = x.Vmgg,
                Cagg = x.Cagg,
                Ope = x.Ope,
                Blocco = (int)Utilità.Nz(x.Blocco, 0, true) != 0,
                Stampa = x.Stampa == "X" || x.Stampa == "1",
                Tipo = x.Tipo,
                Evento = x.Evento,
                Sessantesimi = x.Sessantesimi,
                Preferita = (int)Utilità.Nz(x.Preferita, 0, true) != 0,
                TipoCopertura = x.TipoCopertura,
                Lavorato = x.Lavorato,
                PreferitaWeb = (int)Utilità.Nz(x.PreferitaWeb, 0, true) != 0,
                EsportaExcel = (int)Utilità.Nz(x.EsportaExcel, 0, true) != 0,
                Decrementa = (int)Utilità.Nz(x.Decrementa, 0, true) != 0,
            };

            return CauPre;
        }
        /// <summary>
        /// Carica la griglia con le causali di presenze
        /// </summary>
        /// <returns>elenco causali di presenze</returns>
        public List<object> CaricaTabella(int CodErogante, string Peri, string ConnString)
        {
            List<CauPreGrid> listaEC = new List<CauPreGrid>();
            // Rows come back in whatever order the database returns, because the query has no
            // ORDER BY, and Riga follows that order.
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                int riga = 1;
                List<PTabCauPre> listaDb = ctx.PTabCauPres.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
                if (listaDb.Count > 0)
                {
                    foreach (PTabCauPre causa in listaDb)
                    {
                        CauPreGrid c = PTabCauPreToCauPreGrid(causa);
                        c.Riga = riga++;
                        // Each reason runs up to three extra count queries in a context of its
                        // own, so the number of round trips grows with the number of reasons.
                        c.Movimentata = CausaleMovimentata(CodErogante, causa.Codi, Peri, ConnString);
                        // An event of 0 is shown as empty, so 0 and null look the same in the
                        // grid.
                        if (c.Evento == 0)
                            c.Evento = null;
                        listaEC.Add(c);
                    }
                }
            }

            // Returned as object so that it can feed a generic grid. Callers must cast the items
            // back to CauPreGrid.
            return listaEC.Cast<object>().ToList();
        }

        /// <summary>
        /// differenzia e restituisce se la causale è movimentata in presenze
        /// </summary>
        /// <param name="CodErogante">codice dell'Erogante</param>
        /// <param name="CodiceCausale">codice causale</param>
        /// <param name="Peri">periodo di riferimento</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>P movimentata nel periodo, A movimentata nell'anno, X movimentata in altri anni, vuoto se non movimentata</returns>
        public string CausaleMovimentata(int CodErogante, int CodiceCausale, string Peri, string ConnString)
        {
            string Mov = string.Empty;
            // Any exception, including a Peri shorter than 7 characters, leaves the result as an
            // empty string, which reads the same as "not used".
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Peri is expected with the year first and the month at positions 5 and 6.
                    // Stored periods are "MM/yyyy". For example, "2024-03" is matched as
                    // "03/2024". The checks run from narrowest to widest, and the first one that
                    // finds a row wins.
                    if(ctx.PGesPresenzeLus.Count(x=>x.CodErogante.Equals(CodErogante) && x.Codi.Equals(CodiceCausale) && x.Peri.Equals(Peri.Substring(5,2) + "/" + Peri.Substring(0,4))) > 0)
                    {
                        Mov = "P";
                    }
                    else if (ctx.PGesPresenzeLus.Count(x => x.CodErogante.Equals(CodErogante) && x.Codi.Equals(CodiceCausale) && x.Peri.Substring(3, 4).Equals(Peri.Substring(0, 4))) > 0)
                    {
                        Mov = "A";
                    }
                    else if (ctx.PGesPresenzeLus.Count(x => x.CodErogante.Equals(CodErogante) && x.Codi.Equals(CodiceCausale)) > 0)
                    {
                        Mov = "X";
                    }
                }
            }
            catch (Exception)
            {

            }
            return Mov;
        }
        /// <summary>
        /// cancella il record dal DB
        /// </summary>
        /// <param name="listDT">elenco record da cancellare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito 1 ok, -1 errore</returns>
        public int Delete(List<PTabCauPre> listDT, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // The passed entities are attached and marked deleted by their key, so they
                    // need only their key values filled in.
                    ctx.PTabCauPres.RemoveRange(listDT);
                    // The result is the number of rows that SaveChanges affected, not just 1. Any
                    // exception leaves -1.
                    esito = ctx.SaveChanges();
                }
            }
            catch (Exception es)
            {

            }
            return esito;
        }
        /// <summary>
        /// salva il record sul DB
        /// </summary>
        /// <param name="listDT">elenco record da salvare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito operazione, 1 ok, -1 errore</returns>
        public int Insert(List<PTabCauPre> listDT, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Each entity is inserted as new, so a key that already exists makes
                    // SaveChanges throw and the method return -1.
                    ctx.PTabCauPres.AddRange(listDT);
                    esito = ctx.SaveChanges();

                }
            }
            catch (Exception es)
            {

            }
            return esito;
        }

    }
}
