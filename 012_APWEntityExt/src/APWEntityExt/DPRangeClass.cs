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
