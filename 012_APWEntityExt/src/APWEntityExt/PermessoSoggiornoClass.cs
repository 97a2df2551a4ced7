/*
 * Reads every CoPermessoSoggiorno row from the general database, sorted by type name, and turns
 * each into a display row with its dates as dd/MM/yyyy text.
 */
using SyriVio;
using SyriVio.Models;
using EvmeLin;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    public class PermessoSoggiornoGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        [StringLength(5)]
        public string ID_PERMESSO_SOGGIORNO { get; set; }
        [StringLength(50)]
        public string TIPO_PERMESSO_SOGGIORNO { get; set; }
        /// <summary>
        /// Both dates default to an empty string, so a missing date is shown blank rather than
        /// null.
        /// </summary>
        public string DAT_INIZIO { get; set; } = string.Empty;
        public string DAT_FINE { get; set; } = string.Empty;
    }

    public class PermessoSoggiornoClass
    {
        public List<PermessoSoggiornoGrid> CaricaTabella(string ConnString)
        {
            int Riga = 1;
            List<PermessoSoggiornoGrid> listaDati = new List<PermessoSoggiornoGrid>();

            using (APWGENContext dcGen = new APWGENContext(ConnString))
            {
                var ls = dcGen.CoPermessoSoggiornos.OrderBy(x => x.TipoPermessoSoggiorno).ToList();

                foreach (var item in ls)
                {
                    PermessoSoggiornoGrid newItem = new PermessoSoggiornoGrid();
                    // Riga follows the sorted order, starting at 1.
                    newItem.Riga = Riga++;
                    newItem.DaDB = true;
                    newItem.ID_PERMESSO_SOGGIORNO = item.IdPermessoSoggiorno;
                    newItem.TIPO_PERMESSO_SOGGIORNO = item.TipoPermessoSoggiorno;
                    // The / in the format is the current culture's date separator, so the text
                    // follows that culture.
                    newItem.DAT_INIZIO = item.DatInizio?.ToString("dd/MM/yyyy") ?? string.Empty;
                    // An end date on 31 December 2070, at any time of day, is shown blank, the
                    // same as no end date.
                    if (item.DatFine != null && item.DatFine.Value.Date == new DateTime(2070, 12, 31))
                    {
                        newItem.DAT_FINE = string.Empty;
                    }
                    else
                    {
                        newItem.DAT_FINE = item.DatFine?.ToString("dd/MM/yyyy") ?? string.Empty;
                    }
                    listaDati.Add(newItem);
                }
            }

            return listaDati;
        }
    }
}
