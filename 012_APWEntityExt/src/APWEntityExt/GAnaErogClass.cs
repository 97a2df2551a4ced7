/*
 * Reads and writes the single GAnaErog and GAnaErog2 record of a CodErogante, each call with its
 * own APWCORRENTEContext. Loads return null when no row matches, discarding the instance created
 * first. Saves mark the whole record modified through Update and return true. Exceptions from
 * SaveChanges reach the caller.
 */
using SyriVio;
using SyriVio.Models;
using System;
using System.Linq;

namespace APWEntityExt
{
    public class GAnaErogClass
    {

        public GAnaErog CaricaAnagrafica(int CodErogante, string ConnString)
        {
            GAnaErog E = new GAnaErog();
            using (var ctx = new APWCORRENTEContext(ConnString))
            {
                E = ctx.GAnaErogs.FirstOrDefault(x => x.CodErogante.Equals(CodErogante));
            }
            return E;
        }

        public GAnaErog2 CaricaAnagrafica2(int CodErogante, string ConnString)
        {
            GAnaErog2 E = new GAnaErog2();
            using (var ctx = new APWCORRENTEContext(ConnString))
            {
                // In an unchecked context the cast wraps codes above 32767, for example 40000
                // becomes -25536.
                E = ctx.GAnaErog2s.FirstOrDefault(x => x.CodErogante.Equals((short)CodErogante));
            }
            return E;
        }

        public bool SalvaAnagrafica(GAnaErog Record, string ConnString)
        {
            bool retVal = true;
            using (var ctx = new APWCORRENTEContext(ConnString))
            {
                ctx.GAnaErogs.Update(Record);
                ctx.SaveChanges();
            }
            return retVal;
        }

        public bool SalvaAnagrafica2(GAnaErog2 Record, string ConnString)
        {
            bool retVal = true;
            using (var ctx = new APWCORRENTEContext(ConnString))
            {
                ctx.GAnaErog2s.Update(Record);
                ctx.SaveChanges();
            }
            return retVal;
        }
    }
}
