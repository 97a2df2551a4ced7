using EvmeLin.Models;

namespace APWEntityExt
{
    public class DPRangeClass
    {
        public class QueryDto
        {
            public string Valore { get; set; }
            public string Descrizione { get; set; }
        }


        /// <summary>
        /// The values that the payroll field DP may take, for the grid of ucDPRange: the rows of
        /// APWGEN T_CampiDP_Range for DP in Riga order, read from the database (DaDB), numbered from
        /// 1, with Valore and Descrizione at most as wide as their columns (50 and 500) and never
        /// null. A DP with no range gives an empty list.
        /// </summary>
        public List<object> CaricaDPRange(int CodErogante, int DP, string ConnStringLav, string ConnStringGen, string DP133 = "")
        {
            List<DPRangeGrid> lista = new List<DPRangeGrid>();
            using (var db = new EvmeLin.APWGENContext(ConnStringGen))
            {
                var righe = db.TCampiDpRanges.Where(x => x.Dp == DP).OrderBy(x => x.Riga)
                    .Select(x => new QueryDto { Valore = x.Valore, Descrizione = x.Descrizione }).ToList();
                int riga = 1;
                foreach (var r in righe)
                {
                    lista.Add(new DPRangeGrid
                    {
                        Riga = riga++,
                        DaDB = true,
                        DP = DP,
                        Valore = SafeSubstring(r.Valore, 50),
                        Descrizione = SafeSubstring(r.Descrizione, 500)
                    });
                }
            }
            return lista.Cast<object>().ToList();
        }

        #region CALCOLA DP DB
        /// <summary>
        /// Returns the first max characters, or s whole when shorter; null and empty both give an
        /// empty string, so callers never get null back. For "ABCDE" with max 3 the result is
        /// "ABC".
        /// </summary>
        private string SafeSubstring(string s, int max)
        {
            if (string.IsNullOrEmpty(s)) return "";
            if (s.Length > max) return s.Substring(0, max);
            return s;
        }
        #endregion
    }

}
