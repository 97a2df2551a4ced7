/*
 * Reads, writes and deletes key/value configuration rows, each identified by a key and a user id.
 * Every call opens its own APWGENContext from the connection string given to the constructor, so
 * nothing is tracked between calls. Writes through SetValore also raise the "_AggiornaWeb" flag
 * for user 0 in the same save.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using EvmeLin;
using EvmeLin.Models;
using APWUtility;

namespace APWEntityExt
{
    public class clsTbConf
    {
        private string mConnString;

        public clsTbConf(string ConnString)
        {
            mConnString = ConnString;
        }

        /// <summary>
        /// Without IDUtente, the lookup targets the user 0 row. If no row matches, _default is
        /// returned.
        /// </summary>
        public string GetValore(string Chiave, int IDUtente = 0, string _default = "")
        {
            string ret = _default;
            using (APWGENContext _context = new APWGENContext(mConnString))
            {
                List<ATbconf> lista = new List<ATbconf>();
                lista = _context.ATbconfs.Where(x => x.Chiave.Equals(Chiave) && x.Idutente.Equals(IDUtente)).ToList();
                if (lista.Count > 0)
                {
                    // If several rows match, only the first returned one is used.
                    ret = Utilità.Nz(lista[0].Valore, _default, true).ToString();
                }
            }
            return ret;
        }

        public int SetValore(ATbconf Valore)
        {
            // Stays -1 on failure; a successful save sets it to the number of rows written.
            int ret = -1;
            try
            {
                using (APWGENContext _context = new APWGENContext(mConnString))
                {
                    // Find takes the key values in the entity's primary-key order: key, then user
                    // id.
                    ATbconf? local = _context.ATbconfs.Find(Valore.Chiave, Valore.Idutente);
                    if (local != null)
                    {
                        local.Valore = Valore.Valore;
                    }
                    else
                    {
                        _context.ATbconfs.Add(Valore);
                    }

                    ATbconf? loc1 = _context.ATbconfs.Find("_AggiornaWeb", 0);
                    if (loc1 != null)
                    {
                        loc1.Valore = "1";
                    }
                    else
                    {
                        ATbconf t1 = new ATbconf() { Chiave = "_AggiornaWeb", Valore = "1", Idutente = 0 };
                        _context.ATbconfs.Add(t1);
                    }

                    // The count includes the flag row, so saving a new key when no flag row exists
                    // yet returns 2.
                    ret = _context.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return ret;
        }

        public int DeleteValore(List<ATbconf> listDT)
        {
            int ret = -1;
            try
            {
                using (APWGENContext _context = new APWGENContext(mConnString))
                {
                    _context.ATbconfs.RemoveRange(listDT);
                    // An empty list saves nothing and returns 0. Any exception, such as a row
                    // already gone, leaves -1.
                    ret = _context.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return ret;
        }
    }
}
