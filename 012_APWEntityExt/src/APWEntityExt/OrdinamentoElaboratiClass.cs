/*
 * Loads the ZTabOrdEla rows of one CodErogante into grid rows and adds to each its group
 * description from the TTabOede table of a second database. Also lists the Deco labels of the
 * fields whose numbers TTabOepars holds. CaricaTabella reads both databases through two contexts
 * opened together. ListaParametri reads the general database and hands the field lookup to
 * CampiDPClass.
 */
using SyriVio;
using SyriVio.Models;
using EvmeLin;
using EvmeLin.Models;
using APWUtility;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Grid row shape. Nuri is the key that links a row to its group description, and Dett and Cres
    /// are single-character codes.
    /// </summary>
    public class OrdElaGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        public short Nuri { get; set; }
        [StringLength(50)]
        public string? Gruppo { get; set; }
        public short? Liv1 { get; set; }
        public short? Liv2 { get; set; }
        public short? Liv3 { get; set; }
        [StringLength(1)]
        public string? Dett { get; set; }
        [StringLength(1)]
        public string? Cres { get; set; }
    }

    public class OrdinamentoElaboratiClass
    {
        public List<object> CaricaTabella(int CodErogante, string ConnString, string ConnStringGen)
        {
            List<OrdElaGrid> listaDati = new List<OrdElaGrid>();

            using (APWCORRENTEContext dcCore = new APWCORRENTEContext(ConnString))
            {
                // Both contexts stay open for the whole load. The TTabOede table is read once and
                // searched in memory for each row with Find, a linear scan.
                using (APWGENContext dcGen = new APWGENContext(ConnStringGen))
                {
                    //Carico tutti gli oedati in lista
                    List<TTabOede> listaOede = dcGen.TTabOedes.ToList();

                    //Carico tutti gli ordinamenti dell'erogante in lista
                    List<ZTabOrdEla> listaOrdEla = dcCore.ZTabOrdElas.Where(x => x.CodErogante.Equals(CodErogante)).ToList();

                    // With no stored rows the result is simply empty; no placeholder row is added.
                    if (listaOrdEla.Count > 0)
                    {
                        int Riga = 1;
                        foreach (var item in listaOrdEla)
                        {
                            OrdElaGrid newItem = new OrdElaGrid();
                            newItem.Riga = Riga++;
                            newItem.DaDB = true;
                            newItem.Nuri = item.Nuri;
                            // Find returns null when no group has this Nuri; the group name
                            // is then left null for that row.
                            newItem.Gruppo = listaOede.Find(y => y.Nuri.Equals(item.Nuri))?.Descri;
                            newItem.Liv1 = item.Liv1;
                            newItem.Liv2 = item.Liv2;
                            newItem.Liv3 = item.Liv3;
                            // A Dett that comes out blank after Nz and Trim is shown as "C"; any
                            // other value is kept exactly as stored, untrimmed. Cres on the next
                            // line follows the same rule.
                            newItem.Dett = Utilità.Nz(item.Dett, string.Empty, true).ToString().Trim() == string.Empty ? "C" : item.Dett;
                            newItem.Cres = Utilità.Nz(item.Cres, string.Empty, true).ToString().Trim() == string.Empty ? "C" : item.Cres;
                            listaDati.Add(newItem);
                        }
                    }
                }                
            }

            return listaDati.Cast<object>().ToList();
        }

        /// <summary>
        /// CodErogante and ConnString are used only for the CampiDPClass lookup, and ConnStringGen
        /// reads the list of field numbers. Labels come back in the order CampiDPClass returns its
        /// rows, one label per returned row.
        /// </summary>
        public List<string> ListaParametri(int CodErogante, string ConnString, string ConnStringGen)
        {
            List<string> listaParametri = new List<string>();

            using (APWGENContext dcGen = new APWGENContext(ConnStringGen))
            {
                var item = dcGen.TTabOepars.ToList();                
                
                List<int> listaTM = new List<int>();

                foreach(var elem in item)
                {
                    listaTM.Add((int)elem.NumDp);
                }

                CampiDPClass cmpDP = new CampiDPClass();

                List<ZCampiDp> CmpDP = cmpDP.CaricaTabella(CodErogante, listaTM, ConnString);

                foreach(var elem in CmpDP)
                {
                    listaParametri.Add(elem.Deco);
                }
            }

            return listaParametri;
        }
        
    }
}
