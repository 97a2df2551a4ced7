/*
 * Builds one grid row per data point code for a given issuer and employee by combining
 * configuration with stored text and numeric values. CaricaDP walks the codes from 101 upward,
 * left-joins each code to five tables filtered by the issuer and employee codes, and picks the
 * value source by type. When a type is not configured, DeterminaTipoDPDefault supplies a type from
 * the code's range.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using SyriVio;
using APWUtility;

namespace APWEntityExt
{
    public class GestioneDPClass
    {
        /// <summary>
        /// Maps a code to a default type by range: 101–250 give "C", 251–300 give "D", above 300
        /// give "N". Codes of 100 or below get an empty string, which matches none of the type
        /// branches in CaricaDP.
        /// </summary>
        private string DeterminaTipoDPDefault(int DP)
        {
            string DeterminaTipoDPDefaultRet = string.Empty;

            if ((DP >= 101 && DP <= 250))
            {
                DeterminaTipoDPDefaultRet = "C";
            }
            else if (DP > 250 && DP <= 300)
            {
                DeterminaTipoDPDefaultRet = "D";
            }
            else if (DP > 300)
            {
                DeterminaTipoDPDefaultRet = "N";
            }

            return DeterminaTipoDPDefaultRet;
        }

        public List<object> CaricaDP(int CodErogante, int CodDipendente, int MaxDP, string ConnString)
        {
            List<object> ListRet = new List<object>();

            using (APWCORRENTEContext DB = new APWCORRENTEContext(ConnString))
            {
                // Range(101, MaxDP) yields MaxDP codes, so MaxDP = 200 covers 101 to 300. Every
                // join is a left join, so a code with no matches still gives a row, while several
                // matches in one table give several rows. Without a ZCampiDps row both values are
                // empty. Types "C" and "D" read the text tables. Type "N" reads the numeric tables
                // as five-decimal strings and uses zero when no row exists. Any other type leaves
                // the values empty.
                var qdp = from id in Enumerable.Range(101, MaxDP)
                          join c in DB.ZCampiDps.Where(x => x.CodErogante.Equals(CodErogante)) on id equals c.Iddp into cgrp
                          from c in cgrp.DefaultIfEmpty()
                          join tp in DB.ZTestiDpPers.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)) on id equals tp.CodDp into tpgrp
                          from tp in tpgrp.DefaultIfEmpty()
                          join te in DB.ZTestiDpElas.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)) on id equals te.CodDp into tegrp
                          from te in tegrp.DefaultIfEmpty()
                          join np in DB.ZNumDpPers.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)) on id equals np.CodDp into npgrp
                          from np in npgrp.DefaultIfEmpty()
                          join ne in DB.ZNumDpElas.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)) on id equals ne.CodDp into negrp
                          from ne in negrp.DefaultIfEmpty()

                          select new { ID = id, Descrizione = c != null ? c.Deco : string.Empty, Tipo = c != null ? (object)Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true) : DeterminaTipoDPDefault(id), ValorePer = c == null ? string.Empty : Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true).ToString() == "C" || Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true).ToString() == "D" ? tp == null ? string.Empty : tp.ValoreDp : Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true).ToString() == "N" ? np==null ? Convert.ToDouble("0").ToString("F5") : Convert.ToDouble(np.ValoreDp).ToString("F5") : string.Empty, ValoreEla = c == null ? string.Empty : Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true).ToString() == "C" || Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true).ToString() == "D" ? te == null ? string.Empty : te.ValoreDp : Utilità.Nz(c.Tipo, DeterminaTipoDPDefault(id), true).ToString() == "N" ? ne==null ?Convert.ToDouble("0").ToString("F5") : Convert.ToDouble(ne.ValoreDp).ToString("F5") : string.Empty };

                // Rows are numbered from 1 in query order.
                int Riga = 1;

                foreach (var g in qdp)
                {
                    GestioneDPGrid ClGrid = new GestioneDPGrid();

                    ClGrid.Riga = Riga++;
                    ClGrid.DaDB = true;
                    ClGrid.CodDP = g.ID;
                    ClGrid.Tipo = g.Tipo.ToString();
                    ClGrid.Descrizione = g.Descrizione;
                    ClGrid.ValoreDPPer = g.ValorePer;
                    ClGrid.ValoreDPEla = g.ValoreEla;

                    ListRet.Add(ClGrid);
                }

                // Cast and ToList return a new list that holds the same rows.
                return ListRet.Cast<object>().ToList();
            }
        }
    }
}
