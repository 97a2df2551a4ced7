/*
 * Turns GAnaErog records selected by code into GAnaErogSelettoreLista wrappers, one per matching
 * record. Each call opens a fresh APWCORRENTEContext on ConnString and disposes it before
 * returning.
 */
using SyriVio;
using SyriVio.Models;
using System;
using System.Collections.Generic;
using System.Linq;

namespace APWEntityExt
{
    public class GAnaErogFunzioni
    {
        public string ConnString;

        public GAnaErogFunzioni(string connectionString)
        {
            ConnString = connectionString;
        }

        public List<GAnaErogSelettoreLista> ErogantiDefault(List<int> codiciErogante)
        {
            List<GAnaErogSelettoreLista> outListE = new List<GAnaErogSelettoreLista>();

            using (var db = new APWCORRENTEContext(ConnString))
            {
                // The whole GAnaErogs table is read into memory first and then filtered with
                // Contains, so an empty code list gives an empty result.
                foreach (GAnaErog e in db.GAnaErogs.ToList().Where(x => codiciErogante.Contains(x.CodErogante)).ToList())
                {
                    GAnaErogSelettoreLista erogSelLista = new GAnaErogSelettoreLista();

                    erogSelLista.lErogante = e;
                    outListE.Add(erogSelLista);
                }
            }

            return outListE;

        }

        public List<GAnaErogSelettoreLista> ErogantiDefault(int codiceErogante)
        {
            List<GAnaErogSelettoreLista> outListE = new List<GAnaErogSelettoreLista>();

            using (var db = new APWCORRENTEContext(ConnString))
            {
                // Here the equality filter is part of the database query, so only matching rows
                // are read; an unknown code gives an empty list.
                foreach (GAnaErog e in db.GAnaErogs.Where(x => x.CodErogante.Equals(codiceErogante)).ToList())
                {
                    GAnaErogSelettoreLista erogSelLista = new GAnaErogSelettoreLista();

                    erogSelLista.lErogante = e;
                    outListE.Add(erogSelLista);
                }
            }

            return outListE;
        }
    }
}
