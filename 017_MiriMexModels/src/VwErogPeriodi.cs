/*
 * Keyless, read-only EF Core row that is never change-tracked, with a six-character AnnoMese
 * alongside four- and two-character Anno and Mese.
 */
using System.ComponentModel.DataAnnotations;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models
{
    [Keyless]
    public class VwErogPeriodi
    {
        [StringLength(6)]
        public string AnnoMese { get; set; }

        [StringLength(4)]
        public string Anno { get; set; }

        [StringLength(2)]
        public string Mese { get; set; }

        public short CodErogante { get; set; }

        [StringLength(20)]
        public string Debr { get; set; }
    }
}
