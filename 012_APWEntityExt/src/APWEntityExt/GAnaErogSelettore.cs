/*
 * Wraps a VwErogAusMese in Erogante and exposes display strings computed afresh on every read. The
 * setters are empty, so binding writes are ignored. Erogante must be assigned before any property
 * is read, or a NullReferenceException follows.
 */
using SyriVio.Models;
using APWUtility;
using System.ComponentModel.DataAnnotations;
using System.Runtime.CompilerServices;

namespace APWEntityExt
{
    public class GAnaErogSelettore
    {
        

        public VwErogAusMese Erogante;

        public int CodErogante { get => Erogante.CodErogante; set { } }

        [StringLength(3)]
        public string CodEroganteF { get => Erogante.CodErogante.ToString("D3"); set { } }
        [StringLength(255)]
        public string Debr { get => $"{Utilità.Nz(Erogante.Debr, string.Empty,true)}"; set { } }
        [StringLength(255)]
        public string DebrA { get => $"{Utilità.Nz(Erogante.Debr, string.Empty, true)} - {Erogante.CodErogante.ToString("D3")}"; set { } }
        [StringLength(255)]
        public string DebrC { get => $"{Erogante.CodErogante.ToString("D3")} - {Utilità.Nz(Erogante.Debr, string.Empty, true)}"; set { } }
        [StringLength(255)]
        public string DebrCF { get => $"{Utilità.Nz(Erogante.PiCf, string.Empty, true)} - {Utilità.Nz(Erogante.Debr, string.Empty, true)} - {Erogante.CodErogante.ToString("D3")}"; set { } }

        [StringLength(255)]
        public string PeriodoAM { 
            get
            {
                string Es;
                // When Anno equals "vuoto" regardless of case, Anno is shown alone. Otherwise the
                // result is Mese, a slash, then Anno. A null Anno throws at ToLower.
                if (Erogante.Anno.ToLower() == "vuoto")
                {
                    Es = Erogante.Anno;
                }
                else
                {
                    Es = $"{Utilità.Nz(Erogante.Mese, string.Empty, true)}/{Erogante.Anno}";
                }
                return Es;
            }
            set { }
        }



    }
}
