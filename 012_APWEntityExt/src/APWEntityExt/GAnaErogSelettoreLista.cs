/*
 * Wraps a GAnaErog in lErogante for list display. Its computed columns are read-only and their
 * setters ignore input, and lErogante must be set before any read.
 */
using SyriVio.Models;
using APWUtility;
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    public class GAnaErogSelettoreLista
    {
        public GAnaErog lErogante;

        public int CodErogante { get => lErogante.CodErogante; set { } }
        [StringLength(3)]
        public string Cod { get => lErogante.CodErogante.ToString("D3"); set { } }
        [StringLength(255)]
        public string Erogante { get => $"{Utilità.Nz(lErogante.Debr, string.Empty, true)}"; set { } }

        [StringLength(1)]
        public bool NS { get => (bool) Utilità.Nz(lErogante.O6, false, true); set { } }
    }

}
