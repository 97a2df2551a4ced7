/*
 * Holds version and copy metadata; string properties start empty and DataCreazione defaults to the
 * local time at construction.
 */
using System;

namespace APWEntityExt
{
    public class _Versione
    {
        public int TipoCopia { get; set; }
        public string Utente { get; set; } = string.Empty;
        public DateTime DataCreazione { get; set; } = DateTime.Now;
        public string VersioneProgramma { get; set; } = string.Empty;
        public string VersioneDittaBase { get; set; } = string.Empty;
        public string TipoArchivio { get; set; } = string.Empty;
        public string VersioneDB { get; set; } = string.Empty;

    }

}
