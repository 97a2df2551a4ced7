/*
 * Maps dbo.T_TabContratti, keyed by an int Codice, with a Descrizione of up to 50 characters and a
 * CodContratto of up to 10.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabContratti", Schema="dbo")]
    public class TTabContratti
    {
        [Key]
        public int Codice { get; set; }

        [StringLength(50)]
        public string? Descrizione { get; set; }

        [StringLength(10)]
        public string? CodContratto { get; set; }
    }
}
